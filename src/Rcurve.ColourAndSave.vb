' Lets the user repaint the form's background from a colour picker, and writes the text box
' contents to whatever file the save dialog confirms.
Partial Public Class Rcurve
    Inherits System.Windows.Forms.Form

    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click

        Dim MyColorDialog As New ColorDialog()
        ' Cancelling the picker leaves the current colour unchanged.
        If MyColorDialog.ShowDialog() = DialogResult.OK Then
            Me.BackColor = MyColorDialog.Color

        End If
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' FileOk fires once a name is accepted; this constructor replaces any existing file's
        ' contents.
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        writer.Write(TextBox1.Text)
        writer.Close()
    End Sub
End Class
