''' <summary>
''' The start form. Each button shows its menu and hides this form; closing it ends the program.
''' </summary>
Public Class MainForm

    Private Sub btn3Pt_Click(sender As Object, e As EventArgs) Handles btn3Pt.Click
        MainForm3Pt.Show()
        Me.Hide()
    End Sub

    Private Sub btn4Pt_Click(sender As Object, e As EventArgs) Handles btn4Pt.Click
        MainForm4pt.Show()
        Me.Hide()
    End Sub
End Class
