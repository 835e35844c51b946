''' <summary>
''' Drives a fresh CwoTr4pt with CSM, radius 500 and a 5.00 m interval, then checks what calculate
''' writes, what the text button saves and what the export puts in the workbook. Calculated does the
''' setup and the click that all three tests share, and each test disposes its own form.
''' </summary>
Public Class CwoTr4ptTests

    Private Shared Function Calculated() As CwoTr4pt
        Dim form As New CwoTr4pt()
        form.Show()
        form.cbTes1.SelectedIndex = 0
        form.cbtxtVdist.SelectedItem = "5.00"
        form.txtRadias.Text = "500"
        form.btnAddVal.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub CalculateWritesTheFourPointValues()
        Using form = Calculated()
            Assert.Equal("1.43489855072464", form.txtVRatio.Text)
            ' Index 1 is the 5 m row, the one after the 0 row at this interval.
            Assert.Equal("5 4.35", Rows(form.TextBox1.Text, "X1")(1))
        End Using
    End Sub

    <Fact>
    Public Sub SaveTextWritesTheReport()
        Using form = Calculated()
            Dim path = FreshFile("report.txt")
            form.SaveFileDialog1.FileName = path
            Dim shown = Answering(Sub() form.btnTxt1.PerformClick())
            Assert.Equal({"Wait!: While Saving File, Please put File Extension as .txt"}, shown)
            Assert.Equal(form.TextBox1.Text, File.ReadAllText(path))
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesTheReportRows()
        Using form = Calculated()
            Dim sheet = Exported(form.btnExlFile, form.SaveFileDialog2)
            Assert.Equal(Rows(form.TextBox1.Text, "X"), Pairs(sheet, 0))
            Assert.Equal(Rows(form.TextBox1.Text, "W"), Pairs(sheet, 3))
        End Using
    End Sub
End Class
