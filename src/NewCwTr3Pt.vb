' Form whose back button returns the user to the main form, then closes itself.
Partial Public Class NewCwTr3Pt
    Inherits System.Windows.Forms.Form

    Private Sub NewCwTr3Pt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' My.Forms supplies the default MainForm instance and creates it on first access.
        My.Forms.MainForm.Show()
        Me.Close()
    End Sub
End Class
