Public Class NewRCurve3PtTests

    ''' <summary>Calculates with curves "R1 L11 L12 R2 L21 L22" at interval 5.00.</summary>
    Private Shared Function Calculated(machine As Integer, chord As Integer, curves As String) As NewRCurve3Pt
        Dim form As New NewRCurve3Pt()
        form.Show()
        form.cbTes1.SelectedIndex = machine
        Dim c = curves.Split(" "c)
        form.txtRadias1.Text = c(0)
        form.txtTran11.Text = c(1)
        form.txtTran12.Text = c(2)
        form.txtRadias2.Text = c(3)
        form.txtTran21.Text = c(4)
        form.txtTran22.Text = c(5)
        form.cbtxtVdist.SelectedItem = "5.00"
        form.cbChodSel.SelectedIndex = chord
        Assert.Empty(Answering(Sub() form.btnAddVal.PerformClick()))
        Return form
    End Function

    ''' <summary>
    ''' The first curve's tables are those of a curve with transitions (H1, K = 167/(R1·L) to five
    ''' places); the row at L12 is its exit offset at O, K12·(Q²·CD − CD³). From O the first curve's
    ''' falling offset less the second's rising one, then the second curve's transition and centre
    ''' (H2, K21), negated; from CT2 the second curve's exit (K22), negated. CSM B,C,D: OO'(10) =
    ''' 0.00835·(7.25³/17.25·11.20 − 1.20³) − 0.01392·10³/17.25·6.05 = 2.05 − 4.88 = −2.83.
    ''' DUOMATIC A,C,D: OO'(5) = 0.00843·(14.65³/19.65·9.35 − 4.35³) − 0.00564·125/19.65·10.30 =
    ''' 11.92 − 0.37 = 11.55.
    ''' </summary>
    <Theory>
    <InlineData(0, 0, "500 30 40 400 30 40", "67.76000 84.70000",
        "0 0.00|5 0.49|10 3.90|15 12.56|17.25 17.57|20 23.86|25 35.15|30 46.30|35 57.13|40 65.03|45 67.68|47.25 67.76",
        "0 67.76|5 67.39|10 64.83|15 58.33|17.25 54.58|20 49.86|25 41.39|30 32.92|35 24.45",
        "0 16.10|5 7.37|10 -2.83|15 -15.65|17.25 -21.98|20 -29.83|25 -43.95|30 -57.87|35 -71.4|40 -81.28|45 -84.6|47.25 -84.7",
        "0 -84.7|5 -84.24|10 -81.04|15 -72.92|17.25 -68.22|20 -62.33|25 -51.74|30 -41.15|35 -30.57|40 -20.13|45 -9.97|50 -2.57|55 -0.08|57.25 0")>
    <InlineData(1, 1, "600 42 33 800 37 46", "80.25417 60.19063",
        "0 0.00|5 0.43|10 3.47|15 10.53|19.65 19.12|20 20.09|25 29.64|30 39.20|35 48.75|40 58.30|42 60.02|45 61.74|50 70.88|55 77.42|60 79.94|61.65 80.25",
        "0 80.25|5 79.70|10 75.84|15 66.86|19.65 55.94|20 54.70|25 42.54|30 30.38|33 23.54",
        "0 23.54|5 11.55|10 0.65|15 -8.56|19.65 -16.27|20 -17.09|25 -25.23|30 -33.36|35 -41.5|37 -42.97|40 -44.44|45 -52.22|50 -57.78|55 -59.92|56.65 -60.19",
        "0 -60.19|5 -59.89|10 -57.81|15 -52.98|19.65 -47.1|20 -46.44|25 -39.89|30 -33.35|35 -26.81|40 -20.27|45 -13.72|46 -13.2|50 -12.68|55 -6.42|60 -1.94|65 -0.22|65.65 0")>
    Public Sub CalculateWritesAndPlotsTheVersines(machine As Integer, chord As Integer, curves As String, h As String, x1 As String, z1 As String, oo As String, z2 As String)
        Using form = Calculated(machine, chord, curves)
            Assert.Equal(h, form.txtHanswer1.Text & " " & form.txtHanswer2.Text)
            Dim charts = {form.Chart1, form.Chart2, form.Chart3, form.Chart4}
            Dim tables = {x1, z1, oo, z2}
            For i = 0 To 3
                Assert.Equal(tables(i).Split("|"c), Table(form.TextBox1.Text, i + 1))
                Assert.Equal(Numbers(tables(i).Split("|"c)), Plotted(charts(i)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SaveTextWritesTheReport()
        Using form = Calculated(0, 0, "500 30 40 400 30 40")
            Dim path = FreshFile("report.txt")
            form.SaveFileDialog1.FileName = path
            Dim shown = Answering(Sub() form.btnTxt1.PerformClick())
            Assert.Equal({"Wait!: While Saving File, Please put File Extension as .txt"}, shown)
            Assert.Equal(form.TextBox1.Text, File.ReadAllText(path))
        End Using
    End Sub

    ''' <summary>
    ''' B,C,D exports through Timer1, A,C,D through Timer2: the four tables side by side in A:B,
    ''' D:E, G:H and J:K, compared as numbers (a sheet distance 5.00 is the report's 5). DUOMATIC
    ''' reaches the rows at L11, L12, L21 and L22 too. A,C,D: P1(20) = X1(15) + 5·H1/L11 = 10.53 +
    ''' 5·80.254/42 = 20.09; Z1(AD) = H1 − C2·(AD²·AC − (AD − CD)³) = 80.25 − 24.32 = 55.94.
    ''' </summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub ExportWritesTheReportRows(chord As Integer)
        Using form = Calculated(1, chord, "600 42 33 800 37 46")
            Dim sheet = Exported(form.btnExlFile, form.SaveFileDialog2)
            For i = 0 To 3
                Assert.Equal(Numbers(Table(form.TextBox1.Text, i + 1)), Numbers(Pairs(sheet, 3 * i)))
            Next
        End Using
    End Sub
End Class
