Public Class ErrorPathTests

    ''' <summary>
    ''' Every calculator checks the machine first: with none selected it says so and returns before
    ''' its report file is opened, so the report box stays empty and the file keeps what it held.
    ''' </summary>
    <Theory>
    <InlineData(GetType(CwoTr3Pt), "Error", "C:\Tempp\\CurveWithoutTransitionVersine.txt")>
    <InlineData(GetType(NewCwTr3Pt), "Error", "C:\Tempp\\CurveWithTransitionsVersine.txt")>
    <InlineData(GetType(NewRCurve3Pt), "Error", "C:\Tempp\\ReverseCurveVersine.txt")>
    <InlineData(GetType(CwoTr4pt), "Input Data Missing", "C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt")>
    <InlineData(GetType(CompC4pt), "Input Data Missing", "C:\Tempp\\CompoundCurve4pt.txt")>
    Public Sub NoMachineSelectedWritesNothing(formType As Type, caption As String, report As String)
        File.WriteAllText(report, "earlier report")
        Using form = DirectCast(Activator.CreateInstance(formType), Form)
            form.Show()
            Dim calculate = DirectCast(form.Controls.Find("btnAddVal", True).Single(), Button)
            Dim shown = Answering(Sub() calculate.PerformClick())
            Assert.Equal({caption & ": Please Select Machine Type"}, shown)
            Assert.Equal("", form.Controls.Find("TextBox1", True).Single().Text)
            Assert.Equal("earlier report", File.ReadAllText(report))
        End Using
    End Sub
End Class
