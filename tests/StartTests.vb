''' <summary>
''' Checks navigation between the program's shared default forms, which keep their state between
''' tests; a menu hides the main form, and each back button returns to it.
''' </summary>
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

    <Fact>
    Public Sub FourPointMenuOpensItsFormsAndTheyLeadBack()
        App.MainForm4pt.Show()
        App.MainForm4pt.btnCwoTr.PerformClick()
        Assert.True(App.CwoTr4pt.Visible)
        ' This button returns to the main form rather than the menu, so the menu is shown again
        ' before its next button is clicked.
        App.CwoTr4pt.Button1.PerformClick()
        Assert.True(App.MainForm.Visible)
        App.MainForm4pt.Show()
        App.MainForm4pt.btnCcurve.PerformClick()
        Assert.True(App.CompC4pt.Visible)
        App.CompC4pt.BtnBack4.PerformClick()
        Assert.False(App.CompC4pt.Visible)
    End Sub
End Class
