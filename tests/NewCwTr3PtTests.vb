Public Class NewCwTr3PtTests

    Private Shared Function Calculated(machine As Integer, radius As String, l1 As String, l2 As String, chord As Integer, interval As String) As NewCwTr3Pt
        Dim form As New NewCwTr3Pt()
        form.Show()
        form.cbTes1.SelectedIndex = machine
        form.txtRadias.Text = radius
        form.txtTran1.Text = l1
        form.txtTran2.Text = l2
        form.cbtxtVdist.SelectedItem = interval
        form.cbChodSel.SelectedIndex = chord
        Assert.Empty(Answering(Sub() form.btnAddVal.PerformClick()))
        Return form
    End Function

    ''' <summary>
    ''' From ST: K1·x³·P/Q up to CD, less K1·(x − CD)³ up to Q; then the last of those plus
    ''' interval·n·H/L1 up to L1; then H − K1·((Q − r)³·CD/Q − (CD − r)³) up to L1 + Q (the second
    ''' term only while r ≤ CD). From CT the mirror with K2 and L2: H less the first two parts, then
    ''' K2·((Q − r)³·CD/Q − (CD − r)³) down to 0. K = 167/(R·L) to five places; P,Q are BC,BD or
    ''' AC,AD. CSM B,C,D, R 500, L1 30: K1 = 0.01113, X(5) = 0.01113·125/17.25·6.05 = 0.49, P(20) =
    ''' X(15) 12.56 + 5·67.76/30 = 23.86. DUOMATIC A,C,D, R 600, L1 42: the row at L1 is the mean of
    ''' P(40) 58.30 and H − K1·(AD²·CD − CD³) = 61.74, so 60.02.
    ''' </summary>
    <Theory>
    <InlineData(0, "500", "30", "40", 0, "67.76000",
        "0 0.00|5 0.49|10 3.90|15 12.56|17.25 17.57|20 23.86|25 35.15|30 46.30|35 57.13|40 65.03|45 67.68|47.25 67.76",
        "0 67.76|5 67.39|10 64.83|15 58.33|17.25 54.58|20 49.86|25 41.39|30 32.92|35 24.45|40 16.10|45 7.98|50 2.05|55 0.06|57.25 0.00")>
    <InlineData(1, "600", "42", "33", 1, "80.25417",
        "0 0.00|5 0.43|10 3.47|15 10.53|19.65 19.12|20 20.09|25 29.64|30 39.20|35 48.75|40 58.30|42 60.02|45 61.74|50 70.88|55 77.42|60 79.94|61.65 80.25",
        "0 80.25|5 79.70|10 75.84|15 66.86|19.65 55.94|20 54.70|25 42.54|30 30.38|33 26.96|35 23.54|40 11.92|45 3.60|50 0.40|52.65 0.00")>
    Public Sub CalculateWritesAndPlotsTheVersines(machine As Integer, radius As String, l1 As String, l2 As String, chord As Integer, h As String, front As String, back As String)
        Using form = Calculated(machine, radius, l1, l2, chord, "5.00")
            Assert.Equal(h, form.txtHanswer.Text)
            Assert.Equal(front.Split("|"c), Table(form.TextBox1.Text, 1))
            Assert.Equal(back.Split("|"c), Table(form.TextBox1.Text, 2))
            Assert.Equal(Numbers(front.Split("|"c)), Plotted(form.Chart1))
            Assert.Equal(Numbers(back.Split("|"c)), Plotted(form.Chart2))
        End Using
    End Sub

    <Fact>
    Public Sub SaveTextWritesTheReport()
        Using form = Calculated(0, "500", "30", "40", 0, "5.00")
            Dim path = FreshFile("report.txt")
            form.SaveFileDialog1.FileName = path
            Dim shown = Answering(Sub() form.btnTxt1.PerformClick())
            Assert.Equal({"Wait!: While Saving File, Please put File Extension as .txt"}, shown)
            Assert.Equal(form.TextBox1.Text, File.ReadAllText(path))
        End Using
    End Sub

    ''' <summary>
    ''' B,C,D exports through Timer1, A,C,D through Timer2. CSM puts BD 17.25 and AD 22.25 off the
    ''' 5.00 grid, so each table has a row at exactly BD (AD): in front K1·(BD²·BC − BC³) =
    ''' 0.01113·1578.81 = 17.57, at the back H − K2·1578.81 = 67.76 − 12.27 = 55.49 (K2 =
    ''' 167/(500·43) = 0.00777); with AC 11.05: 0.01113·4121.21 = 45.87 and 123.76 − 32.02 = 91.74.
    ''' </summary>
    <Theory>
    <InlineData(0, "17.25 17.57", "17.25 55.49")>
    <InlineData(1, "22.25 45.87", "22.25 91.74")>
    Public Sub ExportWritesTheReportRows(chord As Integer, front As String, back As String)
        Using form = Calculated(0, "500", "30", "43", chord, "5.00")
            Dim sheet = Exported(form.btnExlFile, form.SaveFileDialog2)
            Assert.Equal(Numbers(Table(form.TextBox1.Text, 1)), Numbers(Pairs(sheet, 0)))
            Assert.Equal(Numbers(Table(form.TextBox1.Text, 2)), Numbers(Pairs(sheet, 3)))
            Assert.Contains(front, Numbers(Pairs(sheet, 0)))
            Assert.Contains(back, Numbers(Pairs(sheet, 3)))
        End Using
    End Sub

    ''' <summary>
    ''' At a 1.75 m interval CSM's L1 + BD = 47.25 and L2 + BD = 57.75 (L2 40.5) fall on the steps:
    ''' the front table and chart still end on H there, and the back ones on 0.
    ''' </summary>
    <Fact>
    Public Sub CurveEndsOnTheIntervalGridKeepTheirEndValues()
        Using form = Calculated(0, "500", "30", "40.5", 0, "1.75")
            Assert.Equal("47.25 67.76", Table(form.TextBox1.Text, 1).Last())
            Assert.Equal("57.75 0.00", Table(form.TextBox1.Text, 2).Last())
            Assert.Equal(Numbers(Table(form.TextBox1.Text, 1)), Plotted(form.Chart1))
            Assert.Equal(Numbers(Table(form.TextBox1.Text, 2)), Plotted(form.Chart2))
        End Using
    End Sub
End Class
