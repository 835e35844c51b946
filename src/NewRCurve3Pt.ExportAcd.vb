' Builds an Excel offset sheet from the curve figures typed into this form, using Office interop,
' and starts once Timer2 has filled LoadingFormm's progress bar. Each table section reads the text
' boxes again and derives coefficients of the form 167 / (radius × transition). It writes distance
' and offset pairs through Excel's active cell, which acts as a shared cursor: each section resets
' it to A3, and every written row moves it down one. The sections share only the Excel objects and
' the filled flag. Any section that fails clears the flag, so the final block refuses to save, but
' it still closes the workbook and quits Excel.
Imports ThreePointLining.My.Resources
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.IO
Partial Public Class NewRCurve3Pt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the loading form and, once the bar fills, builds the workbook: title and heading rows
    ''' 1 to 4, then four offset tables. Each table has its own Try, so a failure in one leaves the
    ''' others, but no file is saved.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        LoadingFormm.Show()
        ' Each tick adds 10 to the bar. ProgressBar.Increment stops at Maximum, so the equality
        ' test below is always reached in the end. With a range of 0 to 100, the tenth tick starts
        ' the export.
        LoadingFormm.ProgressBar1.Increment(10)
        ' Everything inside this branch runs once per filled bar. The timer is stopped first so no
        ' later tick re-enters this branch while the dialog or the Excel work is running.
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer2.Stop()
            LoadingFormm.Hide()
            ' The caption is kept so that a cancelled dialog, or any failure caught by the outer
            ' handler, puts the button text back as it was.
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"

                ' The filter limits the dialog to .xlsx names. The chosen FileName is the path
                ' used by SaveAs and shown in the success message.
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx" 'save using save Dialog
                If SaveFileDialog2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Dim xlapps As Excel.Application
                    Dim xlworkbooks As Excel.Workbook
                    Dim xlworksheets As Excel.Worksheet
                    ' Missing.Value stands for an omitted optional argument, so Workbooks.Add
                    ' creates a new default workbook rather than opening a template.
                    Dim misValue As Object = System.Reflection.Missing.Value

                    xlapps = New Excel.Application
                    xlworkbooks = xlapps.Workbooks.Add(misValue)
                    ' The sheet is looked up by name. At the end its columns are centred and the
                    ' save goes through it.
                    xlworksheets = xlworkbooks.Sheets("sheet1")
                    ' Starts True and is cleared by any table section's Catch. The save step
                    ' checks it only after all four sections have run.
                    Dim filled As Boolean = True

                    Try
                        Dim Vd As Decimal
                        ' Any text box that CDec cannot convert sends control to this section's
                        ' Catch before the heading rows are written.
                        Vd = CDec(cbtxtVdist.Text)
                        Dim Verc As Decimal
                        Verc = CDec(txtSelac.Text)
                        Dim Verd As Decimal
                        Verd = CDec(txtSelad.Text)
                        Dim tran11 As Decimal
                        tran11 = CDec(txtTran11.Text)
                        Dim XX1 As Decimal
                        Dim VSt1X1 As Decimal = 0
                        Dim tempdiff As Decimal = 0
                        Dim dist1 As Decimal = 0
                        Dim Pinc1 As Decimal
                        Dim X1 As Decimal = 0
                        Dim RY1 As Decimal
                        Dim ZZ1 As Decimal
                        Dim noofvp As Decimal = 0
                        Dim tempvsprg1 As Decimal = 0

                        Dim Chsselect As String
                        Chsselect = cbChodSel.Text
                        Dim Hopsi1 As Decimal
                        Dim Hopsi2 As Decimal
                        Dim Tn11 As Decimal
                        Tn11 = CDec(txtTran11.Text)
                        Dim Tn12 As Decimal
                        Tn12 = CDec(txtTran12.Text)
                        Dim Tn21 As Decimal
                        Tn21 = CDec(txtTran21.Text)
                        Dim Tn22 As Decimal
                        Tn22 = CDec(txtTran22.Text)
                        Dim Radias11 As Decimal
                        Radias11 = CDec(txtRadias1.Text)
                        Dim Radias12 As Decimal
                        Radias12 = CDec(txtRadias2.Text)
                        Dim cc1 As Decimal
                        ' The text boxes are multiplied as strings, so VB converts them to Double.
                        ' An empty or non-numeric box throws here. A zero radius or transition
                        ' gives Infinity, which fails the conversion to Decimal. Either way this
                        ' section's Catch shows the error, the next section still runs, and no
                        ' workbook is saved.
                        cc1 = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim cc2 As Decimal
                        ' C2 pairs R1 with L12. It drives the D:E table and the falling term
                        ' subtracted in the G:H table.
                        cc2 = 167 / (txtRadias1.Text * txtTran12.Text)
                        Dim C1 As Decimal
                        ' Rounding through the five-decimal string fixes C1 to five places. For R1
                        ' = 500 and L11 = 50, 167 / 25000 gives 0.00668.
                        C1 = CDec(cc1.ToString("0.00000"))
                        Dim C2 As Decimal
                        C2 = CDec(cc2.ToString("0.00000"))
                        Dim cc21 As Decimal
                        ' C21 and C22 repeat the formula with R2, taking L21 and L22. The G:H
                        ' table uses C21 and the J:K table uses C22.
                        cc21 = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim cc22 As Decimal
                        cc22 = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim C21 As Decimal
                        C21 = CDec(cc21.ToString("0.00000"))
                        Dim C22 As Decimal
                        C22 = CDec(cc22.ToString("0.00000"))
                        Dim SM As String
                        SM = txtSelmc.Text
                        Dim H11 As Decimal
                        Dim H12 As Decimal
                        H11 = CDec(txtHanswer1.Text)
                        H12 = CDec(txtHanswer2.Text)

                        ' Row 1 holds the machine and chord selection as one merged A:K cell, with
                        ' Chr(9) putting a tab between the pieces. Every heading write goes
                        ' through ActiveCell, so the Activate call before it decides which cell
                        ' gets the text.
                        xlapps("A1").Activate()
                        xlapps("A1:K1").Merge()
                        xlapps.ActiveCell.FormulaR1C1 = "REVERSE CURVE    " & Chr(9) & "SELECTED MACHINE = " & Chr(9) & SM & Chr(9) & "     SELECTED CHORD POINTS = " & Chr(9) & Chsselect

                        xlapps("A2").Activate()
                        xlapps("A2:K2").Merge()
                        ' Rows 2 and 3 use the same layout for curve 1 and curve 2. H1 and H2 are
                        ' shown with two decimals, while radii and lengths print as their Decimal
                        ' values.
                        xlapps.ActiveCell.FormulaR1C1 = "R1(m) = " & Chr(9) & Radias11 & Chr(9) & ",  Transition L11(m) = " & Chr(9) & Tn11 & Chr(9) & ",  Transition L12(m) = " & Chr(9) & Tn12 & Chr(9) & ",  H1(mm) = " & Chr(9) & H11.ToString("0.00")
                        xlapps("A3").Activate()
                        xlapps("A3:K3").Merge()
                        xlapps.ActiveCell.FormulaR1C1 = "R2(m) = " & Chr(9) & Radias12 & Chr(9) & ",  Transition L21(m) = " & Chr(9) & Tn21 & Chr(9) & ",  Transition L22(m) = " & Chr(9) & Tn22 & Chr(9) & ",  H2(mm) = " & Chr(9) & H12.ToString("0.00")
                        xlapps("A4").Activate()
                        xlapps("A4").ColumnWidth = 15
                        xlapps.ActiveCell.FormulaR1C1 = "Dist.from ST1(M)"
                        xlapps("B4").Activate()
                        xlapps("B4").ColumnWidth = 19
                        xlapps.ActiveCell.FormulaR1C1 = "Value(mm)in X1,P1,Y1"
                        xlapps("C4").ColumnWidth = 5
                        xlapps("D4").Activate()
                        xlapps("D4").ColumnWidth = 15
                        xlapps.ActiveCell.FormulaR1C1 = "Dist.from CT1(M)"
                        xlapps("E4").Activate()
                        xlapps("E4").ColumnWidth = 19
                        xlapps.ActiveCell.FormulaR1C1 = "Value(mm) in Z1,R1"
                        xlapps("F4").ColumnWidth = 5
                        xlapps("G4").Activate()
                        xlapps("G4").ColumnWidth = 15
                        xlapps.ActiveCell.FormulaR1C1 = "Dist.from O(M)"
                        xlapps("H4").Activate()
                        xlapps("H4").ColumnWidth = 19
                        xlapps.ActiveCell.FormulaR1C1 = "Value(mm)in OO',P2,Y2"
                        xlapps("I4").ColumnWidth = 5
                        xlapps("J4").Activate()
                        xlapps("J4").ColumnWidth = 15
                        xlapps.ActiveCell.FormulaR1C1 = "Dist.from CT2(M)"
                        xlapps("K4").Activate()
                        xlapps("K4").ColumnWidth = 19
                        xlapps.ActiveCell.FormulaR1C1 = "Value(mm)in Z2,R2,W2"

                        'Back Parabola( FIRST Partially turned)
                        xlapps("B3").Activate()
                        ' With A3 active, ActiveCell.Range("A3", "B3") is read relative to A3, so
                        ' the first pair lands in A5:B5, just under the row 4 headings. After one
                        ' Offset(1, 0) the same call writes A6:B6.
                        xlapps("A3").Activate()
                        Dim n As Int32 = 0

                        ' XX1 starts at zero, the default of a Decimal local, and advances by the
                        ' interval in cbtxtVdist. This first run covers 0 up to and including
                        ' Selcd.
                        While XX1 <= CDec(txtSelcd.Text)

                            ' The ^ operator works in Double, so the offset is computed in Double
                            ' and stored as Decimal, evaluated left to right. For C1 = 0.00668,
                            ' XX1 = 10, Selad = 40 and Selac = 20 it gives 0.00668 × 1000 / 40 ×
                            ' 20 = 3.34.
                            VSt1X1 = CDec(C1) * (XX1 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text)
                            ' Assigning a two-item array fills both cells of the pair at once. The
                            ' distance goes in as a Decimal and the offset as a string rounded to
                            ' two decimals.
                            xlapps.ActiveCell.Range("A3", "B3").Value = {XX1, VSt1X1.ToString("0.00")}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell


                            XX1 += CDec(cbtxtVdist.Text)
                        End While

                        ' After the first run XX1 already exceeds Selcd, so only the Selad bound
                        ' decides this run. If Selcd is at least Selad, it writes no rows. VB's
                        ' And evaluates both tests on each pass.
                        While XX1 > CDec(txtSelcd.Text) And XX1 <= CDec(txtSelad.Text)
                            ' Past Selcd the cubic is reduced by C1·(XX1 − Selcd)³. With Selcd =
                            ' 20 and XX1 = 30, C1 × 1000 is taken off the first term.
                            VSt1X1 = CDec(C1) * (XX1 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C1) * ((XX1 - CDec(txtSelcd.Text)) ^ 3))
                            xlapps.ActiveCell.Range("A3", "B3").Value = {XX1, VSt1X1.ToString("0.00")}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX1 += CDec(cbtxtVdist.Text)
                            ' When the step overshoots Selad, one extra row is written at exactly
                            ' Selad, so the table ends on that point even when the interval does
                            ' not divide it.
                            If XX1 > CDec(txtSelad.Text) Then
                                ' Verd holds the same Selad value, so this row's offset is the
                                ' second-run formula evaluated exactly at Selad.
                                tempdiff = CDec(C1) * (Verd ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C1) * ((Verd - CDec(txtSelcd.Text)) ^ 3))
                                ' The extra Selad row is skipped when its value equals the offset
                                ' just written.
                                If (tempdiff <> VSt1X1) Then
                                    xlapps.ActiveCell.Range("A3", "B3").Value = {Verd, tempdiff.ToString("0.00")}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                End If

                            End If
                        End While


                        ' VSt1X1 still holds the last stepped offset, so the red rows grow
                        ' linearly from it. With an offset of 10, interval 5 and Hv11 = 2, the
                        ' first red value is 10 + 5·1·2 = 20.
                        While XX1 > CDec(txtSelad.Text) And XX1 < tran11

                            noofvp += 1
                            Dist1 = VSt1X1 + CDec(cbtxtVdist.Text) * CDec(noofvp) * CDec(txtHv11.Text)
                            ' Red marks the rows from Selad up to tran11. Blue marks the later run
                            ' up to Selad + tran11.
                            xlapps.ActiveCell.Range("A3", "B3").Font.Color = RGB(255, 0, 0)
                            ' The font is set before the value on the same relative pair, so only
                            ' this row is coloured; the cursor moves on right after.
                            xlapps.ActiveCell.Range("A3", "B3").Value = {XX1, Dist1.ToString("0.00")} ' red color parabola
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX1 += CDec(cbtxtVdist.Text)

                            ' Only a step that overshoots tran11 adds the row at tran11. Landing
                            ' on it exactly ends the run without one.
                            If XX1 > tran11 Then

                                Pinc1 = tran11
                                ' tempvsprg1 is still 0 here, so this reduces to C1·(Selad²·Selcd
                                ' − Selcd³). For C1 = 0.00668, Selad = 40 and Selcd = 20 that is
                                ' 0.00668 × 24000 = 160.32, and the tran11 row shows the mean of
                                ' the last red value and H1 less 160.32.
                                tempvsprg1 = CDec(C1) * (CDec(txtSelad.Text) - tempvsprg1) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C1) * ((CDec(txtSelcd.Text) - tempvsprg1) ^ 3))
                                Dim RYY1 As Decimal = CDec(txtHanswer1.Text) - tempvsprg1
                                Dim SUM As Decimal = (Dist1 + RYY1) / 2
                                xlapps.ActiveCell.Range("A3", "B3").Font.Color = RGB(255, 0, 0)
                                ' This is the last red row, because XX1 already exceeds tran11 and
                                ' the loop test fails right after it.
                                xlapps.ActiveCell.Range("A3", "B3").Value = {Pinc1, SUM.ToString("0.00")} 'red color parabola
                                xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell

                            End If
                        End While


                        ' Each blue pass steps before it writes, so stepping back one interval
                        ' makes the first blue row fall on the distance where the red run stopped.
                        XX1 = XX1 - CDec(cbtxtVdist.Text)
                        ' X1 counts from 0 at the first blue row, so the row at that distance plus
                        ' k intervals uses X1 = k intervals. If a step lands exactly on Selad +
                        ' tran11, the Else branch writes that row with the computed offset and the
                        ' loop then ends on its own test.
                        While XX1 < (Verd + tran11)
                            If XX1 <= (Verd + tran11) Then
                                ' Up to Selcd the offset is worked out before stepping, from both
                                ' cubic terms measured back from Selad. At X1 = 0 it equals the
                                ' 160.32 of the example above, so the first blue row shows H1 −
                                ' 160.32.
                                If (X1 <= CDec(txtSelcd.Text)) Then

                                    tempvsprg1 = CDec(C1) * (CDec(txtSelad.Text) - X1) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C1) * ((CDec(txtSelcd.Text) - X1) ^ 3))
                                    Pinc1 = CDec(txtHanswer1.Text) - tempvsprg1
                                End If
                                XX1 += CDec(cbtxtVdist.Text)
                                X1 += CDec(cbtxtVdist.Text)
                                ' The last blue row is clamped to Selad + tran11 and always shows
                                ' the full H1, then the run ends.
                                If XX1 > (Verd + tran11) Then
                                    XX1 = Verd + tran11
                                    Pinc1 = CDec(txtHanswer1.Text)
                                    tempvsprg1 = 0
                                    xlapps.ActiveCell.Range("A3", "B3").Font.Color = RGB(0, 0, 255)
                                    xlapps.ActiveCell.Range("A3", "B3").Value = {XX1, Pinc1.ToString("0.00")}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                    Exit While
                                Else
                                    xlapps.ActiveCell.Range("A3", "B3").Font.Color = RGB(0, 0, 255)
                                    xlapps.ActiveCell.Range("A3", "B3").Value = {XX1, Pinc1.ToString("0.00")}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                End If

                                ' Past Selcd only the first term is kept, and the result is what
                                ' the next pass writes, because the top test no longer holds. Once
                                ' X1 passes Selad neither branch runs, and Pinc1 repeats until the
                                ' clamped row.
                                If X1 > CDec(txtSelcd.Text) And X1 <= CDec(txtSelad.Text) Then
                                    tempvsprg1 = CDec(C1) * ((CDec(txtSelad.Text) - X1) ^ 3) / CDec(txtSelad.Text) * CDec(txtSelcd.Text)
                                    Pinc1 = CDec(txtHanswer1.Text) - tempvsprg1
                                End If

                            End If
                        End While

                        Console.ReadLine()
                    Catch ex As Exception
                        ' Clearing the flag makes the save step throw, so a workbook with a failed
                        ' table is not written. The following sections still run and still write
                        ' their own columns.
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try


                    Try
                        Dim Vd As Decimal
                        Vd = CDec(cbtxtVdist.Text)
                        Dim Verc As Decimal
                        Verc = CDec(txtSelac.Text)
                        Dim Verd As Decimal
                        Verd = CDec(txtSelad.Text)
                        Dim tran11 As Decimal
                        ' In this section tran11 takes L12, so the red run ends against the second
                        ' transition of curve 1.
                        tran11 = CDec(txtTran12.Text)
                        Dim XX2 As Decimal
                        Dim VSt2X2 As Decimal = 0
                        Dim tempdiff As Decimal = 0
                        Dim dist2 As Decimal = 0
                        Dim Pinc2 As Decimal
                        Dim X2 As Decimal = 0
                        Dim RY2 As Decimal
                        Dim ZZ2 As Decimal
                        Dim noofvp As Decimal = 0
                        Dim tempvsprg2 As Decimal = 0
                        Dim tempvsprre1 As Decimal = 0
                        Dim tempvsprre2 As Decimal = 0
                        Dim difference As Decimal = 0
                        Dim dummy As Decimal = 0

                        Dim Chsselect As String
                        Chsselect = cbChodSel.Text
                        Dim Hopsi1 As Decimal
                        Dim Hopsi2 As Decimal
                        Dim Tn11 As Decimal
                        Tn11 = CDec(txtTran11.Text)
                        Dim Tn12 As Decimal
                        Tn12 = CDec(txtTran12.Text)
                        Dim Tn21 As Decimal
                        Tn21 = CDec(txtTran21.Text)
                        Dim Tn22 As Decimal
                        Tn22 = CDec(txtTran22.Text)
                        Dim Radias11 As Decimal
                        Radias11 = CDec(txtRadias1.Text)
                        Dim Radias12 As Decimal
                        Radias12 = CDec(txtRadias2.Text)
                        Dim cc1 As Decimal
                        cc1 = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim cc2 As Decimal
                        cc2 = 167 / (txtRadias1.Text * txtTran12.Text)
                        Dim C1 As Decimal
                        C1 = CDec(cc1.ToString("0.00000"))
                        Dim C2 As Decimal
                        C2 = CDec(cc2.ToString("0.00000"))
                        Dim cc21 As Decimal
                        cc21 = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim cc22 As Decimal
                        cc22 = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim C21 As Decimal
                        C21 = CDec(cc21.ToString("0.00000"))
                        Dim C22 As Decimal
                        C22 = CDec(cc22.ToString("0.00000"))
                        Dim H11 As Decimal
                        Dim H12 As Decimal
                        H11 = CDec(txtHanswer1.Text)
                        H12 = CDec(txtHanswer2.Text)
                        Dim SM As String
                        SM = txtSelmc.Text

                        xlapps("B3").Activate()
                        ' Reactivating A3 resets the cursor, so this table also starts on row 5,
                        ' in D5:E5, beside the first one.
                        xlapps("A3").Activate()
                        Dim n As Int32 = 0
                        While XX2 <= CDec(txtSelcd.Text)

                            ' Same rising cubic as the A:B table, but with C2.
                            VSt2X2 = CDec(C2) * (XX2 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text)

                            ' Column E shows what is left of H1. With H1 = 100 and an offset of
                            ' 3.34, it writes 96.66.
                            dummy = CDec(txtHanswer1.Text) - VSt2X2
                            xlapps.ActiveCell.Range("D3", "E3").Value = {XX2, dummy.ToString("0.00")}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell


                            XX2 += CDec(cbtxtVdist.Text)
                        End While


                        ' Unlike the A:B table, this run stops before Selad. A step landing
                        ' exactly on Selad is left to the red run, whose test includes Selad.
                        While XX2 > CDec(txtSelcd.Text) And XX2 < CDec(txtSelad.Text)
                            VSt2X2 = CDec(C2) * (XX2 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C2) * ((XX2 - CDec(txtSelcd.Text)) ^ 3))
                            dummy = CDec(txtHanswer1.Text) - VSt2X2
                            xlapps.ActiveCell.Range("D3", "E3").Value = {XX2, dummy.ToString("0.00")}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX2 += CDec(cbtxtVdist.Text)
                            ' Here the Selad row is written on every overshoot, with no comparison
                            ' against the previous row.
                            If XX2 > CDec(txtSelad.Text) Then
                                tempdiff = CDec(C2) * (Verd ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C2) * ((Verd - CDec(txtSelcd.Text)) ^ 3))
                                dummy = CDec(txtHanswer1.Text) - tempdiff
                                xlapps.ActiveCell.Range("D3", "E3").Value = {Verd, dummy.ToString("0.00")}
                                xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            End If

                        End While


                        While XX2 >= CDec(txtSelad.Text) And XX2 < tran11

                            noofvp += 1
                            ' The slope comes from txtHv12, and the red rows show H1 less the
                            ' grown offset.
                            dist2 = VSt2X2 + CDec(cbtxtVdist.Text) * CDec(noofvp) * CDec(txtHv12.Text)
                            dummy = CDec(txtHanswer1.Text) - dist2
                            xlapps.ActiveCell.Range("D3", "E3").Font.Color = RGB(255, 0, 0)
                            xlapps.ActiveCell.Range("D3", "E3").Value = {XX2, dummy.ToString("0.00")} ' red color parabola
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX2 += CDec(cbtxtVdist.Text)

                            ' As in the A:B table, a row at tran11 (here L12) is added only when a
                            ' step overshoots it.
                            If XX2 > tran11 Then
                                Pinc2 = tran11
                                ' tempvsprre2 is still 0 on this single pass, so tempvsprre1 is
                                ' C2·(Selad²·Selcd − Selcd³), the falling offset at O; from it is
                                ' taken curve 2's rising offset (C21) at X2, still 0 here.
                                tempvsprre1 = CDec(C2) * (CDec(txtSelad.Text) - tempvsprre2) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C2) * ((CDec(txtSelcd.Text) - tempvsprre2) ^ 3))
                                tempvsprre2 = CDec(C21) * (X2) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelac.Text)
                                difference = tempvsprre1 - tempvsprre2

                                xlapps.ActiveCell.Range("D3", "E3").Font.Color = RGB(255, 0, 0)
                                xlapps.ActiveCell.Range("D3", "E3").Value = {Pinc2, difference.ToString("0.00")} 'red color parabola
                                xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell

                            End If
                        End While


                        XX2 = XX2 - CDec(cbtxtVdist.Text)
                        While XX2 < (VSt2X2 + tran11)
                            If XX2 <= (VSt2X2 + tran11) Then
                                If (X2 <= CDec(txtSelcd.Text)) Then

                                    tempvsprre1 = CDec(C2) * (CDec(txtSelad.Text) - X2) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C2) * ((CDec(txtSelcd.Text) - X2) ^ 3))
                                    dummy = CDec(txtHanswer1.Text) - tempvsprre1
                                End If
                                XX2 += CDec(cbtxtVdist.Text)
                                X2 += CDec(cbtxtVdist.Text)
                                If XX2 > (VSt2X2 + tran11) Then
                                    XX2 = VSt2X2 + tran11
                                    tempvsprre1 = 0
                                    Exit While
                                End If

                                If X2 > CDec(txtSelcd.Text) And X2 <= CDec(txtSelad.Text) Then
                                    tempvsprre1 = CDec(C2) * ((CDec(txtSelad.Text) - X2) ^ 3) / CDec(txtSelad.Text) * CDec(txtSelcd.Text)
                                    dummy = CDec(txtHanswer1.Text) - tempvsprre1
                                End If

                            End If
                        End While

                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try


                    Try

                        Dim Vd As Decimal
                        Vd = CDec(cbtxtVdist.Text)
                        Dim Verc As Decimal
                        Verc = CDec(txtSelac.Text)
                        Dim Verd As Decimal
                        Verd = CDec(txtSelad.Text)
                        Dim tran21 As Decimal
                        ' This section writes OO', P2 and Y2 in G:H, headed from O: curve 1's
                        ' falling offset (C2) less curve 2's rising one (C21), then L21 and C21.
                        tran21 = CDec(txtTran21.Text)
                        Dim XX3 As Decimal
                        Dim VSt3X3 As Decimal = 0
                        Dim tempdiff As Decimal = 0
                        Dim dist3 As Decimal = 0
                        Dim Pinc3 As Decimal
                        Dim X3 As Decimal = 0
                        Dim RY3 As Decimal
                        Dim ZZ3 As Decimal
                        Dim noofvp As Decimal = 0
                        Dim tempvsprg3 As Decimal = 0
                        Dim tempvsprre1 As Decimal = 0
                        Dim tempvsprre2 As Decimal = 0
                        Dim difference As Decimal = 0
                        Dim dummy As Decimal = 0

                        Dim Chsselect As String
                        Chsselect = cbChodSel.Text
                        Dim Hopsi1 As Decimal
                        Dim Hopsi2 As Decimal
                        Dim Tn11 As Decimal
                        Tn11 = CDec(txtTran11.Text)
                        Dim Tn12 As Decimal
                        Tn12 = CDec(txtTran12.Text)
                        Dim Tn21 As Decimal
                        Tn21 = CDec(txtTran21.Text)
                        Dim Tn22 As Decimal
                        Tn22 = CDec(txtTran22.Text)
                        Dim Radias11 As Decimal
                        Radias11 = CDec(txtRadias1.Text)
                        Dim Radias12 As Decimal
                        Radias12 = CDec(txtRadias2.Text)
                        Dim cc1 As Decimal
                        cc1 = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim cc2 As Decimal
                        cc2 = 167 / (txtRadias1.Text * txtTran12.Text)
                        Dim C1 As Decimal
                        C1 = CDec(cc1.ToString("0.00000"))
                        Dim C2 As Decimal
                        C2 = CDec(cc2.ToString("0.00000"))
                        Dim cc21 As Decimal
                        cc21 = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim cc22 As Decimal
                        cc22 = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim C21 As Decimal
                        C21 = CDec(cc21.ToString("0.00000"))
                        Dim C22 As Decimal
                        C22 = CDec(cc22.ToString("0.00000"))
                        Dim H11 As Decimal
                        Dim H12 As Decimal
                        H11 = CDec(txtHanswer1.Text)
                        H12 = CDec(txtHanswer2.Text)
                        Dim SM As String
                        SM = txtSelmc.Text

                        xlapps("B3").Activate()
                        ' A3 is made active again so the G:H pairs also start on row 5.
                        xlapps("A3").Activate()
                        While XX3 <= CDec(txtSelcd.Text)

                            ' Curve 2's rising cubic, built from C21.
                            VSt3X3 = CDec(C21) * (XX3 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text)

                            ' dummy is the rising offset less curve 1's falling offset at the same
                            ' distance. At XX3 = 0 the rising part is 0, so once negated the row
                            ' shows C2·(Selad²·Selcd − Selcd³).
                            dummy = VSt3X3 - (CDec(C2) * (CDec(txtSelad.Text) - XX3) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C2) * ((CDec(txtSelcd.Text) - XX3) ^ 3)))
                            ' Negating the formatted string makes VB read it back as a number, so
                            ' the cell gets the sign-reversed value as text. A dummy of 3.456 is
                            ' written as -3.46.
                            xlapps.ActiveCell.Range("G3", "H3").Value = {XX3, CStr(-(dummy.ToString("0.00")))}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell

                            XX3 += CDec(cbtxtVdist.Text)
                        End While

                        While XX3 > CDec(txtSelcd.Text) And XX3 <= CDec(txtSelad.Text)
                            VSt3X3 = CDec(C21) * (XX3 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C21) * ((XX3 - CDec(txtSelcd.Text)) ^ 3))
                            ' Past Selcd the falling offset keeps only its first term.
                            dummy = VSt3X3 - CDec(C2) * ((CDec(txtSelad.Text) - XX3) ^ 3) / CDec(txtSelad.Text) * CDec(txtSelcd.Text)
                            xlapps.ActiveCell.Range("G3", "H3").Value = {XX3, CStr(-(dummy.ToString("0.00")))}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX3 += CDec(cbtxtVdist.Text)

                            If XX3 > CDec(txtSelad.Text) Then
                                tempdiff = CDec(C21) * (Verd ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C21) * ((Verd - CDec(txtSelcd.Text)) ^ 3))
                                ' Here the Selad row is red, and its value is the rising offset
                                ' alone, negated.
                                If tempdiff <> dummy Then
                                    xlapps.ActiveCell.Range("G3", "H3").Font.Color = RGB(255, 0, 0)
                                    xlapps.ActiveCell.Range("G3", "H3").Value = {Verd, CStr(-(tempdiff.ToString("0.00")))}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcel
                                End If
                            End If
                        End While


                        While XX3 >= CDec(txtSelad.Text) And XX3 < tran21

                            noofvp += 1
                            ' Red rows grow from the last VSt3X3 with the slope in txtHv21. H2
                            ' does not enter until the tran21 row.
                            dist3 = VSt3X3 + CDec(cbtxtVdist.Text) * CDec(noofvp) * CDec(txtHv21.Text)
                            dummy = dist3
                            xlapps.ActiveCell.Range("G3", "H3").Font.Color = RGB(255, 0, 0)
                            xlapps.ActiveCell.Range("G3", "H3").Value = {XX3, CStr(-(dummy.ToString("0.00")))}    ' red color parabola
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX3 += CDec(cbtxtVdist.Text)


                            If XX3 > tran21 Then

                                Pinc3 = tran21
                                ' tempvsprg3 is 0 on this single pass, so it equals
                                ' C21·(Selad²·Selcd − Selcd³). The tran21 row averages the last
                                ' red value with H2 less that, then negates the result.
                                tempvsprg3 = CDec(C21) * (CDec(txtSelad.Text) - tempvsprg3) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C21) * ((CDec(txtSelcd.Text) - tempvsprg3) ^ 3))
                                Dim RYY1 As Decimal = CDec(txtHanswer2.Text) - tempvsprg3
                                Dim SUM As Decimal = (dummy + RYY1) / 2
                                xlapps.ActiveCell.Range("G3", "H3").Font.Color = RGB(255, 0, 0)
                                xlapps.ActiveCell.Range("G3", "H3").Value = {Pinc3, CStr(-(SUM.ToString("0.00")))} 'red color parabola
                                xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell

                            End If
                        End While


                        ' Uses the same step-back and X3 counting as the A:B table, with C21 and
                        ' H2. The clamped last row writes −H2.
                        XX3 = XX3 - CDec(cbtxtVdist.Text)
                        While XX3 < (Verd + tran21)
                            If XX3 <= (Verd + tran21) Then
                                If (X3 <= CDec(txtSelcd.Text)) Then

                                    tempvsprre1 = CDec(C21) * (CDec(txtSelad.Text) - X3) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C21) * ((CDec(txtSelcd.Text) - X3) ^ 3))
                                    dummy = CDec(txtHanswer2.Text) - tempvsprre1
                                End If
                                XX3 += CDec(cbtxtVdist.Text)
                                X3 += CDec(cbtxtVdist.Text)
                                If XX3 > (Verd + tran21) Then
                                    XX3 = Verd + tran21
                                    Pinc3 = CDec(txtHanswer2.Text)
                                    tempvsprg3 = 0
                                    xlapps.ActiveCell.Range("G3", "H3").Font.Color = RGB(0, 0, 255)
                                    xlapps.ActiveCell.Range("G3", "H3").Value = {XX3, CStr(-(Pinc3.ToString("0.00")))}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                    Exit While
                                Else
                                    xlapps.ActiveCell.Range("G3", "H3").Font.Color = RGB(0, 0, 255)
                                    xlapps.ActiveCell.Range("G3", "H3").Value = {XX3, CStr(-(dummy.ToString("0.00")))}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                End If

                                If X3 > CDec(txtSelcd.Text) And X3 <= CDec(txtSelad.Text) Then
                                    tempvsprre1 = CDec(C21) * ((CDec(txtSelad.Text) - X3) ^ 3) / CDec(txtSelad.Text) * CDec(txtSelcd.Text)
                                    dummy = CDec(txtHanswer2.Text) - tempvsprre1
                                End If

                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")

                    End Try


                    Try

                        Dim Vd As Decimal
                        Vd = CDec(cbtxtVdist.Text)
                        Dim Verc As Decimal
                        Verc = CDec(txtSelac.Text)
                        Dim Verd As Decimal
                        Verd = CDec(txtSelad.Text)
                        Dim tran21 As Decimal
                        ' Here tran21 holds L22, and the offsets use C22. All rows go to J:K, the
                        ' columns headed from CT2.
                        tran21 = CDec(txtTran22.Text)
                        Dim XX4 As Decimal
                        Dim VSt4X4 As Decimal = 0
                        Dim tempdiff As Decimal = 0
                        Dim dist4 As Decimal = 0
                        Dim Pinc4 As Decimal
                        Dim X4 As Decimal = 0
                        Dim RY4 As Decimal
                        Dim ZZ4 As Decimal
                        Dim noofvp As Decimal = 0
                        Dim tempvsprg4 As Decimal = 0
                        Dim tempvsprre1 As Decimal = 0
                        Dim tempvsprre2 As Decimal = 0
                        Dim difference As Decimal = 0
                        Dim dummy As Decimal = 0

                        Dim Chsselect As String
                        Chsselect = cbChodSel.Text
                        Dim Hopsi1 As Decimal
                        Dim Hopsi2 As Decimal
                        Dim Tn11 As Decimal
                        Tn11 = CDec(txtTran11.Text)
                        Dim Tn12 As Decimal
                        Tn12 = CDec(txtTran12.Text)
                        Dim Tn21 As Decimal
                        Tn21 = CDec(txtTran21.Text)
                        Dim Tn22 As Decimal
                        Tn22 = CDec(txtTran22.Text)
                        Dim Radias11 As Decimal
                        Radias11 = CDec(txtRadias1.Text)
                        Dim Radias12 As Decimal
                        Radias12 = CDec(txtRadias2.Text)
                        Dim cc1 As Decimal
                        cc1 = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim cc2 As Decimal
                        cc2 = 167 / (txtRadias1.Text * txtTran12.Text)
                        Dim C1 As Decimal
                        C1 = CDec(cc1.ToString("0.00000"))
                        Dim C2 As Decimal
                        C2 = CDec(cc2.ToString("0.00000"))
                        Dim cc21 As Decimal
                        cc21 = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim cc22 As Decimal
                        cc22 = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim C21 As Decimal
                        C21 = CDec(cc21.ToString("0.00000"))
                        Dim C22 As Decimal
                        C22 = CDec(cc22.ToString("0.00000"))
                        Dim H11 As Decimal
                        Dim H12 As Decimal
                        H11 = CDec(txtHanswer1.Text)
                        H12 = CDec(txtHanswer2.Text)
                        Dim SM As String
                        SM = txtSelmc.Text

                        xlapps("B3").Activate()
                        ' A3 again, so the J:K rows also start on row 5.
                        xlapps("A3").Activate()

                        While XX4 <= CDec(txtSelcd.Text)

                            VSt4X4 = CDec(C22) * (XX4 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text)

                            ' Column K shows the negated remainder of H2. With H2 = 80 and an
                            ' offset of 5, it writes -75.
                            dummy = CDec(txtHanswer2.Text) - VSt4X4
                            xlapps.ActiveCell.Range("J3", "K3").Value = {XX4, CStr(-(dummy.ToString("0.00")))}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX4 += CDec(cbtxtVdist.Text)

                        End While

                        ' Stops short of Selad, as the D:E table does.
                        While XX4 > CDec(txtSelcd.Text) And XX4 < CDec(txtSelad.Text)
                            VSt4X4 = CDec(C22) * (XX4 ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C22) * ((XX4 - CDec(txtSelcd.Text)) ^ 3))
                            dummy = CDec(txtHanswer2.Text) - VSt4X4
                            xlapps.ActiveCell.Range("J3", "K3").Value = {XX4, CStr(-(dummy.ToString("0.00")))}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX4 += CDec(cbtxtVdist.Text)
                            If XX4 > CDec(txtSelad.Text) Then
                                tempdiff = CDec(C22) * (Verd ^ 3) / CDec(txtSelad.Text) * CDec(txtSelac.Text) - (CDec(C22) * ((Verd - CDec(txtSelcd.Text)) ^ 3))
                                ' The Selad row is red and shows the negated remainder of H2 at
                                ' Selad. It is skipped only when that remainder equals the offset
                                ' itself.
                                dummy = CDec(txtHanswer2.Text) - tempdiff
                                If tempdiff <> (dummy) Then
                                    xlapps.ActiveCell.Range("J3", "K3").Font.Color = RGB(255, 0, 0)
                                    xlapps.ActiveCell.Range("J3", "K3").Value = {Verd, CStr(-(dummy.ToString("0.00")))}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                End If
                            End If

                        End While

                        While XX4 >= CDec(txtSelad.Text) And XX4 < tran21

                            noofvp += 1
                            ' The slope comes from txtHv22. Each red row shows H2 less the grown
                            ' offset, negated.
                            dist4 = VSt4X4 + CDec(cbtxtVdist.Text) * CDec(noofvp) * CDec(txtHv22.Text)
                            dummy = CDec(txtHanswer2.Text) - dist4
                            xlapps.ActiveCell.Range("J3", "K3").Font.Color = RGB(255, 0, 0)
                            xlapps.ActiveCell.Range("J3", "K3").Value = {XX4, CStr(-(dummy.ToString("0.00")))}
                            xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                            XX4 += CDec(cbtxtVdist.Text)

                            If XX4 > tran21 Then

                                Pinc4 = tran21
                                ' tempvsprre2 is never set in this section and stays 0, so
                                ' tempvsprre1 is C22·(Selad²·Selcd − Selcd³). The L22 row averages
                                ' it with the last red remainder.
                                tempvsprre1 = CDec(C22) * (CDec(txtSelad.Text) - tempvsprre2) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C22) * ((CDec(txtSelcd.Text) - tempvsprre2) ^ 3))
                                difference = (dummy + tempvsprre1) / 2

                                xlapps.ActiveCell.Range("J3", "K3").Font.Color = RGB(255, 0, 0)
                                xlapps.ActiveCell.Range("J3", "K3").Value = {Pinc4, CStr(-(difference.ToString("0.00")))} 'red color parabola
                                xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell

                            End If
                        End While


                        ' Uses the same stepping as the other tables, with C22 and H2.
                        XX4 = XX4 - CDec(cbtxtVdist.Text)
                        While XX4 < (Verd + tran21)
                            If XX4 <= (Verd + tran21) Then
                                If (X4 <= CDec(txtSelcd.Text)) Then

                                    tempvsprre1 = CDec(C22) * (CDec(txtSelad.Text) - X4) ^ 3 / CDec(txtSelad.Text) * CDec(txtSelcd.Text) - (CDec(C22) * ((CDec(txtSelcd.Text) - X4) ^ 3))
                                    dummy = CDec(txtHanswer2.Text) - tempvsprre1
                                End If
                                XX4 += CDec(cbtxtVdist.Text)
                                X4 += CDec(cbtxtVdist.Text)
                                If XX4 > (Verd + tran21) Then
                                    XX4 = Verd + tran21
                                    Pinc4 = CDec(txtHanswer2.Text)
                                    tempvsprg4 = 0
                                    xlapps.ActiveCell.Range("J3", "K3").Font.Color = RGB(0, 0, 255)
                                    ' The clamped last row writes the tempvsprg4 value that was
                                    ' just set to zero.
                                    xlapps.ActiveCell.Range("J3", "K3").Value = {XX4, CStr(-(tempvsprg4.ToString("0.00")))}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                    Exit While
                                Else
                                    xlapps.ActiveCell.Range("J3", "K3").Font.Color = RGB(0, 0, 255)
                                    ' Blue rows here show the negated falling offset itself, not
                                    ' H2 less it.
                                    xlapps.ActiveCell.Range("J3", "K3").Value = {XX4, CStr(-(tempvsprre1.ToString("0.00")))}
                                    xlapps.ActiveCell.Offset(1, 0).Activate() ' change the select dcell
                                End If

                                If X4 > CDec(txtSelcd.Text) And X4 <= CDec(txtSelad.Text) Then
                                    tempvsprre1 = CDec(C22) * ((CDec(txtSelad.Text) - X4) ^ 3) / CDec(txtSelad.Text) * CDec(txtSelcd.Text)
                                    dummy = CDec(txtHanswer2.Text) - tempvsprre1
                                End If

                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")

                    End Try

                    ' Centres every column of the sheet, whether or not a section failed.
                    xlworksheets.Columns.HorizontalAlignment = Excel.Constants.xlCenter
                    Try
                        ' The throw skips SaveAs and the success message but still runs Finally,
                        ' then reaches the outer Catch, which shows the save error.
                        If Not filled Then Throw New InvalidOperationException()
                        xlworksheets.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        ' Close(False) discards unsaved changes, so the file on disk comes only
                        ' from SaveAs above. Quit then ends the Excel instance this method
                        ' started, and each interop reference is passed to releaseObject.
                        xlworkbooks.Close(False)
                        xlapps.Quit()
                        releaseObject(xlapps)
                        releaseObject(xlworkbooks)
                        releaseObject(xlworksheets)
                    End Try
                    ' Reached only when SaveAs returned without error, after Excel has been
                    ' closed. The button is then disabled with its new caption.
                    MsgBox("Successfully saved " & vbCrLf & "File is saved at :" & SaveFileDialog2.FileName, MsgBoxStyle.Information, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    btnExlFile.Enabled = False

                Else
                    ' A cancelled dialog only restores the caption. Timer2 stays stopped, and no
                    ' Excel instance was started.
                    btnExlFile.Text = exportText
                End If
            Catch ex As Exception
                btnExlFile.Text = exportText
                ' Errors from starting Excel, adding the workbook, centring, saving, closing or
                ' quitting reach this handler, and so does a failed table section, after its own
                ' message.
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
        End If
    End Sub
End Class
