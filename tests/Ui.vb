<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: answers the modal dialogs that a handler opens, as a person would. Each message
''' box is noted as "caption: text" and closed; a file dialog is saved under the FileName that the
''' test set before it opened; any other dialog (a colour dialog) is answered OK.
''' </summary>
Friend Module Ui

    ''' <summary>The program's own default form instances (My.Forms).</summary>
    Friend ReadOnly Property App As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs the action while a timer answers each modal dialog; returns the messages shown.</summary>
    Friend Function Answering(action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim textField = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm") _
            .GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Modal Then Continue For
                    If textField.DeclaringType.IsInstanceOfType(f) Then
                        seen.Add(f.Text & ": " & CStr(textField.GetValue(f)))
                        f.Close()
                    Else
                        Dim answer = If(FindButton(f, "Save"), FindButton(f, "OK"))
                        If answer IsNot Nothing Then answer.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Lets the form's timers run until the condition holds (at most 20 s).</summary>
    Friend Sub PumpUntil(condition As Func(Of Boolean))
        Dim limit = DateTime.Now.AddSeconds(20)
        While Not condition() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>An absolute path in a new empty folder, so the file dialog lists nothing.</summary>
    Friend Function FreshFile(name As String) As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "tpl-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return IO.Path.Combine(folder, name)
    End Function

    ''' <summary>Exports through the button, the save dialog answered with a fresh file; returns the sheet's text.</summary>
    Friend Function Exported(button As Button, dialog As SaveFileDialog) As String
        dialog.FileName = FreshFile("export.xlsx")
        Answering(Sub()
                      button.PerformClick()
                      PumpUntil(Function() button.Text = "Exported to Excel")
                  End Sub)
        Return File.ReadAllText(dialog.FileName)
    End Function

    ''' <summary>The report's rows whose area starts with the label (" X1 ..."), as "distance value".</summary>
    Friend Function Rows(report As String, label As String) As List(Of String)
        Return report.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries) _
            .Where(Function(l) l.Trim().StartsWith(label)) _
            .Select(Function(l) String.Join(" ", l.Split({" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries).Skip(1))) _
            .ToList()
    End Function

    ''' <summary>An export's rows that hold numbers in the column (0 = A) and the next, as "distance value".</summary>
    Friend Function Pairs(sheet As String, column As Integer) As List(Of String)
        Return sheet.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries) _
            .Select(Function(l) l.Split(vbTab(0))) _
            .Where(Function(c) c.Length > column + 1 AndAlso IsNumeric(c(column)) AndAlso IsNumeric(c(column + 1))) _
            .Select(Function(c) c(column) & " " & c(column + 1)) _
            .ToList()
    End Function

    Private Function FindButton(parent As Control, text As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then Return DirectCast(c, Button)
            Dim found = FindButton(c, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function
End Module
