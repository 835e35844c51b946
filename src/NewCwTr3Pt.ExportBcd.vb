' Runs a fake progress bar on a loading form and, once it is full, builds a two-part curve table
' in a new Excel workbook through COM interop and saves it where the user picks. The tick handler
' writes a title, a parameter line and column headers. It then steps a distance by the value in
' cbtxtVdist, writing one row per step beside the active cell, with columns A and B from the first
' set of inputs and D and E from the second. Each half runs in its own Try, and a failure in
' either one blocks the save. Finally the workbook is closed, Excel is quit and the COM objects
' are passed to releaseObject.
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class NewCwTr3Pt
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()
        ' Increment clamps the value at Maximum, so the equality test below is reached even when
        ' Maximum is not a multiple of 10; with a Maximum of 100 the export starts on the tenth
        ' tick.
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer1.Stop()
            LoadingFormm.Hide()
            ' The caption is kept so that it can be restored if the dialog is cancelled or the
            ' export fails.
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"
                If SaveFileDialog2.ShowDialog() = DialogResult.OK Then

                    Dim misValue As Object = Reflection.Missing.Value

                    Dim xlApp As New Excel.Application
                    Dim xlWorkBook As Excel.Workbook
                    Dim xlWorkSheet As Excel.Worksheet

                    xlWorkBook = xlApp.Workbooks.Add(misValue)
                    xlWorkSheet = xlWorkBook.Sheets("sheet1")
                    ' Cleared by either curve block's Catch; it is checked just before SaveAs.
                    Dim filled As Boolean = True

                    'This is the For The Transition Curve Calculation 
                    Try
                        ' These conversions run before any cell is written, so an empty or
                        ' non-numeric field throws into the Catch while the sheet is still blank.
                        Dim txtVdist As Decimal = cbtxtVdist.Text
                        Dim Bc As Decimal = txtSelbc.Text
                        Dim bd As Decimal = txtSelbd.Text
                        Dim T1 As Decimal = txtTran1.Text
                        ' Tsum is the distance where the last loop of this block ends and writes H
                        ' as its final row.
                        Dim Tsum As Decimal = T1 + bd
                        Dim x, y As Decimal
                        Dim Hans As Decimal = txtHanswer.Text
                        Dim z As Decimal = 0
                        Dim v As Decimal = 0
                        Dim n As Decimal = 0
                        Dim w As Decimal = 0
                        Dim p As Decimal = 0
                        Dim Hans2 As Decimal = 0
                        Dim Rad As Decimal = txtRadias.Text
                        Dim txtMacSel As String = txtSelmc.Text
                        Dim T2 As Decimal = txtTran2.Text
                        Dim ChDiv As String = cbChodSel.Text

                        xlApp.Range("A1").Activate()
                        xlApp.Range("A1:E1").Merge()
                        xlApp.Range("A1:E1").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                        xlApp.ActiveCell.FormulaR1C1 = "CURVE WITH PARABOLIC TRANSITION"
                        xlApp.Range("A2").Activate()
                        ' All parameters go into the single cell A2, separated by tabs and commas.
                        xlApp.ActiveCell.FormulaR1C1 = "SELECTED MACHINE = " & vbTab & txtMacSel & vbTab & "," &
                                                   "     RADIUS(m) = " & vbTab & Rad & vbTab & "," &
                                                   "   Transition L1(m) = " & vbTab & T1 & vbTab & "," &
                                                   "   Transition L2(m) = " & vbTab & T2 & vbTab & "," &
                                                   "   H(mm) = " & vbTab & Hans.ToString("0.00") & vbTab & "," &
                                                   "  SELECTED CHORD PTS.= " & vbTab & ChDiv
                        xlApp.Range("A2").HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                        xlApp.Range("A3").Activate()
                        xlApp.Range("A3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from ST(M)"
                        xlApp.Range("B3").Activate()
                        xlApp.Range("B3").ColumnWidth = 17
                        xlApp.ActiveCell.FormulaR1C1 = "VALUE(mm)in X,P,Y"
                        xlApp.Range("C3").ColumnWidth = 5
                        xlApp.Range("D3").Activate()
                        xlApp.Range("D3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from CT(M)"
                        xlApp.Range("E3").Activate()
                        xlApp.Range("E3").ColumnWidth = 18
                        xlApp.ActiveCell.FormulaR1C1 = "VALUE(mm)in Z,R,W"
                        xlApp.Range("B3").Activate()
                        ' Activating A3 last makes it the anchor for every ActiveCell.Range call
                        ' below. A range taken from a range is relative to its top-left cell, so
                        ' "A2" means column A one row below the active cell, and data starts on
                        ' row 4.
                        xlApp.Range("A3").Activate()
                        xlApp.Range("A3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter
                        xlApp.Range("D3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter
                        xlApp.Range("E3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter
                        xlApp.Range("B3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter

                        ' Each text box is converted to a number where it is used, so non-numeric
                        ' text raises an exception that the Catch below reports, and no workbook is
                        ' saved. A step of zero in cbtxtVdist never advances x, so every loop here
                        ' needs a positive step.
                        While x <= txtSelcd.Text
                            ' This is evaluated left to right as ((K1·x³)/bd)·bc. For example,
                            ' K1=2, x=3, bd=6, bc=1 gives 54/6 = 9. The ^ operator yields a
                            ' Double, which is stored back into the Decimal y.
                            y = (txtKval1.Text * x ^ 3) / txtSelbd.Text * txtSelbc.Text
                            xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 192, 0)
                            ' The two-element array fills the A and B cells of one row: x goes in
                            ' as a number and y as text rounded to two decimals.
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, y.ToString("0.00")}
                            'Here i merged the two value x and y inside the new worsheet


                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = x + cbtxtVdist.Text
                        End While

                        While x > txtSelcd.Text And x <= txtSelbd.Text
                            ' The subtracted term K1·(x−cd)³ is zero at x = cd, so this branch
                            ' continues from the first one. With K1=2, x=5, cd=3, bd=6, bc=1 it
                            ' gives 250/6 − 16 ≈ 25.67.
                            y = (txtKval1.Text * x ^ 3) / txtSelbd.Text * txtSelbc.Text - txtKval1.Text * (x - txtSelcd.Text) ^ 3
                            xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(250, 190, 0)
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, y.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = x + cbtxtVdist.Text
                            ' As in the report, a step past bd adds a row at exactly bd, unless the
                            ' last row already fell on bd. y keeps the last stepped value.
                            If x > txtSelbd.Text Then
                                ' q is the same formula evaluated at exactly bd, and it is
                                ' compared with the last stepped y.
                                Dim q As Decimal = (txtKval1.Text * bd ^ 3) / txtSelbd.Text * txtSelbc.Text - txtKval1.Text * (bd - txtSelcd.Text) ^ 3
                                If q = y Then
                                    Exit While
                                End If
                                xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(250, 190, 0)
                                xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {bd, q.ToString("0.00")}
                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While

                        ' In this stretch the value grows linearly from the last y, by step·Hv1
                        ' per row. For example, y=25.67, step 1, Hv1=0.5 gives 26.17 on the first
                        ' row and 26.67 on the second.
                        While x > txtSelbd.Text And x < T1
                            n = n + 1
                            z = y + cbtxtVdist.Text * n * txtHv1.Text
                            xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(0, 176, 80)
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, z.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = x + cbtxtVdist.Text
                            If x > T1 Then
                                v = T1
                                ' p is still 0 here, so w reduces to K1·bd²·cd − K1·cd³. With
                                ' K1=2, bd=6, cd=3 that is 216 − 54 = 162.
                                w = txtKval1.Text * (txtSelbd.Text - p) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval1.Text * (txtSelcd.Text - p) ^ 3
                                Dim Hans3 As Decimal = txtHanswer.Text - w
                                ' The closing row at exactly T1 is the average of the last
                                ' straight-line value and H − w. It is written only when a step
                                ' overshoots T1.
                                Dim q As Decimal = (z + Hans3) / 2

                                xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(0, 176, 80)
                                xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {v, q.ToString("0.00")}
                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                        ' Stepping back one step means the first increment below lands x back on
                        ' the first position past T1.
                        x = x - cbtxtVdist.Text
                        'This loop will focus to the bottom part of the parabo curve (to the value of y)
                        While x < Tsum
                            If x <= Tsum Then
                                If p <= txtSelcd.Text Then
                                    w = txtKval1.Text * (txtSelbd.Text - p) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval1.Text * (txtSelcd.Text - p) ^ 3
                                    Hans2 = txtHanswer.Text - w
                                End If

                                x = x + cbtxtVdist.Text
                                p = p + cbtxtVdist.Text
                                ' x is clamped to Tsum, so the last row always falls exactly on
                                ' Tsum with the value H. For example, step 5, T1=38, bd=22 gives
                                ' rows at 40, 45, 50 and 55, then 60 with H.
                                If x >= Tsum Then
                                    x = Tsum
                                    Hans2 = txtHanswer.Text
                                    w = 0
                                    xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 0, 0)
                                    xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, Hans2.ToString("0.00")}
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                    Exit While
                                Else
                                    xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 0, 0)
                                    xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, Hans2.ToString("0.00")}
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                End If

                                If p > txtSelcd.Text And p <= txtSelbd.Text Then
                                    w = txtKval1.Text * (txtSelbd.Text - p) ^ 3 / txtSelbd.Text * txtSelcd.Text
                                    Hans2 = txtHanswer.Text - w
                                End If
                            End If
                        End While
                    Catch ex As Exception
                        ' Clearing the flag makes the save step throw, so a half-filled sheet is
                        ' never written to disk.
                        filled = False
                        MessageBox.Show("An unknown errrrr occured", "Errrr")
                    End Try

                    '             '>>>>>>>>>>>>>>>>>>>>>>>>>>>> This is the second curse
                    Try
                        Dim txtVdist As Decimal = cbtxtVdist.Text
                        Dim Bc As Decimal = txtSelbc.Text
                        Dim bd As Decimal = txtSelbd.Text
                        Dim T2 As Decimal = txtTran2.Text
                        Dim Tsum2 As Decimal = T2 + bd
                        Dim x, y As Decimal
                        Dim z As Decimal = 0
                        Dim v As Decimal = 0
                        Dim n As Decimal = 0
                        Dim w As Decimal = 0
                        Dim w2 As Decimal = 0
                        ' Re-anchoring on A3 makes the second curve start on row 4 in columns D
                        ' and E, beside the first.
                        xlApp.Range("B3").Activate()
                        xlApp.Range("A3").Activate()
                        While x <= txtSelcd.Text
                            y = (txtKval2.Text * x ^ 3) / txtSelbd.Text * txtSelbc.Text
                            ' This half writes H minus the curve value instead of the curve value
                            ' itself.
                            Dim Hans As Decimal = txtHanswer.Text - y

                            ' "E2" and "D2" are relative to the active cell in column A, so they
                            ' address the next row in columns E and D.
                            xlApp.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("E2").Value = Hans.ToString("0.00")
                            xlApp.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("D2").Value = x
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = x + cbtxtVdist.Text
                        End While

                        While x > txtSelcd.Text And x < txtSelbd.Text
                            y = (txtKval2.Text * x ^ 3) / txtSelbd.Text * txtSelbc.Text - txtKval2.Text * (x - txtSelcd.Text) ^ 3
                            Dim Hans1 As Decimal = txtHanswer.Text - y

                            xlApp.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("E2").Value = Hans1.ToString("0.00")
                            xlApp.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("D2").Value = x
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = x + cbtxtVdist.Text
                            ' A step past bd adds a row at exactly bd, as in the report.
                            If x > txtSelbd.Text Then
                                ' This row at exactly bd is always added when a step passes bd.
                                ' Unlike the first half, it is not compared with the previous row.
                                Hans1 = txtHanswer.Text - CDec((txtKval2.Text * bd ^ 3) / txtSelbd.Text * txtSelbc.Text - txtKval2.Text * (bd - txtSelcd.Text) ^ 3)
                                xlApp.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                                xlApp.ActiveCell.Range("E2").Value = Hans1.ToString("0.00")
                                xlApp.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                                xlApp.ActiveCell.Range("D2").Value = bd
                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While

                        While x >= txtSelbd.Text And x < T2
                            n = n + 1
                            ' Same linear growth as the first half, using the second set of inputs
                            ' (txtKval2 and txtHv2). The value written is H − z.
                            z = y + cbtxtVdist.Text * n * txtHv2.Text
                            Dim Hans3 As Decimal = txtHanswer.Text - z
                            xlApp.ActiveCell.Range("E2").Font.Color = RGB(221, 55, 91)
                            xlApp.ActiveCell.Range("E2").Value = Hans3.ToString("0.00")
                            xlApp.ActiveCell.Range("D2").Font.Color = RGB(221, 55, 91)
                            xlApp.ActiveCell.Range("D2").Value = x
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = x + cbtxtVdist.Text
                            If x > T2 Then
                                v = T2
                                Dim w1 As Decimal
                                ' w is still 0 here, so w1 = K2·bd²·cd − K2·cd³. The row at T2 is
                                ' the average of H − z and w1.
                                w1 = txtKval2.Text * (txtSelbd.Text - w) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval2.Text * (txtSelcd.Text - w) ^ 3
                                Dim q As Decimal = (Hans3 + w1) / 2
                                xlApp.ActiveCell.Range("E2").Font.Color = RGB(221, 55, 91)
                                xlApp.ActiveCell.Range("E2").Value = q.ToString("0.00")
                                xlApp.ActiveCell.Range("D2").Font.Color = RGB(221, 55, 91)
                                xlApp.ActiveCell.Range("D2").Value = v
                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                        'This loop will focus to the bottom part of the parabo curve (to the value of y)
                        x = x - cbtxtVdist.Text
                        ' w counts the distance stepped in this loop, like p above. The row value
                        ' is w2 itself, not H − w2, and the final row at Tsum2 is 0.
                        While x < Tsum2
                            If x <= Tsum2 Then
                                If w <= txtSelcd.Text Then
                                    w2 = txtKval2.Text * (txtSelbd.Text - w) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval2.Text * (txtSelcd.Text - w) ^ 3
                                    Dim Hansw As Decimal = txtHanswer.Text - w2
                                End If
                                x = x + cbtxtVdist.Text
                                w = w + cbtxtVdist.Text
                                If x >= Tsum2 Then
                                    x = Tsum2
                                    w2 = 0

                                    xlApp.ActiveCell.Range("E2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("E2").Value = w2.ToString("0.00")
                                    xlApp.ActiveCell.Range("D2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("D2").Value = x
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                    Exit While
                                Else
                                    xlApp.ActiveCell.Range("E2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("E2").Value = w2.ToString("0.00")
                                    xlApp.ActiveCell.Range("D2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("D2").Value = x
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                End If

                                If w > txtSelcd.Text And w <= txtSelbd.Text Then
                                    ' From cd up to bd the one-term form is used. Each new w2 is
                                    ' written on the next pass, one step later.
                                    w2 = txtKval2.Text * (txtSelbd.Text - w) ^ 3 / txtSelbd.Text * txtSelcd.Text
                                End If
                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    Timer1.Stop()
                    ' The column-wise centring is applied to the whole sheet.
                    xlWorkSheet.Columns.HorizontalAlignment = Excel.Constants.xlCenter

                    Try
                        ' Throwing here runs the Finally block, which closes the workbook without
                        ' saving. Control then reaches the outer Catch, which restores the button
                        ' text and shows the failure message.
                        If Not filled Then Throw New InvalidOperationException()
                        ' Missing.Value fills each optional SaveAs argument, so Excel uses its
                        ' defaults.
                        xlWorkSheet.SaveAs(SaveFileDialog2.FileName, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue, misValue)
                    Finally
                        ' Close(False) discards the workbook in memory. On the success path the
                        ' file has already been written by SaveAs.
                        xlWorkBook.Close(False)
                        xlApp.Quit()
                        releaseObject(xlApp)
                        releaseObject(xlWorkBook)
                        releaseObject(xlWorkSheet)
                    End Try
                    MsgBox("Successfully saved " & vbNewLine & "File is saved at :" & SaveFileDialog2.FileName, MsgBoxStyle.Information, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    ' Disabling the button prevents the same export from running again.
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
    ''' ReleaseComObject decrements the runtime wrapper's reference count on the Excel object.
    ''' Setting obj to Nothing clears only this ByVal parameter, not the caller's variable.
    ''' GC.Collect runs in Finally, so a collection is forced whether or not the release throws.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        'Try to release and clean the created Excel Handle
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
End Class
