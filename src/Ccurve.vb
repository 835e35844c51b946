' Computes versine offsets for a compound curve that joins two radii, laid out by a machine whose
' chord is split into BC and CD, with BD as their sum. The calculate handler checks the chosen
' machine and both radii, and fills the selected-machine and H boxes. It then walks distances from
' zero to BD in the chosen interval for three regions (X1, OO' and W2), writes the rows to a fixed
' text file, loads that file into TextBox1 and plots the same formulas on three charts. The
' txtSel* boxes it fills are the shared state read by every later step, including the timer-paced
' Excel export and the save button, so a calculation must run first.
Imports System.IO
Public Class Ccurve

    ''' <summary>
    ''' Shows the main form through its default instance and hides this one instead of closing it,
    ''' so the entered values are still in place when the user comes back.
    ''' </summary>
    Private Sub BtnBack4_Click(sender As Object, e As EventArgs) Handles BtnBack4.Click
        MainForm.Show() ' to show the main form on clicking the back button
        Me.Hide()
    End Sub
    '-------------------------------------------------------CALCULATION BUTTON--------------------------------------------------------
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        ' Fills the txtSel* boxes that every later step reads, then the two H boxes. Any parse
        ' failure in this block shows a message and leaves the handler before the file is touched.
        Try ' Selecting Machine Type From Combo Box Options
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Error")
                Exit Sub
            End If
            ' Indices 0 to 2 take BC and CD from that machine's fixed text boxes. BD is never read
            ' from the form; it is computed here as BC plus CD.
            If cbTes1.SelectedIndex = 0 Then
                ' Text converts implicitly to Decimal, so an empty or non-numeric preset box
                ' throws and falls to the general handler.
                Dim bCsm As Decimal = txtCsmbc.Text
                Dim cCsm As Decimal = txtCsmcd.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text
                Dim bdCsm = bCsm + cCsm
                txtSelbd.Text = bdCsm

            ElseIf cbTes1.SelectedIndex = 1 Then
                Dim bDuo As Decimal = txtDuobc.Text
                Dim cDuo As Decimal = txtDuocd.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text
                Dim bdDuo = bDuo + cDuo
                txtSelbd.Text = bdDuo
            ElseIf cbTes1.SelectedIndex = 2 Then
                Dim bUni As Decimal = txtUnibc.Text
                Dim cUni As Decimal = txtUnicd.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text
                Dim bdUni = bUni + cUni
                txtSelbd.Text = bdUni
            Else
                ' Any index past 2 is the user-defined machine. Both fields must be filled, and BC
                ' plus CD may not exceed 25: for example, 12 and 14 give 26 and are refused, while
                ' 12 and 13 pass.
                If (txtNewbc.Text = "") Then
                    MessageBox.Show("Please enter BC value of New Machine", "Error")
                    Exit Sub
                ElseIf (txtNewcd.Text = "") Then
                    MessageBox.Show("Please enter CD value of New Machine", "Error")
                    Exit Sub
                ElseIf ((CDec(txtNewbc.Text) + CDec(txtNewcd.Text)) > 25) Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Exit Sub
                Else
                    Dim bNew As Decimal = txtNewbc.Text
                    Dim cNew As Decimal = txtNewcd.Text
                    txtSelbc.Text = txtNewbc.Text
                    txtSelcd.Text = txtNewcd.Text
                    Dim bdNew = bNew + cNew
                    ' Only this branch also echoes BD into the new-machine box.
                    txtNewbd.Text = bdNew
                    txtSelbd.Text = bdNew
                End If
            End If
            ' The combo's item becomes the machine name used in the file header and in the Excel
            ' title row.
            txtSelmc.Text = cbTes1.SelectedItem
            Dim R1, H1, R2, H2 As Decimal
            If txtRadias1.Text = "" Then
                MessageBox.Show("Please Enter Radias1 Value", "Error")
                Exit Sub
            End If
            R1 = txtRadias1.Text
            ' Midpoint versine in millimetres is BC times CD over twice the radius in metres,
            ' scaled by 1000. For example, BC 10, CD 5 and R1 500 give 50 / 1000 * 1000, shown as
            ' 50.00000. A zero radius ends in one of the handlers below.
            H1 = ((txtSelbc.Text * txtSelcd.Text) / (2 * R1)) * 1000
            txtHanswer1.Text = H1.ToString("0.00000")
            ' txtHanswer2 is set only after both radii have parsed, and the export and save
            ' buttons check it as their sign that a calculation got this far.
            If txtRadias2.Text = "" Then
                MessageBox.Show("Please Enter Radias2 Value", "Error")
                Exit Sub
            End If
            R2 = txtRadias2.Text
            H2 = ((txtSelbc.Text * txtSelcd.Text) / (2 * R2)) * 1000
            txtHanswer2.Text = H2.ToString("0.00000")
            ' The interval is checked last, so when it is missing the H values above are already
            ' shown.
            If cbtxtVdist.SelectedIndex = -1 Then ' Selecting Distance Interval From Combo Box Options
                MessageBox.Show("Please Select Distance Interval ", "Error")
                Exit Sub
            End If
        Catch ex As DivideByZeroException
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Exit Sub
        Catch ex As Exception
            ' Both handlers leave the method, so the file, text box and chart steps below do not
            ' run after an error message.
            MessageBox.Show("Please Enter Correct Data", "Error")
            Exit Sub
        End Try
        '------------------------------------- FOOT AND EXC-----------------------------
        Dim sw As IO.StreamWriter
        ' Deleting the file and then opening it in append mode means each run starts with an empty
        ' file. When the file is absent, the folder is created, which does nothing if the folder
        ' already exists.
        If My.Computer.FileSystem.FileExists("C:\Tempp\\CompoundCurveVersine.txt") Then
            My.Computer.FileSystem.DeleteFile("C:\Tempp\\CompoundCurveVersine.txt")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurveVersine.txt", True)
        Else
            My.Computer.FileSystem.CreateDirectory("c:\Tempp")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurveVersine.txt", True)
        End If
        ' Region X1, measured from SC1 with R1. Each of the three file blocks has its own Try, so
        ' a failure in one shows a message while the next block and the closing of the writer
        ' still run.
        Try

            Dim vDist As Decimal
            ' The interval is parsed here but also re-read from the combo text at each step below.
            vDist = cbtxtVdist.Text
            ' i starts at zero as a Decimal default and is not reset between the two loops, so the
            ' second loop continues from the first point past CD.
            Dim i As Decimal
            Dim bc As Decimal
            bc = txtSelbc.Text
            Dim bd As Decimal
            bd = txtSelbd.Text
            Dim machine As String
            machine = txtSelmc.Text
            Dim X As Decimal
            Dim Y As Decimal
            Dim Z As Decimal
            Dim R111 As Decimal
            R111 = txtRadias1.Text
            Dim R222 As Decimal
            R222 = txtRadias2.Text
            sw.WriteLine("{0}", "Selected Machine =" & vbTab & machine)
            sw.WriteLine("{0}", "Radias1      (M) =" & vbTab & R111)
            sw.WriteLine("{0}", "Radias2      (M) =" & vbTab & R222)

            sw.WriteLine(" ")
            sw.WriteLine("Area;" & vbTab & "Dist.From SC1;" & vbTab & "Value(mm)")
            ' Up to CD the value grows with the square of the distance: (500/R1) * BC/BD * i^2.
            ' With BC 10, CD 5, BD 15, R1 500 and interval 5, i = 0 gives 0.00 and i = 5 gives
            ' 16.67.
            Do While i <= txtSelcd.Text ' Till Smaller Distance
                X = (((500 / R111) * txtSelbc.Text) / txtSelbd.Text) * (i ^ 2)
                sw.WriteLine("X1 {0}", vbTab & i & vbTab & vbTab & X.ToString("0.00"))
                i += cbtxtVdist.Text
            Loop
            ' Past CD a second parabola, (500/R1) * (i - CD)^2, is subtracted. Continuing the
            ' example, i = 10 gives 66.67 - 25 = 41.67 and i = 15 gives 150 - 100 = 50.00. Because
            ' BD equals BC plus CD, the value at BD always reduces to H1.
            Do While (i > txtSelcd.Text) And (i <= txtSelbd.Text) 'In Larger Distance
                X = (((500 / R111) * txtSelbc.Text) / txtSelbd.Text) * (i ^ 2) - ((500 / R111) * ((i - txtSelcd.Text) ^ 2))
                sw.WriteLine("X1 {0}", vbTab & i & vbTab & vbTab & X.ToString("0.00"))
                i += cbtxtVdist.Text

                'Wrting Middle Band Distance
                If i > txtSelbd.Text And i - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    Y = CDec(txtSelbd.Text)
                    Z = (((500 / R111) * txtSelbc.Text) / txtSelbd.Text) * (Y ^ 2) - ((500 / R111) * ((Y - txtSelcd.Text) ^ 2))
                    sw.WriteLine("X1 {0}", vbTab & Y & vbTab & vbTab & Z.ToString("0.00"))
                End If
            Loop
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        ' Region OO', measured from O. Below CD, the R2 parabola is added to an R1 term that falls
        ' as i grows. With both radii at 500 and the example chord, i = 0 gives 0 + 75 - 25 =
        ' 50.00.
        Try
            Dim vDist2 As Decimal
            vDist2 = cbtxtVdist.Text
            Dim bc2 As Decimal
            bc2 = txtSelbc.Text
            Dim bd2 As Decimal
            bd2 = txtSelbd.Text
            Dim i2 As Decimal
            Dim X2 As Decimal
            Dim Y2 As Decimal
            Dim Z2 As Decimal
            Dim R112 As Decimal
            R112 = txtRadias1.Text
            Dim R222 As Decimal
            R222 = txtRadias2.Text
            sw.WriteLine(" ")
            sw.WriteLine("Area;" & vbTab & "Dist.From O;" & vbTab & "Value(mm)")
            Do While i2 <= txtSelcd.Text ' Till Smaller Distance
                Dim x21 As Decimal = (((500 / R222) * txtSelbc.Text) / txtSelbd.Text) * (i2 ^ 2)
                Dim y21 As Decimal = ((500 / R112) * ((txtSelbd.Text - i2) ^ 2) * (txtSelcd.Text / txtSelbd.Text)) - (500 * ((txtSelcd.Text - i2) ^ 2) / R112)
                X2 = x21 + y21
                sw.WriteLine("OO' {0}", vbTab & i2 & vbTab & vbTab & X2.ToString("0.00"))
                i2 += cbtxtVdist.Text

            Loop
            ' Past CD, the R2 term subtracts its second parabola as in X1, and the R1 term loses
            ' its (CD - i)^2 part.
            Do While (i2 > txtSelcd.Text) And (i2 <= txtSelbd.Text) 'In Larger Distance
                Dim x22 As Decimal = (((500 / R222) * txtSelbc.Text) / txtSelbd.Text) * (i2 ^ 2) - ((500 / R222) * ((i2 - txtSelcd.Text) ^ 2))
                Dim y22 As Decimal = ((500 / R112) * ((txtSelbd.Text - i2) ^ 2) * (txtSelcd.Text / txtSelbd.Text))
                Y2 = x22 + y22
                sw.WriteLine("OO' {0}", vbTab & i2 & vbTab & vbTab & Y2.ToString("0.00"))
                i2 = i2 + cbtxtVdist.Text

                ' Same overshoot rule as in X1: one extra row at BD when the last step passed it.
                If i2 > txtSelbd.Text And i2 - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    Z2 = CDec(txtSelbd.Text)
                    Dim x23 As Decimal = (((500 / R222) * txtSelbc.Text) / txtSelbd.Text) * (Z2 ^ 2) - ((500 / R222) * ((Z2 - txtSelcd.Text) ^ 2))
                    Dim y23 As Decimal = ((500 / R112) * ((txtSelbd.Text - Z2) ^ 2) * (txtSelcd.Text / txtSelbd.Text))
                    sw.WriteLine("OO' {0}", vbTab & Z2 & vbTab & vbTab & (x23 + y23).ToString("0.00"))
                End If
            Loop
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        '---------------------------------------------------
        Try
            Dim vDist3 As Decimal
            vDist3 = cbtxtVdist.Text
            Dim bc3 As Decimal
            bc3 = txtSelbc.Text
            Dim bd3 As Decimal
            bd3 = txtSelbd.Text
            Dim sum3 As Decimal = bc3 + bd3
            Dim i3 As Decimal
            Dim X3 As Decimal
            Dim Y3 As Decimal
            Dim Z3 As Decimal
            Dim R223 As Decimal
            R223 = txtRadias2.Text
            sw.WriteLine(" ")
            sw.WriteLine("Area;" & vbTab & "Dist.From CS2;" & vbTab & "Value(mm)")
            Do While i3 <= txtSelcd.Text ' Till Smaller Distance
                Dim x30 As Decimal = (((500 / R223) * ((txtSelbd.Text - i3) ^ 2) * (txtSelcd.Text / txtSelbd.Text))) - (500 * ((txtSelcd.Text - i3) ^ 2) / R223)
                X3 = x30
                sw.WriteLine("W2 {0}", vbTab & i3 & vbTab & vbTab & X3.ToString("0.00"))
                i3 += cbtxtVdist.Text
            Loop
            Do While i3 > txtSelcd.Text And (i3 < txtSelbd.Text) 'In Larger Distance
                Dim x32 As Decimal = ((500 / R223) * ((txtSelbd.Text - i3) ^ 2) * (txtSelcd.Text / txtSelbd.Text))
                Y3 = x32
                sw.WriteLine("W2{0}", vbTab & i3 & vbTab & vbTab & Y3.ToString("0.00"))
                i3 = i3 + cbtxtVdist.Text

                'Wrting Middle Band Distance
                If i3 > txtSelbd.Text Then
                    Z3 = CDec(txtSelbd.Text)
                    Dim x31 As Decimal = ((500 / R223) * ((txtSelbd.Text - Z3) ^ 2) * (txtSelcd.Text / txtSelbd.Text))
                    sw.WriteLine("W2 {0}", vbTab & Z3 & vbTab & vbTab & x31.ToString("0.00"))
                End If
            Loop
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        ' The writer is closed before the file is read back, so the text below sees everything
        ' that was written.
        sw.Close() ' Closing the writing file 
        '-----------------------------------TEXTBOX FOR OP (X1, O, W2 Values) --------------------------------- 
        Dim fname As String = "C:\Tempp\\CompoundCurveVersine.txt" ' Place to store versine file
        ' Shows the whole versine file in TextBox1; this text is what the save button later writes
        ' out.
        If File.Exists(fname) Then
            Dim sr As New StreamReader(fname) 'Reading the file
            TextBox1.Text = sr.ReadToEnd
            sr.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If
        '--------------------------------------------------------- CHART1---------------------------------  
        Chart1.Series("Versine").Points.Clear()
        Try
            Dim vDist4 As Decimal
            vDist4 = cbtxtVdist.Text
            Dim bc4 As Decimal
            bc4 = txtSelbc.Text
            Dim bd4 As Decimal
            bd4 = txtSelbd.Text
            Dim machine2 As String
            machine2 = txtSelmc.Text
            Dim i4 As Decimal
            Dim X4 As Decimal
            Dim Y4 As Decimal
            Dim Z4 As Decimal
            Dim R114 As Decimal
            R114 = txtRadias1.Text
            Dim R224 As Decimal
            R224 = txtRadias2.Text
            Do While i4 <= txtSelcd.Text ' Till Smaller Distance
                X4 = ((500 / R114) * txtSelbc.Text / txtSelbd.Text) * (i4 ^ 2)
                Chart1.Series("Versine").Points.AddXY(i4, X4.ToString("0.00"))
                i4 += cbtxtVdist.Text
            Loop
            Do While (i4 > txtSelcd.Text) And (i4 <= txtSelbd.Text) 'In Larger Distance
                X4 = (((500 / R114) * txtSelbc.Text) / txtSelbd.Text) * (i4 ^ 2) - ((500 / R114) * ((i4 - txtSelcd.Text) ^ 2))
                Chart1.Series("Versine").Points.AddXY(i4, X4.ToString("0.00"))
                i4 += cbtxtVdist.Text

                'Wrting Middle Band Distance
                If i4 > txtSelbd.Text And i4 - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    Y4 = CDec(txtSelbd.Text)
                    Z4 = (((500 / R114) * txtSelbc.Text) / txtSelbd.Text) * (Y4 ^ 2) - ((500 / R114) * ((Y4 - txtSelcd.Text) ^ 2))
                    Chart1.Series("Versine").Points.AddXY(Y4, Z4.ToString("0.00"))
                End If
            Loop
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        '-------------------------------------CHART 2 ------------------------------------
        Chart2.Series("Versine").Points.Clear()
        Try
            Dim vDist5 As Decimal
            vDist5 = cbtxtVdist.Text
            Dim bc5 As Decimal
            bc5 = txtSelbc.Text
            Dim bd5 As Decimal
            bd5 = txtSelbd.Text
            Dim i5 As Decimal
            Dim Z5 As Decimal
            Dim x20 As Decimal
            Dim y20 As Decimal
            Dim x25 As Decimal
            Dim R115 As Decimal
            R115 = txtRadias1.Text
            Dim R225 As Decimal
            R225 = txtRadias2.Text
            Do While i5 <= txtSelcd.Text ' Till Smaller Distance
                x20 = ((500 / R225) * txtSelbc.Text / txtSelbd.Text) * (i5 ^ 2)
                y20 = ((500 / R115) * ((txtSelbd.Text - i5) ^ 2) * (txtSelcd.Text / txtSelbd.Text)) - (500 * ((txtSelcd.Text - i5) ^ 2) / R115)
                x25 = x20 + y20
                Chart2.Series("Versine").Points.AddXY(i5, x25.ToString("0.00"))
                i5 += cbtxtVdist.Text
            Loop
            Do While (i5 > txtSelcd.Text) And (i5 <= txtSelbd.Text) 'In Larger Distance
                x20 = (((500 / R225) * txtSelbc.Text) / txtSelbd.Text) * (i5 ^ 2) - ((500 / R225) * ((i5 - txtSelcd.Text) ^ 2))
                y20 = (500 / R115) * ((txtSelbd.Text - i5) ^ 2) * (txtSelcd.Text / txtSelbd.Text)
                x25 = x20 + y20
                Chart2.Series("Versine").Points.AddXY(i5, x25.ToString("0.00"))
                i5 += cbtxtVdist.Text

                'Wrting Middle Band Distance
                If i5 > txtSelbd.Text And i5 - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    Z5 = CDec(txtSelbd.Text)
                    x20 = (((500 / R225) * txtSelbc.Text) / txtSelbd.Text) * (Z5 ^ 2) - ((500 / R225) * ((Z5 - txtSelcd.Text) ^ 2))
                    y20 = (500 / R115) * ((txtSelbd.Text - Z5) ^ 2) * (txtSelcd.Text / txtSelbd.Text)
                    x25 = x20 + y20
                    Chart2.Series("Versine").Points.AddXY(Z5, x25.ToString("0.00"))
                End If
            Loop
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        '-------------------------------------------------------- CHART 3 --------------------------------------
        Chart3.Series("Versine").Points.Clear()
        Try
            Dim vDist6 As Decimal
            vDist6 = cbtxtVdist.Text
            Dim bc6 As Decimal
            bc6 = txtSelbc.Text
            Dim bd6 As Decimal
            bd6 = txtSelbd.Text
            Dim sum6 As Decimal = bc6 + bd6
            Dim i6 As Decimal
            Dim X6 As Decimal
            Dim Y6 As Decimal
            Dim Z6 As Decimal
            Dim R226 As Decimal
            R226 = txtRadias2.Text
            Do While i6 <= txtSelcd.Text ' Till Smaller Distance
                X6 = (((500 / R226) * ((txtSelbd.Text - i6) ^ 2) * (txtSelcd.Text / txtSelbd.Text))) - (500 * ((txtSelcd.Text - i6) ^ 2) / R226)
                Chart3.Series("Versine").Points.AddXY(i6, X6.ToString("0.00"))
                i6 += cbtxtVdist.Text
            Loop
            Do While i6 > txtSelcd.Text And (i6 < txtSelbd.Text) 'In Larger Distance
                Y6 = (((500 / R226) * ((txtSelbd.Text - i6) ^ 2) * (txtSelcd.Text / txtSelbd.Text)))
                Chart3.Series("Versine").Points.AddXY(i6, Y6.ToString("0.00"))
                i6 = i6 + cbtxtVdist.Text

                'Wrting Middle Band Distance
                If i6 > txtSelbd.Text Then
                    Z6 = CDec(txtSelbd.Text)
                    Y6 = (((500 / R226) * ((txtSelbd.Text - Z6) ^ 2) * (txtSelcd.Text / txtSelbd.Text)))
                    Chart3.Series("Versine").Points.AddXY(Z6, Y6.ToString("0.00"))
                End If
            Loop
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the versine file into TextBox1, the same read done at the end of the calculation.
    ''' </summary>
    Private Sub btnOpentxt_Click(sender As Object, e As EventArgs)
        Dim fname As String = "C:\Tempp\\CompoundCurveVersine.txt"
        If File.Exists(fname) Then
            Dim sr As New StreamReader(fname)
            TextBox1.Text = sr.ReadToEnd
            sr.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If
    End Sub

    Private Sub btnChartPC_Click(sender As Object, e As EventArgs)

    End Sub
    '-------------------------------------------------------------------------------------
    'FOR EXCEL FILE
    Private Sub btnExl1_Click(sender As Object, e As EventArgs) Handles btnExl1.Click
        ' An empty second H box means no calculation got as far as both radii, so there is nothing
        ' to export.
        If (txtHanswer2.Text = "") Then
            MessageBox.Show(" Please Enter Complete Data and Click Calculate ", "Error")
            Exit Sub
        End If
        MessageBox.Show("Click OK button and Please wait until Excel file APPEARS on your Screen", "Wait!")
        ' The export itself runs in Timer1's ticks, so the loading form can show progress first.
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Each tick shows the loading form and moves its bar by 10. Only the tick that finds the bar
    ''' at Maximum builds the workbook; with a Maximum of 100, for example, that is the tenth tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        'Data transfer to Excel File with the values of VERSINES bon Button click
        Dim ObjExcel As Microsoft.Office.Interop.Excel.Application
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            ' Stopping the timer first means no later tick reaches this branch once building has
            ' started.
            Timer1.Stop()
            'create an instance of the Excel Object
            ObjExcel = New Microsoft.Office.Interop.Excel.Application
            'add a new workbook
            ObjExcel.Workbooks.Add()
            'Naming a work sheet in a workbook
            CType(ObjExcel.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet).Name = "PELRERA_Ccurve"
            'Exporting Data from One to Several CELL of Whole COLUMN
            '--FOOT---
            Try
                Dim vDist As Decimal
                vDist = cbtxtVdist.Text
                Dim i As Decimal
                Dim bc As Decimal
                bc = txtSelbc.Text
                Dim bd As Decimal
                bd = txtSelbd.Text
                Dim machine As String
                machine = txtSelmc.Text
                Dim X As Decimal
                Dim Y As Decimal
                Dim X1 As Decimal
                Dim R11 As Decimal
                R11 = txtRadias1.Text
                Dim R22 As Decimal
                R22 = txtRadias2.Text
                ' To print Text in EXCEL File in One Cell
                ObjExcel.Range("A1").Activate()
                ObjExcel.ActiveCell.FormulaR1C1 = "COMPOUND CURVE"
                ObjExcel.Range("A2").Activate()
                ObjExcel.ActiveCell.FormulaR1C1 = "SELECTED MACHINE = " & vbTab & machine & vbTab & " ,   R1(M)=" & vbTab & R11 & vbTab & ",   R2(M)=" & vbTab & R22
                ObjExcel.Range("A3").Activate()
                ObjExcel.Range("A3").ColumnWidth = 15
                ObjExcel.ActiveCell.FormulaR1C1 = "Dist.from SC1"
                ObjExcel.Range("B3").Activate()
                ObjExcel.Range("B3").ColumnWidth = 15
                ObjExcel.ActiveCell.FormulaR1C1 = "Value(mm)in X1"
                ObjExcel.Range("C3").ColumnWidth = 5
                ObjExcel.Range("D3").Activate()
                ObjExcel.Range("D3").ColumnWidth = 15
                ObjExcel.ActiveCell.FormulaR1C1 = "Dist.from O"
                ObjExcel.Range("E3").Activate()
                ObjExcel.Range("E3").ColumnWidth = 15
                ObjExcel.ActiveCell.FormulaR1C1 = "Value(mm)in OO'"
                ObjExcel.Range("F3").ColumnWidth = 5
                ObjExcel.Range("G3").Activate()
                ObjExcel.Range("G3").ColumnWidth = 15
                ObjExcel.ActiveCell.FormulaR1C1 = "Dist.from CS2"
                ObjExcel.Range("H3").Activate()
                ObjExcel.Range("H3").ColumnWidth = 15
                ObjExcel.ActiveCell.FormulaR1C1 = "Value(mm)in W2"
                ObjExcel.Range("B3").Activate()
                ' ActiveCell.Range addresses are relative to the active cell, so with A3 active,
                ' Range("A2","B2") means A4:B4. Each Offset(1,0) then moves the anchor down one
                ' row, which puts the first data row directly under the headers.
                ObjExcel.Range("A3").Activate()
                ' Same X1 formulas and overshoot row at BD as in the text file; the values are
                ' passed as strings formatted to two decimals.
                Do While i <= txtSelcd.Text ' Till Smaller Distance
                    X = (((500 / R11) * txtSelbc.Text) / txtSelbd.Text) * (i ^ 2)
                    ObjExcel.ActiveCell.Range("A2", "B2").Value = New Object() {i, X.ToString("0.00")}
                    ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    i += cbtxtVdist.Text
                Loop
                Do While (i > txtSelcd.Text) And (i <= txtSelbd.Text) 'In Larger Distance
                    X = (((500 / R11) * txtSelbc.Text) / txtSelbd.Text) * (i ^ 2) - ((500 / R11) * (i - txtSelcd.Text) ^ 2)
                    ObjExcel.ActiveCell.Range("A2", "B2").Value = New Object() {i, X.ToString("0.00")}
                    ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    i += cbtxtVdist.Text
                    'Wrting Middle Band Distance
                    If i > txtSelbd.Text And i - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                        Y = CDec(txtSelbd.Text)
                        X1 = (((500 / R11) * txtSelbc.Text) / txtSelbd.Text) * (Y ^ 2) - ((500 / R11) * (Y - txtSelcd.Text) ^ 2)
                        ObjExcel.ActiveCell.Range("A2", "B2").Value = New Object() {Y, X1.ToString("0.00")}
                        ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    End If
                Loop
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try
            '----REGION OO'----
            Try
                Dim vDist4 As Decimal
                vDist4 = cbtxtVdist.Text
                Dim bc4 As Decimal
                bc4 = txtSelbc.Text
                Dim bd4 As Decimal
                bd4 = txtSelbd.Text
                Dim i4 As Decimal
                Dim X4 As Decimal
                Dim Y4 As Decimal
                Dim Z4 As Decimal
                Dim R114 As Decimal
                R114 = txtRadias1.Text
                Dim R224 As Decimal
                R224 = txtRadias2.Text
                ' Re-anchoring at A3 makes the OO' rows also start at row 4, now offset into
                ' columns D and E.
                ObjExcel.Range("B3").Activate()
                ObjExcel.Range("A3").Activate()
                Do While i4 <= txtSelcd.Text ' Till Smaller Distance
                    Dim x41 As Decimal = (((500 / R224) * txtSelbc.Text) / txtSelbd.Text) * (i4 ^ 2)
                    Dim y41 As Decimal = ((500 / R114) * ((txtSelbd.Text - i4) ^ 2) * (txtSelcd.Text / txtSelbd.Text)) - (500 * ((txtSelcd.Text - i4) ^ 2) / R114)
                    X4 = x41 + y41
                    ObjExcel.ActiveCell.Range("D2", "E2").Value = New Object() {i4, X4.ToString("0.00")}
                    ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    i4 += cbtxtVdist.Text
                Loop
                Do While (i4 > txtSelcd.Text) And (i4 <= txtSelbd.Text) 'In Larger Distance
                    Dim x42 As Decimal = (((500 / R224) * txtSelbc.Text) / txtSelbd.Text) * (i4 ^ 2) - ((500 / R224) * (i4 - txtSelcd.Text) ^ 2)
                    Dim y42 As Decimal = ((500 / R114) * ((txtSelbd.Text - i4) ^ 2) * (txtSelcd.Text / txtSelbd.Text))
                    X4 = x42 + y42
                    ObjExcel.ActiveCell.Range("D2", "E2").Value = New Object() {i4, X4.ToString("0.00")}
                    ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    i4 += cbtxtVdist.Text
                    'Wrting Middle Band Distance
                    If i4 > txtSelbd.Text And i4 - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                        Y4 = CDec(txtSelbd.Text)
                        Dim x43 As Decimal = (((500 / R224) * txtSelbc.Text) / txtSelbd.Text) * (Y4 ^ 2) - ((500 / R224) * (Y4 - txtSelcd.Text) ^ 2)
                        Dim y43 As Decimal = ((500 / R114) * ((txtSelbd.Text - Y4) ^ 2) * (txtSelcd.Text / txtSelbd.Text))
                        Z4 = x43 + y43
                        ObjExcel.ActiveCell.Range("D2", "E2").Value = New Object() {Y4, Z4.ToString("0.00")}
                        ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    End If
                Loop
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try
            '----REGION W2----
            Try
                Dim vDist6 As Decimal
                vDist6 = cbtxtVdist.Text
                Dim bc6 As Decimal
                bc6 = txtSelbc.Text
                Dim bd6 As Decimal
                bd6 = txtSelbd.Text
                Dim sum6 As Decimal = bc6 + bd6
                Dim i6 As Decimal
                Dim j6 As Decimal
                Dim X6 As Decimal
                Dim Y6 As Decimal
                Dim R226 As Decimal
                R226 = txtRadias2.Text
                ' W2 is anchored the same way and fills columns G and H; its loops match the W2
                ' file block.
                ObjExcel.Range("B3").Activate()
                ObjExcel.Range("A3").Activate()
                Do While i6 <= txtSelcd.Text ' Till Smaller Distance
                    X6 = ((500 / R226) * ((txtSelbd.Text - i6) ^ 2) * (txtSelcd.Text / txtSelbd.Text)) - (500 * ((txtSelcd.Text - i6) ^ 2) / R226)
                    ObjExcel.ActiveCell.Range("G2", "H2").Value = New Object() {i6, X6.ToString("0.00")}
                    ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    i6 += cbtxtVdist.Text
                Loop
                Do While i6 > txtSelcd.Text And (i6 < txtSelbd.Text) 'In Larger Distance
                    Y6 = ((500 / R226) * ((txtSelbd.Text - i6) ^ 2) * (txtSelcd.Text / txtSelbd.Text))
                    ObjExcel.ActiveCell.Range("G2", "H2").Value = New Object() {i6, Y6.ToString("0.00")}
                    ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    i6 = i6 + cbtxtVdist.Text
                    'Wrting Middle Band Distance
                    If i6 > txtSelbd.Text Then
                        j6 = CDec(txtSelbd.Text)
                        Y6 = (((500 / R226) * ((txtSelbd.Text - j6) ^ 2) * (txtSelcd.Text / txtSelbd.Text)))
                        ObjExcel.ActiveCell.Range("G2", "H2").Value = New Object() {j6, Y6.ToString("0.00")}
                        ObjExcel.ActiveCell.Offset(1, 0).Activate()
                    End If
                Loop
                Console.ReadLine()
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '-------------------
            LoadingFormm.Hide()
            ObjExcel.Visible = True
        End If
    End Sub

    '---------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    'Background and Foreground Color Change Button
    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click
        ' Changes the form's background; child controls that do not set their own BackColor follow
        ' it.
        Dim CC As New ColorDialog
        If CC.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BackColor = CC.Color

        End If
    End Sub

    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click
        ' Same dialog for the form's ForeColor, which child controls without their own value also
        ' take.
        Dim CC As New ColorDialog
        If CC.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ForeColor = CC.Color

        End If
    End Sub
    '------------------------------------------------------
    'Save Text Button
    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        ' Saving needs a finished calculation, tested the same way as for the Excel export.
        If (txtHanswer2.Text = "") Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
            Exit Sub
        End If
        MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
        ' The actual write happens in the FileOk handler below, once the user confirms a name.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' Writes TextBox1's contents to the chosen path; a new StreamWriter replaces any existing
        ' file of that name.
        Dim sw As New StreamWriter(SaveFileDialog1.FileName)
        sw.Write(TextBox1.Text)
        sw.Close()
    End Sub
End Class
