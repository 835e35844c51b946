' Exports a curve-with-parabolic-transition setout table to a new Excel workbook once a loading
' progress bar fills. Timer2's ticks advance LoadingFormm's bar. At its maximum the timer stops,
' the user picks an .xlsx path, and the form's text boxes are read as numbers. A left table
' (columns A–B) and a right table (columns D–E) are each built by a chain of While loops that
' share a running x and use Excel's active cell to mark the next row. A failure in either table
' clears a shared flag so nothing is saved, and the Excel instance is closed and released in a
' Finally block whether or not saving succeeds.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class NewCwTr3Pt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick shows the loading form again and adds 10 to its bar. ProgressBar.Increment clamps
    ''' at Maximum, so the export runs on the tick that reaches it. The bar is not reset here, so if
    ''' Timer2 is started again while the bar is still full, the next tick exports at once.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)

        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer2.Stop()
            LoadingFormm.Hide()
            ' The original caption is kept so that cancelling or failing can restore it. The
            ' button keeps a new caption only after a successful save.
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"

                If SaveFileDialog2.ShowDialog() = DialogResult.OK Then

                    'Declare the instance of the Ms Excel
                    Dim misValue As Object = System.Reflection.Missing.Value
                    ' A new Excel instance is created for each export. It is quit and released in
                    ' the Finally block further down.
                    Dim xlApp As New Excel.Application
                    Dim wBook As Excel.Workbook
                    Dim wSheet As Excel.Worksheet
                    wBook = xlApp.Workbooks.Add(misValue)
                    wSheet = wBook.Sheets("sheet1")
                    ' Either table's Catch clears this flag. It is checked before SaveAs, so a
                    ' sheet with a failed table is never saved.
                    Dim filled As Boolean = True

                    Try

                        Dim vdist, selac, selad, tran1, radias, tran2 As Decimal
                        Dim selmc, chodsel As String
                        Dim ans, yavg As Decimal

                        Dim radius, xt, radius2, ydtm, ydtm2 As Decimal
                        ' CDec throws on empty or non-numeric text, which lands in the Catch below
                        ' and marks the export as failed. ans is the distance where the left table
                        ' ends, e.g. Tran1 30 and Selad 20 give 50.
                        vdist = CDec(cbtxtVdist.Text)
                        selac = CDec(txtSelac.Text)
                        selad = CDec(txtSelad.Text)
                        tran1 = CDec(txtTran1.Text)
                        ans = tran1 + selad
                        Dim mydist As Decimal = CDec(txtHanswer.Text)
                        Dim x As Decimal = 0
                        Dim ycont As Decimal = 0
                        Dim y As Decimal = 0
                        Dim nx As Decimal = 0
                        Dim asnyd As Decimal = 0

                        radias = CDec(txtRadias.Text)
                        selmc = txtSelmc.Text
                        tran2 = CDec(txtTran2.Text)
                        chodsel = cbChodSel.Text

                        xlApp("A1").Activate()

                        xlApp.Range("A1:E1").Merge()
                        xlApp.Range("A1:E1").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

                        xlApp.ActiveCell.FormulaR1C1 = "CURVE WITH PARABOLIC TRANSITION"
                        xlApp("A2").Activate()
                        ' The parameter line puts all the inputs into cell A2, separated by tabs.
                        ' Only H is formatted to two decimals.
                        xlApp.ActiveCell.FormulaR1C1 = "SELECTED MACHINE = " & vbTab & selmc & vbTab & ",     RADIUS(m) = " & vbTab & radias & vbTab & ",   Transition L1(m) = " & vbTab & tran1 & vbTab & ",   Transition L2(m) = " & vbTab & tran2 & vbTab & ",   H(mm) = " & vbTab & mydist.ToString("0.00") & vbTab & ",  SELECTED CHORD PTS.= " & vbTab & chodsel
                        xlApp.Range("A2").HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft

                        xlApp("A3").Activate()
                        xlApp("A3").ColumnWidth = 15 'increase column width
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from ST(M)"
                        xlApp("B3").Activate()
                        xlApp("B3").ColumnWidth = 17 'increase column width
                        xlApp.ActiveCell.FormulaR1C1 = "VALUE(mm)in X,P,Y"

                        xlApp("C3").ColumnWidth = 5 'increase column width
                        xlApp("D3").Activate()
                        xlApp("D3").ColumnWidth = 15 'increase column width
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from CT(M)"
                        xlApp("E3").Activate()
                        xlApp("E3").ColumnWidth = 18 'increase column width
                        xlApp.ActiveCell.FormulaR1C1 = "VALUE(mm)in Z,R,W"
                        xlApp("B3").Activate()
                        ' This leaves A3 active. Every row is written through
                        ' ActiveCell.Range("A2","B2"), which is relative to the active cell, so
                        ' with A3 active the first row lands in A4:B4. Each Offset(1,0) then moves
                        ' the write point down one row.
                        xlApp("A3").Activate()
                        xlApp("A3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter 'center the column
                        xlApp("D3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter 'center the column
                        xlApp("E3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter 'center the column
                        xlApp("B3").EntireColumn.HorizontalAlignment = Excel.Constants.xlCenter 'center the column

                        ' First span, from 0 to Selcd, is a pure cubic. Text boxes are used
                        ' directly in arithmetic and converted implicitly, and ^ yields Double, so
                        ' CDec brings the result back. Precedence makes the formula ((Kval1 * x^3)
                        ' / Selad) * Selac, e.g. Kval1 0.01, x 10, Selad 20 and Selac 2 give 1.00.
                        While CDbl(x) <= CDbl(txtSelcd.Text)

                            y = CDec(txtKval1.Text * (x ^ 3) / txtSelad.Text * txtSelac.Text)

                            ' Each span uses its own font colour, so the sections can be told
                            ' apart in the sheet.
                            xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 192, 0)

                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, y.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                        End While
                        ' Second span, above Selcd up to and including Selad, is the same cubic
                        ' minus Kval1*(x-Selcd)^3.
                        While CDbl(x) > CDbl(txtSelcd.Text) And CDbl(x) <= CDbl(txtSelad.Text)

                            y = CDec(txtKval1.Text * (x ^ 3) / txtSelad.Text * txtSelac.Text - (txtKval1.Text * ((CDbl(x) - CDbl(txtSelcd.Text)) ^ 3)))

                            xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(250, 190, 0)
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, y.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                            ' As in the report, a step past Selad adds a row at exactly Selad, unless
                            ' the last row already fell on it. y keeps the last stepped value.
                            If CDbl(x) > CDbl(txtSelad.Text) Then
                                Dim yad As Decimal = CDec(txtKval1.Text * (selad ^ 3) / txtSelad.Text * txtSelac.Text - (txtKval1.Text * ((CDbl(selad) - CDbl(txtSelcd.Text)) ^ 3)))
                                If yad = y Then
                                    Exit While
                                End If
                                xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(250, 190, 0)
                                xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {selad, yad.ToString("0.00")}
                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If

                        End While

                        ' Third span, past Selad and below Tran1, is a straight line from the last
                        ' cubic y that rises by Vdist*Hv1 per row through the counter nx. If Tran1
                        ' falls exactly on a step, this loop ends without a Tran1 row and the
                        ' closing loop writes that distance instead. For example, Selad 20, Tran1
                        ' 30 and step 5 write only x = 25 here.
                        While CDbl(x) > CDbl(txtSelad.Text) And x < tran1

                            nx = nx + 1

                            asnyd = y + (CDbl(cbtxtVdist.Text) * nx * CDbl(txtHv1.Text))
                            xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(0, 176, 80)
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, asnyd.ToString("0.00")}

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                            ' When a step overshoots Tran1, a row at exactly Tran1 is written. Its
                            ' value is the mean of the last straight-line value and H minus the
                            ' mirrored curve. ycont is still 0 here, so radius is the mirrored
                            ' curve at the start of the closing part.
                            If x > tran1 Then

                                xt = tran1

                                radius = CDec(txtKval1.Text * ((CDbl(txtSelad.Text) - ycont) ^ 3) / txtSelad.Text * txtSelcd.Text - (txtKval1.Text * ((CDbl(txtSelcd.Text) - ycont) ^ 3)))

                                ydtm = CDec(txtHanswer.Text - radius)
                                yavg = (asnyd + ydtm) / 2

                                xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(0, 176, 80)
                                xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {xt, yavg.ToString("0.00")}
                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If

                        End While

                        ' Stepping back to the last row written by the straight-line loop makes
                        ' the closing loop's first step land on the first grid point past Tran1,
                        ' or on Tran1 itself when the straight-line loop stopped exactly there.
                        x = CDec(CDbl(x) - CDbl(cbtxtVdist.Text))
                        ' Closing part, from Tran1 to Tran1+Selad. ycont counts distance from its
                        ' start, and each value is H minus the curve mirrored about Selad, so the
                        ' values rise towards H. A row's value is computed before ycont advances,
                        ' so each row uses a ycont one step behind its own distance.
                        While x < ans

                            If x <= ans Then
                                If CDbl(ycont) <= CDbl(txtSelcd.Text) Then

                                    radius2 = CDec(txtKval1.Text * ((CDbl(txtSelad.Text) - ycont) ^ 3) / txtSelad.Text * txtSelcd.Text - txtKval1.Text * ((CDbl(txtSelcd.Text) - ycont) ^ 3))
                                    ydtm2 = CDec(txtHanswer.Text - radius2)
                                End If
                                x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                                ycont = CDec(CDbl(ycont) + CDbl(cbtxtVdist.Text))

                                ' The last row is clamped to exactly ans with value H, even when
                                ' the step overshoots.
                                If x >= ans Then
                                    x = ans
                                    ydtm2 = txtHanswer.Text
                                    radius2 = 0

                                    xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 0, 0)
                                    xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, ydtm2.ToString("0.00")}
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                    Exit While
                                Else

                                    xlApp.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 0, 0)
                                    xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {x, ydtm2.ToString("0.00")}
                                    xlApp.ActiveCell.Offset(1, 0).Activate()

                                    ' Once ycont passes Selcd, the formula at the top of the loop
                                    ' no longer runs. This shorter form, without the second cubic
                                    ' term, supplies the value for the next row.
                                    If CDbl(ycont) > CDbl(txtSelcd.Text) And ycont <= CDbl(txtSelad.Text) Then

                                        radius2 = CDec(txtKval1.Text * ((CDbl(txtSelad.Text) - ycont) ^ 3) / txtSelad.Text * txtSelcd.Text)

                                        ydtm2 = CDec(txtHanswer.Text - radius2)
                                    End If

                                End If

                            End If

                        End While
                    Catch ex As Exception
                        ' Any parse or calculation error ends the left table here. The right table
                        ' is still attempted, but no workbook is saved.
                        filled = False
                        MessageBox.Show("An unknown errrrr occured", "Errrr")
                    End Try
                    'calculate right part Cd-Ct

                    Try
                        ' The right table repeats the left one with Kval2, Tran2 and Hv2, writing
                        ' distances to column D and values to column E. Its local x, ycont, y and
                        ' nx start again at 0, separate from the left table's.
                        Dim vdist, selac, selad, tran2 As Decimal
                        Dim ans, yavg, ytmper As Decimal

                        Dim radius, xt2, radius2, ydtm2 As Decimal
                        vdist = CDec(cbtxtVdist.Text)
                        selac = CDec(txtSelac.Text)
                        selad = CDec(txtSelad.Text)
                        tran2 = CDec(txtTran2.Text)

                        ans = tran2 + selad

                        Dim x As Decimal = 0
                        Dim ycont As Decimal = 0
                        Dim y As Decimal = 0
                        Dim nx As Decimal = 0
                        Dim asnyd As Decimal = 0

                        xlApp("B3").Activate()

                        ' Activating A3 again restarts the write point, so right rows sit beside
                        ' left rows from row 4. ActiveCell.Range("D2") then means column D one row
                        ' below the active cell.
                        xlApp("A3").Activate()

                        While CDbl(x) <= CDbl(txtSelcd.Text)

                            ' Column E holds H minus the cubic, so it falls as the distance grows.
                            y = CDec(txtKval2.Text * (x ^ 3) / txtSelad.Text * txtSelac.Text)
                            ytmper = CDec(txtHanswer.Text - y)

                            xlApp.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("E2").Value = ytmper.ToString("0.00")
                            xlApp.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("D2").Value = x
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))

                        End While

                        ' Unlike the left table, this span excludes Selad. When a step lands
                        ' exactly on Selad, that row is written by the straight-line loop, whose
                        ' test includes Selad, rather than by the cubic.
                        While CDbl(x) > CDbl(txtSelcd.Text) And CDbl(x) < CDbl(txtSelad.Text)

                            y = CDec(txtKval2.Text * (x ^ 3) / txtSelad.Text * txtSelac.Text - (txtKval2.Text * ((CDbl(x) - CDbl(txtSelcd.Text)) ^ 3)))
                            ytmper = CDec(txtHanswer.Text - y)

                            xlApp.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("E2").Value = ytmper.ToString("0.00")

                            xlApp.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                            xlApp.ActiveCell.Range("D2").Value = x

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                            ' A step past Selad adds a row at exactly Selad, as in the report.
                            If CDbl(x) > CDbl(txtSelad.Text) Then
                                ytmper = CDec(txtHanswer.Text - CDec(txtKval2.Text * (selad ^ 3) / txtSelad.Text * txtSelac.Text - (txtKval2.Text * ((CDbl(selad) - CDbl(txtSelcd.Text)) ^ 3))))
                                xlApp.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                                xlApp.ActiveCell.Range("E2").Value = ytmper.ToString("0.00")
                                xlApp.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                                xlApp.ActiveCell.Range("D2").Value = selad
                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If

                        End While

                        ' In the straight-line span, column E holds H minus the rising line.
                        While CDbl(x) >= CDbl(txtSelad.Text) And x < tran2
                            nx = nx + 1

                            asnyd = y + (CDbl(cbtxtVdist.Text) * nx * CDbl(txtHv2.Text))
                            ytmper = CDec(txtHanswer.Text - asnyd)
                            xlApp.ActiveCell.Range("E2").Font.Color = RGB(221, 55, 91)
                            xlApp.ActiveCell.Range("E2").Value = ytmper.ToString("0.00")

                            xlApp.ActiveCell.Range("D2").Font.Color = RGB(221, 55, 91)
                            xlApp.ActiveCell.Range("D2").Value = x

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                            ' Overshooting Tran2 writes a Tran2 row that averages the last column
                            ' E value with radius, where ycont is 0. Here the average uses radius
                            ' itself, not H minus radius as on the left.
                            If x > tran2 Then
                                xt2 = tran2

                                radius = CDec(txtKval2.Text * ((CDbl(txtSelad.Text) - ycont) ^ 3) / txtSelad.Text * txtSelcd.Text - (txtKval2.Text * ((CDbl(txtSelcd.Text) - ycont) ^ 3)))
                                yavg = (ytmper + radius) / 2
                                xlApp.ActiveCell.Range("E2").Font.Color = RGB(221, 55, 91)
                                xlApp.ActiveCell.Range("E2").Value = yavg.ToString("0.00")
                                xlApp.ActiveCell.Range("D2").Font.Color = RGB(221, 55, 91)
                                xlApp.ActiveCell.Range("D2").Value = xt2

                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While

                        x = CDec(CDbl(x) - CDbl(cbtxtVdist.Text))
                        ' The closing part to Tran2+Selad writes radius2 directly. Because (Selad
                        ' - ycont) shrinks as ycont grows, column E falls towards the final row,
                        ' which is forced to 0.00 at exactly ans.
                        While x < ans

                            If x <= ans Then
                                If CDbl(ycont) <= CDbl(txtSelcd.Text) Then

                                    radius2 = CDec(txtKval2.Text * ((CDbl(txtSelad.Text) - ycont) ^ 3) / txtSelad.Text * txtSelcd.Text - txtKval2.Text * ((CDbl(txtSelcd.Text) - ycont) ^ 3))
                                    ydtm2 = CDec(txtHanswer.Text - radius2)
                                End If

                                x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                                ycont = CDec(CDbl(ycont) + CDbl(cbtxtVdist.Text))

                                If x >= ans Then
                                    x = ans
                                    radius2 = 0
                                    xlApp.ActiveCell.Range("E2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("E2").Value = (radius2).ToString("0.00")
                                    xlApp.ActiveCell.Range("D2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("D2").Value = x
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                    Exit While
                                Else
                                    xlApp.ActiveCell.Range("E2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("E2").Value = (radius2).ToString("0.00")

                                    xlApp.ActiveCell.Range("D2").Font.Color = RGB(112, 48, 160)
                                    xlApp.ActiveCell.Range("D2").Value = x
                                    xlApp.ActiveCell.Offset(1, 0).Activate()

                                    If CDbl(ycont) > CDbl(txtSelcd.Text) And ycont <= CDbl(txtSelad.Text) Then
                                        radius2 = CDec(txtKval2.Text * ((CDbl(txtSelad.Text) - ycont) ^ 3) / txtSelad.Text * txtSelcd.Text)
                                    End If

                                End If

                            End If

                        End While
                        Console.ReadLine()
                    Catch ex As Exception
                        ' This has the same effect as the left table's Catch: the workbook is not
                        ' saved.
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    ' Centres every column of the sheet after both tables, even when one of them
                    ' failed.
                    wSheet.Columns.HorizontalAlignment = Excel.Constants.xlCenter 'center the column

                    Try
                        ' Throwing here still runs the Finally cleanup, then reaches the outer
                        ' Catch. That Catch restores the button caption and shows a failure
                        ' message after the table's own message.
                        If Not filled Then Throw New InvalidOperationException()
                        wSheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        ' Closing with False discards unsaved changes, so a failed export writes
                        ' no file. After Excel quits, each COM reference is passed to
                        ' releaseObject.
                        wBook.Close(False)
                        xlApp.Quit()
                        releaseObject(xlApp)
                        releaseObject(wBook)
                        releaseObject(wSheet)
                    End Try

                    ' Reached only when SaveAs succeeded, since a failed save throws out to the
                    ' outer Catch.
                    MsgBox("Successfully saved " & vbNewLine & "File is saved at :" & SaveFileDialog2.FileName, MsgBoxStyle.Information, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    btnExlFile.Enabled = False
                Else
                    ' When the dialog is cancelled, the workbook is not created and the caption is
                    ' restored.
                    btnExlFile.Text = exportText
                End If
            Catch ex As Exception
                btnExlFile.Text = exportText
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

End Class
