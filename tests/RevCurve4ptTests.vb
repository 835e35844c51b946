''' <summary>
''' Tests the four-point reverse-curve form through a shared helper that fills the same CSM inputs,
''' clicks Calculate while Ui.Answering closes any dialogs, and returns the messages shown. The
''' tests then check the report in TextBox1 in several ways: against hand-worked values, against the
''' saved text file, against the exported sheet, or against a validation message. The first test
''' uses the program's default instance, reached from the four-point menu; the others create and
''' dispose their own instance.
''' </summary>
Public Class RevCurve4ptTests

    ''' <summary>CSM (AB 5.00, BC 6.05, CD 11.20), interval 5.00, R1 500 with L11 50 / L12 60, R2 600 with L21 70 / L22 80.</summary>
    Private Shared Function Calculated(form As RevCurve4pt, Optional l12 As String = "60") As List(Of String)
        form.Show()
        form.cbTes1.SelectedIndex = 0
        form.cbtxtVdist.SelectedItem = "5.00"
        form.txtRadias1.Text = "500"
        form.txtTran11.Text = "50"
        form.txtTran12.Text = l12
        form.txtRadias2.Text = "600"
        form.txtTran21.Text = "70"
        form.txtTran22.Text = "80"
        Return Answering(Sub() form.btnAddVal.PerformClick())
    End Function

    <Fact>
    Public Sub FourPointMenuOpensItAndCalculateWritesTheReport()
        App.MainForm4pt.Show()
        App.MainForm4pt.btnRevC.PerformClick()
        Dim form = App.RevCurve4pt
        Try
            Assert.True(form.Visible)
            Assert.False(App.MainForm4pt.Visible)
            ' An empty list means Calculate showed no message box, so every input passed
            ' validation.
            Assert.Empty(Calculated(form))
            ' Vm = AC·BC·CD / (6·R·L) · 1000 = 748.748 / (6·R·L) · 1000.
            Assert.Equal({"4.99", "4.16", "2.97", "2.60"}, {form.txtVm11.Text, form.txtVm12.Text, form.txtVm21.Text, form.txtVm22.Text})
            ' One row of each table. Tg = AC·CD/(AB·BD); X, Z: d³/(6RL)·(AC − Tg·AB)/AD;
            ' Y, W: Tg·((AD−d)³·BD/AD − (BD−d)³)/(6RL) − ((AD−d)³·CD/AD − (CD−d)³)/(6RL);
            ' OO: the Y form on R1, L12 plus the X form on R2, L21.
            Dim report = form.TextBox1.Text
            ' Rows drops the area label and keeps rows in report order from distance 0, so index 1
            ' is the row at 5 and index 2 the row at 10.
            Assert.Equal({"10 1.16", "5 4.85", "10 0.97", "5 4.13", "5 2.88", "10 0.60", "5 2.52"},
                         {Rows(report, "X1")(2), Rows(report, "Y1")(1), Rows(report, "Z1")(2), Rows(report, "OO")(1),
                          Rows(report, "Y2")(1), Rows(report, "Z2")(2), Rows(report, "W2")(1)})
        Finally
            ' This is the shared default instance rather than one the test created, so it is
            ' closed here instead of by a Using block.
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SaveTextWritesTheReport()
        Using form As New RevCurve4pt()
            Calculated(form)
            Dim path = FreshFile("report.txt")
            form.SaveFileDialog1.FileName = path
            ' Answering both saves the dialog under the FileName set above and records the
            ' extension reminder.
            Dim shown = Answering(Sub() form.btnTxt1.PerformClick())
            Assert.Equal({"Wait!: While Saving File, Please put File Extension as .txt"}, shown)
            Assert.Equal(form.TextBox1.Text, File.ReadAllText(path))
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesTheReportRows()
        Using form As New RevCurve4pt()
            Calculated(form)
            ' Exported waits until the button text reads "Exported to Excel" before reading the
            ' file.
            Dim sheet = Exported(form.btnExl1, form.SaveFileDialog2)
            Dim report = form.TextBox1.Text
            Dim areas = {"X1", "Y1", "Z1", "OO", "Y2", "Z2", "W2"}
            For i = 0 To areas.Length - 1
                ' Each area fills a column pair three columns after the previous one, in the same
                ' order as the report.
                Assert.Equal(Rows(report, areas(i)), Pairs(sheet, 3 * i))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub L12OutOfRangeShowsItsMessageAndNoReport()
        Using form As New RevCurve4pt()
            ' An L12 of 20 is below the 25 to 200 range, so Calculate stops at that message and
            ' writes nothing.
            Dim shown = Calculated(form, "20")
            Assert.Equal({"Error: Value of Transition 12 Should be Between 25 to 200"}, shown)
            Assert.Equal("", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ColourButtonsSetBackgroundAndFontColour()
        Using form As New RevCurve4pt()
            form.Show()
            ' Both colours start as Red so the test can show which one each button changes; the
            ' colour dialog is answered OK with its default, Black.
            form.BackColor = Drawing.Color.Red
            form.ForeColor = Drawing.Color.Red
            Answering(Sub() form.btnColChng.PerformClick())
            Assert.Equal(Drawing.Color.Black, form.BackColor)
            Assert.Equal(Drawing.Color.Red, form.ForeColor)
            Answering(Sub() form.btnColChng2.PerformClick())
            Assert.Equal(Drawing.Color.Black, form.ForeColor)
        End Using
    End Sub
End Class
