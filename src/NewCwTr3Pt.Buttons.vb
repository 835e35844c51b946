' Button handlers that recolor the form, save TextBox1's text to a file and start Excel generation
' through a timer. Saving and Excel generation both refuse to run while txtHanswer is empty.
Imports System.IO

Partial Public Class NewCwTr3Pt
    Inherits System.Windows.Forms.Form

    'Change Layout of Form
    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click
        Dim c = New ColorDialog()
        ' The color is applied only when the dialog returns OK, so cancelling keeps the current
        ' color.
        If c.ShowDialog() = DialogResult.OK Then
            Me.BackColor = c.Color
        End If
    End Sub
    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click
        Dim c = New ColorDialog()
        If c.ShowDialog() = DialogResult.OK Then
            Me.ForeColor = c.Color
        End If
    End Sub

    'Saving to Text File
    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        If txtHanswer.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
        Else
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            ' The file is written in the FileOk handler below, not here.
            SaveFileDialog1.ShowDialog()
        End If
    End Sub
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' StreamWriter creates the chosen file or overwrites an existing one.
        Dim file As New StreamWriter(SaveFileDialog1.FileName)
        file.Write(TextBox1.Text)
        file.Close()
    End Sub

    'Generate Excel File
    Private Sub btnExlFile_Click(sender As Object, e As EventArgs) Handles btnExlFile.Click
        If txtHanswer.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
        ElseIf cbChodSel.SelectedIndex = -1 Then
            MessageBox.Show("Please Select Machine Type", "Error")
        ElseIf cbChodSel.SelectedIndex = 0 Then
            ' Index 0 starts Timer1, and any other index (1, 2, …) starts Timer2, so the
            ' generation work runs in the timer's handler.
            Timer1.Start()
        Else
            Timer2.Start()
        End If

    End Sub

End Class
