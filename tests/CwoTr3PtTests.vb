Public Class CwoTr3PtTests

    Private Shared Function Calculated(machine As Integer, radius As String, chord As Integer) As CwoTr3Pt
        Dim form As New CwoTr3Pt()
        form.Show()
        form.cbTes1.SelectedIndex = machine
        form.txtRadias.Text = radius
        form.cbtxtVdist.SelectedItem = "2.00"
        form.cbChodSel.SelectedIndex = chord
        Assert.Empty(Answering(Sub() form.btnAddVal.PerformClick()))
        Return form
    End Function

    ''' <summary>
    ''' X = (500/R)·(P/Q)·x² up to CD, less (500/R)·(x − CD)² beyond it, ending at Q with H; W is
    ''' its mirror from CS, ending at 0. P,Q are BC,BD for B,C,D and AC,AD for A,C,D. CSM B,C,D at
    ''' R 500: H = 6.05·11.20 = 67.76, X(12) = 6.05/17.25·144 − 0.80² = 49.86. UNIMAT A,C,D at
    ''' R 400: X(2) = 1.25·9.78/22.60·4 = 2.16, H = 1.25·9.78·12.82 = 156.7245.
    ''' </summary>
    <Theory>
    <InlineData(0, "500", 0, "67.76000",
        "0 0.00|2 1.40|4 5.61|6 12.63|8 22.45|10 35.07|12 49.86|14 60.90|16 66.75|17.25 67.76",
        "0 67.76|2 66.36|4 62.15|6 55.13|8 45.31|10 32.69|12 17.90|14 6.86|16 1.01|17.25 0.00")>
    <InlineData(2, "400", 1, "156.72450",
        "0 0.00|2 2.16|4 8.65|6 19.47|8 34.62|10 54.09|12 77.89|14 104.28|16 125.84|18 141.72|20 151.93|22 156.47|22.60 156.72",
        "0 156.72|2 154.56|4 148.07|6 137.25|8 122.11|10 102.63|12 78.83|14 52.44|16 30.89|18 15.00|20 4.79|22 0.26|22.60 0.00")>
    Public Sub CalculateWritesAndPlotsTheVersines(machine As Integer, radius As String, chord As Integer, h As String, x As String, w As String)
        Using form = Calculated(machine, radius, chord)
            Assert.Equal(h, form.txtHanswer.Text)
            Assert.Equal(x.Split("|"c), Rows(form.TextBox1.Text, "X"))
            Assert.Equal(w.Split("|"c), Rows(form.TextBox1.Text, "W"))
            Assert.Equal(Numbers(x.Split("|"c)), Plotted(form.Chart1))
            Assert.Equal(Numbers(w.Split("|"c)), Plotted(form.Chart2))
        End Using
    End Sub

    <Fact>
    Public Sub SaveTextWritesTheReport()
        Using form = Calculated(0, "500", 0)
            Dim path = FreshFile("report.txt")
            form.SaveFileDialog1.FileName = path
            Dim shown = Answering(Sub() form.btnTxt1.PerformClick())
            Assert.Equal({"Wait!: While Saving File, Please put File Extension as .txt"}, shown)
            Assert.Equal(form.TextBox1.Text, File.ReadAllText(path))
        End Using
    End Sub

    ''' <summary>B,C,D exports through Timer1, A,C,D through Timer2.</summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub ExportWritesTheReportRows(chord As Integer)
        Using form = Calculated(0, "500", chord)
            Dim sheet = Exported(form.btnExlFile, form.SaveFileDialog2)
            Assert.Equal(Rows(form.TextBox1.Text, "X"), Pairs(sheet, 0))
            Assert.Equal(Rows(form.TextBox1.Text, "W"), Pairs(sheet, 3))
        End Using
    End Sub

    ''' <summary>
    ''' The export reads the radius box again. Cleared after Calculate, it fails both tables: each
    ''' says so, no workbook is saved, and the button gets its text back for another try.
    ''' </summary>
    <Fact>
    Public Sub ExportWithTheRadiusClearedSavesNothing()
        Using form = Calculated(0, "500", 0)
            Dim text = form.btnExlFile.Text
            form.txtRadias.Text = ""
            form.SaveFileDialog2.FileName = FreshFile("export.xlsx")
            Dim shown = Answering(Sub()
                                      form.btnExlFile.PerformClick()
                                      PumpUntil(Function() Not form.Timer1.Enabled AndAlso form.btnExlFile.Text = text)
                                  End Sub)
            Assert.Equal({"Errrr: An unknown errrrr occured", "Error: An unknown errorr occured", "Error Message: Faled to save!!!"}, shown)
            Assert.False(File.Exists(form.SaveFileDialog2.FileName))
            Assert.True(form.btnExlFile.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MenuButtonsOpenTheThreePointForms()
        Dim menu = App.MainForm3Pt
        Dim opens = Sub(button As Button, form As Func(Of Form))
                        menu.Show()
                        button.PerformClick()
                        Assert.True(form().Visible)
                        Assert.False(menu.Visible)
                        form().Close()
                    End Sub
        opens(menu.Button1, Function() App.CwoTr3Pt)
        opens(menu.Button2, Function() App.NewCwTr3Pt)
        opens(menu.Button4, Function() App.NewRCurve3Pt)
    End Sub
End Class

''' <summary>Readers for the three-point reports and charts.</summary>
Friend Module ThreePointReports

    ''' <summary>The "value of ..." rows under the report's n-th "Area" heading (1 = first), as "distance value".</summary>
    Friend Function Table(report As String, n As Integer) As List(Of String)
        Dim area = 0
        Dim found As New List(Of String)
        For Each line In report.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If line.StartsWith("Area") Then area += 1
            If area = n AndAlso line.StartsWith("value of") Then
                Dim cells = line.Split({" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
                found.Add(cells(cells.Length - 2) & " " & cells(cells.Length - 1))
            End If
        Next
        Return found
    End Function

    ''' <summary>The points of the chart's "Versine" series, as "x y".</summary>
    Friend Function Plotted(chart As Chart) As List(Of String)
        Return chart.Series("Versine").Points.Select(Function(p) p.XValue & " " & p.YValues(0)).ToList()
    End Function

    ''' <summary>"distance value" rows with each number written plainly ("17.50" as 17.5), to compare with Plotted.</summary>
    Friend Function Numbers(rows As IEnumerable(Of String)) As List(Of String)
        Return rows.Select(Function(r) String.Join(" ", r.Split(" "c).Select(Function(v) CDbl(v)))).ToList()
    End Function
End Module
