' Writes the compound-curve offset tables from the form's text boxes into a new Excel workbook and
' saves it where the user picks. Two timer handlers do this, one for each chord-point set. Each
' handler first waits while a loading bar fills. It then writes a title, a parameter row and three
' side-by-side tables: X1 in A:B, OO' in D:E and W2 in G:H. Every table is sampled from 0 in steps
' of cbtxtVdist, uses one formula up to CD and another up to the end length, and ends with a
' closing row at that end length. A shared filled flag stops the save if any table fails; Excel is
' always closed, and its COM objects are released through releaseObject.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class NewCCurve3Pt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports the "B,C,D" tables: the same workbook as Timer2_Tick, with BC and BD in place of AC
    ''' and AD, so the rows are those that btnAddVal_Click writes to the report for "B,C,D".
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()
        ' Each tick adds 10 to the loading bar. With a Maximum of 100 starting from 0, the export
        ' runs on the tenth tick. Increment clamps at Maximum, so a bar that is already full lets
        ' the very next tick go on.
        LoadingFormm.ProgressBar1.Increment(10)
        ' The timer is stopped before the modal save dialog, which still lets timer ticks run, so
        ' the export cannot start a second time.
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer1.Stop()
            LoadingFormm.Hide()
            ' The caption is kept so that a cancelled dialog or any failure can put it back. Only
            ' a successful save replaces it for good.
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"
                If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Missing.Value stands for the omitted template argument, so Workbooks.Add
                    ' makes a default new workbook. If no sheet is named "sheet1", the lookup
                    ' throws and the outer catch reports a failed save.
                    Dim oMissing As Object = System.Reflection.Missing.Value
                    Dim oExcel As New Excel.Application
                    Dim oBook As Excel.Workbook
                    Dim oSheet As Excel.Worksheet
                    oBook = oExcel.Workbooks.Add(oMissing)
                    oSheet = oBook.Sheets("sheet1")
                    ' filled starts true and is cleared by the catch of each of the three table
                    ' sections. It is the only link between those sections and the save step.
                    Dim filled As Boolean = True
                    '--------------------distance vs value in SC1 to SC2 Calculation--------------------------
                    Try
                        ' Every entry is converted before anything is written. An empty or
                        ' non-numeric entry throws here, so this section stops before even the
                        ' title rows are written.
                        Dim vd As Decimal = cbtxtVdist.Text
                        Dim selbc As Decimal = txtSelbc.Text
                        Dim selbd As Decimal = txtSelbd.Text
                        Dim mcname As String = txtSelmc.Text
                        Dim dv As Decimal
                        Dim selv As Decimal
                        Dim radias1 As Decimal = txtRadias1.Text
                        Dim radias2 As Decimal = txtRadias2.Text
                        Dim selchodPt As String
                        selchodPt = cbChodSel.Text
                        Dim H1 As Decimal = txtHanswer1.Text
                        Dim H2 As Decimal = txtHanswer2.Text
                        'Write Headers in first row.
                        oExcel.Range("A1").Activate()
                        oExcel.Range("A1:H1").Merge()
                        ' The title and parameter rows are plain text assigned through FormulaR1C1
                        ' into cells merged across A:H. The tab characters stay inside the cell
                        ' text.
                        oExcel.ActiveCell.FormulaR1C1 = "COMPOUND CURVE    " + vbTab + "   SELECTED MACHINE = " + vbTab + "" + mcname + "" + vbTab + "   SELECTED CHORD POINTS= " + vbTab + "" + selchodPt + "" 'set title in the cell
                        oExcel.Range("A2").Activate()
                        oExcel.Range("A2:H2").Merge()
                        oExcel.ActiveCell.FormulaR1C1 = " RADIAS1(m) =  " & vbTab & "" & radias1 & "" & vbTab & "   RADIAS2(m)=  " & vbTab & "" & radias2 & "" & vbTab & "   H1 =  " & vbTab & "" & H1.ToString("0.00") & "" & vbTab & "   H2 =  " & vbTab & "" & H2.ToString("0.00") & ""
                        oExcel.Range("A3").Activate()
                        ' Each distance and value column is 15 wide. C and F are set to 5 and stay
                        ' empty, leaving gaps between the three tables.
                        oExcel.Range("A3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from SC1"
                        oExcel.Range("B3").Activate()
                        oExcel.Range("B3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)In X1"
                        oExcel.Range("C3").ColumnWidth = 5
                        oExcel.Range("D3").Activate()
                        oExcel.Range("D3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from O"
                        oExcel.Range("E3").Activate()
                        oExcel.Range("E3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)In OO'"
                        oExcel.Range("F3").ColumnWidth = 5
                        oExcel.Range("G3").Activate()
                        oExcel.Range("G3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from CS2"
                        oExcel.Range("H3").Activate()
                        oExcel.Range("H3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)in W2"

                        'fix COMPOUND Curve by co ordinates ..................
                        oExcel.Range("B3").Activate()
                        ' With A3 active, ActiveCell.Range("A2", "B2") is the row below it, so
                        ' each table starts on row 4.
                        oExcel.Range("A3").Activate()
                        ' dv starts at the Decimal default of 0 and grows by the step text on each
                        ' pass, so the step must be positive for these loops to end. With BC =
                        ' 6.05, CD = 11.20, BD = 17.25 and a step of 5, this loop writes x = 0, 5
                        ' and 10, and x = 15 falls to the next loop.
                        While (dv <= txtSelcd.Text)
                            ' (500/R1)*(BC/BD)*x^2: with CSM (BC = 6.05, CD = 11.20, BD = 17.25)
                            ' and R1 = 500, x = 5 gives 6.05/17.25*25 = 8.77.
                            selv = ((500 / radias1) * txtSelbc.Text / txtSelbd.Text) * dv ^ 2
                            ' Each row holds the distance and the value as a two-decimal string.
                            ' The offset then moves the anchor one row down for the next write.
                            oExcel.ActiveCell.Range("A2", "B2").Value = {dv, selv.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv = dv + cbtxtVdist.Text
                        End While
                        ' Both formulas agree at x = CD, where the subtracted term is zero, so the
                        ' table has no jump at the split. In the example with R1 = 500, x = 15
                        ' gives 6.05/17.25*225 - (15 - 11.2)^2 = 78.91 - 14.44 = 64.47.
                        While (dv > txtSelcd.Text And dv <= txtSelbd.Text)
                            Dim order1 As Decimal
                            Dim order2 As Decimal
                            ' Past CD the R1 parabola measured from CD is subtracted; at x = BD the
                            ' value is (500/R1)*BC*CD, which is H1.
                            selv = (((500 / radias1) * txtSelbc.Text / txtSelbd.Text) * dv ^ 2) - ((500 / radias1) * (dv - txtSelcd.Text) ^ 2)
                            oExcel.ActiveCell.Range("A2", "B2").Value = {dv, selv.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv = dv + cbtxtVdist.Text
                            ' A closing row at exactly BD, unless the last row was already there
                            ' (the same value), as in the report.
                            If (dv > txtSelbd.Text) Then
                                order1 = txtSelbd.Text
                                order2 = ((500 / radias1) * txtSelbc.Text / txtSelbd.Text) * order1 ^ 2 - ((500 / radias1) * (order1 - txtSelcd.Text) ^ 2)
                                ' With step 5, dv reaches 20 after the row at 15. order2 =
                                ' 6.05*17.25 - 6.05^2 = 67.76 differs from 64.47, so the row
                                ' (17.25, 67.76) is added. A step that lands on 17.25 gives equal
                                ' values, and nothing is repeated.
                                If (order2 = selv) Then
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("A2", "B2").Value = {order1, order2.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                    Catch ex As Exception
                        ' Rows written before the failure stay on the sheet, and the next table is
                        ' still attempted.
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    'CS1 to PC1 and CS2 to PC2 Coordinate
                    Try
                        Dim vd1 As Decimal = cbtxtVdist.Text
                        Dim selbc1 As Decimal = txtSelbc.Text
                        Dim selbd1 As Decimal = txtSelbd.Text
                        Dim dv1 As Decimal
                        Dim selv1 As Decimal
                        Dim order11 As Decimal
                        Dim order12 As Decimal
                        Dim result As Decimal
                        Dim radias1 As Decimal = txtRadias1.Text
                        Dim radias2 As Decimal = txtRadias2.Text
                        ' The previous table left the active cell below its last row. Going back
                        ' to A3 makes the D:E rows also start on row 4, because the relative
                        ' ranges are taken from the active cell in column A.
                        oExcel.Range("B3").Activate()
                        oExcel.Range("A3").Activate()
                        ' Example with R1 = 500, R2 = 1000, BC = 6.05, CD = 11.20, BD = 17.25, at
                        ' x = 5: order1 = 0.5*6.05/17.25*25 = 4.38 and order2 = 12.25^2*11.2/17.25
                        ' - 6.2^2 = 97.43 - 38.44 = 58.99, so the row is (5, 63.38).
                        While (dv1 <= txtSelcd.Text)
                            Dim order1 As Decimal
                            Dim order2 As Decimal
                            ' OO' is an X1 term on R2 plus a W2 term on R1: H1 at x = 0, H2 at
                            ' x = BD.
                            order1 = (((500 / radias2) * txtSelbc.Text / txtSelbd.Text) * dv1 ^ 2)
                            order2 = (((500 / radias1) * (txtSelbd.Text - dv1) ^ 2) * (txtSelcd.Text / txtSelbd.Text)) - ((500 * (txtSelcd.Text - dv1) ^ 2) / radias1)
                            selv1 = order1 + order2
                            oExcel.ActiveCell.Range("D2", "E2").Value = {dv1, selv1.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv1 = dv1 + cbtxtVdist.Text
                        End While
                        ' Past CD, the R2 part subtracts (x - CD)^2 and the R1 part drops its (CD
                        ' - x)^2 term. Both changes are zero at x = CD, so the values match across
                        ' the split. At x = BD the R1 part is zero and the R2 part is
                        ' (500/R2)*BC*CD, which is 33.88 in the example.
                        While (dv1 > txtSelcd.Text And dv1 <= txtSelbd.Text)
                            Dim order2 As Decimal
                            Dim order1rad2 As Decimal
                            order1rad2 = (((500 / radias2) * txtSelbc.Text / txtSelbd.Text) * dv1 ^ 2) - ((500 / radias2) * (dv1 - txtSelcd.Text) ^ 2)
                            order2 = ((500 / radias1) * ((txtSelbd.Text - dv1) ^ 2)) * (txtSelcd.Text / txtSelbd.Text)
                            selv1 = order1rad2 + order2
                            oExcel.ActiveCell.Range("D2", "E2").Value = {dv1, selv1.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv1 = dv1 + cbtxtVdist.Text

                            If (dv1 > txtSelbd.Text) Then
                                order11 = txtSelbd.Text
                                ' rad2 and order12 evaluate the second-range formula at exactly
                                ' BD. order12 is always zero there, because BD - BD is zero.
                                Dim rad2 As Decimal = ((((500 / radias2) * txtSelbc.Text / txtSelbd.Text) * order11 ^ 2) - ((500 / radias2) * (order11 - txtSelcd.Text) ^ 2))
                                order12 = ((((500 / radias1) * (txtSelbd.Text - order11) ^ 2)) * (txtSelcd.Text / txtSelbd.Text))
                                result = rad2 + order12
                                ' The report's OO' table compares positions, not values: the
                                ' closing row is left out only when the last row stood at BD.
                                ' With R1 = R2 every OO' value is H, so a value test would drop it.
                                If (order11 = dv1 - CDec(cbtxtVdist.Text)) Then
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("D2", "E2").Value = {order11, result.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    'SCPC2 to SC2 Coordinates
                    Try
                        Dim vd2 As Decimal = cbtxtVdist.Text
                        Dim selbc1 As Decimal = txtSelbc.Text
                        Dim selbd1 As Decimal = txtSelbd.Text
                        Dim dv2 As Decimal = 0
                        Dim selv2 As Decimal = 0
                        Dim order11 As Decimal
                        Dim order12 As Decimal
                        Dim radias2 As Decimal = txtRadias2.Text
                        oExcel.Range("B3").Activate()
                        oExcel.Range("A3").Activate()
                        ' With R2 = 500 and the example lengths, x = 0 gives 17.25*11.2 - 11.2^2 =
                        ' 67.76 and x = 5 gives 150.06*11.2/17.25 - 38.44 = 58.99.
                        While (dv2 <= txtSelcd.Text)
                            ' W2 mirrors X1 on R2: H2 at x = 0, 0 at x = BD.
                            selv2 = ((500 / radias2) * (txtSelbd.Text - dv2) ^ 2) * (txtSelcd.Text / txtSelbd.Text) - (500 * (txtSelcd.Text - dv2) ^ 2 / radias2)

                            oExcel.ActiveCell.Range("G2", "H2").Value = {dv2, selv2.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv2 = dv2 + cbtxtVdist.Text
                        End While
                        While (dv2 > txtSelcd.Text And dv2 <= txtSelbd.Text)
                            ' After CD only the (BD - x)^2 term remains, so the value falls
                            ' steadily to zero at BD.
                            selv2 = ((500 / radias2) * (txtSelbd.Text - dv2) ^ 2) * (txtSelcd.Text / txtSelbd.Text)
                            oExcel.ActiveCell.Range("G2", "H2").Value = {dv2, selv2.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()

                            dv2 = dv2 + cbtxtVdist.Text

                            If (dv2 > txtSelbd.Text) Then

                                order11 = txtSelbd.Text
                                order12 = ((500 / radias2) * (txtSelbd.Text - order11) ^ 2) * (txtSelcd.Text / txtSelbd.Text)

                                ' order12 is zero, so the match holds only when the last row
                                ' already stood at BD. With step 5 and R2 = 500, the last row is x
                                ' = 15 with 2.25^2*11.2/17.25 = 3.29, so (17.25, 0.00) is added.
                                If (order12 = selv2) Then
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("G2", "H2").Value = {order11, order12.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    ' Centring is applied to all columns before the save check, so it also runs
                    ' when a section failed.
                    oSheet.Columns.HorizontalAlignment = Excel.Constants.xlCenter
                    Try
                        ' Throwing here sends a failed export through the Finally, which still
                        ' closes and releases Excel, and then on to the outer catch. The success
                        ' message and the button change are skipped, and no file is written.
                        If Not filled Then Throw New InvalidOperationException()
                        oSheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        ' Close(False) discards unsaved changes, so the only file written is the
                        ' one from SaveAs above. Excel is quit before its objects are released.
                        oBook.Close(False)
                        oExcel.Quit()
                        releaseObject(oExcel)
                        releaseObject(oBook)
                        releaseObject(oSheet)
                    End Try
                    ' Reached only after SaveAs has returned. Disabling the button then stops a
                    ' second export from it.
                    MsgBox("Successfully saved " & vbCrLf & "File is saved at :" & SaveFileDialog2.FileName, vbInformation, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    btnExlFile.Enabled = False


                Else
                    ' Cancelling the dialog puts the caption back, and no Excel instance has been
                    ' started.
                    btnExlFile.Text = exportText
                End If

            Catch ex As Exception
                btnExlFile.Text = exportText
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Exports the "A,C,D" tables with the same layout, AC and AD taking the place of BC and BD. CD
    ''' still marks where each table switches formula, and the end length here is AD.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            ' Stopping Timer2 before the dialog keeps later ticks from starting a second export
            ' while it is open.
            Timer2.Stop()
            LoadingFormm.Hide()
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"
                If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim oMissing As Object = System.Reflection.Missing.Value
                    ' A new Excel instance is started for each export. The Finally below quits it
                    ' whether or not the save succeeds.
                    Dim oExcel As New Excel.Application
                    Dim oBook As Excel.Workbook
                    Dim oSheet As Excel.Worksheet
                    oBook = oExcel.Workbooks.Add(oMissing)
                    oSheet = oBook.Sheets("sheet1")
                    Dim filled As Boolean = True
                    '--------------------distance vs value in  SC1 to SC2 cysyt Calculation--------------------------
                    Try
                        Dim vd As Decimal = cbtxtVdist.Text
                        Dim selac As Decimal = txtSelac.Text
                        Dim selad As Decimal = txtSelad.Text
                        Dim mcname As String = txtSelmc.Text
                        Dim dv As Decimal
                        Dim selv As Decimal
                        Dim radias1 As Decimal = txtRadias1.Text
                        Dim radias2 As Decimal = txtRadias2.Text
                        Dim selchodPt As String
                        selchodPt = cbChodSel.Text
                        Dim H1 As Decimal = txtHanswer1.Text
                        Dim H2 As Decimal = txtHanswer2.Text
                        'Write Headers in first row.
                        oExcel.Range("A1").Activate()
                        oExcel.Range("A1:H1").Merge()
                        oExcel.ActiveCell.FormulaR1C1 = "COMPOUND CURVE    " + vbTab + "   SELECTED MACHINE = " + vbTab + "" + mcname + "" + vbTab + "   SELECTED CHORD POINTS= " + vbTab + "" + selchodPt + "" 'set title in the cell
                        oExcel.Range("A2").Activate()
                        oExcel.Range("A2:H2").Merge()
                        oExcel.ActiveCell.FormulaR1C1 = " RADIAS1(m) =  " & vbTab & "" & radias1 & "" & vbTab & "   RADIAS2(m)=  " & vbTab & "" & radias2 & "" & vbTab & "   H1 =  " & vbTab & "" & H1.ToString("0.00") & "" & vbTab & "   H2 =  " & vbTab & "" & H2.ToString("0.00") & ""
                        oExcel.Range("A3").Activate()
                        oExcel.Range("A3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from SC1"
                        oExcel.Range("B3").Activate()
                        oExcel.Range("B3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)In X1"
                        oExcel.Range("C3").ColumnWidth = 5
                        oExcel.Range("D3").Activate()
                        oExcel.Range("D3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from O"
                        oExcel.Range("E3").Activate()
                        oExcel.Range("E3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)In OO'"
                        oExcel.Range("F3").ColumnWidth = 5
                        oExcel.Range("G3").Activate()
                        oExcel.Range("G3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from CS2"
                        oExcel.Range("H3").Activate()
                        oExcel.Range("H3").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Value(mm)in W2"

                        'fix COMPOUND Curve by co ordinates ..................
                        oExcel.Range("B3").Activate()
                        oExcel.Range("A3").Activate()
                        ' Example with AC = 8, CD = 10, AD = 18, R1 = 500 and step 6: x = 0 and 6
                        ' give 0.00 and 8/18*36 = 16.00, and x = 12 falls to the next loop.
                        While (dv <= txtSelcd.Text)
                            selv = ((500 / radias1) * txtSelac.Text / txtSelad.Text) * dv ^ 2
                            oExcel.ActiveCell.Range("A2", "B2").Value = {dv, selv.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv = dv + cbtxtVdist.Text
                        End While
                        ' Continuing the example, x = 12 gives 8/18*144 - (12 - 10)^2 = 64 - 4 =
                        ' 60.00. x = 18 equals AD and gives 144 - 64 = 80.00, which is AC*CD.
                        While (dv > txtSelcd.Text And dv <= txtSelad.Text)
                            Dim order1 As Decimal
                            Dim order2 As Decimal
                            selv = (((500 / radias1) * txtSelac.Text / txtSelad.Text) * dv ^ 2) - ((500 / radias1) * (dv - txtSelcd.Text) ^ 2)
                            oExcel.ActiveCell.Range("A2", "B2").Value = {dv, selv.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv = dv + cbtxtVdist.Text
                            If (dv > txtSelad.Text) Then
                                order1 = txtSelad.Text
                                order2 = ((500 / radias1) * txtSelac.Text / txtSelad.Text) * order1 ^ 2 - ((500 / radias1) * (order1 - txtSelcd.Text) ^ 2)
                                ' In that example the loop row at 18 already holds 80.00, so the
                                ' match ends the loop without a second row at AD.
                                If (order2 = selv) Then
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("A2", "B2").Value = {order1, order2.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                    Catch ex As Exception
                        ' Each section has its own catch. A bad entry or a failure in one table
                        ' leaves the other tables written, but no workbook is saved.
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    'CS1 to PC1 and CS2 to PC2 Coordinate
                    Try
                        Dim vd1 As Decimal = cbtxtVdist.Text
                        Dim selac1 As Decimal = txtSelac.Text
                        Dim selad1 As Decimal = txtSelad.Text
                        Dim dv1 As Decimal
                        Dim selv1 As Decimal
                        Dim order11 As Decimal
                        Dim order12 As Decimal
                        Dim result As Decimal
                        Dim radias1 As Decimal = txtRadias1.Text
                        Dim radias2 As Decimal = txtRadias2.Text
                        oExcel.Range("B3").Activate()
                        ' Anchoring at A3 again puts the first D:E row on row 4, beside the X1
                        ' table.
                        oExcel.Range("A3").Activate()
                        ' With R1 = R2 = 500 in the AC example, x = 6 gives 16 + (144*10/18 - 16)
                        ' = 16 + 64 = 80.00, the same as at x = 0. Equal radii therefore give a
                        ' flat OO' column.
                        While (dv1 <= txtSelcd.Text)
                            Dim order1 As Decimal
                            Dim order2 As Decimal
                            order1 = (((500 / radias2) * txtSelac.Text / txtSelad.Text) * dv1 ^ 2)
                            order2 = (((500 / radias1) * (txtSelad.Text - dv1) ^ 2) * (txtSelcd.Text / txtSelad.Text)) - ((500 * (txtSelcd.Text - dv1) ^ 2) / radias1)
                            selv1 = order1 + order2
                            oExcel.ActiveCell.Range("D2", "E2").Value = {dv1, selv1.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv1 = dv1 + cbtxtVdist.Text
                        End While
                        While (dv1 > txtSelcd.Text And dv1 <= txtSelad.Text)
                            Dim order2 As Decimal
                            Dim order1rad2 As Decimal
                            order1rad2 = (((500 / radias2) * txtSelac.Text / txtSelad.Text) * dv1 ^ 2) - ((500 / radias2) * (dv1 - txtSelcd.Text) ^ 2)
                            order2 = ((500 / radias1) * ((txtSelad.Text - dv1) ^ 2)) * (txtSelcd.Text / txtSelad.Text)
                            selv1 = order1rad2 + order2
                            oExcel.ActiveCell.Range("D2", "E2").Value = {dv1, selv1.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv1 = dv1 + cbtxtVdist.Text

                            If (dv1 > txtSelad.Text) Then
                                order11 = txtSelad.Text
                                Dim rad2 As Decimal = ((((500 / radias2) * txtSelac.Text / txtSelad.Text) * order11 ^ 2) - ((500 / radias2) * (order11 - txtSelcd.Text) ^ 2))
                                order12 = ((((500 / radias1) * (txtSelad.Text - order11) ^ 2)) * (txtSelcd.Text / txtSelad.Text))
                                result = rad2 + order12
                                ' With step 6 the last loop row is x = 18, so dv1 - 6 equals AD
                                ' and no closing row is written. With step 5 the last row is 15,
                                ' and (18, result) is added.
                                If (order11 = dv1 - CDec(cbtxtVdist.Text)) Then
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("D2", "E2").Value = {order11, result.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    'SCPC2 to SC2 Coordinates
                    Try
                        Dim vd2 As Decimal = cbtxtVdist.Text
                        Dim selac1 As Decimal = txtSelac.Text
                        Dim selad1 As Decimal = txtSelad.Text
                        Dim dv2 As Decimal = 0
                        Dim selv2 As Decimal = 0
                        Dim order11 As Decimal
                        Dim order12 As Decimal
                        Dim radias2 As Decimal = txtRadias2.Text
                        oExcel.Range("B3").Activate()
                        ' Anchoring at A3 again puts the first G:H row on row 4, beside the other
                        ' two tables.
                        oExcel.Range("A3").Activate()
                        ' With the AC example and R2 = 500, x = 0 gives 18*10 - 100 = 80.00 and x
                        ' = 6 gives 144*10/18 - 16 = 64.00.
                        While (dv2 <= txtSelcd.Text)
                            selv2 = ((500 / radias2) * (txtSelad.Text - dv2) ^ 2) * (txtSelcd.Text / txtSelad.Text) - (500 * (txtSelcd.Text - dv2) ^ 2 / radias2)

                            oExcel.ActiveCell.Range("G2", "H2").Value = {dv2, selv2.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            dv2 = dv2 + cbtxtVdist.Text
                        End While
                        While (dv2 > txtSelcd.Text And dv2 <= txtSelad.Text)
                            ' x = 12 gives 36*10/18 = 20.00, and x = 18 gives 0.00.
                            selv2 = ((500 / radias2) * (txtSelad.Text - dv2) ^ 2) * (txtSelcd.Text / txtSelad.Text)
                            oExcel.ActiveCell.Range("G2", "H2").Value = {dv2, selv2.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()

                            dv2 = dv2 + cbtxtVdist.Text

                            If (dv2 > txtSelad.Text) Then

                                order11 = txtSelad.Text
                                order12 = ((500 / radias2) * (txtSelad.Text - order11) ^ 2) * (txtSelcd.Text / txtSelad.Text)

                                ' With step 6 the row at 18 already shows zero, so the loop ends
                                ' there. A step that misses AD gets the closing (AD, 0.00) row.
                                If (order12 = selv2) Then
                                    Exit While
                                Else
                                    oExcel.ActiveCell.Range("G2", "H2").Value = {order11, order12.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    oSheet.Columns.HorizontalAlignment = Excel.Constants.xlCenter
                    Try
                        If Not filled Then Throw New InvalidOperationException()
                        ' SaveAs runs only when all three sections finished. It writes to the path
                        ' chosen in the dialog above.
                        oSheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        ' These steps run on success and on failure alike, so no Excel instance is
                        ' left open by this handler.
                        oBook.Close(False)
                        oExcel.Quit()
                        releaseObject(oExcel)
                        releaseObject(oBook)
                        releaseObject(oSheet)
                    End Try
                    MsgBox("Successfully saved " & vbCrLf & "File is saved at :" & SaveFileDialog2.FileName, vbInformation, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    ' After a successful save the button cannot start another export.
                    btnExlFile.Enabled = False


                Else
                    btnExlFile.Text = exportText
                End If

            Catch ex As Exception
                btnExlFile.Text = exportText
                ' A failed table section reaches this message, and so do failures outside the
                ' sections, such as starting Excel, finding "sheet1" or saving.
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Releases the runtime-callable wrapper of one COM object. Any error from the release is
    ''' swallowed, and GC.Collect runs in every case to collect wrappers no longer in use. Callers
    ''' quit Excel first, then release the application, workbook and sheet.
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
