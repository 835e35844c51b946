''' <summary>
''' Checks that each calculator refuses bad input without touching its output. The report file is
''' seeded with marker text, the form is created and shown, and calculate is clicked. The test then
''' expects exactly one message, an empty report box and the marker still in the file. Forms are
''' reached by type and their controls by name, so one theory covers every form that shares those
''' control names.
''' </summary>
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
        ' Marker text: if calculate opened the report file for writing, the later read would no
        ' longer match it.
        File.WriteAllText(report, "earlier report")
        Using form = DirectCast(Activator.CreateInstance(formType), Form)
            form.Show()
            ' Find with True searches nested containers too, and Single fails the test unless
            ' exactly one control has that name.
            Dim calculate = DirectCast(form.Controls.Find("btnAddVal", True).Single(), Button)
            Dim shown = Answering(Sub() calculate.PerformClick())
            ' Three-point forms caption this message "Error", and four-point forms use "Input Data
            ' Missing".
            Assert.Equal({caption & ": Please Select Machine Type"}, shown)
            Assert.Equal("", form.Controls.Find("TextBox1", True).Single().Text)
            Assert.Equal("earlier report", File.ReadAllText(report))
        End Using
    End Sub

    ''' <summary>
    ''' A radius that is not a number ends the calculation in the first block's handler: its one
    ''' message is shown, and the report file and the report box are left as they were.
    ''' </summary>
    <Theory>
    <InlineData(GetType(CwoTr3Pt), "txtRadias=abc", "Error: An unknown errror occured", "C:\Tempp\\CurveWithoutTransitionVersine.txt")>
    <InlineData(GetType(NewCwTr3Pt), "txtRadias=abc txtTran1=30 txtTran2=40", "Error: An unknown errror occured", "C:\Tempp\\CurveWithTransitionsVersine.txt")>
    <InlineData(GetType(NewCCurve3Pt), "txtRadias1=abc txtRadias2=800", "Error: An unknown errror occured", "C:\Tempp\\CompoundCurveVersine.txt")>
    <InlineData(GetType(NewRCurve3Pt), "txtRadias1=abc txtTran11=30 txtTran12=40 txtRadias2=400 txtTran21=30 txtTran22=40", "Error: An unknown errror occured", "C:\Tempp\\ReverseCurveVersine.txt")>
    <InlineData(GetType(CwoTr4pt), "txtRadias=abc", "Error: Please Enter Transition Values", "C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt")>
    <InlineData(GetType(CompC4pt), "txtRadias1=abc txtRadias2=2000", "Error: Please Enter Correct Data", "C:\Tempp\\CompoundCurve4pt.txt")>
    <InlineData(GetType(RevCurve4pt), "txtRadias1=abc txtTran11=50 txtTran12=60 txtRadias2=600 txtTran21=70 txtTran22=80", "Error: Please Enter Transition Values", "C:\Tempp\\ReverseCurveVersine4pt.txt")>
    Public Sub RadiusThatIsNotANumberWritesNothing(formType As Type, fields As String, message As String, report As String)
        File.WriteAllText(report, "earlier report")
        Using form = DirectCast(Activator.CreateInstance(formType), Form)
            form.Show()
            ' SingleOrDefault gives Nothing for a name the form lacks, so forms without a chord
            ' list skip it below.
            Dim control = Function(name As String) form.Controls.Find(name, True).SingleOrDefault()
            Dim machine = DirectCast(control("cbTes1"), ComboBox)
            machine.SelectedIndex = 0
            Dim interval = DirectCast(control("cbtxtVdist"), ComboBox)
            interval.SelectedItem = "5.00"
            Dim chord = TryCast(control("cbChodSel"), ComboBox)
            If chord IsNot Nothing Then chord.SelectedIndex = 0
            ' Each field is "name=value" and fields are split on spaces, so "txtRadias1=abc
            ' txtRadias2=2000" fills two boxes. Values can hold neither a space nor an equals
            ' sign.
            For Each field In fields.Split(" "c)
                control(field.Split("="c)(0)).Text = field.Split("="c)(1)
            Next
            Dim shown = Answering(Sub() DirectCast(control("btnAddVal"), Button).PerformClick())
            ' The exact text differs by form: the four-point forms answer a bad radius with a
            ' transition or data message.
            Assert.Equal({message}, shown)
            Assert.Equal("", control("TextBox1").Text)
            Assert.Equal("earlier report", File.ReadAllText(report))
        End Using
    End Sub
End Class
