''' <summary>
''' Form computing four-point lining values for a circular curve with a cubic-parabola transition
''' at each end. AB, BC and CD come from a preset machine or are entered, and AC, BD and AD are
''' their sums. Results go to a fixed text file, the right-hand text box, a chosen text file and an
''' Excel workbook.
''' </summary>
Public Class CwithTr4pt

    ''' <summary>
    ''' Validates the inputs, fills the Sel boxes and computes the versine ratio and the two
    ''' constant values Vm1 and Vm2. It then writes two tables to the temp file: X, P, Y by distance
    ''' from ST and Z, R, W by distance from CT. A refused input shows its message and returns
    ''' before the file is touched, so TextBox1 keeps the previous result.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        Try
            ' Indexes follow the designer's item order: 0 CSM, 1 DUOMATIC, 2 UNIMAT, 3 NEW
            ' MACHINE. The preset rows are picked by that index.
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Input Data Missing")
                Exit Sub
            ElseIf cbTes1.SelectedIndex < 3 Then
                Dim ab As TextBox = {txtCsmab, txtDuoab, txtUniab}(cbTes1.SelectedIndex)
                Dim bc As TextBox = {txtCsmbc, txtDuobc, txtUnibc}(cbTes1.SelectedIndex)
                Dim cd As TextBox = {txtCsmcd, txtDuocd, txtUnicd}(cbTes1.SelectedIndex)
                txtSelab.Text = ab.Text
                txtSelbc.Text = bc.Text
                txtSelcd.Text = cd.Text
                ' Implicit Decimal-to-String conversion. The sums keep the two decimals of their
                ' inputs, so CSM shows AD 22.25, AC 11.05 and BD 17.25.
                txtSelad.Text = CType(ab.Text, Decimal) + CType(bc.Text, Decimal) + CType(cd.Text, Decimal)
                txtSelac.Text = CType(ab.Text, Decimal) + CType(bc.Text, Decimal)
                txtSelbd.Text = CType(bc.Text, Decimal) + CType(cd.Text, Decimal)
            Else
                ' Only empty text is caught here. Non-numeric text throws at conversion and
                ' reaches the general handler. An AD total above 25 is refused, exactly 25 passes.
                If txtNewab.Text = "" Then
                    MessageBox.Show("Please Enter Value of AB of New Machine", "Input Data Missing")
                    Exit Sub
                ElseIf txtNewbc.Text = "" Then
                    MessageBox.Show("Please Enter Value of BC of New Machine", "Input Data Missing")
                    Exit Sub
                ElseIf txtNewcd.Text = "" Then
                    MessageBox.Show("Please Enter Value of CD of New Machine", "Input Data Missing")
                    Exit Sub
                ElseIf (CType(txtNewab.Text, Decimal) + CType(txtNewbc.Text, Decimal) + CType(txtNewcd.Text, Decimal)) > 25 Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Exit Sub
                End If
                Dim newab As Decimal = CType(txtNewab.Text, Decimal)
                Dim newbc As Decimal = CType(txtNewbc.Text, Decimal)
                Dim newcd As Decimal = CType(txtNewcd.Text, Decimal)
                txtSelab.Text = txtNewab.Text
                txtSelbc.Text = txtNewbc.Text
                txtSelcd.Text = txtNewcd.Text
                ' New-machine totals are written to both the New row and the Sel row with two
                ' decimals.
                txtNewad.Text = (newab + newbc + newcd).ToString("0.00")
                txtSelad.Text = txtNewad.Text
                txtNewac.Text = (newab + newbc).ToString("0.00")
                txtSelac.Text = txtNewac.Text
                txtNewbd.Text = (newbc + newcd).ToString("0.00")
                txtSelbd.Text = txtNewbd.Text
            End If

            txtSelmc.Text = cbTes1.SelectedItem
            If txtRadias.Text = "" Then
                MessageBox.Show("Please Enter Radias Value", "Input Data Missing")
                Exit Sub
            End If
            Dim radius As Decimal = CType(txtRadias.Text, Decimal)
            ' Both transition lengths must lie between 25 and 200 inclusive. With AD at most 25
            ' the rising part of each table then ends before its falling part begins.
            If txtTran1.Text = "" Then
                MessageBox.Show("Please Enter Transition Length L1 Value", "Error")
                Exit Sub
            ElseIf CDec(txtTran1.Text) < 25 Or CDec(txtTran1.Text) > 200 Then
                MessageBox.Show("Value of Transition 1 Should be Between 25 to 200", "Error")
                Exit Sub
            End If
            If txtTran2.Text = "" Then
                MessageBox.Show("Please Enter Transition Length L2 Value", "Error")
                Exit Sub
            ElseIf CDec(txtTran2.Text) < 25 Or CDec(txtTran2.Text) > 200 Then
                MessageBox.Show("Value of Transition 2 Should be Between 25 to 200", "Error")
                Exit Sub
            End If
            '-------Ratio Calculation---------
            ' Ratio = AC·CD / (AB·BD), which makes the value zero on the circle and on the
            ' straight. CSM: 11.05 × 11.20 / (5.00 × 17.25) ≈ 1.43490. Fourteen decimals are kept
            ' because the tables read the ratio back from this text.
            Dim RatioCalc As Decimal = CType(txtSelac.Text, Double) * CType(txtSelcd.Text, Double) / (CType(txtSelab.Text, Double) * CType(txtSelbd.Text, Double))
            txtVRatio.Text = RatioCalc.ToString("0.00000000000000")
            ' Constant value along a transition, AC·BC·CD/(6·R·L)·1000 mm. CSM, R 500, L 40:
            ' 11.05 × 6.05 × 11.20 / 120000 × 1000 ≈ 6.24.
            Dim V1 As Decimal = CDec(txtSelac.Text * txtSelbc.Text * txtSelcd.Text / (6 * txtRadias.Text * txtTran1.Text)) * 1000
            Dim V2 As Decimal = CDec(txtSelac.Text * txtSelbc.Text * txtSelcd.Text / (6 * txtRadias.Text * txtTran2.Text)) * 1000
            txtVm1.Text = V1.ToString("0.00")
            txtVm2.Text = V2.ToString("0.00")

            If cbtxtVdist.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Distance Interval ", "Input Data Missing")
                Exit Sub
            End If
        Catch dje As DivideByZeroException
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Exit Sub
        Catch ex As Exception
            MessageBox.Show("Please Enter Transition Values", "Error")
            Exit Sub
        End Try
        '------------------------checking file-------------------------
        Dim sw As IO.StreamWriter
        If My.Computer.FileSystem.FileExists("C:\Tempp\\CurveWithTransitionsVersine4pt.txt") Then
            ' Deleting first makes the append-mode writer start on an empty file, so each run
            ' replaces the previous output instead of adding to it.
            My.Computer.FileSystem.DeleteFile("C:\Tempp\\CurveWithTransitionsVersine4pt.txt")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine4pt.txt", True)
        Else
            My.Computer.FileSystem.CreateDirectory("c:\Tempp")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine4pt.txt", True)
        End If

        Try
            sw.WriteLine("{0}", ("Selected M/c  = " & Chr(9) & txtSelmc.Text))
            sw.WriteLine("{0}", ("Selected Interval(m) =" & Chr(9) & cbtxtVdist.Text))
            sw.WriteLine("{0}", ("Radias   (m)  = " & Chr(9) & CType(txtRadias.Text, Decimal)))
            sw.WriteLine("{0}", ("Transition L1(m) = " & Chr(9) & CType(txtTran1.Text, Decimal)))
            sw.WriteLine("{0}", ("Transition L2(m) = " & Chr(9) & CType(txtTran2.Text, Decimal)))
            sw.WriteLine("{0}", ("Vm1          (mm) = " & Chr(9) & txtVm1.Text))
            sw.WriteLine("{0}", ("Vm2          (mm) = " & Chr(9) & txtVm2.Text))
            sw.WriteLine(" ")
            sw.WriteLine("Area;" & Chr(9) & "Dist.from ST;" & Chr(9) & "Value(mm)")
            WriteRows(sw, TableRows(CDec(txtTran1.Text), CDec(txtVm1.Text), 1, "XPY"))
            sw.WriteLine(" ")
            sw.WriteLine("Area;" & Chr(9) & "Dist.from CT;" & Chr(9) & "Value(mm)")
            WriteRows(sw, TableRows(CDec(txtTran2.Text), CDec(txtVm2.Text), -1, "ZRW"))
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        ' Closing flushes the writer and frees the file before it is read back below.
        sw.Close()
        Dim strFilePath As String
        strFilePath = "C:\Tempp\\CurveWithTransitionsVersine4pt.txt"
        If System.IO.File.Exists(strFilePath) Then
            Dim objStreamReader As New IO.StreamReader(strFilePath)
            TextBox1.Text = objStreamReader.ReadToEnd()
            objStreamReader.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If
    End Sub

    ''' <summary>Writes the rows as " X1 ⇥distance⇥⇥value", a blank line between the parts.</summary>
    Private Sub WriteRows(ByVal sw As IO.StreamWriter, ByVal rows As List(Of Object()))
        For i As Integer = 0 To rows.Count - 1
            If i > 0 AndAlso CStr(rows(i)(0))(0) <> CStr(rows(i - 1)(0))(0) Then sw.WriteLine(" ")
            sw.WriteLine(" " & rows(i)(0) & " {0}", Chr(9) & rows(i)(1) & Chr(9) & Chr(9) & rows(i)(2))
        Next
    End Sub

    ''' <summary>
    ''' Rows of one table as {label, distance, value text}, the station being the position of D.
    ''' The value rises (X or Z) while D, C, B and A pass the start of the transition, stays at Vm
    ''' (P or R) until D reaches L, and falls (Y or W) while they pass onto the next element. The
    ''' exit table (sign −1) is the entry's shape with L2 and Vm2, negated as CwoTr4pt's W table.
    ''' </summary>
    Private Function TableRows(ByVal L As Decimal, ByVal Vm As Decimal, ByVal sign As Integer, ByVal names As String) As List(Of Object())
        Dim rows As New List(Of Object())
        Dim x1 As Decimal = PartRows(rows, names(0), 0, L, sign, True)
        ' x1 is the next multiple of the interval past AD.
        While x1 < L
            rows.Add(New Object() {names(1) & "1", x1, (sign * Vm).ToString("0.00")})
            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
        End While
        PartRows(rows, names(2), L, L, sign, False)
        Return rows
    End Function

    ''' <summary>
    ''' One rising or falling part with CwoTr4pt's stations, measured from start: multiples of the
    ''' interval up to CD (1), then from CD (2) and its last point short of BD (3), then from BD
    ''' (4) and the closing point AD (5). A row repeating the value just written is skipped.
    ''' Returns the interval counter, one step past the last multiple it reached.
    ''' </summary>
    Private Function PartRows(ByVal rows As List(Of Object()), ByVal letter As String, ByVal start As Decimal, ByVal L As Decimal, ByVal sign As Integer, ByVal rising As Boolean) As Decimal
        Dim x1 As Decimal = 0
        Dim sd As Decimal
        Dim last As Decimal = 0
        Dim AddRow = Sub(n As Integer, d As Decimal, skip As Boolean)
                         Dim v As Decimal = sign * Versine(d, L, rising)
                         If skip And v = last Then Exit Sub
                         rows.Add(New Object() {letter & n, start + d, v.ToString("0.00")})
                         last = v
                     End Sub
        While x1 <= CDbl(txtSelcd.Text)
            AddRow(1, x1, False)
            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
        End While
        ' sd restarts at exactly CD; x1 is already one step past the last row and only decides
        ' how many rows follow.
        sd = CType(txtSelcd.Text, Decimal)
        While x1 > CDbl(txtSelcd.Text) And x1 <= CDbl(txtSelbd.Text)
            AddRow(2, sd, True)
            sd = CDec(sd + CDbl(cbtxtVdist.Text))
            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
            If x1 > CDbl(txtSelbd.Text) And sd < CDbl(txtSelbd.Text) Then AddRow(3, sd, False)
        End While
        sd = CType(txtSelbd.Text, Decimal)
        While x1 > CDbl(txtSelbd.Text) And sd < CDbl(txtSelad.Text)
            AddRow(4, sd, True)
            sd = CDec(sd + CDbl(cbtxtVdist.Text))
            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
        End While
        If x1 >= CDbl(txtSelad.Text) Then AddRow(5, CType(txtSelad.Text, Decimal), False)
        Return x1
    End Function

    ''' <summary>
    ''' Four-point value in mm with D at d past the start of the part, (sb − ratio·sa)·1000, where
    ''' sa and sb are the offsets of B and C from the chord AD less their own design offsets
    ''' s³/(6·R·L). Rising: RevCurve4pt's X11-X15 (a point's own term once it is past the start).
    ''' Falling: its Y11-Y14, measured back from the end, which give Vm minus the rising value.
    ''' </summary>
    Private Function Versine(ByVal d As Decimal, ByVal L As Decimal, ByVal rising As Boolean) As Decimal
        Dim k As Double = 6 * CDbl(txtRadias.Text) * CDbl(L)
        Dim ab As Double = CDbl(txtSelab.Text), ac As Double = CDbl(txtSelac.Text), ad As Double = CDbl(txtSelad.Text)
        Dim bd As Double = CDbl(txtSelbd.Text), cd As Double = CDbl(txtSelcd.Text)
        Dim proratio As Decimal = CType(txtVRatio.Text, Decimal)
        Dim sa As Decimal
        Dim sb As Decimal
        If rising Then
            sa = CDec(d ^ 3 / k * (ab / ad) - If(d > bd, (d - bd) ^ 3 / k, 0))
            sb = CDec(d ^ 3 / k * (ac / ad) - If(d > cd, (d - cd) ^ 3 / k, 0))
            Return (sb - proratio * sa) * 1000
        Else
            sa = CDec((ad - d) ^ 3 / k * (bd / ad) - If(d < bd, (bd - d) ^ 3 / k, 0))
            sb = CDec((ad - d) ^ 3 / k * (cd / ad) - If(d < cd, (cd - d) ^ 3 / k, 0))
            Return (proratio * sa - sb) * 1000
        End If
    End Function

    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        ' An empty ratio box means no calculation has run yet.
        If txtVRatio.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click to Calculate ", "Input Data Missing")
            Exit Sub
        Else
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            ' The file is written in the FileOk handler.
            SaveFileDialog1.ShowDialog()
        End If
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim objReader As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        objReader.Write(TextBox1.Text)
        objReader.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hide keeps this form and its inputs for when it is shown again.
        MainForm.Show()
        Me.Hide()
    End Sub

    Private Sub btnExlFile_Click(sender As Object, e As EventArgs) Handles btnExlFile.Click
        If txtVRatio.Text = "" Then
            MessageBox.Show(" Please Enter Complete Data and Click to Calculate ", "Input Data Missing")
            Exit Sub
        Else
            ' The export itself runs from Timer1_Tick once the progress bar is full.
            Timer1.Start()
            Exit Sub
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer1.Stop()
            LoadingFormm.Hide()
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"
                If (SaveFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

                    Dim oMissing As Object = System.Reflection.Missing.Value
                    Dim oExcel As New Microsoft.Office.Interop.Excel.Application
                    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
                    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
                    oBook = oExcel.Workbooks.Add(oMissing)
                    oSheet = oBook.Sheets("sheet1")
                    Dim filled As Boolean = True

                    Try
                        ' Row 1 holds the title, row 2 the inputs and row 4 the headings. Columns
                        ' A–B hold the entry table, D–E the exit table, and C stays blank.
                        oExcel.Range("A1").Activate()
                        oExcel.Range("A1:E1").Merge()
                        oExcel.ActiveCell.FormulaR1C1 = "CURVE WITH TRANSITION - 4 POINT"
                        oExcel.Range("A2").Activate()
                        oExcel.Range("A2:E2").Merge()
                        oExcel.ActiveCell.FormulaR1C1 = "SELECTED MACHINE =" & Chr(9) & txtSelmc.Text & Chr(9) & ",   SELECTED INTERVAL(m) =" & Chr(9) & cbtxtVdist.Text & Chr(9) & ",   RADIUS(m) =" & Chr(9) & CType(txtRadias.Text, Decimal) & Chr(9) & ",   L1(m) =" & Chr(9) & CType(txtTran1.Text, Decimal) & Chr(9) & ",   L2(m) =" & Chr(9) & CType(txtTran2.Text, Decimal) & Chr(9) & ",   Vm1(mm) =" & Chr(9) & txtVm1.Text & Chr(9) & ",   Vm2(mm) =" & Chr(9) & txtVm2.Text
                        oExcel.Range("A4").Activate()
                        oExcel.Range("A4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from ST(M)"
                        oExcel.Range("B4").Activate()
                        oExcel.Range("B4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "VALUE in X,P,Y(mm)"
                        oExcel.Range("C4").ColumnWidth = 15
                        oExcel.Range("D4").Activate()
                        oExcel.Range("D4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from CT(M)"
                        oExcel.Range("E4").Activate()
                        oExcel.Range("E4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "VALUE in Z,R,W(mm)"
                        ' Range("A2","B2") on ActiveCell is relative to it: with A4 active it
                        ' addresses A5:B5. Each row then moves the active cell down one row.
                        oExcel.Range("A4").Activate()
                        For Each row As Object() In TableRows(CDec(txtTran1.Text), CDec(txtVm1.Text), 1, "XPY")
                            oExcel.ActiveCell.Range("A2", "B2").Value = New Object() {row(1), row(2)}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                        Next
                        ' Back to A4, so the exit table starts at row 5 beside the entry table.
                        oExcel.Range("A4").Activate()
                        For Each row As Object() In TableRows(CDec(txtTran2.Text), CDec(txtVm2.Text), -1, "ZRW")
                            oExcel.ActiveCell.Range("D2", "E2").Value = New Object() {row(1), row(2)}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                        Next
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    Try
                        If Not filled Then Throw New InvalidOperationException()
                        oSheet.Columns.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                        oSheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        oBook.Close(False)
                        oExcel.Quit()
                        releaseObject(oExcel)
                        releaseObject(oBook)
                        releaseObject(oSheet)
                    End Try
                    MsgBox("Successfully saved " + vbCrLf + "File is saved at :" + SaveFileDialog2.FileName, MsgBoxStyle.Information, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    btnExlFile.Enabled = False
                Else
                    btnExlFile.Text = exportText
                End If
            Catch ex As Exception
                btnExlFile.Text = exportText
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Releases an Excel COM wrapper. GC.Collect in Finally runs whether or not the release throws.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click
        Dim bckcol As New ColorDialog
        If bckcol.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BackColor = bckcol.Color
        End If
    End Sub

    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click
        Dim fntcol As New ColorDialog
        If fntcol.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ForeColor = fntcol.Color
        End If
    End Sub
End Class
