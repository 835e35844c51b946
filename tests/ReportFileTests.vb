Public Class ReportFileTests

    ''' <summary>A second calculation replaces the report of the first instead of adding to it.</summary>
    <Fact>
    Public Sub SecondCalculationShowsOnlyItsOwnReport()
        Using form As New CwoTr4pt()
            form.Show()
            form.cbTes1.SelectedIndex = 0
            form.cbtxtVdist.SelectedIndex = 0
            form.txtRadias.Text = "500"
            form.btnAddVal.PerformClick()
            form.txtRadias.Text = "600"
            form.btnAddVal.PerformClick()
            Assert.Contains("600", form.TextBox1.Text)
            Assert.DoesNotContain("500", form.TextBox1.Text)
        End Using
    End Sub
End Class
