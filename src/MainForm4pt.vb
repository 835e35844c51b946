''' <summary>
''' Acts as a menu for the four-point options: four buttons open a form through its default instance
''' and Back returns to MainForm, each then hiding this form instead of closing it.
''' </summary>
Public Class MainForm4pt

    Private Sub BtnBack5_Click(sender As Object, e As EventArgs) Handles BtnBack5.Click
        MainForm.Show()
        ' Hiding keeps the instance alive for a later MainForm4pt.Show() call.
        Me.Hide()
    End Sub

    Private Sub btnCwoTr_Click(sender As Object, e As EventArgs) Handles btnCwoTr.Click
        CwoTr4pt.Visible = True
        CwoTr4pt.Show()
        Me.Hide()
    End Sub

    Private Sub btnCwTr_Click(sender As Object, e As EventArgs) Handles btnCwTr.Click
        CwithTr4pt.Visible = True
        CwithTr4pt.Show()
        Me.Hide()
    End Sub

    Private Sub btnCcurve_Click(sender As Object, e As EventArgs) Handles btnCcurve.Click
        CompC4pt.Visible = True
        CompC4pt.Show()
        Me.Hide()
    End Sub

    Private Sub btnRevC_Click(sender As Object, e As EventArgs) Handles btnRevC.Click
        RevCurve4pt.Visible = True
        RevCurve4pt.Show()
        Me.Hide()
    End Sub
End Class
