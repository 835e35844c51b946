' Handles button clicks on a form that set its colors and export results. The two color buttons
' recolor the form from a dialog, and the two export buttons act only once txtHanswer2 is filled.
' The text export opens SaveFileDialog1, whose FileOk handler writes TextBox1's contents to the
' chosen path. The other export needs a machine type from cbChodSel and starts Timer1 or Timer2.
Partial Public Class NewRCurve3Pt
    Inherits System.Windows.Forms.Form

    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click

        Dim DLG As New ColorDialog


        ' Cancelling the dialog leaves BackColor unchanged.
        If DLG.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BackColor = DLG.Color
        End If

    End Sub

    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click

        Dim DLG1 As New ColorDialog

        If DLG1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Me.ForeColor = DLG1.Color

        End If


    End Sub

    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click

        ' An empty txtHanswer2 means no calculation has run yet, so nothing is saved.
        If txtHanswer2.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
        Else
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            ' The result is ignored here because the writing happens in FileOk, which fires only
            ' after the user confirms a name.
            SaveFileDialog1.ShowDialog()
        End If

    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk


        ' A StreamWriter opened this way creates the file or overwrites an existing one.
        Dim F As New IO.StreamWriter(SaveFileDialog1.FileName)

        F.Write(TextBox1.Text)

        F.Close()

    End Sub

    Private Sub btnExlFile_Click(sender As Object, e As EventArgs) Handles btnExlFile.Click


        If txtHanswer2.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
            Exit Sub
        End If

        If cbChodSel.SelectedIndex = -1 Then
            MessageBox.Show("Please Select Machine Type", "Error")
            Exit Sub
        End If

        ' Index 0 starts Timer1, and any other selected index starts Timer2.
        If cbChodSel.SelectedIndex = 0 Then

            Timer1.Start()

        Else

            Timer2.Start()

        End If


    End Sub


End Class
