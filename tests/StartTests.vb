Public Class StartTests

    <Fact>
    Public Sub MainFormOpensBothMenusAndBackReturns()
        Dim main = App.MainForm
        main.Show()
        main.btn3Pt.PerformClick()
        Assert.True(App.MainForm3Pt.Visible)
        Assert.False(main.Visible)
        App.MainForm3Pt.BtnBack5.PerformClick()
        Assert.True(main.Visible)
        Assert.False(App.MainForm3Pt.Visible)
        main.btn4Pt.PerformClick()
        Assert.True(App.MainForm4pt.Visible)
        App.MainForm4pt.BtnBack5.PerformClick()
        Assert.True(main.Visible)
    End Sub
End Class
