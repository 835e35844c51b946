' Button handlers for the Rcurve form that export its results. Both export handlers treat an empty
' txtHanswer2 as meaning no calculation has been done, and they stop with an error message before
' doing anything else.
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Partial Public Class Rcurve
    Inherits System.Windows.Forms.Form

    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        If txtHanswer2.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
            Exit Sub
        End If
        MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
        ' The dialog's result is not checked here, so cancelling simply returns from the handler.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub btnOpentxt_Click(sender As Object, e As EventArgs)

        Dim s As String = "C:\Tempp\\ReverseCurveVersine.txt"
        If File.Exists(s) Then
            Dim obj As New StreamReader(s)
            TextBox1.Text = obj.ReadToEnd()
            obj.Close()
        Else
            MessageBox.Show("File Does Not Exist")

        End If

    End Sub

    Private Sub btnChartPC_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnExl1_Click(sender As Object, e As EventArgs) Handles btnExl1.Click
        If txtHanswer2.Text = "" Then
            MessageBox.Show(" Please Enter Complete Data and Click Calculate ", "Error")
            Exit Sub
        End If
        MessageBox.Show("Click OK button and Please wait until Excel file APPEARS on your Screen", "Wait!")
        ' After the check, this handler only starts Timer1 and returns without waiting.
        Timer1.Start()
    End Sub

End Class
