' Back button shows MainForm, then hides this form without closing it.
Partial Public Class Rcurve
    Inherits System.Windows.Forms.Form

    Private Sub BtnBack4_Click(sender As Object, e As EventArgs) Handles BtnBack4.Click
        MainForm.Show()
        Me.Hide()
    End Sub
End Class
