' Builds a new Excel workbook holding three tables of offsets, in millimetres, for a four-point
' compound curve, and saves it to a fixed path. The export is driven by a timer whose ticks fill a
' progress bar on a loading form; once the bar is full, the timer stops and the export runs. Three
' independent Try blocks fill columns A:B, D:E and G:H, starting at row 5. Each block walks the
' same stations from 0 to ad in stages that split at cd and bd. They share the Excel objects, the
' current active cell and the flag filled. The workbook is saved only if every table finished, and
' a Finally block always closes the workbook and quits Excel.
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class CompC4pt
    Inherits Form

    ''' <summary>
    ''' Each tick adds 10 to the loading form's bar, so with a Maximum of 100 the export starts on
    ''' the tenth tick. The bar stays full afterwards, so the timer has to stop first; otherwise
    ''' every later tick would reach this branch and export again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        LoadingFormm.Show()
        ' ProgressBar.Increment clamps at Maximum, so Value lands exactly on Maximum even when the
        ' range is not a multiple of 10.
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer1.Stop()
            LoadingFormm.Hide()
            ' The caption is kept here so the outer Catch can put it back when any step fails.
            Dim exportText As String = Me.btnExl1.Text
            Try
                Me.btnExl1.Text = "Please Wait......"
                'Check file exists
                If My.Computer.FileSystem.FileExists("C:\Tempp\Sample.xlsx") Then
                    'Delete file if exists
                    MessageBox.Show("File exists")

                    ' The check, this delete and SaveAs below name the same file. Deleting it
                    ' lets SaveAs create a fresh file at that path.
                    My.Computer.FileSystem.DeleteFile("C:\Tempp\Sample.xlsx")
                    MessageBox.Show("File deleted")
                    'Recreate directory
                    My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                    MessageBox.Show("File again created")
                Else

                    ' CreateDirectory does nothing when the folder already exists, so in both
                    ' branches the folder is there for SaveAs.
                    My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                    MessageBox.Show("File fresh created")
                End If


                ' Missing.Value fills the optional COM arguments of Add, SaveAs and Close, so
                ' Excel uses its defaults for them.
                Dim misValue As Object = System.Reflection.Missing.Value


                Dim xlApp As Microsoft.Office.Interop.Excel.Application
                Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
                Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet

                ' Excel starts here; from this point the Finally block near the end closes the
                ' workbook and quits the application.
                xlApp = New Microsoft.Office.Interop.Excel.Application

                xlBook = xlApp.Workbooks.Add(misValue)
                ' All later writes go through xlApp.Range and ActiveCell, which act on the active
                ' sheet of the new workbook; xlSheet itself is used only for the final column
                ' alignment.
                xlSheet = xlBook.Sheets("sheet1")
                ' filled is shared by all three table blocks. Any block that fails sets it to
                ' False, and the save step then refuses to save.
                Dim filled As Boolean = True
                Try
                    '=======================================LEFT/NEGATIVE CURVE ON RIGHT================================================================================================================
                    Dim vdist As Decimal = CDec(cbtxtVdist.Text)
                    ' These CDec conversions, like the one above, throw on non-numeric text before
                    ' any row is written, so control goes to this table's Catch.
                    Dim distad As Decimal = CDec(txtSelad.Text)
                    Dim distbc As Decimal = CDec(txtSelbc.Text)
                    Dim distbd As Decimal = CDec(txtSelbd.Text)
                    Dim x1, x2, x3, x3c, x4, distacd, css, csj1, csj2, r, out0, out1, r1, r2 As Decimal
                    Dim smc As String
                    x1 = 0              '--Values to take on X1 axis
                    x2 = 0              '-- ''              x2      ''
                    x3 = 0              '--x3 is counter Point between bc & cd (extended)
                    x3c = 0             '--x3c is an Inner Counter Point between cd & d
                    x4 = 0              '--x4 is another counter Point between cd & d
                    ' The text operands are converted to numbers implicitly. For example, ac=6,
                    ' cd=4, ab=3 and bd=8 give 6*4/(3*8) = 1. A zero in ab or bd makes the result
                    ' impossible to store as a Decimal, and the table's Catch handles the failure.
                    distacd = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)
                    smc = txtSelmc.Text

                    ' Assigning text converts it implicitly. r1 and r2 appear only in the header
                    ' cells; the formulas read the text boxes again on every use.
                    r1 = txtRadias1.Text
                    r2 = txtRadias2.Text


                    xlApp.Range("A1").Activate()
                    ' The title is merged across A:H, the full width of the three tables and their
                    ' spacer columns.
                    xlApp.Range("A1:H1").Merge()

                    xlApp.ActiveCell.FormulaR1C1 = "COMPOUND CURVE(4 POINT)"
                    xlApp.Range("A2").Activate()


                    ' Chr(9) places a tab inside the cell text between the label and its value.
                    ' The header values sit in A2:B3 and E2:E3, above the column headings in row
                    ' 4.
                    xlApp.ActiveCell.FormulaR1C1 = "R1(m) = " + Chr(9) & r1
                    xlApp.Range("A3").Activate()
                    xlApp.ActiveCell.FormulaR1C1 = "R2(m) = " + Chr(9) & r2

                    xlApp.Range("B2").Activate()
                    xlApp.ActiveCell.FormulaR1C1 = "Fm1(m) = " + Chr(9) & txtHanswer1.Text
                    xlApp.Range("B3").Activate()
                    xlApp.ActiveCell.FormulaR1C1 = "Fm2(m) = " + Chr(9) & txtHanswer2.Text


                    xlApp.Range("E2").Activate()
                    xlApp.ActiveCell.FormulaR1C1 = "SELECTED MACHINE = " + Chr(9) & smc
                    xlApp.Range("E3").Activate()
                    xlApp.ActiveCell.FormulaR1C1 = "SELECTED INTERVAL(m) = " + Chr(9) & cbtxtVdist.Text


                    ' Dump List Data into selected files   
                    xlApp.Range("A4").Activate()
                    ' Distance columns get width 15 and value columns width 19. Columns C and F
                    ' get width 5 so they act as narrow gaps between the tables.
                    xlApp.Range("A4").ColumnWidth = 15
                    xlApp.ActiveCell.FormulaR1C1 = "Dist.from SC1(M)"
                    xlApp.Range("B4").Activate()
                    xlApp.Range("B4").ColumnWidth = 19
                    xlApp.ActiveCell.FormulaR1C1 = "Value(mm)in X1"
                    xlApp.Range("C4").ColumnWidth = 5

                    xlApp.Range("D4").Activate()
                    xlApp.Range("D4").ColumnWidth = 15
                    xlApp.ActiveCell.FormulaR1C1 = "Dist.from O(M)"
                    xlApp.Range("E4").Activate()
                    xlApp.Range("E4").ColumnWidth = 19
                    xlApp.ActiveCell.FormulaR1C1 = "Value(mm) in OO'"
                    xlApp.Range("F4").ColumnWidth = 5
                    'Dump the data in Cordinate forms from 4 - onwards
                    xlApp.Range("G4").Activate()
                    xlApp.Range("G4").ColumnWidth = 15
                    xlApp.ActiveCell.FormulaR1C1 = "Dist.from CS2(M)"
                    xlApp.Range("H4").Activate()
                    xlApp.Range("H4").ColumnWidth = 19
                    xlApp.ActiveCell.FormulaR1C1 = "Value(mm)in W2"
                    xlApp.Range("B3").Activate()
                    ' A3 is activated last so it is the active cell when the first row is written.
                    xlApp.Range("A3").Activate()

                    ' Start populating from  
                    While x1 <= txtSelcd.Text

                        ' Both terms scale x²/(2·R1), one by ab/ad and one by ac/ad. For example,
                        ' x=2, R1=100, ab=3, ac=6, ad=12 and distacd=1 give 0.02 scaled to
                        ' csj1=0.005 and csj2=0.01. Then css=0.005 and r=(0.01−0.005)·1000=5.00.
                        csj1 = (x1 ^ 2) / (2 * txtRadias1.Text) * (txtSelab.Text / txtSelad.Text)

                        csj2 = (x1 ^ 2) / (2 * txtRadias1.Text) * (txtSelac.Text / txtSelad.Text)

                        css = distacd * csj1

                        r = (csj2 - css) * 1000


                        ' ActiveCell.Range addresses cells relative to the active cell, so
                        ' "A3","B3" seen from A3 is A5:B5, just below the headings in row 4.
                        ' Offset(1,0) then moves one row down for the next point. The value is
                        ' written as text with two decimals, so 5.0049 becomes "5.00".
                        xlApp.ActiveCell.Range("A3", "B3").Value = {x1, r.ToString("0.00")}

                        xlApp.ActiveCell.Offset(1, 0).Activate()

                        ' The interval text is converted on each addition. When the loop ends, x1
                        ' holds the first grid point past cd.
                        x1 += cbtxtVdist.Text
                    End While
                    'Loop while between cd & bd

                    x2 = txtSelcd.Text

                    ' Stage two restarts the grid at cd, using x2, while x1 keeps the stage tests.
                    ' For example, with cd=4, bd=8, ad=12 and interval 1.5, the stations are 0,
                    ' 1.5, 3, then 4, 5.5, 7, then 8, 9.5, 11, and finally 12.
                    While x1 > txtSelcd.Text And x1 <= txtSelbd.Text

                        csj1 = (x2 ^ 2) / (2 * txtRadias1.Text) * (txtSelab.Text / txtSelad.Text)

                        ' Past cd, csj2 loses the extra term (x−cd)²/(2·R1). csj1 is unchanged
                        ' until bd.
                        csj2 = ((x2 ^ 2) / (2 * txtRadias1.Text) * (txtSelac.Text / txtSelad.Text)) - ((x2 - txtSelcd.Text) ^ 2) / (2 * txtRadias1.Text)

                        css = distacd * csj1
                        'End of formulae
                        out0 = (csj2 - css) * 1000

                        ' A row is skipped when its value equals r, which still holds the last
                        ' value written in stage one.
                        If out0 <> r Then

                            xlApp.ActiveCell.Range("A3", "B3").Value = {x2, out0.ToString("0.00")}

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                        End If


                        ' Both counters advance by one interval. x2 stays behind x1 by the amount
                        ' x1 overshot cd, so x1 can pass bd while x2 has not reached it.
                        x2 += cbtxtVdist.Text
                        x1 += cbtxtVdist.Text
                        'Loop between bd & ad
                        If x1 > txtSelbd.Text Then

                            ' This case writes one extra row for a point below bd that the loop
                            ' test on x1 would skip. For example, with cd=4, bd=8 and interval 3,
                            ' stage one stops with x1=6. Stage two writes x=4 and then has x2=7
                            ' and x1=9, so the row at 7 comes from here.
                            x3 = x2

                            If x3 < txtSelbd.Text Then


                                csj1 = (x3 ^ 2) / (2 * txtRadias1.Text) * (txtSelab.Text / txtSelad.Text)

                                csj2 = ((x3 ^ 2) / (2 * txtRadias1.Text) * (txtSelac.Text / txtSelad.Text)) - ((x3 - txtSelcd.Text) ^ 2) / (2 * txtRadias1.Text)

                                css = distacd * csj1
                                'End of formulae
                                out1 = (csj2 - css) * 1000


                                xlApp.ActiveCell.Range("A3", "B3").Value = {x3, out1.ToString("0.00")}

                                xlApp.ActiveCell.Offset(1, 0).Activate()

                            End If
                        End If

                    End While

                    'Loop between bd & ad
                    x4 = txtSelbd.Text

                    ' Stage three restarts the grid at bd, using x4, and stops before ad. x1 keeps
                    ' advancing only so that the final check can test it.
                    While x1 > txtSelbd.Text And x4 < txtSelad.Text

                        ' Past bd, csj1 also loses (x−bd)²/(2·R1), so both terms now carry their
                        ' corrections.
                        csj1 = (x4 ^ 2) / (2 * txtRadias1.Text) * (txtSelab.Text / txtSelad.Text) - ((x4 - txtSelbd.Text) ^ 2) / (2 * txtRadias1.Text)
                        csj2 = ((x4 ^ 2) / (2 * txtRadias1.Text) * (txtSelac.Text / txtSelad.Text)) - ((x4 - txtSelcd.Text) ^ 2) / (2 * txtRadias1.Text)
                        css = distacd * csj1
                        'End of formulae
                        r = (csj2 - css) * 1000

                        ' A result equal to out1 is not written. out1 is set only by the extra row
                        ' in stage two; if that row never ran, out1 keeps its initial value of 0.
                        If r <> out1 Then
                            xlApp.ActiveCell.Range("A3", "B3").Value = {x4, r.ToString("0.00")}

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                        End If

                        x4 += cbtxtVdist.Text
                        x1 += cbtxtVdist.Text
                    End While

                    ' A closing row is written at exactly ad, so the table ends on that point even
                    ' when the grid steps over it, as 12 in the example above.
                    If (x1 >= txtSelad.Text) Then
                        Dim x5 As Decimal = CDec(txtSelad.Text)

                        csj1 = (x5 ^ 2) / (2 * txtRadias1.Text) * (txtSelab.Text / txtSelad.Text) - ((x5 - txtSelbd.Text) ^ 2) / (2 * txtRadias1.Text)
                        csj2 = ((x5 ^ 2) / (2 * txtRadias1.Text) * (txtSelac.Text / txtSelad.Text)) - ((x5 - txtSelcd.Text) ^ 2) / (2 * txtRadias1.Text)
                        css = distacd * csj1
                        'End of formulae                        
                        r = (csj2 - css) * 1000

                        xlApp.ActiveCell.Range("A3", "B3").Value = {x5, r.ToString("0.00")}
                        xlApp.ActiveCell.Offset(1, 0).Activate()

                    End If


                    Console.ReadLine()
                Catch ex As Exception
                    ' A failure ends only this table. The following tables still run, but no
                    ' workbook is saved.
                    filled = False
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try

                'FOR COMP. A=================================================================================================================================================================================================================

                Try
                    ' The second table goes in D:E with the same stage splits. Each value is the
                    ' sum of an R1 part measured back from ad, using ad−x, and an R2 part measured
                    ' from the start, using x.
                    Dim vdist As Decimal = CDec(cbtxtVdist.Text)
                    Dim distad As Decimal = CDec(txtSelad.Text)
                    Dim distbc As Decimal = CDec(txtSelbc.Text)
                    Dim distbd As Decimal = CDec(txtSelbd.Text)
                    Dim x1, x2, x3, x3c, x4, distacd, css, csj1, csj2, diff, diff1, diff2, r, r1, r2 As Decimal
                    Dim smc As String
                    x1 = 0
                    x2 = 0
                    x3 = 0
                    x3c = 0
                    x4 = 0
                    distacd = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)
                    smc = txtSelmc.Text

                    r1 = txtRadias1.Text
                    r2 = txtRadias2.Text
                    xlApp.Range("B3").Activate()
                    ' A3 is active again, so this table also starts at row 5, beside the first
                    ' table.
                    xlApp.Range("A3").Activate()

                    ' Start populating from NORMAL CURVE to CS2 (ANTI-CLOCKWISE)
                    Dim cxs, cxs1, r4 As Decimal
                    Dim diffc, diffc1, diffc2, diffc3, diffc4, diffc5, r5, out6, out6b As Decimal
                    While x1 <= txtSelcd.Text
                        ' Before cd, the R1 part uses (ad−x)² scaled by bd/ad and by cd/ad, each
                        ' minus its correction for the distance still left to bd or to cd.
                        cxs = (txtSelad.Text - x1) ^ 2 / (2 * txtRadias1.Text) * (txtSelbd.Text / txtSelad.Text) - (txtSelbd.Text - x1) ^ 2 / (2 * txtRadias1.Text)
                        cxs1 = (txtSelad.Text - x1) ^ 2 / (2 * txtRadias1.Text) * (txtSelcd.Text / txtSelad.Text) - (txtSelcd.Text - x1) ^ 2 / (2 * txtRadias1.Text)

                        diffc = distacd * cxs
                        diffc1 = (cxs1 - diffc) * 1000

                        ' These two terms mirror the first table's formulas but use R2 in place of
                        ' R1.
                        diffc2 = (x1 ^ 2) / (2 * txtRadias2.Text) * (txtSelab.Text / txtSelad.Text)

                        diffc3 = (x1 ^ 2) / (2 * txtRadias2.Text) * (txtSelac.Text / txtSelad.Text)
                        diffc4 = distacd * diffc2
                        diffc5 = (diffc3 - diffc4) * 1000

                        ' r4 adds the R1 part and the R2 part, both already in millimetres.
                        r4 = diffc1 + diffc5
                        xlApp.ActiveCell.Range("D3", "E3").Value = {x1, r4.ToString("0.00")}

                        xlApp.ActiveCell.Offset(1, 0).Activate()

                        x1 = x1 + cbtxtVdist.Text
                    End While
                    'Loop while between cd & bd

                    x2 = txtSelcd.Text

                    While x1 > txtSelcd.Text And x1 <= txtSelbd.Text
                        cxs = (txtSelad.Text - x2) ^ 2 / (2 * txtRadias1.Text) * (txtSelbd.Text / txtSelad.Text) - (txtSelbd.Text - x2) ^ 2 / (2 * txtRadias1.Text)
                        ' Past cd, cxs1 drops its (cd−x)² correction, and diffc3 below gains the
                        ' (x−cd)² correction.
                        cxs1 = (txtSelad.Text - x2) ^ 2 / (2 * txtRadias1.Text) * (txtSelcd.Text / txtSelad.Text)

                        diffc = distacd * cxs
                        diffc1 = (cxs1 - diffc) * 1000

                        diffc2 = (x2 ^ 2) / (2 * txtRadias2.Text) * (txtSelab.Text / txtSelad.Text)
                        diffc3 = (x2 ^ 2) / (2 * txtRadias2.Text) * (txtSelac.Text / txtSelad.Text) - (x2 - txtSelcd.Text) ^ 2 / (2 * txtRadias2.Text)

                        diffc4 = distacd * diffc2
                        diffc5 = (diffc3 - diffc4) * 1000
                        r5 = diffc1 + diffc5
                        'If r5 = r4 no update is required,otherwise update
                        If r5 <> r4 Then
                            xlApp.ActiveCell.Range("D3", "E3").Value = {x2, r5.ToString("0.00")}

                            xlApp.ActiveCell.Offset(1, 0).Activate()

                        End If
                        x2 = x2 + cbtxtVdist.Text
                        x1 = x1 + cbtxtVdist.Text

                        'Loop between bd & ad
                        If x1 > txtSelbd.Text Then

                            x3 = x2

                            If x3 < txtSelbd.Text Then
                                cxs = (txtSelad.Text - x3) ^ 2 / (2 * txtRadias1.Text) * (txtSelbd.Text / txtSelad.Text) - (txtSelbd.Text - x3) ^ 2 / (2 * txtRadias1.Text)
                                cxs1 = (txtSelad.Text - x3) ^ 2 / (2 * txtRadias1.Text) * (txtSelcd.Text / txtSelad.Text)

                                diffc = distacd * cxs
                                diffc1 = (cxs1 - diffc) * 1000
                                diffc2 = (x3 ^ 2) / (2 * txtRadias2.Text) * (txtSelab.Text / txtSelad.Text)
                                diffc3 = (x3 ^ 2) / (2 * txtRadias2.Text) * (txtSelac.Text / txtSelad.Text) - (x3 - txtSelcd.Text) ^ 2 / (2 * txtRadias2.Text)

                                diffc4 = distacd * diffc2
                                diffc5 = (diffc3 - diffc4) * 1000
                                out6 = diffc1 + diffc5


                                xlApp.ActiveCell.Range("D3", "E3").Value = {x3, out6.ToString("0.00")}

                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End If


                    End While

                    'Loop between bd & ad
                    x4 = txtSelbd.Text

                    While x1 > txtSelbd.Text And x4 < txtSelad.Text

                        ' Past bd, cxs drops its (bd−x)² correction, and diffc2 below gains the
                        ' (x−bd)² correction.
                        cxs = (txtSelad.Text - x4) ^ 2 / (2 * txtRadias1.Text) * (txtSelbd.Text / txtSelad.Text)
                        cxs1 = (txtSelad.Text - x4) ^ 2 / (2 * txtRadias1.Text) * (txtSelcd.Text / txtSelad.Text)

                        diffc = distacd * cxs
                        diffc1 = (cxs1 - diffc) * 1000
                        diffc2 = (x4 ^ 2) / (2 * txtRadias2.Text) * (txtSelab.Text / txtSelad.Text) - (x4 - txtSelbd.Text) ^ 2 / (2 * txtRadias2.Text)
                        diffc3 = (x4 ^ 2) / (2 * txtRadias2.Text) * (txtSelac.Text / txtSelad.Text) - (x4 - txtSelcd.Text) ^ 2 / (2 * txtRadias2.Text)

                        diffc4 = distacd * diffc2
                        diffc5 = (diffc3 - diffc4) * 1000
                        out6b = diffc1 + diffc5

                        ' out6 is set only by the extra row in stage two; otherwise it is 0, and a
                        ' result of 0 is then skipped.
                        If out6b <> out6 Then
                            xlApp.ActiveCell.Range("D3", "E3").Value = {x4, out6b.ToString("0.00")}

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                        End If


                        x4 = x4 + cbtxtVdist.Text
                        x1 = x1 + cbtxtVdist.Text
                    End While

                    If (x1 >= txtSelad.Text) Then
                        Dim x5 As Decimal = CDec(txtSelad.Text)
                        ' At x=ad, the (ad−x) terms are 0, so diffc1 is 0 and the last row shows
                        ' only the R2 part.
                        cxs = (txtSelad.Text - x5) ^ 2 / (2 * txtRadias1.Text) * (txtSelbd.Text / txtSelad.Text)
                        cxs1 = (txtSelad.Text - x5) ^ 2 / (2 * txtRadias1.Text) * (txtSelcd.Text / txtSelad.Text)

                        diffc = distacd * cxs
                        diffc1 = (cxs1 - diffc) * 1000
                        diffc2 = (x5 ^ 2) / (2 * txtRadias2.Text) * (txtSelab.Text / txtSelad.Text) - (x5 - txtSelbd.Text) ^ 2 / (2 * txtRadias2.Text)
                        diffc3 = (x5 ^ 2) / (2 * txtRadias2.Text) * (txtSelac.Text / txtSelad.Text) - (x5 - txtSelcd.Text) ^ 2 / (2 * txtRadias2.Text)

                        diffc4 = distacd * diffc2
                        diffc5 = (diffc3 - diffc4) * 1000

                        r5 = diffc1 + diffc5


                        xlApp.ActiveCell.Range("D3", "E3").Value = {x5, r5.ToString("0.00")}

                        xlApp.ActiveCell.Offset(1, 0).Activate()
                    End If
                    Console.ReadLine()

                Catch ex As Exception
                    filled = False
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try

                'FOR COMP. B=================================================================================================================================================================================================================
                Try
                    ' The third table goes in G:H. It uses only R2, measured back from ad, with
                    ' the same stage splits and the same staged corrections as the R1 part of the
                    ' second table.
                    Dim vdist As Decimal = CDec(cbtxtVdist.Text)
                    Dim distad As Decimal = CDec(txtSelad.Text)
                    Dim distbc As Decimal = CDec(txtSelbc.Text)
                    Dim distbd As Decimal = CDec(txtSelbd.Text)
                    Dim x1, x2, x3, x3c, x4, distacd, css, csj1, csj2, diff, r, r1, r2 As Decimal
                    Dim smc As String
                    x1 = 0
                    x2 = 0
                    x3 = 0
                    x3c = 0
                    x4 = 0
                    distacd = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)
                    smc = txtSelmc.Text

                    r2 = txtRadias2.Text

                    xlApp.Range("B3").Activate()
                    xlApp.Range("A3").Activate()

                    ' Start populating from  
                    Dim csks, csks1, csks2, r3 As Decimal
                    Dim diffc, diffc1, r5, out7, r5b, r6 As Decimal

                    While x1 <= txtSelcd.Text

                        csks = (txtSelad.Text - x1) ^ 2 / (2 * txtRadias2.Text) * (txtSelbd.Text / txtSelad.Text) - (txtSelbd.Text - x1) ^ 2 / (2 * txtRadias2.Text)
                        csks2 = (txtSelad.Text - x1) ^ 2 / (2 * txtRadias2.Text) * (txtSelcd.Text / txtSelad.Text) - (txtSelcd.Text - x1) ^ 2 / (2 * txtRadias2.Text)
                        diffc = distacd * csks
                        diffc1 = (csks2 - diffc) * 1000


                        ' Seen from A3, "G3","H3" is G5:H5, so this table also starts at row 5.
                        xlApp.ActiveCell.Range("G3", "H3").Value = {x1, diffc1.ToString("0.00")}

                        xlApp.ActiveCell.Offset(1, 0).Activate()

                        x1 = x1 + cbtxtVdist.Text
                    End While
                    'Loop while between cd & bd

                    x2 = txtSelcd.Text

                    While x1 > txtSelcd.Text And x1 <= txtSelbd.Text

                        csks = (txtSelad.Text - x2) ^ 2 / (2 * txtRadias2.Text) * (txtSelbd.Text / txtSelad.Text) - (txtSelbd.Text - x2) ^ 2 / (2 * txtRadias2.Text)
                        csks1 = (txtSelad.Text - x2) ^ 2 / (2 * txtRadias2.Text) * (txtSelcd.Text / txtSelad.Text)
                        'End of formulae
                        diffc = distacd * csks
                        r5 = (csks1 - diffc) * 1000

                        ' diffc1 still holds the last value written in stage one.
                        If r5 <> diffc1 Then
                            xlApp.ActiveCell.Range("G3", "H3").Value = {x2, r5.ToString("0.00")}

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                        End If

                        x2 = x2 + cbtxtVdist.Text
                        x1 = x1 + cbtxtVdist.Text
                        'Loop between bd & ad
                        If x1 > txtSelbd.Text Then

                            x3 = x2

                            If x3 < txtSelbd.Text Then

                                csks = (txtSelad.Text - x3) ^ 2 / (2 * txtRadias2.Text) * (txtSelbd.Text / txtSelad.Text) - (txtSelbd.Text - x3) ^ 2 / (2 * txtRadias2.Text)
                                csks1 = (txtSelad.Text - x3) ^ 2 / (2 * txtRadias2.Text) * (txtSelcd.Text / txtSelad.Text)

                                diffc = distacd * csks
                                out7 = (csks1 - diffc) * 1000


                                xlApp.ActiveCell.Range("G3", "H3").Value = {x3, out7.ToString("0.00")}

                                xlApp.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End If

                    End While

                    'Loop between bd & ad
                    x4 = txtSelbd.Text

                    While x1 > txtSelbd.Text And x4 < txtSelad.Text

                        csks = (txtSelad.Text - x4) ^ 2 / (2 * txtRadias2.Text) * (txtSelbd.Text / txtSelad.Text)
                        csks1 = (txtSelad.Text - x4) ^ 2 / (2 * txtRadias2.Text) * (txtSelcd.Text / txtSelad.Text)

                        diffc = distacd * csks
                        r5b = (csks1 - diffc) * 1000

                        ' As in the first table, out7 is 0 unless the extra row ran, so a zero
                        ' result may be skipped here.
                        If r5b <> out7 Then
                            xlApp.ActiveCell.Range("G3", "H3").Value = {x4, r5b.ToString("0.00")}

                            xlApp.ActiveCell.Offset(1, 0).Activate()
                        End If

                        x4 = x4 + cbtxtVdist.Text
                        x1 = x1 + cbtxtVdist.Text
                    End While

                    If (x1 >= txtSelad.Text) Then
                        Dim x5 As Decimal = CDec(txtSelad.Text)

                        ' At x=ad, both squared terms are 0, so the closing row always reads
                        ' "0.00".
                        csks = (txtSelad.Text - x5) ^ 2 / (2 * txtRadias2.Text) * (txtSelbd.Text / txtSelad.Text)
                        csks1 = (txtSelad.Text - x5) ^ 2 / (2 * txtRadias2.Text) * (txtSelcd.Text / txtSelad.Text)

                        diffc = distacd * csks
                        r6 = (csks1 - diffc) * 1000

                        xlApp.ActiveCell.Range("G3", "H3").Value = {x5, r6.ToString("0.00")}

                        xlApp.ActiveCell.Offset(1, 0).Activate()

                    End If
                    Console.ReadLine()
                Catch ex As Exception
                    filled = False
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try

                ' Every column of the sheet is centred once all three tables are written.
                xlSheet.Columns.HorizontalAlignment = Excel.Constants.xlCenter
                Try
                    ' Throwing here skips SaveAs and sends control to the outer Catch, which
                    ' restores the caption and shows the failure message. The Finally block still
                    ' runs first.
                    If Not filled Then Throw New InvalidOperationException()
                    ' SaveAs writes to the same path that was checked and deleted at the start, so
                    ' no earlier file with that name is left in the way.
                    xlBook.SaveAs("C:\Tempp\Sample.xlsx", misValue, misValue, misValue, misValue, misValue, Excel.XlSaveAsAccessMode.xlNoChange, misValue, misValue, misValue, misValue, misValue)
                Finally
                    ' Close(False) closes without saving again. It runs before Quit so Excel can
                    ' shut down with no workbook open, whether or not SaveAs succeeded.
                    xlBook.Close(False, misValue, misValue)
                    xlApp.Quit()

                    ' releaseObject is called once for each of the three COM objects after Excel
                    ' has quit.
                    releaseObject(xlApp)
                    releaseObject(xlBook)
                    releaseObject(xlSheet)
                End Try

                ' The button is disabled only after a successful save, so it cannot start another
                ' export.
                Me.btnExl1.Text = "Exported to Excel"
                Me.btnExl1.Enabled = False

            Catch ex As Exception
                Me.btnExl1.Text = exportText
                ' Failures in the file steps, Excel startup, a table or SaveAs land here, and the
                ' button gets its text back.
                MessageBox.Show("Failed to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub


End Class
