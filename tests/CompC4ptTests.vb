Public Class CompC4ptTests

    ''' <summary>
    ''' CSM (AB 5.00, BC 6.05, CD 11.20: AC 11.05, BD 17.25, AD 22.25), R1 500, R2 2000, interval 5.00.
    ''' </summary>
    Private Shared Function Calculated() As CompC4pt
        Dim form As New CompC4pt()
        form.Show()
        form.cbTes1.SelectedIndex = 0
        form.txtRadias1.Text = "500"
        form.txtRadias2.Text = "2000"
        form.cbtxtVdist.SelectedItem = "5.00"
        form.btnAddVal.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' Fm = AC·BC·CD / (2R·(AD + BC)) · 1000: 748.748 / (1000 · 28.30) · 1000 = 26.46 for R1 500, and
    ''' 6.61 for R2 2000. X, entering a curve of radius R with d metres of the chord on it (C's value
    ''' less AC·CD/(AB·BD) = 1.434899 times B's), in mm: d²·AC·BC/(2R·AD·BD)·1000, i.e. 0.174180·d² for
    ''' R 500 (4.35 at 5 m); beyond CD less (d − CD)²/2R·1000 (16.2 m: 45.71 − 25 = 20.71); beyond BD
    ''' plus 1.434899·(d − BD)²/2R·1000; 0 at AD. OO' (R1 to R2 at O) is X with 1/R2 − 1/R1, −3/4 of X;
    ''' W (leaving R2 at CS2) is X with −1/R2, −1/4 of X.
    ''' </summary>
    <Fact>
    Public Sub CalculateWritesTheThreeTables()
        Using form = Calculated()
            Assert.Equal("26.46", form.txtHanswer1.Text)
            Assert.Equal("6.61", form.txtHanswer2.Text)
            Dim report = form.TextBox1.Text
            Assert.Equal({"0 0.00", "5 4.35", "10 17.42", "11.20 21.85", "16.2 20.71", "17.25 15.23", "22.25 0.00"}, Rows(report, "X"))
            Assert.Equal({"0 0.00", "5 -3.27", "10 -13.06", "11.20 -16.39", "16.2 -15.53", "17.25 -11.42", "22.25 0.00"}, Rows(report, "OO"))
            Assert.Equal({"0 0.00", "5 -1.09", "10 -4.35", "11.20 -5.46", "16.2 -5.18", "17.25 -3.81", "22.25 0.00"}, Rows(report, "W"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveTextWritesTheReport()
        Using form = Calculated()
            Dim path = FreshFile("report.txt")
            form.SaveFileDialog1.FileName = path
            Dim shown = Answering(Sub() form.btnTxt1.PerformClick())
            Assert.Equal({"Wait!: While Saving File, Please Put File Extension as .txt"}, shown)
            Assert.Equal(form.TextBox1.Text, File.ReadAllText(path))
        End Using
    End Sub

    ''' <summary>The export goes to its fixed name, a plain file name in the working directory under Mono.</summary>
    <Fact>
    Public Sub ExportWritesTheReportRows()
        Const sample = "C:\Tempp\Sample.xlsx"
        File.Delete(sample)
        Using form = Calculated()
            Answering(Sub()
                          form.btnExl1.PerformClick()
                          PumpUntil(Function() form.btnExl1.Text = "Exported to Excel")
                      End Sub)
            Dim sheet = File.ReadAllText(sample)
            Assert.Equal(Rows(form.TextBox1.Text, "X"), Pairs(sheet, 0))
            Assert.Equal(Rows(form.TextBox1.Text, "OO"), Pairs(sheet, 3))
            Assert.Equal(Rows(form.TextBox1.Text, "W"), Pairs(sheet, 6))
        End Using
    End Sub
End Class
