' Button handlers for the form. Both export buttons refuse to act until txtHanswer2 holds text.
' The text button then opens SaveFileDialog1, whose FileOk handler writes TextBox1 to the chosen
' path. The Excel button only starts Timer1. The two colour buttons set the form's BackColor or
' ForeColor from a ColorDialog.
Partial Public Class CompC4pt
    Inherits System.Windows.Forms.Form

    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        ' An empty answer box is taken to mean no calculation has run yet.
        If txtHanswer2.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click to Calculate ", "Input data missing")
        Else

            MessageBox.Show("While Saving File, Please Put File Extension as .txt", "Wait!")
            SaveFileDialog1.ShowDialog()
        End If
    End Sub

    Private Sub btnExl1_Click(sender As Object, e As EventArgs) Handles btnExl1.Click
        If txtHanswer2.Text = "" Then
            MessageBox.Show(" Please Enter Complete Data and Click to Calculate ", "Input Data Missing")
        Else
            ' No export happens here; the work is left to Timer1's ticks.
            Timer1.Start()
        End If

    End Sub

    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click

        Dim colorDialog1 As New ColorDialog

        ' Cancelling the dialog leaves the colour as it was.
        If colorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.BackColor = colorDialog1.Color

        End If
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' FileOk fires only after the user confirms a path, and StreamWriter replaces any existing
        ' file there.
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        writer.Write(TextBox1.Text)
        writer.Close()
    End Sub

    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click

        Dim colorDialog1 As New ColorDialog

        If colorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.ForeColor = colorDialog1.Color
        End If
    End Sub
End Class
