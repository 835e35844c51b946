' Form with an empty load handler; its back button shows MainForm, then closes this form.
Partial Public Class NewRCurve3Pt
    Inherits System.Windows.Forms.Form

    Private Sub NewRCurve3Pt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        MainForm.Show()
        Me.Close()
    End Sub
End Class
