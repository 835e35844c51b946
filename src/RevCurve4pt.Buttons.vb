Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports System.IO.Ports
Partial Public Class RevCurve4pt
    Inherits System.Windows.Forms.Form

#Region "  EXPORT DATA TO TEXT FILE "

    Private Sub btnTxt1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTxt1.Click
        ' An empty txtVm22 is taken to mean Calculate has not run yet. Text of only spaces still
        ' passes this check.
        If (txtVm22.Text = "") Then
            MessageBox.Show(" Please Enter complete data and Click to Calculate ", "Error")
            Exit Sub
        Else
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            SaveFileDialog1.ShowDialog()
        End If
    End Sub

#End Region

#Region "  EXPORT DATA TO EXCEL   "

    Private Sub btnExl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExl1.Click
        ' This uses the same gate as the text export, so neither export runs before a calculation.
        If (txtVm22.Text = "") Then
            MessageBox.Show(" Please Enter Complete Data and Click to Calculate ", "Error")
            Exit Sub
        Else
            ' The export is only started here through Timer1. It is not carried out in this
            ' handler.
            Timer1.Start()
        End If
    End Sub
#End Region

#Region "  COLOURS AND TEXT FILE   "

    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click
        Dim bckcol As New ColorDialog
        ' Cancelling keeps the current colour.
        If bckcol.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BackColor = bckcol.Color
        End If
    End Sub

    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click
        Dim fntcol As New ColorDialog
        If fntcol.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The form's ForeColor reaches only controls without their own ForeColor.
            Me.ForeColor = fntcol.Color
        End If
    End Sub

    ''' <summary>
    ''' Runs only after the user confirms a file name in the dialog that btnTxt1_Click opens, so
    ''' cancelling writes nothing.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' A StreamWriter given a path overwrites an existing file. Close flushes its buffer, so
        ' without it the text may never reach the file.
        Dim objReader As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        objReader.Write(TextBox1.Text)
        objReader.Close()
    End Sub

#End Region

End Class
