' Builds an Excel workbook of offset tables for a four-point reverse curve once a loading timer
' has filled its progress bar. Timer1_Tick advances the bar on LoadingFormm, asks for a file name,
' starts Excel, and writes four merged header rows and a row of headings from the form's text
' boxes. It then fills seven pairs of distance and value columns starting at row 7. Five
' calculation blocks run in a fixed order; each steps a distance by the interval in cbtxtVdist
' through the stretches up to txtSelcd, txtSelbd and txtSelad, and restarts the active cell at A4
' so its columns line up. After saving, releaseObject frees the Excel COM wrappers; on failure the
' outer Catch restores the button caption, quits Excel and reports the error.
Imports Microsoft.Office.Interop

Partial Public Class RevCurve4pt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Timer1 tick, and the export only starts on the tick that brings the progress
    ''' bar to its Maximum. The bar gains 10 per tick, so with a Maximum of 100 the tenth tick
    ''' starts the export. ProgressBar.Increment keeps the value within Maximum, so a Maximum of 95
    ''' is still reached, also on the tenth tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Show is called on every tick, and the loading form stays up until the tick that fills
        ' the bar hides it.
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        ' The bar's value is never reset in this method, so if the timer runs again while the bar
        ' is still full, the next tick goes straight to the export.
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then

            ' The timer is stopped before anything else because the modal save dialog runs its own
            ' message loop, and ticks arriving while it is open would re-enter this handler.
            Timer1.Stop()
            LoadingFormm.Hide()
            ' The caption is kept so the Else branch and the outer Catch can put it back when
            ' nothing is exported.
            Dim exportText As String = btnExl1.Text
            ' Declared outside the Try so the outer Catch can still reach the Excel instance and
            ' quit it; it stays Nothing if the failure happens before Excel is started.
            Dim xlapp As Excel.Application = Nothing
            Try
                ' Set before the dialog so the label shows while Excel works. It is replaced
                ' after a successful save and restored when the dialog is cancelled or the
                ' export fails.
                btnExl1.Text = "Please Wait......"
                ' Only .xlsx names are offered, and the chosen path goes unchanged to SaveAs
                ' below.
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"

                ' Any result other than OK, such as Cancel, skips Excel entirely and only restores
                ' the caption.
                If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' for Left TL to TC1 to TS1
                    Dim misValue As Object = System.Reflection.Missing.Value
                    Dim xlWb As Excel.Workbook
                    Dim xlWs As Excel.Worksheet

                    ' A new Excel instance is started for each export. It is closed by Quit at
                    ' the end of the successful path, or in the outer Catch on failure.
                    xlapp = New Excel.Application
                    ' Missing.Value stands for an omitted optional argument, so Add creates a
                    ' default blank workbook rather than one from a template.
                    xlWb = xlapp.Workbooks.Add(misValue)
                    ' The sheet is looked up by name and is used only at the end for alignment and
                    ' SaveAs. All cell writes go through xlapp.Range and xlapp.ActiveCell, which
                    ' act on the active sheet of the new workbook.
                    xlWs = xlWb.Sheets("sheet1")

                    ' Each of the five calculation blocks has its own Try. A failure in one, such
                    ' as text that CDec or CDbl cannot convert, shows a message and is passed on
                    ' to the outer Catch, so no workbook with missing columns is saved.
                    Try
                        ' intialization Left curve
                        Dim vdist, txadist, tybcdist, tybddist, inner_radius As Decimal
                        Dim selAX, trlead, trcurvetgtlead, rvmac1cte, Xcdis, Ycdis As Decimal
                        Dim Zcdis, xmcdis, trmactgtangle, rvmac2cte As Decimal
                        Dim Ymcdis, xddis As Decimal
                        Dim Zddis, lmdis, twistang, yhdis As Decimal
                        Dim trcurvetgtlag, trcurvecte, Xedis, Yedis As Decimal
                        Dim discode As String
                        Dim trtmtgtangle, rvmac3cte As Decimal
                        Dim Zedis, Yfdis, Zfdis, Ygdis, Zgdis, Thdis As Decimal
                        Dim trlagtoCT2, trlagtgtAX, curveAX As Decimal
                        Dim obsPointdist As Decimal

                        vdist = CDec(cbtxtVdist.Text)
                        txadist = CDec(txtSelad.Text)
                        tybcdist = CDec(txtSelbc.Text)
                        tybddist = CDec(txtSelbd.Text)
                        trlead = CDec(txtTran11.Text)
                        trcurvetgtlead = CDec(txtTran12.Text)
                        ' Both sums add txtSelbd and txtSelad to a transition length. With L11 =
                        ' 40, bd = 20 and ad = 30, trcurvetgtlag is 90; trcurvecte does the same
                        ' with L12 from txtTran12.
                        trcurvetgtlag = trlead + tybddist + txadist
                        trcurvecte = trcurvetgtlead + tybddist + txadist
                        rvmac1cte = CDec(txtVm11.Text)
                        rvmac2cte = CDec(txtVm12.Text)
                        trmactgtangle = CDec(txtVm21.Text)
                        rvmac3cte = CDec(txtVm22.Text)

                        ' intialization curve
                        Xcdis = 0
                        ' The later counters Zcdis, Zddis, Zedis and Zfdis are set again to
                        ' txtSelcd or txtSelbd just before their loops. Xcdis and Xedis must start
                        ' at 0 because both first stretches count up from there.
                        Zcdis = 0
                        xmcdis = 0
                        Zddis = 0
                        lmdis = 0
                        Xedis = 0
                        Zedis = 0
                        Zfdis = 0
                        Yfdis = 0

                        ' The machine text is shown only in header row 4 and takes no part in the
                        ' calculations.
                        discode = txtSelmc.Text
                        trtmtgtangle = CDec(txtTran21.Text)
                        trlagtoCT2 = CDec(txtTran22.Text)
                        ' These radii are used only in the header rows; the formulas reread
                        ' txtRadias1 and txtRadias2 with CDbl on every step.
                        inner_radius = CDec(txtRadias1.Text)
                        Dim outer_radius As Decimal = CDec(txtRadias2.Text)

                        ' The ratio (ac × cd) / (ab × bd), from txtSelac, txtSelcd, txtSelab and
                        ' txtSelbd, scales every selAX before it is subtracted; with 3, 4, 6 and 8
                        ' it is 12 / 48 = 0.25. A zero in txtSelab or txtSelbd makes the Double
                        ' result infinite or NaN, and storing that in the Decimal throws an
                        ' OverflowException, which ends this block.
                        obsPointdist = ((CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text)))

                        ' tangent length - TS1, TC',TC1 and TC'',TC2
                        xlapp.Range("A1").Activate()
                        xlapp.Range("A1:T1").Merge()
                        xlapp.ActiveCell.FormulaR1C1 = "REVERSE CURVE(4 POINT)"
                        xlapp.Range("A2").Activate()
                        xlapp.Range("A2:T2").Merge()
                        ' Tabs separate labels from values inside the one merged cell. The Vm
                        ' values on this row and the next are shown to two decimals, while the
                        ' radius and transition lengths keep Decimal's default text.
                        xlapp.ActiveCell.FormulaR1C1 = "R1(M) = " & vbTab & inner_radius & vbTab & ",  Transition L11(M) = " & vbTab & trlead & vbTab & ",  Transition L12(M) = " & vbTab & trcurvetgtlead & vbTab & ",   Vm11(mm)= " & vbTab & rvmac1cte.ToString("0.00") & vbTab & ",   Vm12(mm)= " & vbTab & rvmac2cte.ToString("0.00")
                        xlapp.Range("A3").Activate()
                        xlapp.Range("A3:T3").Merge()
                        xlapp.ActiveCell.FormulaR1C1 = "R2(M) = " & vbTab & outer_radius & vbTab & ",  Transition L21(M) = " & vbTab & trtmtgtangle & vbTab & ",  Transition L22(M) = " & vbTab & trlagtoCT2 & vbTab & ",   Vm21(mm)= " & vbTab & trmactgtangle.ToString("0.00") & vbTab & ",   Vm22(mm)= " & vbTab & rvmac3cte.ToString("0.00")
                        xlapp.Range("A4").Activate()
                        xlapp.Range("A4:T4").Merge()
                        ' The interval is copied as typed in cbtxtVdist rather than from the
                        ' converted vdist, so the header shows exactly what the user entered.
                        xlapp.ActiveCell.FormulaR1C1 = "SELECTED MACHINE = " & vbTab & discode & vbTab & ",  SELECTED INTERVAL = " & vbTab & cbtxtVdist.Text
                        ' Row 6 holds the column headings. Each heading cell is activated first
                        ' and then written through ActiveCell, so setting widths in between does
                        ' not change where the text lands.
                        xlapp.Range("A6").Activate()

                        ' ColumnWidth applies to the whole column, so setting it through a row-4
                        ' cell sizes the column for every row. The width-5 columns C, F, I, L, O
                        ' and R receive no data and act as gaps between the seven pairs.
                        xlapp.Range("A4").ColumnWidth = 15
                        xlapp.ActiveCell.FormulaR1C1 = "Dist.from ST1(M)"
                        xlapp.Range("B6").Activate()
                        xlapp.Range("B4").ColumnWidth = 19
                        xlapp.ActiveCell.FormulaR1C1 = "Value(mm)in X1"
                        xlapp.Range("C4").ColumnWidth = 5
                        xlapp.Range("D6").Activate()
                        xlapp.Range("D4").ColumnWidth = 15
                        xlapp.ActiveCell.FormulaR1C1 = "Dist.from TC1(M)"
                        xlapp.Range("E6").Activate()
                        xlapp.Range("E4").ColumnWidth = 19
                        xlapp.ActiveCell.FormulaR1C1 = "Value(mm) in Y1"
                        xlapp.Range("F4").ColumnWidth = 5
                        xlapp.Range("G6").Activate()
                        xlapp.Range("G4").ColumnWidth = 15
                        xlapp.ActiveCell.FormulaR1C1 = "Dist.from CT1(M)"
                        xlapp.Range("H6").Activate()
                        xlapp.Range("H4").ColumnWidth = 19
                        xlapp.ActiveCell.FormulaR1C1 = "Value(mm)in Z1"
                        xlapp.Range("I4").ColumnWidth = 5
                        xlapp.Range("J6").Activate()
                        xlapp.Range("J4").ColumnWidth = 15
                        xlapp.ActiveCell.FormulaR1C1 = "Dist.from O(M)"
                        xlapp.Range("K6").Activate()
                        xlapp.Range("K4").ColumnWidth = 19
                        xlapp.ActiveCell.FormulaR1C1 = "Value(mm)in OO'"
                        xlapp.Range("L4").ColumnWidth = 5
                        xlapp.Range("M6").Activate()
                        xlapp.Range("M4").ColumnWidth = 15
                        xlapp.ActiveCell.FormulaR1C1 = "Dist.from TC2(M)"
                        xlapp.Range("N6").Activate()
                        xlapp.Range("N4").ColumnWidth = 19
                        xlapp.ActiveCell.FormulaR1C1 = "Value(mm)in Y2"
                        xlapp.Range("O4").ColumnWidth = 5
                        xlapp.Range("P6").Activate()
                        xlapp.Range("P4").ColumnWidth = 15
                        xlapp.ActiveCell.FormulaR1C1 = "Dist.from CT2(M)"
                        xlapp.Range("Q6").Activate()
                        xlapp.Range("Q4").ColumnWidth = 19
                        xlapp.ActiveCell.FormulaR1C1 = "Value(mm)in Z2"
                        xlapp.Range("R4").ColumnWidth = 5
                        xlapp.Range("S6").Activate()
                        xlapp.Range("S4").ColumnWidth = 15
                        xlapp.ActiveCell.FormulaR1C1 = "Dist.from TS2(M)"
                        xlapp.Range("T6").Activate()
                        xlapp.Range("T4").ColumnWidth = 19
                        xlapp.ActiveCell.FormulaR1C1 = "Value(mm)in W2"

                        ' Left arc curve to TS1
                        xlapp.Range("B4").Activate()
                        ' Only the second Activate decides the result: A4 ends up active.
                        ' ActiveCell.Range("A4", "B4") is read relative to the active cell, so
                        ' with A4 active it addresses A7:B7, the first row under the headings, and
                        ' each Offset(1, 0) moves the next write one row down.
                        xlapp.Range("A4").Activate()
                        ' This first stretch runs from 0 up to and including txtSelcd. The
                        ' interval must be above zero, because with 0 the distance never grows and
                        ' the loop does not end. At distance 0 every cubic term is 0, so the first
                        ' row of this pair is 0 and 0.00.
                        While Xcdis <= CDbl(txtSelcd.Text)
                            ' Both terms share x³ / (6 × R1 × L11), with R1 from txtRadias1 and
                            ' L11 from txtTran11, and differ only in the ratio ab/ad or ac/ad. The
                            ' row value is (trlagtgtAX − ratio × selAX) × 1000. With x = 2, R1 = 1
                            ' and L11 = 1 the shared part is 8 / 6 ≈ 1.333.
                            selAX = ((Xcdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                            trlagtgtAX = ((Xcdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text))
                            curveAX = (obsPointdist * selAX)
                            Ycdis = ((trlagtgtAX - curveAX) * 1000) ' convert to mm
                            ' The distance goes in as a Decimal and the value as text already
                            ' rounded to two places by ToString, which uses the current culture's
                            ' decimal separator; 3.14159 becomes "3.14".
                            xlapp.ActiveCell.Range("A4", "B4").Value = New Object() {Xcdis, Ycdis.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                            ' The Decimal plus Double sum is computed as a Double and stored back
                            ' in a Decimal, which keeps at most 15 significant digits. A 0.1
                            ' interval therefore gives 0.3 on the third step instead of
                            ' 0.30000000000000004.
                            Xcdis += CDbl(cbtxtVdist.Text)
                        End While
                        ' for tc1 to TC' or tC' to TC1
                        Zcdis = CDec(txtSelcd.Text)
                        ' The loop is driven by Xcdis, which runs ahead of Zcdis, so it stops once
                        ' Xcdis passes txtSelbd while Zcdis may still be below it. The branch at
                        ' the end of the body writes that last Zcdis.
                        While Xcdis > CDbl(txtSelcd.Text) And Xcdis <= CDbl(txtSelbd.Text)
                            selAX = (((Zcdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                            ' Past txtSelcd the tangent term loses (x − cd)³ / (6 × R1 × L11). At
                            ' x = cd that part is 0, so the first value here equals what the first
                            ' formula gives at cd.
                            trlagtgtAX = ((Zcdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((Zcdis - CDbl(txtSelcd.Text)) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            curveAX = (obsPointdist * selAX)
                            Ymcdis = ((trlagtgtAX - curveAX) * 1000) ' convert to mm
                            ' The comparison is only with the last row of the first stretch,
                            ' exactly and before rounding. It drops the repeat when the first
                            ' stretch ended exactly on txtSelcd; with cd = 12 and interval 5 the
                            ' first stretch ends at 10, so the row at 12 is written.
                            If Ymcdis <> Ycdis Then
                                xlapp.ActiveCell.Range("A4", "B4").Value = New Object() {Zcdis, Ymcdis.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            Zcdis += CDbl(cbtxtVdist.Text)
                            Xcdis += CDbl(cbtxtVdist.Text)
                            ' turn arc curve and tangent len of TC' to TC1
                            If Xcdis > CDbl(txtSelbd.Text) Then
                                xmcdis = Zcdis
                                If xmcdis < CDbl(txtSelbd.Text) Then
                                    selAX = (((xmcdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                                    trlagtgtAX = ((xmcdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((xmcdis - CDbl(txtSelcd.Text)) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                                    curveAX = (obsPointdist * selAX)
                                    xddis = ((trlagtgtAX - curveAX) * 1000) ' convert to mm
                                    xlapp.ActiveCell.Range("A4", "B4").Value = New Object() {xmcdis, xddis.ToString("0.00")}
                                    xlapp.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                        ' for left tangent length tc1 to TS2
                        Zddis = CDec(txtSelbd.Text)
                        While Xcdis > CDbl(txtSelbd.Text) And Zddis < CDbl(txtSelad.Text)
                            ' From here selAX also loses (x − bd)³ / (6 × R1 × L11), so both terms
                            ' now carry a correction.
                            selAX = ((Zddis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((Zddis - CDbl(txtSelbd.Text)) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            trlagtgtAX = ((Zddis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((Zddis - CDbl(txtSelcd.Text)) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            curveAX = (obsPointdist * selAX)
                            yhdis = ((trlagtgtAX - curveAX) * 1000) ' convert to mm
                            ' xddis holds the value written by the catch-up branch, or 0 when that
                            ' branch never wrote a row. A row here is skipped only when it equals
                            ' that value exactly.
                            If yhdis <> xddis Then
                                xlapp.ActiveCell.Range("A4", "B4").Value = New Object() {Zddis, yhdis.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            Zddis += CDbl(cbtxtVdist.Text)
                            Xcdis += CDbl(cbtxtVdist.Text)
                        End While
                        'TS2
                        If Xcdis >= CDbl(txtSelad.Text) Then
                            lmdis = CDec(txtSelad.Text)
                            selAX = ((lmdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((lmdis - CDbl(txtSelbd.Text)) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            trlagtgtAX = ((lmdis ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((lmdis - CDbl(txtSelcd.Text)) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            curveAX = (obsPointdist * selAX)
                            twistang = ((trlagtgtAX - curveAX) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("A4", "B4").Value = New Object() {lmdis, twistang.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                        End If

                        ' The active cell is reset to A4 so the D/E pair, written through
                        ' ActiveCell.Range("D4", "E4"), begins at D7 beside the first A/B row.
                        xlapp.Range("B4").Activate()
                        xlapp.Range("A4").Activate()
                        ' This pair mirrors the A/B pair: each cubic is taken on (ad − x), the
                        ' ratios become bd/ad and cd/ad, and the difference is reversed to (ratio
                        ' × selAX − trlagtgtAX). At x = ad both cubes are 0, which makes the
                        ' closing row of this pair 0.00.
                        While Xedis <= CDbl(txtSelcd.Text)
                            selAX = ((CDbl(txtSelad.Text) - Xedis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - Xedis) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            curveAX = (obsPointdist * selAX)
                            trlagtgtAX = ((CDbl(txtSelad.Text) - Xedis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelcd.Text) - Xedis) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            Yedis = ((curveAX - trlagtgtAX) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("D4", "E4").Value = New Object() {Xedis, Yedis.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                            Xedis += CDbl(cbtxtVdist.Text)
                        End While
                        ' Unlike the A/B pair, this loop is limited by Zedis itself. It therefore
                        ' includes txtSelbd when a step lands on it and needs no catch-up branch;
                        ' with cd = 12, bd = 24 and interval 5 it writes 12, 17 and 22.
                        Zedis = CDec(txtSelcd.Text)
                        While Xedis > CDbl(txtSelcd.Text) And Zedis <= CDbl(txtSelbd.Text)
                            selAX = ((CDbl(txtSelad.Text) - Zedis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - Zedis) ^ 3) / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                            ' Past txtSelcd the (cd − x)³ correction is dropped from trlagtgtAX.
                            ' At x = cd that correction was 0, so the first value repeats the last
                            ' first-stretch value whenever that stretch ended on txtSelcd.
                            trlagtgtAX = ((CDbl(txtSelad.Text) - Zedis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            curveAX = (obsPointdist * selAX)
                            Ygdis = ((curveAX - trlagtgtAX) * 1000) ' convert to mm
                            ' The comparison is only with the last first-stretch row, so a row is
                            ' dropped only when it equals that value, as happens at txtSelcd when
                            ' the first stretch ended on it.
                            If Ygdis <> Yedis Then
                                xlapp.ActiveCell.Range("D4", "E4").Value = New Object() {Zedis, Ygdis.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            Zedis += CDbl(cbtxtVdist.Text)
                            Xedis += CDbl(cbtxtVdist.Text)
                        End While
                        Zfdis = CDec(txtSelbd.Text)
                        ' Zedis is past txtSelbd when the loop above ends, which opens this last
                        ' stretch from txtSelbd up to, but not including, txtSelad.
                        While Zedis > CDbl(txtSelbd.Text) And Zfdis < CDbl(txtSelad.Text)
                            ' Here the (bd − x)³ correction is dropped as well, leaving only the
                            ' scaled (ad − x)³ terms. At x = bd that correction was 0, so a row
                            ' repeating the one the loop above wrote at txtSelbd is skipped by the
                            ' check below.
                            selAX = ((CDbl(txtSelad.Text) - Zfdis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            trlagtgtAX = ((CDbl(txtSelad.Text) - Zfdis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            curveAX = (obsPointdist * selAX)
                            Zgdis = ((curveAX - trlagtgtAX) * 1000) ' convert to mm
                            If Zgdis <> Ygdis Then
                                xlapp.ActiveCell.Range("D4", "E4").Value = New Object() {Zfdis, Zgdis.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            Zfdis += CDbl(cbtxtVdist.Text)
                            Zedis += CDbl(cbtxtVdist.Text)
                        End While
                        'TS2
                        If Zfdis >= CDbl(txtSelad.Text) Then
                            Yfdis = CDec(txtSelad.Text)
                            selAX = ((CDbl(txtSelad.Text) - Yfdis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            trlagtgtAX = ((CDbl(txtSelad.Text) - Yfdis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            curveAX = (obsPointdist * selAX)
                            Thdis = ((curveAX - trlagtgtAX) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("D4", "E4").Value = New Object() {Yfdis, Thdis.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                        End If

                        Console.ReadLine()
                    Catch ex As Exception
                        ' Any failure in this block, including the header rows, ends here, and the
                        ' export ends in the outer Catch without saving.
                        MessageBox.Show("An unknown errorr occured", "Error")
                        Throw

                    End Try
                    ' for right curve starts
                    Try
                        Dim xadist, ybcdist, ybddist, dist_from_top, inner_radius As Decimal
                        Dim vdist, rh_yjdis1, rh_yjdis2, rh_yjdis3, rh_current_rr_dis, rh_zzdis1 As Decimal
                        Dim rh_curve_angle3t1, rh_tngh_lenght3t1, actual_curve, obs1_dist As Decimal
                        Dim rhdis13_1, rhdis14, rh_tngtdis1, tngtdis, tnghlenght1 As Decimal
                        Dim discode As String

                        vdist = CDec(cbtxtVdist.Text)
                        xadist = CDec(txtSelad.Text) 'the_dist_of_obtangus_from_tc2
                        ybcdist = CDec(txtSelbc.Text)
                        ybddist = CDec(txtSelbd.Text) 'a'_to_q.b_disntace
                        dist_from_top = CDec(txtTran12.Text) + ybddist + xadist
                        rh_yjdis1 = 0
                        rh_yjdis2 = 0
                        rh_current_rr_dis = 0
                        rh_yjdis3 = 0
                        rh_zzdis1 = 0
                        discode = txtSelmc.Text
                        inner_radius = CDec(txtRadias1.Text)
                        ' This is the same ratio as obsPointdist, recomputed from the text boxes
                        ' because each block keeps its own locals.
                        obs1_dist = ((CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text)))
                        ' Resetting to A4 makes ActiveCell.Range("G4", "H4") land on G7:H7, level
                        ' with the other pairs.
                        xlapp.Range("B4").Activate()
                        xlapp.Range("A4").Activate()
                        ' This block repeats the A/B walk, with the same three stretches, catch-up
                        ' branch and duplicate checks. The cubic divisor uses txtTran12 instead of
                        ' txtTran11, and as in column B the first row at distance 0 is 0.00.
                        While rh_yjdis1 <= CDbl(txtSelcd.Text)
                            rh_curve_angle3t1 = (rh_yjdis1 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght3t1 = (rh_yjdis1 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text))
                            actual_curve = (obs1_dist * rh_curve_angle3t1)
                            rhdis13_1 = ((rh_tngh_lenght3t1 - actual_curve) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("G4", "H4").Value = New Object() {rh_yjdis1, rhdis13_1.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                            rh_yjdis1 += CDbl(cbtxtVdist.Text)

                        End While

                        rh_yjdis2 = CDec(txtSelcd.Text)
                        While rh_yjdis1 > CDbl(txtSelcd.Text) And rh_yjdis1 <= CDbl(txtSelbd.Text)
                            rh_curve_angle3t1 = (rh_yjdis2 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght3t1 = (rh_yjdis2 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_yjdis2 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            actual_curve = (obs1_dist * rh_curve_angle3t1)
                            rhdis14 = ((rh_tngh_lenght3t1 - actual_curve) * 1000) ' convert to mm
                            ' The check compares only with rhdis13_1, the last first-stretch row,
                            ' so just an exact repeat of it is skipped.
                            If rhdis14 <> rhdis13_1 Then
                                xlapp.ActiveCell.Range("G4", "H4").Value = New Object() {rh_yjdis2, rhdis14.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_yjdis2 += CDbl(cbtxtVdist.Text)
                            rh_yjdis1 += CDbl(cbtxtVdist.Text)
                            ' tanglenght of rh curve to TS2
                            If rh_yjdis1 > CDbl(txtSelbd.Text) Then
                                rh_current_rr_dis = rh_yjdis2
                                If rh_current_rr_dis < CDbl(txtSelbd.Text) Then
                                    rh_curve_angle3t1 = (rh_current_rr_dis ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                                    rh_tngh_lenght3t1 = (rh_current_rr_dis ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_current_rr_dis - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                                    actual_curve = (obs1_dist * rh_curve_angle3t1)
                                    rh_tngtdis1 = ((rh_tngh_lenght3t1 - actual_curve) * 1000) ' convert to mm
                                    xlapp.ActiveCell.Range("G4", "H4").Value = New Object() {rh_current_rr_dis, rh_tngtdis1.ToString("0.00")}
                                    xlapp.ActiveCell.Offset(1, 0).Activate()

                                End If
                            End If
                        End While
                        ' outtangle between tc to ts2
                        rh_yjdis3 = CDec(txtSelbd.Text)
                        While rh_yjdis1 > CDbl(txtSelbd.Text) And rh_yjdis3 < CDbl(txtSelad.Text)
                            rh_curve_angle3t1 = (rh_yjdis3 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((rh_yjdis3 - CDbl(txtSelbd.Text)) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            rh_tngh_lenght3t1 = (rh_yjdis3 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_yjdis3 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            actual_curve = (obs1_dist * rh_curve_angle3t1)
                            tngtdis = ((rh_tngh_lenght3t1 - actual_curve) * 1000) ' convert to mm
                            ' rh_tngtdis1 is the catch-up branch's value, or 0 when that branch
                            ' wrote nothing.
                            If tngtdis <> rh_tngtdis1 Then
                                xlapp.ActiveCell.Range("G4", "H4").Value = New Object() {rh_yjdis3, tngtdis.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_yjdis3 += CDbl(cbtxtVdist.Text)
                            rh_yjdis1 += CDbl(cbtxtVdist.Text)
                        End While
                        ' obstacle point to ts2
                        If rh_yjdis1 >= CDbl(txtSelad.Text) Then
                            rh_zzdis1 = CDec(txtSelad.Text)
                            rh_curve_angle3t1 = (rh_zzdis1 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((rh_zzdis1 - CDbl(txtSelbd.Text)) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            rh_tngh_lenght3t1 = (rh_zzdis1 ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_zzdis1 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            actual_curve = (obs1_dist * rh_curve_angle3t1)
                            tnghlenght1 = ((rh_tngh_lenght3t1 - actual_curve) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("G4", "H4").Value = New Object() {rh_zzdis1, tnghlenght1.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                        End If
                        Console.ReadLine()
                    Catch ex As Exception
                        MessageBox.Show("An unknown errorr occured", "Error")
                        Throw
                    End Try
                    ' combined offset of both curves at O
                    Try
                        Dim lh_rr1dis, lh_rrt2dis, lh_zzdis1, lh_O_dis1 As Decimal
                        Dim lh_curve_angle3t1, lh_tngh_lenght3t1, lh_act_curve1, lh_O_dist1 As Decimal
                        Dim lh_an_curve1, lh_allo3t1, lh_obs_cur_len, lh_tngtdis1 As Decimal
                        Dim lhdis13_1, lh_aloadis1, lh_aloadis2, lh_no_tang_ts2, obs3_dist As Decimal

                        lh_rr1dis = 0
                        lh_rrt2dis = 0
                        lh_zzdis1 = 0
                        lh_O_dis1 = 0
                        obs3_dist = ((CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text)))
                        ' The reset places the J/K pair at J7.
                        xlapp.Range("B4").Activate()
                        xlapp.Range("A4").Activate()
                        ' Each J/K row adds two offsets taken at the same distance. One is
                        ' mirrored like the D/E pair but uses R1 with L12 from txtTran12; the
                        ' other runs forward like the A/B pair but uses R2 from txtRadias2 with
                        ' L21 from txtTran21.
                        While lh_rr1dis <= CDbl(txtSelcd.Text)
                            ' This is the mirrored part: cubes on (ad − x) and (bd − x) with the
                            ' bd/ad ratio, then (ratio × part − tangent part) × 1000.
                            lh_curve_angle3t1 = ((CDbl(txtSelad.Text) - lh_rr1dis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - lh_rr1dis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            lh_act_curve1 = (obs3_dist * lh_curve_angle3t1)
                            lh_tngh_lenght3t1 = ((CDbl(txtSelad.Text) - lh_rr1dis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelcd.Text) - lh_rr1dis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            lh_O_dist1 = ((lh_act_curve1 - lh_tngh_lenght3t1) * 1000) ' convert to mm
                            ' This is the forward part, which has no correction before txtSelcd,
                            ' so at distance 0 it is 0 and the first row equals the mirrored part
                            ' alone.
                            lh_an_curve1 = (lh_rr1dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                            lh_allo3t1 = (lh_rr1dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text))
                            lh_obs_cur_len = (obs3_dist * lh_an_curve1)
                            lh_tngtdis1 = ((lh_allo3t1 - lh_obs_cur_len) * 1000) ' convert to mm
                            ' The two millimetre values are added before rounding; for example
                            ' −1.204 and 0.501 give −0.703, written as "-0.70".
                            lhdis13_1 = lh_O_dist1 + lh_tngtdis1
                            xlapp.ActiveCell.Range("J4", "K4").Value = New Object() {lh_rr1dis, lhdis13_1.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                            lh_rr1dis += CDbl(cbtxtVdist.Text)
                        End While
                        lh_rrt2dis = CDec(txtSelcd.Text)
                        ' As in the D/E pair, this stretch is bounded by lh_rrt2dis itself. The
                        ' mirrored part drops its (cd − x)³ term, while the forward part gains −(x
                        ' − cd)³ / (6 × R2 × L21).
                        While lh_rr1dis > CDbl(txtSelcd.Text) And lh_rrt2dis <= CDbl(txtSelbd.Text)
                            lh_curve_angle3t1 = ((CDbl(txtSelad.Text) - lh_rrt2dis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - lh_rrt2dis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text)))
                            lh_tngh_lenght3t1 = ((CDbl(txtSelad.Text) - lh_rrt2dis) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            lh_act_curve1 = (obs3_dist * lh_curve_angle3t1)
                            lh_O_dist1 = ((lh_act_curve1 - lh_tngh_lenght3t1) * 1000) ' convert to mm
                            lh_an_curve1 = (lh_rrt2dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                            lh_allo3t1 = (lh_rrt2dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((lh_rrt2dis - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            lh_obs_cur_len = (obs3_dist * lh_an_curve1)
                            lh_tngtdis1 = ((lh_allo3t1 - lh_obs_cur_len) * 1000) ' convert to mm
                            lh_aloadis1 = lh_O_dist1 + lh_tngtdis1
                            ' The comparison is with lhdis13_1, the last first-stretch sum, so a
                            ' repeat at txtSelcd is not written twice.
                            If lh_aloadis1 <> lhdis13_1 Then
                                xlapp.ActiveCell.Range("J4", "K4").Value = New Object() {lh_rrt2dis, lh_aloadis1.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            lh_rrt2dis += CDbl(cbtxtVdist.Text)
                            lh_rr1dis += CDbl(cbtxtVdist.Text)
                        End While

                        lh_zzdis1 = CDec(txtSelbd.Text)
                        ' In the last stretch the mirrored part also drops its (bd − x)³ term,
                        ' while the forward ab term gains −(x − bd)³ / (6 × R2 × L21).
                        While lh_rrt2dis > CDbl(txtSelbd.Text) And lh_zzdis1 < CDbl(txtSelad.Text)
                            lh_curve_angle3t1 = ((CDbl(txtSelad.Text) - lh_zzdis1) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            lh_tngh_lenght3t1 = ((CDbl(txtSelad.Text) - lh_zzdis1) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            lh_act_curve1 = (obs3_dist * lh_curve_angle3t1)
                            lh_O_dist1 = ((lh_act_curve1 - lh_tngh_lenght3t1) * 1000) ' convert to mm
                            lh_an_curve1 = (lh_zzdis1 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((lh_zzdis1 - CDbl(txtSelbd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            lh_allo3t1 = (lh_zzdis1 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((lh_zzdis1 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            lh_obs_cur_len = (obs3_dist * lh_an_curve1)
                            lh_tngtdis1 = ((lh_allo3t1 - lh_obs_cur_len) * 1000) ' convert to mm
                            lh_aloadis2 = lh_O_dist1 + lh_tngtdis1
                            ' The comparison is with the last sum from the second stretch, so the
                            ' point at txtSelbd written there is not repeated.
                            If lh_aloadis2 <> lh_aloadis1 Then
                                xlapp.ActiveCell.Range("J4", "K4").Value = New Object() {lh_zzdis1, lh_aloadis2.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            lh_zzdis1 += CDbl(cbtxtVdist.Text)
                            lh_rrt2dis += CDbl(cbtxtVdist.Text)
                        End While
                        ' offset at ts2
                        If lh_zzdis1 >= CDbl(txtSelad.Text) Then
                            lh_O_dis1 = CDec(txtSelad.Text)
                            lh_curve_angle3t1 = ((CDbl(txtSelad.Text) - lh_O_dis1) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            lh_tngh_lenght3t1 = ((CDbl(txtSelad.Text) - lh_O_dis1) ^ 3 / (6 * CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            lh_act_curve1 = (obs3_dist * lh_curve_angle3t1)
                            lh_O_dist1 = ((lh_act_curve1 - lh_tngh_lenght3t1) * 1000) ' convert to mm
                            lh_an_curve1 = (lh_O_dis1 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((lh_O_dis1 - CDbl(txtSelbd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            lh_allo3t1 = (lh_O_dis1 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((lh_O_dis1 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            lh_obs_cur_len = (obs3_dist * lh_an_curve1)
                            lh_tngtdis1 = ((lh_allo3t1 - lh_obs_cur_len) * 1000) ' convert to mm
                            lh_no_tang_ts2 = lh_O_dist1 + lh_tngtdis1
                            xlapp.ActiveCell.Range("J4", "K4").Value = New Object() {lh_O_dis1, lh_no_tang_ts2.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                        End If
                        Console.ReadLine()
                    Catch ex As Exception
                        MessageBox.Show("An unknown errorr occured", "Error")
                        Throw
                    End Try
                    Try
                        Dim vdist, xadist, ybcdist, ybddist, trlagie11, trlagie12, dist_from_top, outer_radius As Decimal
                        Dim rh_rrdis4, rh_rrtdis4, rh_yydis3, rh_O_dis3 As Decimal
                        Dim rh_curve_angle4, rh_tngh_lenght4, rh_act_curve4, obs2_dist As Decimal
                        Dim rh_O_dist3, rhdis123_3, rhdis123_4, rh_lastobjdis4 As Decimal
                        Dim discode As String

                        vdist = CDec(cbtxtVdist.Text)
                        xadist = CDec(txtSelad.Text)
                        ybcdist = CDec(txtSelbc.Text)
                        ybddist = CDec(txtSelbd.Text)
                        trlagie11 = CDec(txtTran21.Text)
                        trlagie12 = CDec(txtTran22.Text)
                        dist_from_top = trlagie11 + ybddist + xadist
                        rh_rrdis4 = 0
                        rh_rrtdis4 = 0
                        rh_yydis3 = 0
                        rh_O_dis3 = 0
                        discode = txtSelmc.Text
                        outer_radius = CDec(txtRadias2.Text)
                        ' This is the same ratio as obsPointdist, recomputed for this block's
                        ' locals.
                        obs2_dist = ((CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text)))
                        ' Resetting to A4 makes ActiveCell.Range("M4", "N4") start at M7.
                        xlapp.Range("B4").Activate()
                        xlapp.Range("A4").Activate()

                        ' The M/N pair repeats the mirrored D/E calculation with R2 from
                        ' txtRadias2 and L21 from txtTran21, including the reversed sign (ratio ×
                        ' part − tangent part).
                        While rh_rrdis4 <= CDbl(txtSelcd.Text)
                            rh_curve_angle4 = ((CDbl(txtSelad.Text) - rh_rrdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - rh_rrdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            rh_act_curve4 = (obs2_dist * rh_curve_angle4)
                            rh_tngh_lenght4 = ((CDbl(txtSelad.Text) - rh_rrdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelcd.Text) - rh_rrdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            rh_O_dist3 = ((rh_act_curve4 - rh_tngh_lenght4) * 1000) ' convert to mm

                            xlapp.ActiveCell.Range("M4", "N4").Value = New Object() {rh_rrdis4, rh_O_dist3.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                            rh_rrdis4 += CDbl(cbtxtVdist.Text)

                        End While
                        rh_rrtdis4 = CDec(txtSelcd.Text)
                        ' This stretch is bounded by rh_rrtdis4 itself, so txtSelbd is included
                        ' when a step lands on it and no catch-up branch is needed.
                        While rh_rrdis4 > CDbl(txtSelcd.Text) And rh_rrtdis4 <= CDbl(txtSelbd.Text)
                            rh_curve_angle4 = ((CDbl(txtSelad.Text) - rh_rrtdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - rh_rrtdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text)))
                            rh_tngh_lenght4 = ((CDbl(txtSelad.Text) - rh_rrtdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            rh_act_curve4 = (obs2_dist * rh_curve_angle4)
                            rhdis123_3 = ((rh_act_curve4 - rh_tngh_lenght4) * 1000) ' convert to mm
                            ' The check compares only with the last first-stretch value, dropping
                            ' the repeat at txtSelcd when the first stretch ended there.
                            If rhdis123_3 <> rh_O_dist3 Then
                                xlapp.ActiveCell.Range("M4", "N4").Value = New Object() {rh_rrtdis4, rhdis123_3.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_rrtdis4 += CDbl(cbtxtVdist.Text)
                            rh_rrdis4 += CDbl(cbtxtVdist.Text)
                        End While
                        rh_yydis3 = CDec(txtSelbd.Text)
                        ' After the loop above, rh_rrtdis4 is past txtSelbd, which opens this
                        ' stretch from txtSelbd up to, but not including, txtSelad. Both (cd − x)³
                        ' and (bd − x)³ corrections are gone here.
                        While rh_rrtdis4 > CDbl(txtSelbd.Text) And rh_yydis3 < CDbl(txtSelad.Text)
                            rh_curve_angle4 = ((CDbl(txtSelad.Text) - rh_yydis3) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght4 = ((CDbl(txtSelad.Text) - rh_yydis3) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            rh_act_curve4 = (obs2_dist * rh_curve_angle4)
                            rhdis123_4 = ((rh_act_curve4 - rh_tngh_lenght4) * 1000) ' convert to mm
                            If rhdis123_4 <> rhdis123_3 Then
                                xlapp.ActiveCell.Range("M4", "N4").Value = New Object() {rh_yydis3, rhdis123_4.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_yydis3 += CDbl(cbtxtVdist.Text)
                            rh_rrtdis4 += CDbl(cbtxtVdist.Text)
                        End While
                        ' The closing row is at exactly txtSelad, where both cubes on (ad − x) are
                        ' 0, giving 0.00.
                        If rh_yydis3 >= CDbl(txtSelad.Text) Then
                            rh_O_dis3 = CDec(txtSelad.Text)
                            rh_curve_angle4 = ((CDbl(txtSelad.Text) - rh_O_dis3) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght4 = ((CDbl(txtSelad.Text) - rh_O_dis3) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            rh_act_curve4 = (obs2_dist * rh_curve_angle4)
                            rh_lastobjdis4 = ((rh_act_curve4 - rh_tngh_lenght4) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("M4", "N4").Value = New Object() {rh_O_dis3, rh_lastobjdis4.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                        End If
                        Console.ReadLine()
                    Catch ex As Exception
                        MessageBox.Show("An unknown errorr occured", "Error")
                        Throw
                    End Try
                    Try
                        Dim vdist, xadist, ybcdist, ybddist, dist_from_top, outer_radius As Decimal
                        Dim rh_rrt1dis, rh_zzdis2, rh_rrt2dis, rh_rrdis3 As Decimal
                        Dim rh_wdis1, rh_wdis2, rh_wdis3, rh_wdis4 As Decimal
                        Dim rh_curve_angle2, rh_tngh_lenght2, rh_Pg_dist2, obs2_dist As Decimal
                        Dim rhtngt2, rhtngt3, rhtngt4, rhtngt5, rhtngt6 As Decimal
                        Dim rh_O_dist2, rhdis1_2, rhdis12_2, rh_lastobjdis2 As Decimal
                        Dim discode As String

                        vdist = CDec(cbtxtVdist.Text)
                        xadist = CDec(txtSelad.Text)
                        ybcdist = CDec(txtSelbc.Text)
                        ybddist = CDec(txtSelbd.Text)
                        dist_from_top = CDec(txtTran12.Text) + ybddist + xadist
                        rh_rrt1dis = 0
                        rh_zzdis2 = 0
                        rh_rrt2dis = 0
                        rh_rrdis3 = 0
                        rh_wdis1 = 0
                        rh_wdis2 = 0
                        rh_wdis3 = 0
                        rh_wdis4 = 0
                        discode = txtSelmc.Text
                        outer_radius = CDec(txtRadias2.Text)
                        obs2_dist = ((CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text)))
                        ' The reset makes the P/Q pair start at P7.
                        xlapp.Range("B4").Activate()
                        xlapp.Range("A4").Activate()
                        ' The P/Q pair repeats the forward A/B calculation with R2 from txtRadias2
                        ' and L22 from txtTran22, so its first row at distance 0 is 0.00.
                        While rh_rrt1dis <= CDbl(txtSelcd.Text)
                            rh_curve_angle2 = (rh_rrt1dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght2 = (rh_rrt1dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rhtngt2 = ((rh_tngh_lenght2 - rh_Pg_dist2) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("P4", "Q4").Value = New Object() {rh_rrt1dis, rhtngt2.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                            rh_rrt1dis += CDbl(cbtxtVdist.Text)
                        End While
                        rh_zzdis2 = CDec(txtSelcd.Text)
                        ' The loop is driven by rh_rrt1dis, which runs ahead of rh_zzdis2, so the
                        ' branch below writes the last rh_zzdis2 still under txtSelbd.
                        While rh_rrt1dis > CDbl(txtSelcd.Text) And rh_rrt1dis <= CDbl(txtSelbd.Text)
                            rh_curve_angle2 = (rh_zzdis2 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght2 = (rh_zzdis2 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_zzdis2 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rhtngt3 = ((rh_tngh_lenght2 - rh_Pg_dist2) * 1000) ' convert to mm
                            If rhtngt3 <> rhtngt2 Then
                                xlapp.ActiveCell.Range("P4", "Q4").Value = New Object() {rh_zzdis2, rhtngt3.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_zzdis2 += CDbl(cbtxtVdist.Text)
                            rh_rrt1dis += CDbl(cbtxtVdist.Text)
                            ' Both conditions are tested at once here. With cd = 12, bd = 24 and
                            ' interval 5, the step to rh_rrt1dis = 25 leaves rh_zzdis2 at 22,
                            ' which is written before the loop ends.
                            If rh_rrt1dis > CDbl(txtSelbd.Text) AndAlso rh_zzdis2 < CDbl(txtSelbd.Text) Then
                                rh_curve_angle2 = (rh_zzdis2 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                                rh_tngh_lenght2 = (rh_zzdis2 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_zzdis2 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                                rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                                rhtngt4 = ((rh_tngh_lenght2 - rh_Pg_dist2) * 1000) ' convert to mm
                                xlapp.ActiveCell.Range("P4", "Q4").Value = New Object() {rh_zzdis2, rhtngt4.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                        rh_rrt2dis = CDec(txtSelbd.Text)
                        While rh_rrt1dis > CDbl(txtSelbd.Text) And rh_rrt2dis < CDbl(txtSelad.Text)
                            rh_curve_angle2 = (rh_rrt2dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((rh_rrt2dis - CDbl(txtSelbd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_tngh_lenght2 = (rh_rrt2dis ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_rrt2dis - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rhtngt5 = ((rh_tngh_lenght2 - rh_Pg_dist2) * 1000) ' convert to mm
                            ' rhtngt4 is the catch-up value, or 0 when the branch above wrote
                            ' nothing.
                            If rhtngt5 <> rhtngt4 Then
                                xlapp.ActiveCell.Range("P4", "Q4").Value = New Object() {rh_rrt2dis, rhtngt5.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_rrt2dis += CDbl(cbtxtVdist.Text)
                            rh_rrt1dis += CDbl(cbtxtVdist.Text)
                        End While
                        ' rh_rrt1dis stays ahead of rh_rrt2dis, so after the third stretch this
                        ' holds and the closing row is at exactly txtSelad.
                        If rh_rrt1dis >= CDbl(txtSelad.Text) Then
                            rh_rrdis3 = CDec(txtSelad.Text)
                            rh_curve_angle2 = (rh_rrdis3 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((rh_rrdis3 - CDbl(txtSelbd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_tngh_lenght2 = (rh_rrdis3 ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((rh_rrdis3 - CDbl(txtSelcd.Text)) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rhtngt6 = ((rh_tngh_lenght2 - rh_Pg_dist2) * 1000) ' convert to mm

                            xlapp.ActiveCell.Range("P4", "Q4").Value = New Object() {rh_rrdis3, rhtngt6.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                        End If
                        ' The second reset puts the S/T pair at S7, level with the top of P/Q,
                        ' rather than below the rows just written.
                        xlapp.Range("B4").Activate()
                        xlapp.Range("A4").Activate()
                        ' The S/T pair repeats the mirrored calculation with R2 and L22, sign
                        ' (ratio × part − tangent part), matching the D/E pattern.
                        While rh_wdis1 <= CDbl(txtSelcd.Text)
                            rh_curve_angle2 = ((CDbl(txtSelad.Text) - rh_wdis1) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - rh_wdis1) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rh_tngh_lenght2 = ((CDbl(txtSelad.Text) - rh_wdis1) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelcd.Text) - rh_wdis1) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_O_dist2 = ((rh_Pg_dist2 - rh_tngh_lenght2) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("S4", "T4").Value = New Object() {rh_wdis1, rh_O_dist2.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                            rh_wdis1 += CDbl(cbtxtVdist.Text)
                        End While
                        rh_wdis2 = CDec(txtSelcd.Text)
                        ' The loop is bounded by rh_wdis2 itself, so txtSelbd is included when a
                        ' step lands on it.
                        While rh_wdis1 > CDbl(txtSelcd.Text) And rh_wdis2 <= CDbl(txtSelbd.Text)
                            rh_curve_angle2 = ((CDbl(txtSelad.Text) - rh_wdis2) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - rh_wdis2) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text)))
                            rh_tngh_lenght2 = ((CDbl(txtSelad.Text) - rh_wdis2) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rhdis1_2 = ((rh_Pg_dist2 - rh_tngh_lenght2) * 1000) ' convert to mm
                            If rhdis1_2 <> rh_O_dist2 Then
                                xlapp.ActiveCell.Range("S4", "T4").Value = New Object() {rh_wdis2, rhdis1_2.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_wdis2 += CDbl(cbtxtVdist.Text)
                            rh_wdis1 += CDbl(cbtxtVdist.Text)
                        End While
                        rh_wdis3 = CDec(txtSelbd.Text)
                        ' The last stretch runs from txtSelbd while below txtSelad, with only the
                        ' scaled (ad − x)³ terms left.
                        While rh_wdis2 > CDbl(txtSelbd.Text) And rh_wdis3 < CDbl(txtSelad.Text)
                            rh_curve_angle2 = ((CDbl(txtSelad.Text) - rh_wdis3) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght2 = ((CDbl(txtSelad.Text) - rh_wdis3) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rhdis12_2 = ((rh_Pg_dist2 - rh_tngh_lenght2) * 1000) ' convert to mm
                            If rhdis12_2 <> rhdis1_2 Then
                                xlapp.ActiveCell.Range("S4", "T4").Value = New Object() {rh_wdis3, rhdis12_2.ToString("0.00")}
                                xlapp.ActiveCell.Offset(1, 0).Activate()
                            End If
                            rh_wdis3 += CDbl(cbtxtVdist.Text)
                            rh_wdis2 += CDbl(cbtxtVdist.Text)
                        End While
                        ' The closing row is at exactly txtSelad, where both cubes are 0, giving
                        ' 0.00.
                        If rh_wdis3 >= CDbl(txtSelad.Text) Then
                            rh_wdis4 = CDec(txtSelad.Text)
                            rh_curve_angle2 = ((CDbl(txtSelad.Text) - rh_wdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))
                            rh_tngh_lenght2 = ((CDbl(txtSelad.Text) - rh_wdis4) ^ 3 / (6 * CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))
                            rh_Pg_dist2 = (obs2_dist * rh_curve_angle2)
                            rh_lastobjdis2 = ((rh_Pg_dist2 - rh_tngh_lenght2) * 1000) ' convert to mm
                            xlapp.ActiveCell.Range("S4", "T4").Value = New Object() {rh_wdis4, rh_lastobjdis2.ToString("0.00")}
                            xlapp.ActiveCell.Offset(1, 0).Activate()
                        End If
                        Console.ReadLine()
                    Catch ex As Exception
                        MessageBox.Show("An unknown errorr occured", "Error")
                        Throw
                    End Try

                    ' Alignment is applied to every column of the sheet, including the merged
                    ' header rows and the headings, once all five blocks have succeeded.
                    xlWs.Columns.HorizontalAlignment = Excel.Constants.xlCenter
                    ' The workbook is written to the dialog's path and stays open until Close.
                    xlWs.SaveAs(SaveFileDialog2.FileName)
                    ' Closing right after SaveAs leaves no unsaved changes, so Excel raises no
                    ' save prompt here.
                    xlWb.Close()
                    xlapp.Quit()
                    ' xlapp is cleared right after its release so that, if the outer Catch is
                    ' reached after this point, it skips Quit on the released wrapper.
                    releaseObject(xlapp)
                    xlapp = Nothing
                    ' The workbook and sheet wrappers are released after the application; each
                    ' releaseObject call also forces a garbage collection.
                    releaseObject(xlWb)
                    releaseObject(xlWs)
                    ' The message shows the full saved path on its own line.
                    MsgBox("Successfully saved " & vbCrLf & "File is saved at :" & SaveFileDialog2.FileName, MsgBoxStyle.Information, "File Path Location")

                    ' A successful export replaces the "Please Wait" caption and disables the
                    ' button.
                    btnExl1.Text = "Exported to Excel"
                    btnExl1.Enabled = False
                Else
                    ' A cancelled dialog starts no Excel instance, so only the caption needs
                    ' restoring.
                    btnExl1.Text = exportText
                End If
            Catch ex As Exception
                ' The caption goes back to what it was before the export began, replacing "Please
                ' Wait......".
                btnExl1.Text = exportText
                ' xlapp is Nothing when the failure came before Excel started, or after the
                ' success path had already released it.
                If xlapp IsNot Nothing Then
                    ' With alerts off, Quit closes the unsaved workbook without asking whether to
                    ' save it.
                    xlapp.DisplayAlerts = False
                    xlapp.Quit()
                    releaseObject(xlapp)
                End If
                ' Reached by a failed calculation block, and by failures outside the blocks:
                ' starting Excel, the sheet1 lookup, the alignment, SaveAs or Close.
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Calls ReleaseComObject to drop the runtime wrapper's hold on the COM object, then forces a
    ''' garbage collection. Any exception from the release, such as the one for an object that is
    ''' not a COM object, is swallowed.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        'Try to release and clean the created Excel Handle
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            ' obj is passed ByVal, so clearing it affects only this copy; callers clear their own
            ' variable, as the export does with xlapp.
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' Finally runs GC.Collect whether or not the release threw, so every call triggers a
            ' full collection.
            GC.Collect()
        End Try
    End Sub
End Class
