' Form whose back button returns to MainForm, showing it before hiding this form.
Partial Public Class CompC4pt
    Inherits System.Windows.Forms.Form

    Private Sub btnBack_Click(sender As Object, e As EventArgs)

        MainForm.Show()
        Me.Hide()

    End Sub

    Private Sub BtnBack4_Click(sender As Object, e As EventArgs) Handles BtnBack4.Click

        MainForm.Show()
        ' Hide, unlike Close, keeps this form instance and its state for later reuse.
        Me.Hide()

    End Sub

End Class
