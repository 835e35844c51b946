''' <summary>
''' Acts as a menu for the three-point options: each button wired with Handles shows another form
''' through its Visual Basic default instance and then hides this one. The Back button returns to
''' MainForm the same way. Because the form is hidden rather than closed, its default instance and
''' control state survive until it is shown again.
''' </summary>
Public Class MainForm3Pt

    Private Sub BtnCwPTr_Click(sender As Object, e As EventArgs)
        Form21.Show()
        Me.Hide()
    End Sub

    Private Sub BtnCwoTr_Click(sender As Object, e As EventArgs)
        CwoTr3Pt.Visible = True
        CwoTr3Pt.Show()
        Me.Hide()
    End Sub

    Private Sub BtnRcurve_Click(sender As Object, e As EventArgs)
        Rcurve.Visible = True
        Rcurve.Show()
        Me.Hide()
    End Sub

    Private Sub BtnCcurve_Click(sender As Object, e As EventArgs)
        Ccurve.Visible = True
        Ccurve.Show()
        Me.Hide()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub BtnBack5_Click(sender As Object, e As EventArgs) Handles BtnBack5.Click
        MainForm.Show()
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CwoTr3Pt.Visible = True
        CwoTr3Pt.Show()
        ' Hide, not Close, keeps this default instance alive, so a later MainForm3Pt.Show() call
        ' brings back the same window.
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        NewCwTr3Pt.Visible = True
        NewCwTr3Pt.Show()
        Me.Hide()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        NewCCurve3Pt.Visible = True
        NewCCurve3Pt.Show()
        Me.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        NewRCurve3Pt.Visible = True
        NewRCurve3Pt.Show()
        Me.Hide()
    End Sub
End Class
