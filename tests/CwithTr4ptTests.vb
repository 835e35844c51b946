''' <summary>CwithTr4pt, through its buttons: CSM, R 500, L1 = L2 = 40, interval 5.00.</summary>
Public Class CwithTr4ptTests

    ''' <summary>
    ''' Expected X, P1 and Y rows joined, with distances written to two decimals. The values rise to
    ''' 6.24 at 22.25 and hold it to 40.00. Each later row is 6.24 less the row 40 m before it:
    ''' 45.00 gives 6.24 − 0.18 = 6.06, and 62.25 gives 6.24 − 6.24 = 0.00.
    ''' </summary>
    Private Shared ReadOnly Entry As String() = {"0.00 0.00", "5.00 0.18", "10.00 1.45", "11.20 2.04", "16.20 5.13", "17.25 5.61", "22.25 6.24",
        "25.00 6.24", "30.00 6.24", "35.00 6.24",
        "40.00 6.24", "45.00 6.06", "50.00 4.79", "51.20 4.20", "56.20 1.11", "57.25 0.63", "62.25 0.00"}

    ''' <summary>Opens the form from the four-point menu and fills the worked example's inputs.</summary>
    Private Shared Function Filled(l1 As String) As CwithTr4pt
        App.MainForm4pt.Show()
        App.MainForm4pt.btnCwTr.PerformClick()
        Dim f = App.CwithTr4pt
        Assert.True(f.Visible)
        f.cbTes1.SelectedIndex = 0
        f.txtRadias.Text = "500"
        f.txtTran1.Text = l1
        f.txtTran2.Text = "40"
        f.cbtxtVdist.SelectedItem = "5.00"
        ' Emptied so that the empty-report check after a refused calculation reflects that click
        ' alone, not text the form already showed.
        f.TextBox1.Text = ""
        Return f
    End Function

    ''' <summary>The report's rows of the labels, in order, as "distance value".</summary>
    Private Shared Function Table(text As String, ParamArray labels As String()) As List(Of String)
        Return labels.SelectMany(Function(l) Rows(text, l)).ToList()
    End Function

    ''' <summary>Rows with the distance written to two decimals ("16.2" as "16.20").</summary>
    Private Shared Function TwoDecimalDistances(rows As IEnumerable(Of String)) As List(Of String)
        ' Only the distance is reformatted, so "16.2 5.13" becomes "16.20 5.13" and the value is
        ' kept as written. Each row must be one distance and one value split by a single space.
        Return rows.Select(Function(r) CDec(r.Split(" "c)(0)).ToString("0.00") & " " & r.Split(" "c)(1)).ToList()
    End Function

    <Fact>
    Public Sub WorkedExampleRowsInTheReport()
        Dim f = Filled("40")
        Assert.Empty(Answering(Sub() f.btnAddVal.PerformClick()))
        Assert.Equal("1.43489855072464", f.txtVRatio.Text)
        Assert.Equal("6.24", f.txtVm1.Text)
        Assert.Equal("6.24", f.txtVm2.Text)
        Assert.Equal(Entry, TwoDecimalDistances(Table(f.TextBox1.Text, "X", "P1", "Y")))
        ' The exit tables are expected to be the entry rows negated, with zero rows kept as
        ' "0.00": "5.00 0.18" becomes "5.00 -0.18".
        Dim exitRows = Entry.Select(Function(r) r.Split(" "c)(0) & " " & If(r.EndsWith(" 0.00"), "0.00", "-" & r.Split(" "c)(1)))
        Assert.Equal(exitRows, TwoDecimalDistances(Table(f.TextBox1.Text, "Z", "R1", "W")))
        Assert.Contains("Dist.from CT", f.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ExportRowsEqualTheReport()
        Dim f = Filled("40")
        f.btnAddVal.PerformClick()
        f.SaveFileDialog2.FileName = FreshFile("cwtr4pt.xlsx")
        Dim seen = Answering(Sub()
                                 f.btnExlFile.PerformClick()
                                 PumpUntil(Function() f.btnExlFile.Text = "Exported to Excel")
                             End Sub)
        ' Only the text before the first colon is compared, so the path shown after it may vary.
        Assert.Equal("File Path Location", seen.Single().Split(":"c)(0))
        Dim sheet = File.ReadAllText(f.SaveFileDialog2.FileName)
        Assert.Equal(Table(f.TextBox1.Text, "X", "P1", "Y"), Pairs(sheet, 0))
        Assert.Equal(Table(f.TextBox1.Text, "Z", "R1", "W"), Pairs(sheet, 3))
    End Sub

    <Fact>
    Public Sub ShortTransitionIsRefused()
        Dim f = Filled("10")
        ' An L1 of 10 is below the lower bound of 25, so calculate stops with this one message and
        ' writes no report.
        Assert.Equal({"Error: Value of Transition 1 Should be Between 25 to 200"}, Answering(Sub() f.btnAddVal.PerformClick()))
        Assert.Equal("", f.TextBox1.Text)
    End Sub
End Class
