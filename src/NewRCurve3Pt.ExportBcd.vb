' When Timer1's progress bar fills, the form exports a reverse-curve table to a new Excel
' workbook. It reads the curve inputs from the form's text boxes, writes a three-line heading and
' the row-4 column headings, then fills the column pairs A:B, D:E, G:H and J:K in four separate
' Try blocks. Each block steps a distance by the interval in cbtxtVdist and evaluates cubic
' formulas range by range. Each block re-activates A3 and writes through ActiveCell.Range, which
' Excel resolves relative to the active cell, so every pair starts at row 5 and moves down one row
' per write. A shared filled flag records any failed block, and the workbook is saved to the
' SaveFileDialog2 path only when all four succeeded. A Finally then closes the book, quits Excel
' and hands the COM references to releaseObject whether or not the save ran.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class NewRCurve3Pt
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every Timer1 tick, but the export happens only on the tick where the bar reaches
    ''' Maximum. ProgressBar.Increment stops at Maximum, so with a Maximum of 100 starting from 0
    ''' the tenth tick triggers the export. Nothing here resets the bar, so a later start of Timer1
    ''' with the bar still full exports on its first tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            ' Stopping the timer before any dialog opens keeps the message loop of ShowDialog and
            ' MessageBox from raising another tick that would re-enter this branch while the
            ' export runs.
            Timer1.Stop()
            LoadingFormm.Hide()
            ' The caption is kept so that a cancelled dialog or any failure can put it back; only
            ' a save that completes replaces it.
            Dim exportText As String = btnExlFile.Text
            Try

                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"

                If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
                    Dim oExcel As Excel.Application
                    Dim oBook As Excel.Workbook
                    Dim oSheet As Excel.Worksheet

                    ' Missing.Value fills the optional template argument of Workbooks.Add, so
                    ' Excel creates a default blank workbook whose sheet is fetched by name below.
                    Dim oMissing As Object = System.Reflection.Missing.Value
                    'Start Excel and get Application object.
                    oExcel = New Excel.Application
                    'Get a new workbook.
                    oBook = oExcel.Workbooks.Add(oMissing)
                    'Add table headers going cell by cell.
                    oSheet = oBook.Sheets("sheet1")
                    ' Cleared by the Catch of any of the four column blocks and checked just
                    ' before SaveAs, so a partly filled sheet is closed without being saved.
                    Dim filled As Boolean = True

                    Try
                        ' Each text box is converted to Decimal on assignment, and an empty or
                        ' non-numeric entry throws here and ends this block through its Catch. The
                        ' formulas below also read the text boxes directly, converting them again
                        ' on every use.
                        Dim varVdist As Decimal = cbtxtVdist.Text
                        Dim varcb As Decimal = txtSelbc.Text
                        Dim varbd As Decimal = txtSelbd.Text
                        Dim varTran11 As Decimal = txtTran11.Text
                        ' End distance of the last range of the A:B pair: L11 plus the txtSelbd
                        ' value. With L11 30 and txtSelbd 22 this is 52, and the last row of the
                        ' pair is clamped to it.
                        Dim varSTTR1 As Decimal = varTran11 + varbd
                        Dim HaSBC As Decimal = txtHanswer1.Text
                        Dim HaCTR As Decimal = txtHanswer2.Text
                        Dim varcurveST1BD As Decimal = 0
                        Dim varcurveCD As Decimal = 0
                        Dim varcurveMNO As Decimal = 0
                        Dim varcharage1x As Decimal = 0
                        Dim varcurveSO As Decimal = 0
                        Dim varcurveBD As Decimal
                        Dim varcurveBDCD As Decimal
                        Dim varcurveDP As Decimal
                        Dim varcurveOO As Decimal
                        Dim varcurveDO As Decimal
                        Dim varcurveDOM As Decimal
                        Dim varcarculateMNO As Decimal
                        Dim varSelmc As String = txtSelmc.Text
                        Dim varTran1 As Decimal = txtTran11.Text
                        Dim varTran2 As Decimal = txtTran12.Text
                        Dim varTran21 As Decimal = txtTran21.Text
                        Dim varTran22 As Decimal = txtTran22.Text
                        Dim varRadius1 As Decimal = txtRadias1.Text
                        Dim varRadius2 As Decimal = txtRadias2.Text
                        ' Coefficient of the first curve: 167 divided by the product of radius and
                        ' transition length, with x using L11 and y using L12; the second-curve
                        ' pair uses R2 with L21 and L22. A zero product or an empty entry fails
                        ' the conversion and ends the block.
                        Dim CuveCon1x As Decimal = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim CuveCon1y As Decimal = 167 / (txtRadias1.Text * txtTran12.Text)
                        ' Formatting to five decimals and parsing back rounds the coefficient, so
                        ' every row uses the rounded value; with R1 400 and L11 90, 167 / 36000 is
                        ' 0.0046388… and becomes 0.00464.
                        Dim CuveCon1x5 As Decimal = CType(CuveCon1x.ToString("0.00000"), Decimal)
                        Dim CuveCon1y5 As Decimal = CType(CuveCon1y.ToString("0.00000"), Decimal)
                        Dim CuveCon2x As Decimal = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim CuveCon2y As Decimal = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim CuveCon2x5 As Decimal = CType(CuveCon2x.ToString("0.00000"), Decimal)
                        Dim CuveCon2y5 As Decimal = CType(CuveCon2y.ToString("0.00000"), Decimal)
                        Dim varSelchod As String = cbChodSel.Text
                        ' Rows 1 to 3 are each merged across A:K so one heading line spans all
                        ' four column pairs; the values are joined with tab characters inside a
                        ' single cell text, and the two heights are shown to two decimals.
                        oExcel.Range("A1").Activate()
                        oExcel.Range("A1:K1").Merge
                        oExcel.ActiveCell.FormulaR1C1 = "REVERSE CURVE    " & vbTab & "SELECTED MACHINE = " & vbTab & varSelmc & vbTab & "     SELECTED CHORD POINTS = " & vbTab & varSelchod
                        oExcel.Range("A2").Activate()
                        oExcel.Range("A2:K2").Merge
                        oExcel.ActiveCell.FormulaR1C1 = "R1(m) = " & vbTab & varRadius1 & vbTab & ",  Transition L11(m) = " & vbTab & varTran1 & vbTab & ",  Transition L12(m) = " & vbTab & varTran2 & vbTab & ",  H1(mm) = " & vbTab & HaSBC.ToString("0.00")
                        oExcel.Range("A3").Activate()
                        oExcel.Range("A3:K3").Merge
                        oExcel.ActiveCell.FormulaR1C1 = "R2(m) = " & vbTab & varRadius2 & vbTab & ",  Transition L21(m) = " & vbTab & varTran21 & vbTab & ",  Transition L22(m) = " & vbTab & varTran22 & vbTab & ",  H2(mm) = " & vbTab & HaCTR.ToString("0.00")
                        oExcel.Range("A4").Activate()
                        'Entry into A4
                        oExcel.Range("A4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from ST1(M)"
                        oExcel.Range("B4").Activate()
                        oExcel.Range("B4").ColumnWidth = 19
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)in X1,P1,Y1"
                        oExcel.Range("C4").ColumnWidth = 5
                        'Entry into D4
                        oExcel.Range("D4").Activate()
                        oExcel.Range("D4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from CT1(M)"
                        oExcel.Range("E4").Activate()
                        oExcel.Range("E4").ColumnWidth = 19
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm) in Z1,R1"
                        oExcel.Range("F4").ColumnWidth = 5
                        'Entry into G4
                        oExcel.Range("G4").Activate()
                        oExcel.Range("G4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from O(M)"
                        oExcel.Range("H4").Activate()
                        oExcel.Range("H4").ColumnWidth = 19
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)in OO',P2,Y2"
                        oExcel.Range("I4").ColumnWidth = 5
                        'Entry into J4
                        oExcel.Range("J4").Activate()
                        oExcel.Range("J4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from CT2(M)"
                        oExcel.Range("K4").Activate()
                        oExcel.Range("K4").ColumnWidth = 19
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)in Z2,R2,W2"

                        'Codings for curves
                        oExcel.Range("B3").Activate()
                        ' A3 must be the active cell here: ActiveCell.Range("A3","B3") is resolved
                        ' relative to the active cell, so with A3 active it addresses A5:B5, the
                        ' first row under the headings. Each write is followed by Offset(1,
                        ' 0).Activate(), which moves the anchor and therefore the next write down
                        ' one row.
                        oExcel.Range("A3").Activate()
                        ''''''From ST1 to BD'''''''''''
                        While (varcurveST1BD <= txtSelcd.Text) 'Curve-1
                            ' First range, distances from 0 up to the txtSelcd value: CuveCon1x5 *
                            ' x^3 / txtSelbd * txtSelbc, evaluated left to right after the power.
                            ' The step is read from cbtxtVdist on every pass and must be positive
                            ' for the distance to advance; with step 5 and txtSelcd 10, rows fall
                            ' at 0, 5 and 10.
                            varcurveBD = CuveCon1x5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text
                            ' The two-element array fills the two cells of the pair, the value
                            ' rounded to two decimals through ToString.
                            oExcel.ActiveCell.Range("A3", "B3").Value = {varcurveST1BD, varcurveBD.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                        End While
                        ''''From BD to CD'''''
                        While (varcurveST1BD > txtSelcd.Text And varcurveST1BD <= txtSelbd.Text) 'Curve-1
                            ' Second range, past txtSelcd up to txtSelbd: the same cubic minus
                            ' CuveCon1x5 * (x - txtSelcd)^3. The subtracted term is 0 at x =
                            ' txtSelcd, so the two ranges meet without a jump.
                            varcurveBD = CuveCon1x5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon1x5 * (varcurveST1BD - txtSelcd.Text) ^ 3
                            oExcel.ActiveCell.Range("A3", "B3").Value = {varcurveST1BD, varcurveBD.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            ' When a step jumps past txtSelbd, a row at exactly txtSelbd is
                            ' appended unless its value equals the row just written, which is the
                            ' case when the last step landed on txtSelbd. With step 5, txtSelcd 10
                            ' and txtSelbd 22, rows fall at 15 and 20, then 25 overshoots and a
                            ' row at 22 is added.
                            If varcurveST1BD > txtSelbd.Text Then
                                varcurveCD = txtSelbd.Text
                                varcurveBDCD = CuveCon1x5 * varcurveCD ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon1x5 * (varcurveCD - txtSelcd.Text) ^ 3
                                If varcurveBDCD <> varcurveBD Then
                                    oExcel.ActiveCell.Range("A3", "B3").Value = {varcurveCD, varcurveBDCD.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                        ''From CD TO O'
                        While (varcurveST1BD > txtSelbd.Text And varcurveST1BD < varTran11)
                            ' Third range, past txtSelbd and below L11: k counts rows from 1, and
                            ' each row adds k * step * txtHv11 to varcurveBD, the value of the
                            ' last in-loop row of the second range. With that value 3.20, step 5
                            ' and txtHv11 0.1, the red rows show 3.70, 4.20 and so on.
                            varcharage1x = varcharage1x + 1
                            varcurveDP = varcurveBD + cbtxtVdist.Text * varcharage1x * txtHv11.Text
                            oExcel.ActiveCell.Range("A3", "B3").Font.Color = RGB(255, 0, 0)
                            oExcel.ActiveCell.Range("A3", "B3").Value = {varcurveST1BD, varcurveDP.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            'O'-MN
                            If (varcurveST1BD > varTran11) Then
                                ' Reached only when a step jumps past L11: a closing row at
                                ' exactly L11 holds the mean of the last third-range value and
                                ' txtHanswer1 minus the mirrored curve at offset 0, since
                                ' varcurveSO is still 0. A step landing exactly on L11 ends the
                                ' loop without this row.
                                varcurveMNO = varTran11
                                varcurveOO = CuveCon1x5 * (txtSelbd.Text - varcurveSO) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon1x5 * (txtSelcd.Text - varcurveSO) ^ 3
                                varcurveDOM = txtHanswer1.Text - varcurveOO
                                varcarculateMNO = (varcurveDP + varcurveDOM) / 2
                                oExcel.ActiveCell.Range("A3", "B3").Value = {varcurveMNO, varcarculateMNO.ToString("0.00")}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                        'For Curve-3 on the other side of O
                        varcurveST1BD = varcurveST1BD - cbtxtVdist.Text
                        ' Stepping back one interval makes the first row of this loop land on the
                        ' grid distance after the last grid row of the third range. varcurveSO
                        ' counts separately from 0, and each row carries the value computed for
                        ' the offset one step earlier: with L11 30, step 5 and txtSelbd 22, blue
                        ' rows fall at 30, 35 and onwards with values for offsets 0, 5 and
                        ' onwards, and the last row is clamped to 52.
                        While (varcurveST1BD < varSTTR1)
                            If varcurveST1BD <= varSTTR1 Then
                                ' Up to txtSelcd the offset uses the two-term mirrored form, and
                                ' the row shows txtHanswer1 minus the curve measured back from
                                ' txtSelbd.
                                If varcurveSO <= txtSelcd.Text Then
                                    varcurveOO = CuveCon1x5 * (txtSelbd.Text - varcurveSO) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon1x5 * (txtSelcd.Text - varcurveSO) ^ 3
                                    varcurveDO = txtHanswer1.Text - varcurveOO
                                End If
                                varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                                varcurveSO = varcurveSO + cbtxtVdist.Text
                                'CTR POINT APPEND
                                If varcurveST1BD > varSTTR1 Then
                                    ' The step overshot the end, so the final row is placed at
                                    ' exactly varSTTR1 with the value txtHanswer1, and Exit While
                                    ' ends the pair.
                                    varcurveST1BD = varSTTR1
                                    varcurveDO = txtHanswer1.Text
                                    varcurveOO = 0
                                    oExcel.ActiveCell.Range("A3", "B3").Font.Color = RGB(0, 0, 255)
                                    oExcel.ActiveCell.Range("A3", "B3").Value = {varcurveST1BD, varcurveDO.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("A3", "B3").Font.Color = RGB(0, 0, 255)
                                    oExcel.ActiveCell.Range("A3", "B3").Value = {varcurveST1BD, varcurveDO.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                                ' Past txtSelcd only the first mirrored term remains; the value is
                                ' kept for the next row because the next pass skips the two-term
                                ' branch. Beyond txtSelbd neither branch runs and varcurveDO keeps
                                ' its last value.
                                If varcurveSO > txtSelcd.Text And varcurveSO <= txtSelbd.Text Then
                                    varcurveOO = CuveCon1x5 * (txtSelbd.Text - varcurveSO) ^ 3 / txtSelbd.Text * txtSelcd.Text
                                    varcurveDO = txtHanswer1.Text - varcurveOO
                                End If
                            End If
                        End While

                        Console.ReadLine()
                    Catch ex As Exception
                        ' A failed conversion or division ends only this column pair. The next Try
                        ' still runs, but no workbook is saved.
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    Try
                        ' The D:E pair repeats the first three ranges with CuveCon1y5, built from
                        ' L12, and writes txtHanswer1 minus the curve value. All locals are
                        ' redeclared inside this Try, so only the workbook and the filled flag
                        ' carry over from the A:B pass.
                        Dim varVdist As Decimal = cbtxtVdist.Text
                        Dim varcb As Decimal = txtSelbc.Text
                        Dim varbd As Decimal = txtSelbd.Text
                        Dim varTran2 As Decimal = txtTran12.Text
                        Dim varSTTR2 As Decimal = varTran2 + varbd
                        Dim varcurveST1BD As Decimal = 0
                        Dim varcurveBDpt As Decimal = 0
                        Dim varcurveO As Decimal = 0
                        Dim varcharage1y As Decimal = 0
                        Dim varcurveDCD As Decimal = 0
                        Dim varcurveBMNO As Decimal = 0
                        Dim varcurveCD As Decimal
                        Dim varcurveBDpv As Decimal
                        Dim varcurveCDOp As Decimal
                        Dim varcurveBDCDOOC As Decimal
                        Dim varcurveBDCD As Decimal
                        Dim varcurveBDCDO As Decimal
                        Dim varcurveBPDONMCY As Decimal
                        Dim varcurveBDCY As Decimal
                        ' Coefficients are rebuilt from the text boxes in every block, so each
                        ' block succeeds or fails on its own inputs.
                        Dim CuveCon1x As Decimal = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim CuveCon1y As Decimal = 167 / (txtRadias1.Text * txtTran12.Text)
                        Dim CuveCon1x5 As Decimal = CType(CuveCon1x.ToString("0.00000"), Decimal)
                        Dim CuveCon1y5 As Decimal = CType(CuveCon1y.ToString("0.00000"), Decimal)
                        Dim CuveCon2x As Decimal = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim CuveCon2y As Decimal = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim CuveCon2x5 As Decimal = CType(CuveCon2x.ToString("0.00000"), Decimal)
                        Dim CuveCon2y5 As Decimal = CType(CuveCon2y.ToString("0.00000"), Decimal)
                        Dim varSelchod As String = cbChodSel.Text
                        oExcel.Range("B3").Activate()
                        ' With A3 active again, D3:E3 relative to it is D5:E5, so this pair also
                        ' starts under the headings.
                        oExcel.Range("A3").Activate()
                        ''''''From ST1 to BD'''''''''''
                        While (varcurveST1BD <= txtSelcd.Text)
                            varcurveCD = CuveCon1y5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text
                            ' At distance 0 the cubic is 0, so the first D:E row shows txtHanswer1
                            ' itself.
                            varcurveBDCD = txtHanswer1.Text - varcurveCD
                            oExcel.ActiveCell.Range("D3", "E3").Value = {varcurveST1BD, varcurveBDCD.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                        End While
                        ''''From BD to CD'''''
                        While (varcurveST1BD > txtSelcd.Text And varcurveST1BD < txtSelbd.Text)
                            ' The loop bound here is strict: a step landing exactly on txtSelbd
                            ' leaves this loop without a row there, and the third range, whose
                            ' test is >=, writes that distance as its first red row.
                            varcurveCD = CuveCon1y5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon1y5 * (varcurveST1BD - txtSelcd.Text) ^ 3
                            varcurveBDCD = txtHanswer1.Text - varcurveCD
                            oExcel.ActiveCell.Range("D3", "E3").Value = {varcurveST1BD, varcurveBDCD.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            ' No equality check is needed before appending the row at txtSelbd,
                            ' because with the strict bound no in-loop row can sit at that
                            ' distance.
                            If varcurveST1BD > txtSelbd.Text Then
                                varcurveBDpt = txtSelbd.Text
                                varcurveBDpv = CuveCon1y5 * varcurveBDpt ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon1y5 * (varcurveBDpt - txtSelcd.Text) ^ 3
                                varcurveBDCD = txtHanswer1.Text - varcurveBDpv
                                oExcel.ActiveCell.Range("D3", "E3").Value = {varcurveBDpt, varcurveBDCD.ToString("0.00")}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                        ''From CD TO O'
                        While (varcurveST1BD >= txtSelbd.Text And varcurveST1BD < varTran2)
                            ' k counts third-range rows from 1; each adds k * step * txtHv12 to
                            ' varcurveCD, the last second-range value, and the red row shows
                            ' txtHanswer1 minus that sum.
                            varcharage1y = varcharage1y + 1
                            varcurveCDOp = varcurveCD + cbtxtVdist.Text * varcharage1y * txtHv12.Text
                            varcurveBDCDO = txtHanswer1.Text - varcurveCDOp
                            oExcel.ActiveCell.Range("D3", "E3").Font.Color = RGB(255, 0, 0)
                            oExcel.ActiveCell.Range("D3", "E3").Value = {varcurveST1BD, varcurveBDCDO.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            If varcurveST1BD > varTran2 Then
                                ' Closing row at L12 when a step overshoots it. varcurveDCD and
                                ' varcurveBMNO are both still 0 here, so the subtracted CuveCon2x5
                                ' term is zero and the row holds the mirrored first-curve value at
                                ' offset 0.
                                varcurveO = varTran2
                                varcurveBDCDOOC = CuveCon1y5 * (txtSelbd.Text - varcurveDCD) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon1y5 * (txtSelcd.Text - varcurveDCD) ^ 3
                                varcurveBPDONMCY = CuveCon2x5 * varcurveBMNO ^ 3 / txtSelbd.Text * txtSelbc.Text
                                varcurveBDCY = varcurveBDCDOOC - varcurveBPDONMCY
                                oExcel.ActiveCell.Range("D3", "E3").Font.Color = RGB(255, 0, 0)
                                oExcel.ActiveCell.Range("D3", "E3").Value = {varcurveO, varcurveBDCY.ToString("0.00")}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                        varcurveST1BD = varcurveST1BD - cbtxtVdist.Text
                        While (varcurveST1BD < varSTTR2)
                            If varcurveST1BD <= varSTTR2 Then
                                If varcurveDCD <= txtSelcd.Text Then
                                    varcurveBDCDOOC = CuveCon1y5 * (txtSelbd.Text - varcurveDCD) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon1y5 * (txtSelcd.Text - varcurveDCD) ^ 3
                                    varcurveBDCD = txtHanswer1.Text - varcurveBDCDOOC
                                End If
                                varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                                varcurveDCD = varcurveDCD + cbtxtVdist.Text
                                If (varcurveST1BD > varSTTR2) Then
                                    varcurveST1BD = varSTTR2
                                    varcurveBDCDOOC = 0
                                    Exit While
                                End If
                                If varcurveDCD > txtSelcd.Text And varcurveDCD <= txtSelbd.Text Then
                                    varcurveBDCDOOC = CuveCon1y5 * (txtSelbd.Text - varcurveDCD) ^ 3 / txtSelbd.Text * txtSelcd.Text
                                End If
                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    Try
                        ' The G:H pair follows the second curve from its own start while
                        ' subtracting the tail of the first curve. Column G takes its distances
                        ' from varcurveCD, which starts at 0 apart from varcurveST1BD, and the
                        ' later ranges are written negated.
                        Dim varVdist As Decimal = cbtxtVdist.Text
                        Dim varcb As Decimal = txtSelbc.Text
                        Dim varbd As Decimal = txtSelbd.Text
                        Dim varTran21 As Decimal = txtTran21.Text
                        Dim varSTRR2 As Decimal = varTran21 + varbd
                        Dim varcurveCD As Decimal = 0
                        Dim varcurveJK1 As Decimal = 0
                        Dim varcurveO1 As Decimal = 0
                        Dim varcharage2x As Decimal = 0
                        Dim varcurveHP As Decimal = 0
                        Dim varcurvePD As Decimal
                        Dim varcurveJKP As Decimal
                        Dim varcurveHJOP As Decimal
                        Dim varcurveOOP As Decimal
                        Dim varcurveHJO As Decimal
                        Dim varcarculateHJ As Decimal
                        Dim varTran2 As Decimal = txtTran12.Text
                        Dim varSTR22 As Decimal = varTran2 + varbd
                        Dim varcurveST1BD As Decimal = 0
                        Dim varcurveBD1 As Decimal = 0
                        Dim varcharage2y As Decimal = 0
                        Dim varcurveDCD As Decimal = 0
                        Dim varcurveDCDO As Decimal = 0
                        Dim varcurveJK As Decimal
                        Dim varcurveJKBD As Decimal
                        Dim varcurveJKOP As Decimal
                        Dim varcurveHJK As Decimal
                        Dim varcurveOOPY As Decimal
                        Dim varcurveJKH As Decimal
                        Dim varcarculateJK As Decimal
                        Dim varcurveBDCDOOC As Decimal
                        Dim varcurveGFOZO As Decimal
                        Dim varcurveBDCDOOC1 As Decimal
                        Dim varcurveBDCDOOC2 As Decimal
                        Dim varcurveHJ As Decimal
                        Dim CuveCon1x As Decimal = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim CuveCon1y As Decimal = 167 / (txtRadias1.Text * txtTran12.Text)
                        Dim CuveCon1x5 As Decimal = CType(CuveCon1x.ToString("0.00000"), Decimal)
                        Dim CuveCon1y5 As Decimal = CType(CuveCon1y.ToString("0.00000"), Decimal)
                        Dim CuveCon2x As Decimal = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim CuveCon2y As Decimal = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim CuveCon2x5 As Decimal = CType(CuveCon2x.ToString("0.00000"), Decimal)
                        Dim CuveCon2y5 As Decimal = CType(CuveCon2y.ToString("0.00000"), Decimal)
                        Dim varSelchod As String = cbChodSel.Text
                        oExcel.Range("B3").Activate()
                        oExcel.Range("A3").Activate()
                        ''''''From ST1 to BD'''''''''''
                        While (varcurveST1BD <= txtSelcd.Text)
                            ' These three loops write nothing; they carry varcurveST1BD through
                            ' the same ranges and bounds as the D:E pass, so the overlap loop
                            ' below starts from the same distance.
                            varcurveJK = CuveCon1y5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text
                            varcurveJKH = txtHanswer2.Text - varcurveJK
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                        End While
                        ''''From BD to CD'''''
                        While (varcurveST1BD > txtSelcd.Text And varcurveST1BD < txtSelbd.Text)
                            varcurveJK = CuveCon1y5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon1y5 * (varcurveST1BD - txtSelcd.Text) ^ 3
                            varcurveJKH = txtHanswer2.Text - varcurveJK
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            If varcurveST1BD > txtSelbd.Text Then
                                varcurveBD1 = txtSelbd.Text
                                varcurveJKBD = CuveCon1y5 * varcurveBD1 ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon1y5 * (varcurveBD1 - txtSelcd.Text) ^ 3
                                varcurveJKH = txtHanswer2.Text - varcurveJKBD
                            End If
                        End While
                        ''From CD TO O'
                        While (varcurveST1BD >= txtSelbd.Text And varcurveST1BD < varTran2)
                            varcharage2y = varcharage2y + 1
                            varcurveJKOP = varcurveJK + cbtxtVdist.Text * varcharage2y * txtHv12.Text
                            varcurveHJK = txtHanswer2.Text - varcurveJKOP
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            If (varcurveST1BD > varTran2) Then
                                varcurveOOPY = CuveCon1y5 * (txtSelbd.Text - varcurveDCDO) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon1y5 * (txtSelcd.Text - varcurveDCDO) ^ 3
                                varcarculateJK = (varcurveHJK + varcurveOOPY) / 2
                            End If
                        End While

                        varcurveST1BD = varcurveST1BD - cbtxtVdist.Text
                        ' Overlap part: while varcurveST1BD runs on to varSTR22, varcurveCD walks
                        ' the second curve from 0 and varcurveDCD walks the first curve's mirrored
                        ' tail. Each G:H row is the first-curve value at varcurveDCD minus the
                        ' second-curve value at varcurveCD; on the first row both offsets are 0,
                        ' so the row holds the mirrored first-curve value at offset 0.
                        While (varcurveST1BD < varSTR22)
                            If varcurveST1BD <= varSTR22 Then
                                ' Covers second-curve distances up to txtSelcd; varcurveCD
                                ' advances only inside this branch, while varcurveDCD advances on
                                ' every pass.
                                If varcurveDCD <= txtSelcd.Text And varcurveCD <= txtSelcd.Text Then
                                    varcurveBDCDOOC = CuveCon1y5 * (txtSelbd.Text - varcurveDCD) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon1y5 * (txtSelcd.Text - varcurveDCD) ^ 3
                                    varcurveGFOZO = CuveCon2x5 * varcurveCD ^ 3 / txtSelbd.Text * txtSelbc.Text
                                    varcurveBDCDOOC1 = varcurveBDCDOOC - varcurveGFOZO
                                    oExcel.ActiveCell.Range("G3", "H3").Value = {varcurveCD, varcurveBDCDOOC1.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                    varcurveCD = varcurveCD + cbtxtVdist.Text
                                    varcurveJKH = txtHanswer2.Text - varcurveBDCDOOC
                                End If
                                varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                                varcurveDCD = varcurveDCD + cbtxtVdist.Text

                                ' When varcurveST1BD passes varSTR22 the overlap ends, even if
                                ' varcurveCD has not yet reached txtSelbd.
                                If (varcurveST1BD > varSTR22) Then
                                    varcurveST1BD = varSTR22
                                    varcurveBDCDOOC = 0
                                    Exit While
                                End If
                                ''''From BD to CD'''''
                                While (varcurveCD > txtSelcd.Text And varcurveCD <= txtSelbd.Text)
                                    ' Entered once varcurveCD passes txtSelcd and run to
                                    ' completion within one outer pass, stepping varcurveCD and
                                    ' varcurveDCD together. The second-curve term switches to its
                                    ' two-term form and the first-curve tail to its single-term
                                    ' form.
                                    varcurveGFOZO = CuveCon2x5 * varcurveCD ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon2x5 * (varcurveCD - txtSelcd.Text) ^ 3
                                    varcurveBDCDOOC = CuveCon1y5 * (txtSelbd.Text - varcurveDCD) ^ 3 / txtSelbd.Text * txtSelcd.Text
                                    varcurveBDCDOOC2 = varcurveBDCDOOC - varcurveGFOZO
                                    oExcel.ActiveCell.Range("G3", "H3").Value = {varcurveCD, varcurveBDCDOOC2.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                    varcurveCD = varcurveCD + cbtxtVdist.Text
                                    varcurveDCD = varcurveDCD + cbtxtVdist.Text
                                    If varcurveCD > txtSelbd.Text Then
                                        varcurveJK1 = txtSelbd.Text
                                        ' The row at exactly txtSelbd takes the two second-curve
                                        ' terms in reverse order, so it holds the negated
                                        ' second-curve value there, without a first-curve term; it
                                        ' is skipped when equal to the row just written.
                                        varcurvePD = CuveCon2x5 * (varcurveJK1 - txtSelcd.Text) ^ 3 - CuveCon2x5 * varcurveJK1 ^ 3 / txtSelbd.Text * txtSelbc.Text
                                        If varcurvePD <> varcurveBDCDOOC2 Then
                                            oExcel.ActiveCell.Range("G3", "H3").Value = {varcurveJK1, varcurvePD.ToString("0.00")}
                                            oExcel.ActiveCell.Offset(1, 0).Activate()
                                        End If
                                    End If
                                End While
                            End If
                        End While
                        ''From JK TO O'
                        While (varcurveCD > txtSelbd.Text And varcurveCD < varTran21)
                            ' Third range of the second curve, past txtSelbd and below L21: each
                            ' red row adds k * step * txtHv21 to varcurveGFOZO, the last
                            ' second-curve value, and writes it negated. Negating the formatted
                            ' string turns it back into a number, so trailing zeros drop: "1.50"
                            ' is written as -1.5.
                            varcharage2x = varcharage2x + 1
                            varcurveJKP = varcurveGFOZO + cbtxtVdist.Text * varcharage2x * txtHv21.Text
                            oExcel.ActiveCell.Range("G3", "H3").Font.Color = RGB(255, 0, 0)
                            oExcel.ActiveCell.Range("G3", "H3").Value = {varcurveCD, CStr(-varcurveJKP.ToString("0.00"))}
                            oExcel.ActiveCell.Offset(1, 0).Activate()


                            varcurveCD = varcurveCD + cbtxtVdist.Text
                            'O'-O''
                            If (varcurveCD > varTran21) Then
                                ' Closing row at L21 when a step overshoots it: the mean of the
                                ' last third-range value and txtHanswer2 minus the mirrored second
                                ' curve at offset 0, written negated.
                                varcurveO1 = varTran21
                                varcurveOOP = CuveCon2x5 * (txtSelbd.Text - varcurveHP) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon2x5 * (txtSelcd.Text - varcurveHP) ^ 3
                                varcurveHJO = txtHanswer2.Text - varcurveOOP
                                varcarculateHJ = (varcurveJKP + varcurveHJO) / 2
                                oExcel.ActiveCell.Range("G3", "H3").Font.Color = RGB(255, 0, 0)
                                oExcel.ActiveCell.Range("G3", "H3").Value = {varcurveO1, CStr(-varcarculateHJ.ToString("0.00"))}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While

                        varcurveCD = varcurveCD - cbtxtVdist.Text
                        ' Same pattern as the last A:B range, for the second curve: blue rows step
                        ' on from the grid after L21, each carrying txtHanswer2 minus the mirrored
                        ' value for the varcurveHP offset one step behind, written negated. The
                        ' last row is clamped to varSTRR2 with the value txtHanswer2, negated.
                        While (varcurveCD < varSTRR2)
                            If varcurveCD <= varSTRR2 Then
                                If varcurveHP <= txtSelcd.Text Then
                                    varcurveHJOP = CuveCon2x5 * (txtSelbd.Text - varcurveHP) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon2x5 * (txtSelcd.Text - varcurveHP) ^ 3
                                    varcurveHJ = (txtHanswer2.Text - varcurveHJOP)
                                End If
                                varcurveCD = varcurveCD + cbtxtVdist.Text
                                varcurveHP = varcurveHP + cbtxtVdist.Text
                                'CTR POINT APPEND
                                If (varcurveCD > varSTRR2) Then
                                    varcurveCD = varSTRR2
                                    varcurveHJ = txtHanswer2.Text
                                    varcurveHJOP = 0
                                    oExcel.ActiveCell.Range("G3", "H3").Font.Color = RGB(0, 0, 255)
                                    oExcel.ActiveCell.Range("G3", "H3").Value = {varcurveCD, CStr(-varcurveHJ.ToString("0.00"))}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("G3", "H3").Font.Color = RGB(0, 0, 255)
                                    oExcel.ActiveCell.Range("G3", "H3").Value = {varcurveCD, CStr(-varcurveHJ.ToString("0.00"))}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                                If varcurveHP > txtSelcd.Text And varcurveHP <= txtSelbd.Text Then
                                    varcurveHJOP = CuveCon2x5 * (txtSelbd.Text - varcurveHP) ^ 3 / txtSelbd.Text * txtSelcd.Text
                                    varcurveHJ = txtHanswer2.Text - varcurveHJOP
                                End If
                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    Try
                        ' The J:K pair mirrors D:E for the second curve, using CuveCon2y5 built
                        ' from L22 and txtHanswer2, with every value written negated.
                        Dim varVdist As Decimal = cbtxtVdist.Text
                        Dim varcb As Decimal = txtSelbc.Text
                        Dim varbd As Decimal = txtSelbd.Text
                        Dim varTran22 As Decimal = txtTran22.Text
                        Dim varSTTR22 As Decimal = varTran22 + varbd
                        Dim varcurveST1BD As Decimal = 0
                        Dim varcurveJK1 As Decimal = 0
                        Dim varcurveOdash As Decimal = 0
                        Dim varcharage2y As Decimal = 0
                        Dim varcurveDCD As Decimal = 0
                        Dim varcurveHP As Decimal = 0
                        Dim varcurveJK As Decimal
                        Dim varcurvePD As Decimal
                        Dim varcurveJKP As Decimal
                        Dim varcurveHJ As Decimal
                        Dim varcurveHJP As Decimal
                        Dim varcurveOOP As Decimal
                        Dim varcarculateHJ As Decimal
                        Dim varcurveBDCDOOC As Decimal
                        Dim varcurveBDCD As Decimal
                        Dim CuveCon1x As Decimal = 167 / (txtRadias1.Text * txtTran11.Text)
                        Dim CuveCon1y As Decimal = 167 / (txtRadias1.Text * txtTran12.Text)
                        Dim CuveCon1x5 As Decimal = CType(CuveCon1x.ToString("0.00000"), Decimal)
                        Dim CuveCon1y5 As Decimal = CType(CuveCon1y.ToString("0.00000"), Decimal)
                        Dim CuveCon2x As Decimal = 167 / (txtRadias2.Text * txtTran21.Text)
                        Dim CuveCon2y As Decimal = 167 / (txtRadias2.Text * txtTran22.Text)
                        Dim CuveCon2x5 As Decimal = CType(CuveCon2x.ToString("0.00000"), Decimal)
                        Dim CuveCon2y5 As Decimal = CType(CuveCon2y.ToString("0.00000"), Decimal)
                        Dim varSelchod As String = cbChodSel.Text
                        oExcel.Range("B3").Activate()
                        oExcel.Range("A3").Activate()

                        While (varcurveST1BD <= txtSelcd.Text)
                            varcurveJK = CuveCon2y5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text
                            varcurveHJ = txtHanswer2.Text - varcurveJK
                            ' At distance 0 the cubic is 0, so the first J:K row, at J5:K5, shows
                            ' txtHanswer2 negated.
                            oExcel.ActiveCell.Range("J3", "K3").Value = {varcurveST1BD, CStr(-varcurveHJ.ToString("0.00"))}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                        End While
                        ''''From BD to CD'''''
                        While (varcurveST1BD > txtSelcd.Text And varcurveST1BD < txtSelbd.Text)
                            varcurveJK = CuveCon2y5 * varcurveST1BD ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon2y5 * (varcurveST1BD - txtSelcd.Text) ^ 3
                            varcurveHJ = txtHanswer2.Text - varcurveJK
                            oExcel.ActiveCell.Range("J3", "K3").Value = {varcurveST1BD, CStr(-varcurveHJ.ToString("0.00"))}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            ' Appended row at exactly txtSelbd when a step passes it; as in D:E,
                            ' the strict loop bound means no in-loop row already sits there.
                            If varcurveST1BD > txtSelbd.Text Then
                                varcurveJK1 = txtSelbd.Text
                                varcurvePD = CuveCon2y5 * varcurveJK1 ^ 3 / txtSelbd.Text * txtSelbc.Text - CuveCon2y5 * (varcurveJK1 - txtSelcd.Text) ^ 3
                                varcurveHJ = txtHanswer2.Text - varcurvePD
                                oExcel.ActiveCell.Range("J3", "K3").Value = {varcurveJK1, CStr(-varcurveHJ.ToString("0.00"))}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                        ''From JK TO O'
                        While (varcurveST1BD >= txtSelbd.Text And varcurveST1BD < varTran22)
                            ' k counts rows from 1; each adds k * step * txtHv22 to varcurveJK,
                            ' the last second-range value, and the red row shows txtHanswer2 minus
                            ' the sum, negated.
                            varcharage2y = varcharage2y + 1
                            varcurveJKP = varcurveJK + cbtxtVdist.Text * varcharage2y * txtHv22.Text
                            varcurveHJP = txtHanswer2.Text - varcurveJKP
                            oExcel.ActiveCell.Range("J3", "K3").Font.Color = RGB(255, 0, 0)
                            oExcel.ActiveCell.Range("J3", "K3").Value = {varcurveST1BD, CStr(-varcurveHJP.ToString("0.00"))}
                            oExcel.ActiveCell.Offset(1, 0).Activate()

                            varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                            'O'-O''
                            If (varcurveST1BD > varTran22) Then
                                ' Closing row at L22 when a step overshoots it: the mean of the
                                ' last third-range row value and the mirrored curve at offset 0,
                                ' written negated.
                                varcurveOdash = varTran22
                                varcurveOOP = CuveCon2y5 * (txtSelbd.Text - varcurveHP) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon2y5 * (txtSelcd.Text - varcurveHP) ^ 3
                                varcarculateHJ = (varcurveHJP + varcurveOOP) / 2
                                oExcel.ActiveCell.Range("J3", "K3").Font.Color = RGB(255, 0, 0)
                                oExcel.ActiveCell.Range("J3", "K3").Value = {varcurveOdash, CStr(-varcarculateHJ.ToString("0.00"))}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While

                        varcurveST1BD = varcurveST1BD - cbtxtVdist.Text
                        ' These blue rows write the mirrored curve value itself, negated, not
                        ' txtHanswer2 minus it. Each row carries the value for the offset one step
                        ' behind, and the clamped last row at varSTTR22 writes zero.
                        While (varcurveST1BD < varSTTR22)
                            If varcurveST1BD <= varSTTR22 Then
                                If varcurveDCD <= txtSelcd.Text Then
                                    varcurveBDCDOOC = CuveCon2y5 * (txtSelbd.Text - varcurveDCD) ^ 3 / txtSelbd.Text * txtSelcd.Text - CuveCon2y5 * (txtSelcd.Text - varcurveDCD) ^ 3
                                    varcurveBDCD = txtHanswer2.Text - varcurveBDCDOOC
                                End If
                                varcurveST1BD = varcurveST1BD + cbtxtVdist.Text
                                varcurveDCD = varcurveDCD + cbtxtVdist.Text

                                'CTR POINT APPEND
                                If (varcurveST1BD > varSTTR22) Then
                                    varcurveST1BD = varSTTR22
                                    varcurveBDCDOOC = 0
                                    oExcel.ActiveCell.Range("J3", "K3").Font.Color = RGB(0, 0, 255)
                                    oExcel.ActiveCell.Range("J3", "K3").Value = {varcurveST1BD, CStr(-varcurveBDCDOOC.ToString("0.00"))}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("J3", "K3").Font.Color = RGB(0, 0, 255)
                                    oExcel.ActiveCell.Range("J3", "K3").Value = {varcurveST1BD, CStr(-varcurveBDCDOOC.ToString("0.00"))}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                                If varcurveDCD > txtSelcd.Text And varcurveDCD <= txtSelbd.Text Then
                                    varcurveBDCDOOC = CuveCon2y5 * (txtSelbd.Text - varcurveDCD) ^ 3 / txtSelbd.Text * txtSelcd.Text
                                End If
                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    ' Centres every column of the sheet, including the merged heading rows.
                    oSheet.Columns.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

                    Try
                        ' Throwing here skips SaveAs but still runs the Finally, so Excel is
                        ' closed; the exception then reaches the outer Catch, which restores the
                        ' caption and reports the failure instead of the success message.
                        If Not filled Then Throw New InvalidOperationException()
                        ' Worksheet.SaveAs writes the whole workbook to the path chosen in the
                        ' dialog.
                        oSheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        ' Close(False) discards changes without a prompt, which matters on the
                        ' failure path where nothing was saved; Quit and the releases let the
                        ' Excel process end.
                        oBook.Close(False)
                        oExcel.Quit()
                        releaseObject(oExcel)
                        releaseObject(oBook)
                        releaseObject(oSheet)
                    End Try
                    ' Reached only after SaveAs returned and the Finally completed; btnExlFile
                    ' then stays disabled with its new caption.
                    MsgBox("Successfully saved " & vbCrLf & "File is saved at :" & SaveFileDialog2.FileName, vbInformation, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    btnExlFile.Enabled = False


                Else
                    ' Dialog cancelled: Excel was never started, so only the caption needs
                    ' restoring.
                    btnExlFile.Text = exportText
                End If


            Catch ex As Exception
                btnExlFile.Text = exportText
                ' This catches failures outside the four column sections, such as starting Excel
                ' or saving, and a failed section after that section's own message.
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If


    End Sub


    ''' <summary>
    ''' Releases one COM reference so that Excel can exit after Quit. Exceptions are absorbed, so
    ''' the remaining calls in the caller's Finally still run, and the inner Finally runs GC.Collect
    ''' on every call.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        'Try to release and clean the created Excel Handle
        Try
            ' ReleaseComObject decrements the runtime callable wrapper's count; an object that is
            ' not a COM object raises ArgumentException, which the Catch absorbs.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' Collecting queues unreferenced wrappers, such as the many temporary Range objects
            ' created by the ActiveCell chains above, for finalization, which releases their COM
            ' references.
            GC.Collect()
        End Try
    End Sub
End Class
