' The Back button shows the default main form instance and hides this form rather than closing it.
Partial Public Class RevCurve4pt
    Inherits System.Windows.Forms.Form

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        My.Forms.MainForm.Show()
        Me.Hide()
    End Sub

End Class
