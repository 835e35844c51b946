Public Class NewCCurve3PtTests

    ''' <summary>CSM (AB 5.00, BC 6.05, CD 11.20), or the machine given, calculated for the chord points, radii and interval.</summary>
    Private Shared Function Calculated(form As NewCCurve3Pt, chord As String, radias1 As String, radias2 As String, interval As String, Optional machine As Integer = 0) As NewCCurve3Pt
        form.Show()
        form.cbTes1.SelectedIndex = machine
        form.cbtxtVdist.SelectedItem = interval
        form.cbChodSel.SelectedItem = chord
        form.txtRadias1.Text = radias1
        form.txtRadias2.Text = radias2
        form.btnAddVal.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' B,C,D with R1 = R2 = 437.5 (500/R = 8/7) and a 1.75 m interval: BD = 17.25 and H1 =
    ''' 8/7*6.05*11.20 = 77.44. X1 ends on H1 at BD, and OO' is H at every point, with the end row
    ''' at BD (off the steps) included. Both the report and the export keep that row because they
    ''' test its position. A test of the value would drop it here.
    ''' </summary>
    <Fact>
    Public Sub ExportBcdWritesTheReportRows()
        Using form = Calculated(New NewCCurve3Pt(), "B,C,D", "437.5", "437.5", "1.75")
            Dim report = form.TextBox1.Text
            Dim x1 = Rows(report, "X1")
            Assert.Equal({"7 19.64", "14 69.60", "17.25 77.44"}, {x1(4), x1(8), x1.Last()})
            Assert.Equal(Enumerable.Repeat("77.44", 11), Rows(report, "OO'").Select(Function(r) r.Split(" "c)(1)))
            Assert.Equal("17.25 77.44", Rows(report, "OO'").Last())
            Dim sheet = Exported(form.btnExlFile, form.SaveFileDialog2)
            Assert.Equal(x1, Pairs(sheet, 0))
            Assert.Equal(Rows(report, "OO'"), Pairs(sheet, 3))
            Assert.Equal(Rows(report, "W2"), Pairs(sheet, 6))
        End Using
    End Sub

    ''' <summary>
    ''' A,C,D (AC 11.05, AD 22.25) with R1 = R2 = 875 goes to Timer2. X1 ends on H1 = 500/875 *
    ''' 11.05*11.20 = 70.72, W2 starts on H2 = 70.72, and OO' is H everywhere, its end row at AD
    ''' (off the steps) included as the report keeps it.
    ''' </summary>
    <Fact>
    Public Sub ExportAcdRunsTimer2()
        Using form = Calculated(New NewCCurve3Pt(), "A,C,D", "875", "875", "5.00")
            Dim report = form.TextBox1.Text
            Assert.Equal("22.25 70.72", Rows(report, "X1").Last())
            Assert.Equal("22.25 70.72", Rows(report, "OO'").Last())
            Assert.Equal("0 70.72", Rows(report, "W2").First())
            Dim sheet = Exported(form.btnExlFile, form.SaveFileDialog2)
            Assert.Equal(Rows(report, "X1"), Pairs(sheet, 0))
            Assert.Equal(Rows(report, "OO'"), Pairs(sheet, 3))
            Assert.Equal(Rows(report, "W2"), Pairs(sheet, 6))
        End Using
    End Sub

    ''' <summary>From MainForm, Three Point Lining, Compound Curve: saves the report, then goes back.</summary>
    <Fact>
    Public Sub SaveTextWritesTheReportAndBackReturns()
        App.MainForm.Show()
        App.MainForm.btn3Pt.PerformClick()
        Assert.False(App.MainForm.Visible)
        App.MainForm3Pt.Button3.PerformClick()
        Dim form = App.NewCCurve3Pt
        Assert.True(form.Visible)
        Assert.False(App.MainForm3Pt.Visible)
        Calculated(form, "B,C,D", "500", "500", "5.00")
        Dim path = FreshFile("report.txt")
        form.SaveFileDialog1.FileName = path
        Dim shown = Answering(Sub() form.btnTxt1.PerformClick())
        Assert.Equal({"Wait!: While Saving File, Please put File Extension as .txt"}, shown)
        Assert.Equal(form.TextBox1.Text, File.ReadAllText(path))
        form.btnBack.PerformClick()
        Assert.True(App.MainForm.Visible)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExportNeedsACalculationAndChordPoints()
        Using form As New NewCCurve3Pt()
            form.Show()
            Assert.Equal({"Error:  Please Enter complete data and Click Calculate "}, Answering(Sub() form.btnExlFile.PerformClick()))
            Calculated(form, "B,C,D", "500", "500", "5.00")
            form.cbChodSel.SelectedIndex = -1
            Assert.Equal({"Error: Please Select Chord Points"}, Answering(Sub() form.btnExlFile.PerformClick()))
        End Using
    End Sub

    ''' <summary>
    ''' UNIMAT's BD 18.40 is 16 steps of 1.15 m, so the last step lands on BD: each table has its
    ''' row at BD once, and each chart plots its table's rows.
    ''' </summary>
    <Fact>
    Public Sub EndRowOnTheStepsIsWrittenOnce()
        Using form = Calculated(New NewCCurve3Pt(), "B,C,D", "500", "800", "1.15", 2)
            Dim charts = {form.Chart1, form.Chart2, form.Chart3}
            Dim labels = {"X1", "OO'", "W2"}
            For i = 0 To 2
                Dim table = Rows(form.TextBox1.Text, labels(i))
                Assert.Equal(18.4D, CDec(table.Last().Split(" "c)(0)))
                Assert.Equal(table.Count, table.Select(Function(r) CDec(r.Split(" "c)(0))).Distinct().Count())
                Assert.Equal(Numbers(table), Plotted(charts(i)))
            Next
        End Using
    End Sub
End Class
