' Builds a reverse-curve offset table in a new Excel workbook once a loading progress bar,
' advanced on each timer tick, reaches its maximum. The tick handler reads the curve inputs from
' the form's text boxes and fills four side-by-side column pairs: A:B, D:E, G:H and J:K. Each pair
' comes from its own Try block that walks a distance counter in steps of cbtxtVdist through
' consecutive cubic, linear and mirrored-cubic segments. Each block resets the active cell to A3
' and writes one row per step relative to it, moving the active cell down as it goes. A failure
' inside one block only ends that block, and the workbook is made visible after all four have run.
Imports Microsoft.Office.Interop
Partial Public Class Rcurve
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The loading form is shown on every tick; the export itself runs only on the tick where
        ' the bar's value equals its Maximum.
        LoadingFormm.Show()
        ' Increment stops at Maximum rather than passing it, so with a 0 to 100 range the export
        ' starts on the tenth tick.
        LoadingFormm.ProgressBar1.Increment(10)
        If (LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum) Then
            ' Timer1 is stopped before the long Excel work so this tick sequence ends here.
            Timer1.Stop()
            ' A new Excel instance starts hidden and stays hidden until Visible is set at the end,
            ' after all four tables are filled.
            Dim app = New Excel.Application()
            app.Workbooks.Add()
            Dim wSheet As Excel.Worksheet = CType(app.Worksheets(1), Excel.Worksheet)
            wSheet.Name = "PELRERA_Rcurve"
            Try
                ' Every input is parsed from text with CDec. Text that is not a number throws, the
                ' Catch below shows a message, and the rest of this block is skipped.
                Dim increment As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim L11 As Decimal = CDec(txtTran11.Text)
                ' d is where this table ends: the end of transition L11 plus bd, the distance the
                ' last loop runs to.
                Dim d As Decimal = L11 + bd
                ' A Decimal local starts at 0, so the table's first distance is 0.
                Dim i As Decimal
                Dim j As Decimal
                Dim g As Decimal
                ' n holds the latest value of the linear segment, and cntr counts its rows so n
                ' grows by one step's worth per row.
                Dim n As Decimal = 0
                Dim cntr As Decimal = 0
                Dim k As Decimal
                Dim h As Decimal
                Dim x As Decimal
                Dim l As Decimal
                Dim m As Decimal

                ' These values are read again only to print them in the header rows.
                Dim mac As String = txtSelmc.Text
                Dim tl11 As Decimal = CDec(txtTran11.Text)
                Dim l12 As Decimal = CDec(txtTran12.Text)
                Dim l21 As Decimal = CDec(txtTran21.Text)
                Dim l22 As Decimal = CDec(txtTran22.Text)
                Dim r11 As Decimal = CDec(txtRadias1.Text)
                Dim r12 As Decimal = CDec(txtRadias2.Text)

                ' Plain text given to FormulaR1C1 is stored as literal text; the vbTab characters
                ' keep label and value apart inside one cell.
                app.Range("A1").Activate()
                app.ActiveCell.FormulaR1C1 = "REVERSE CURVE"
                app.Range("D1").Activate()
                app.ActiveCell.FormulaR1C1 = "SELECTED MACHINE = " & vbTab & mac
                app.Range("A2").Activate()
                app.ActiveCell.FormulaR1C1 = "R1(M) = " & vbTab & CStr(r11) & vbTab & ",  Transition L11(M) = " & vbTab & CStr(tl11) & vbTab & ",  Transition L12(M) = " & vbTab & CStr(l12)
                app.Range("A3").Activate()
                app.ActiveCell.FormulaR1C1 = "R2(M) = " & vbTab & CStr(r12) & vbTab & ",  Transition L21(M) = " & vbTab & CStr(l21) & vbTab & ",  Transition L22(M) = " & vbTab & CStr(l22)
                app.Range("A4").Activate()
                app.Range("A4").ColumnWidth = 15
                app.ActiveCell.FormulaR1C1 = "Dist.from ST1(M)"
                app.Range("B4").Activate()
                app.Range("B4").ColumnWidth = 19
                app.ActiveCell.FormulaR1C1 = "Value(mm)in X1,P1,Y1"
                app.Range("C4").ColumnWidth = 5
                app.Range("D4").Activate()
                app.Range("D4").ColumnWidth = 15
                app.ActiveCell.FormulaR1C1 = "Dist.from CT1(M)"
                app.Range("E4").Activate()
                app.Range("E4").ColumnWidth = 19
                app.ActiveCell.FormulaR1C1 = "Value(mm) in Z1,R1"
                app.Range("F4").ColumnWidth = 5
                app.Range("G4").Activate()
                app.Range("G4").ColumnWidth = 15
                app.ActiveCell.FormulaR1C1 = "Dist.from O(M)"
                app.Range("H4").Activate()
                app.Range("H4").ColumnWidth = 19
                app.ActiveCell.FormulaR1C1 = "Value(mm)in OO',P2,Y2"
                app.Range("I4").ColumnWidth = 5
                app.Range("J4").Activate()
                app.Range("J4").ColumnWidth = 15
                app.ActiveCell.FormulaR1C1 = "Dist.from CT2(M)"
                app.Range("K4").Activate()
                app.Range("K4").ColumnWidth = 19
                app.ActiveCell.FormulaR1C1 = "Value(mm)in Z2,R2,W2"

                app.Range("B3").Activate()
                ' Ranges taken from ActiveCell are relative to it. With A3 active,
                ' ActiveCell.Range("A3","B3") is the pair two rows lower, A5:B5, so data starts
                ' right under the row-4 labels. Each write then moves the active cell down one
                ' row.
                app.Range("A3").Activate()
                ' First segment, 0 to cd: j = Kval11·i³/bd·bc, evaluated left to right as
                ' ((K·i³)/bd)·bc. The text on the right of <= is converted to a number for the
                ' comparison. Example: K 0.01, i 10, bd 20, bc 5 gives 10/20·5 = 2.5, written as
                ' "2.50".
                While (CDbl(i) <= txtSelcd.Text)
                    j = CDbl(txtKval11.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    ' The distance goes in as the Decimal i and the value as a two-decimal string.
                    app.ActiveCell.Range("A3", "B3").Value = New Object() {i, j.ToString("0.00")}
                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                End While
                ' Second segment, cd to bd: the same cubic minus K·(i − cd)³. That term is 0 at i
                ' = cd, so the two formulas agree where they meet.
                While (CDbl(i) > txtSelcd.Text And CDbl(i) <= txtSelbd.Text)
                    j = CDbl(txtKval11.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval11.Text) * Math.Pow(CDbl(i) - CDbl(txtSelcd.Text), 3)
                    app.ActiveCell.Range("A3", "B3").Value = New Object() {i, j.ToString("0.00")}

                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    ' When a step from below bd overshoots it, one extra row is written at exactly
                    ' bd so this segment always ends on bd. The overshot i then ends the loop.
                    If (CDbl(i) > CDbl(txtSelbd.Text) And i - increment < bd) Then
                        g = CDec(txtSelbd.Text)

                        ' k is the second-segment value at exactly bd. j is left at the last grid
                        ' value, so the linear segment starts from that grid row rather than from
                        ' bd.
                        k = CDbl(txtKval11.Text) * Math.Pow(CDbl(g), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval11.Text) * Math.Pow(CDbl(g) - CDbl(txtSelcd.Text), 3)

                        app.ActiveCell.Range("A3", "B3").Value = New Object() {g, k.ToString("0.00")}

                        app.ActiveCell.Offset(1, 0).Activate()
                    End If
                End While

                ' Third segment, bd to L11: n rises in a straight line from the last j by
                ' cbtxtVdist·Hv11 per row. Example: j 40, step 5, Hv11 0.2 gives rows of 41, 42,
                ' 43.
                While (CDbl(i) > CDbl(txtSelbd.Text) And i < L11)
                    cntr = cntr + 1
                    n = CDbl(j) + CDbl(cbtxtVdist.Text) * cntr * CDbl(txtHv11.Text)
                    app.ActiveCell.Range("A3", "B3").Value = New Object() {i, n.ToString("0.00")}
                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    ' A step that overshoots L11 adds a closing row at exactly L11, averaging the
                    ' last n with q = Hanswer1 − p. Here p is the mirrored formula at x; x is
                    ' still 0, so p = Kval11·bd²·cd − Kval11·cd³. If i lands exactly on L11, the
                    ' loop ends without this row.
                    If (i > L11) Then
                        h = L11
                        Dim p As Decimal = CDbl(txtKval11.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(x), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval11.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(x), 3)
                        Dim q As Decimal = CDbl(txtHanswer1.Text) - CDbl(p)
                        Dim r As Decimal = (n + q) / 2
                        app.ActiveCell.Range("A3", "B3").Value = New Object() {h, r.ToString("0.00")}
                        app.ActiveCell.Offset(1, 0).Activate()
                    End If
                End While

                ' i steps back to the last distance written by the linear segment, so the final
                ' loop's first row lands one step later.
                i = CDbl(i) - CDbl(cbtxtVdist.Text)
                ' Final segment: x counts from 0 alongside i, and each row shows Hanswer1 minus a
                ' mirrored cubic of x. Example: step 5, cd 10, bd 20, L11 30. The linear loop
                ' stops with i at 30, and the step back makes it 25. Rows are then written at 30,
                ' 35, 40, 45 and 50, carrying the values for x = 0, 5, 10, 15 and 20.
                While (i < d)
                    If (i <= d) Then


                        ' While x ≤ cd, m uses the two-term mirrored formula. It is computed
                        ' before x advances and is written at the advanced i.
                        If (CDbl(x) <= CDbl(txtSelcd.Text)) Then
                            l = CDbl(txtKval11.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(x), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval11.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(x), 3)
                            m = CDbl(txtHanswer1.Text) - CDbl(l)
                        End If

                        i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                        x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))

                        ' Passing d writes one last row at exactly d with Hanswer1, the value the
                        ' mirrored formula reaches at x = bd, then leaves the loop.
                        If (i > d) Then
                            i = d
                            m = CDec(txtHanswer1.Text)
                            l = 0
                            app.ActiveCell.Range("A3", "B3").Value = New Object() {i, m.ToString("0.00")}
                            app.ActiveCell.Offset(1, 0).Activate()
                            Exit While
                        End If

                        app.ActiveCell.Range("A3", "B3").Value = New Object() {i, m.ToString("0.00")}
                        app.ActiveCell.Offset(1, 0).Activate()

                        ' Past cd the single-term formula is used, and it falls to 0 at x = bd.
                        ' The m computed here is what the next pass writes, because the first If
                        ' no longer applies then.
                        If (CDbl(x) > txtSelcd.Text And CDbl(x) <= CDbl(txtSelbd.Text)) Then
                            l = CDbl(txtKval11.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(x), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            m = CDbl(txtHanswer1.Text) - CDbl(l)
                        End If
                    End If


                End While

                Console.ReadLine()
            Catch ex As Exception
                ' Any exception in this block, including a failed parse, ends up here, and the
                ' next block still runs.
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' Second table, columns D:E, for transition L12 with Kval12 and Hv12. It uses the same
            ' segments as the first, but each written value is Hanswer1 minus the curve value, and
            ' the table ends at L12 + bd.
            Try
                Dim increment As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim L12 As Decimal = CDec(txtTran12.Text)
                Dim d As Decimal = L12 + bd
                Dim i As Decimal
                Dim j As Decimal
                Dim g As Decimal
                Dim n As Decimal = 0
                Dim cntr As Decimal = 0
                Dim k As Decimal
                Dim h As Decimal
                Dim m As Decimal
                Dim xc As Decimal

                app.Range("B3").Activate()
                ' Resetting the active cell to A3 makes the relative D3:E3 address resolve to
                ' D5:E5, so this pair starts on the same row as A:B.
                app.Range("A3").Activate()
                While (CDbl(i) <= txtSelcd.Text)
                    j = CDbl(txtKval12.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)

                    Dim x22 As Decimal = CDbl(txtHanswer1.Text) - CDbl(j)
                    app.ActiveCell.Range("D3", "E3").Value = New Object() {i, x22.ToString("0.00")}
                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                End While

                ' Here the middle segment excludes bd itself. Any step passing bd writes one
                ' closing row at exactly bd. A step landing exactly on bd falls through to the
                ' linear loop, which accepts i = bd.
                While (CDbl(i) > txtSelcd.Text And CDbl(i) < CDbl(txtSelbd.Text))
                    j = CDbl(txtKval12.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(i) - CDbl(txtSelcd.Text), 3)
                    Dim x1 As Decimal = CDbl(txtHanswer1.Text) - CDbl(j)
                    app.ActiveCell.Range("D3", "E3").Value = New Object() {i, x1.ToString("0.00")}
                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    If (CDbl(i) > CDbl(txtSelbd.Text)) Then
                        g = CDec(txtSelbd.Text)
                        k = CDbl(txtKval12.Text) * Math.Pow(CDbl(g), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(g) - CDbl(txtSelcd.Text), 3)
                        Dim x2 As Decimal = CDbl(txtHanswer1.Text) - CDbl(k)
                        app.ActiveCell.Range("D3", "E3").Value = New Object() {g, x2.ToString("0.00")}
                        app.ActiveCell.Offset(1, 0).Activate()
                    End If
                End While


                ' Linear segment from bd up to L12, rising by cbtxtVdist·Hv12 per row from the
                ' last j. Each row is written as Hanswer1 − n.
                While (CDbl(i) >= CDbl(txtSelbd.Text) And i < L12)
                    cntr = cntr + 1
                    n = CDbl(j) + CDbl(cbtxtVdist.Text) * cntr * CDbl(txtHv12.Text)
                    Dim x11 As Decimal = CDbl(txtHanswer1.Text) - CDbl(n)
                    app.ActiveCell.Range("D3", "E3").Value = New Object() {i, x11.ToString("0.00")}
                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    ' Closing row at L12 when a step overshoots it: r = q − p. Here q is the
                    ' mirrored Kval12 value at m and p is the Kval21 cubic at xc. With both at 0,
                    ' q = Kval12·bd²·cd − Kval12·cd³ and p = 0.
                    If (i > L12) Then
                        h = L12
                        Dim q As Decimal = CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(m), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(m), 3)
                        Dim p As Decimal = CDbl(txtKval21.Text) * Math.Pow(CDbl(xc), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                        Dim r As Decimal = q - p
                        app.ActiveCell.Range("D3", "E3").Value = New Object() {h, r.ToString("0.00")}
                        app.ActiveCell.Offset(1, 0).Activate()
                    End If
                End While

                ' i steps back to the last distance the linear loop wrote.
                i = CDbl(i) - CDbl(cbtxtVdist.Text)

                ' m advances in step with i, and the loop stops at the first step past d, with i
                ' clamped to d.
                While (i < d)
                    If (i <= d) Then
                        If (CDbl(m) <= CDbl(txtSelcd.Text)) Then
                            Dim q As Decimal = CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(m), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(m), 3)
                            Dim s As Decimal = CDbl(txtHanswer1.Text) - CDbl(q)
                        End If
                        i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                        m = CDec(CDbl(m) + CDbl(cbtxtVdist.Text))
                        If (i > d) Then
                            i = d
                            Dim z12 As Decimal = 0
                            Exit While
                        End If

                        If (CDbl(m) > txtSelcd.Text And CDbl(m) <= CDbl(txtSelbd.Text)) Then
                            Dim z12 As Decimal = CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(m), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                        End If
                    End If
                End While
                Console.ReadLine()
            Catch ex As Exception
                ' Reached on any exception in this block, so the third table is still attempted.
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' Third table, columns G:H, measured from O, where the tail of transition L12 (Kval12)
            ' meets the head of L21 (Kval21). The first three loops retrace block 2's grid for L12
            ' without writing, which brings i past L12. The crossover loop then walks q along the
            ' L12 tail and s from O along the L21 head. The last two loops carry s through the L21
            ' linear and mirrored segments, whose values are written negated.
            Try
                Dim increment As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim L21 As Decimal = CDec(txtTran21.Text)
                Dim d As Decimal = L21 + bd
                Dim i As Decimal
                Dim j As Decimal
                Dim g As Decimal
                Dim n As Decimal = 0
                Dim cntr As Decimal = 0
                Dim k As Decimal
                Dim h As Decimal

                ' d2 = L12 + bd bounds the crossover loop on i, while d = L21 + bd bounds the
                ' final loop on s.
                Dim L12 As Decimal = CDec(txtTran12.Text)
                Dim d2 As Decimal = L12 + bd
                Dim s As Decimal
                Dim q As Decimal
                Dim cntr2 As Decimal = 0
                Dim p As Decimal
                Dim x As Decimal
                Dim w22 As Decimal
                Dim W11 As Decimal
                Dim w2 As Decimal
                Dim g2 As Decimal
                Dim nn As Decimal
                Dim u As Decimal
                Dim zz21 As Decimal
                Dim zz22 As Decimal
                Dim p2 As Decimal
                Dim q2 As Decimal
                Dim r2 As Decimal

                app.Range("B3").Activate()
                app.Range("A3").Activate()
                ' These loops only move i across the L12 segments so that the crossover starts
                ' from the right point.
                While (CDbl(i) <= txtSelcd.Text)
                    j = CDbl(txtKval12.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    Dim t As Decimal = CDbl(txtHanswer2.Text) - CDbl(j)
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                End While
                While (CDbl(i) > txtSelcd.Text And CDbl(i) < CDbl(txtSelbd.Text))
                    j = CDbl(txtKval12.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(i) - CDbl(txtSelcd.Text), 3)
                    Dim y As Decimal = CDbl(txtHanswer2.Text) - CDbl(j)

                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    If (CDbl(i) > CDbl(txtSelbd.Text)) Then
                        g = CDec(txtSelbd.Text)
                        k = CDbl(txtKval12.Text) * Math.Pow(CDbl(g), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(g) - CDbl(txtSelcd.Text), 3)
                        Dim y2 As Decimal = CDbl(txtHanswer2.Text) - CDbl(k)
                    End If
                End While

                While (CDbl(i) >= CDbl(txtSelbd.Text) And i < L12)
                    cntr = cntr + 1
                    n = CDbl(j) + CDbl(cbtxtVdist.Text) * cntr * CDbl(txtHv12.Text)
                    Dim y1 As Decimal = CDbl(txtHanswer2.Text) - CDbl(n)

                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    If (i > L12) Then
                        p = CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(x), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(x), 3)
                        Dim y22 As Decimal = (y1 + p) / 2
                    End If

                End While

                ' i steps back to the last grid distance of the L12 linear segment.
                i = CDbl(i) - CDbl(cbtxtVdist.Text)
                ' q and s both start at 0 and advance together. While both are ≤ cd, each outer
                ' pass writes one row of W11 − w2: the mirrored L12 value at q minus the L21 cubic
                ' at s. Example: at s = q = 0, w2 is 0 and the row holds Kval12·bd²·cd −
                ' Kval12·cd³.
                While (i < d2)
                    If (i <= d2) Then

                        If (CDbl(q) <= CDbl(txtSelcd.Text) And CDbl(s) <= txtSelcd.Text) Then
                            W11 = CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(q), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(q), 3)
                            w2 = CDbl(txtKval21.Text) * Math.Pow(CDbl(s), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                            Dim _w As Decimal = W11 - w2
                            app.ActiveCell.Range("G3", "H3").Value = New Object() {s, _w.ToString("0.00")}
                            app.ActiveCell.Offset(1, 0).Activate()
                            s = CDec(CDbl(s) + CDbl(cbtxtVdist.Text))
                            Dim w21 As Decimal = CDbl(txtHanswer2.Text) - CDbl(W11)
                        End If

                        i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                        q = CDec(CDbl(q) + CDbl(cbtxtVdist.Text))
                        If (i > d2) Then
                            i = d2
                            W11 = 0
                            Exit While
                        End If

                        ' Once s passes cd, this inner loop writes every row up to bd within a
                        ' single outer pass. After it, s is past bd and both conditions fail, so
                        ' the outer loop only steps i and q until i passes d2.
                        While (CDbl(s) > txtSelcd.Text And CDbl(s) <= CDbl(txtSelbd.Text))
                            w2 = CDbl(txtKval21.Text) * Math.Pow(CDbl(s), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval21.Text) * Math.Pow(CDbl(s) - CDbl(txtSelcd.Text), 3)
                            W11 = CDbl(txtKval12.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(q), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            Dim w As Decimal = W11 - w2
                            app.ActiveCell.Range("G3", "H3").Value = New Object() {s, w.ToString("0.00")}
                            app.ActiveCell.Offset(1, 0).Activate()
                            s = CDec(CDbl(s) + CDbl(cbtxtVdist.Text))
                            q = CDec(CDbl(q) + CDbl(cbtxtVdist.Text))
                            ' Closing row at bd, which is skipped when the previous row already
                            ' sat on bd. w22 = Kval21·(bd − cd)³ − Kval21·bd²·bc is the negative
                            ' of the two-term L21 value at bd. There is no L12 term because the
                            ' single-term formula gives 0 at q = bd.
                            If (CDbl(s) > CDbl(txtSelbd.Text) And s - increment < bd) Then
                                g2 = CDec(txtSelbd.Text)
                                w22 = CDbl(txtKval21.Text) * Math.Pow(CDbl(g2) - CDbl(txtSelcd.Text), 3) - CDbl(txtKval21.Text) * Math.Pow(CDbl(g2), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                                app.ActiveCell.Range("G3", "H3").Value = New Object() {g2, w22.ToString("0.00")}
                                app.ActiveCell.Offset(1, 0).Activate()
                            End If
                        End While
                    End If

                End While

                ' L21 linear segment: nn grows from the last w2 by cbtxtVdist·Hv21 per row. It is
                ' rounded to two decimals and then negated, so 7.456 becomes "7.46" and is written
                ' as −7.46.
                While (CDbl(s) > CDbl(txtSelbd.Text) And s < L21)
                    cntr2 = cntr2 + 1
                    nn = CDbl(w2) + CDbl(cbtxtVdist.Text) * cntr2 * CDbl(txtHv21.Text)
                    app.ActiveCell.Range("G3", "H3").Value = New Object() {s, CStr(-CDbl(nn.ToString("0.00")))}
                    app.ActiveCell.Offset(1, 0).Activate()
                    s = CDec(CDbl(s) + CDbl(cbtxtVdist.Text))
                    ' Overshooting L21 writes a closing row at L21 with the average of nn and
                    ' Hanswer2 − p2. Here p2 is the mirrored Kval21 value at u, which is still 0
                    ' at this point.
                    If (s > L21) Then
                        h = L21
                        p2 = CDbl(txtKval21.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(u), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval21.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(u), 3)
                        q2 = CDbl(txtHanswer2.Text) - CDbl(p2)
                        r2 = (nn + q2) / 2
                        app.ActiveCell.Range("G3", "H3").Value = New Object() {h, CStr(-CDbl(r2.ToString("0.00")))}
                        app.ActiveCell.Offset(1, 0).Activate()
                    End If
                End While

                ' s steps back to the last distance the linear loop wrote, as in the first table.
                s = CDbl(s) - CDbl(cbtxtVdist.Text)
                ' u counts from 0 alongside s, and each row holds −(Hanswer2 − mirrored value),
                ' computed one step before it is written. Passing d writes −Hanswer2 at exactly d.
                While (s < d)
                    If (s <= d) Then
                        If (CDbl(u) <= CDbl(txtSelcd.Text)) Then
                            zz21 = CDbl(txtKval21.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(u), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval21.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(u), 3)
                            zz22 = CDbl(txtHanswer2.Text) - CDbl(zz21)
                        End If
                        s = CDec(CDbl(s) + CDbl(cbtxtVdist.Text))
                        u = CDec(CDbl(u) + CDbl(cbtxtVdist.Text))
                        If (s > d) Then
                            s = d
                            zz22 = CDec(txtHanswer2.Text)
                            zz21 = 0
                            app.ActiveCell.Range("G3", "H3").Value = New Object() {s, CStr(-CDbl(zz22.ToString("0.00")))}
                            app.ActiveCell.Offset(1, 0).Activate()
                            Exit While
                        End If
                        app.ActiveCell.Range("G3", "H3").Value = New Object() {s, CStr(-CDbl(zz22.ToString("0.00")))}
                        app.ActiveCell.Offset(1, 0).Activate()
                        If (CDbl(u) > txtSelcd.Text And CDbl(u) <= CDbl(txtSelbd.Text)) Then
                            zz21 = CDbl(txtKval21.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(u), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            zz22 = CDbl(txtHanswer2.Text) - CDbl(zz21)
                        End If
                    End If
                End While

                Console.ReadLine()
            Catch ex As Exception
                ' Reached on any exception in this block; the fourth table still runs.
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try
            ' Fourth table, columns J:K, for transition L22 with Kval22 and Hv22. It follows block
            ' 2's segment rules, measured against Hanswer2, with every value written negated. It
            ' ends at L22 + bd.
            Try
                Dim increment As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim L22 As Decimal = CDec(txtTran22.Text)
                Dim d As Decimal = L22 + bd
                Dim i As Decimal
                Dim j As Decimal
                Dim g As Decimal
                Dim n As Decimal = 0
                Dim cntr As Decimal = 0
                Dim k As Decimal
                Dim h As Decimal
                Dim x As Decimal
                Dim v As Decimal
                Dim xx As Decimal


                app.Range("B3").Activate()
                app.Range("A3").Activate()
                ' First segment: each row is −(Hanswer2 − cubic), rounded to two decimals before
                ' the sign change.
                While (CDbl(i) <= txtSelcd.Text)
                    j = CDbl(txtKval22.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    Dim a As Decimal = CDbl(txtHanswer2.Text) - CDbl(j)
                    app.ActiveCell.Range("J3", "K3").Value = New Object() {i, CStr(-CDbl(a.ToString("0.00")))}

                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                End While
                ' The middle segment excludes bd, and a step passing bd writes one closing row at
                ' exactly bd.
                While (CDbl(i) > txtSelcd.Text And CDbl(i) < CDbl(txtSelbd.Text))
                    j = CDbl(txtKval22.Text) * Math.Pow(CDbl(i), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval22.Text) * Math.Pow(CDbl(i) - CDbl(txtSelcd.Text), 3)
                    Dim b As Decimal = CDbl(txtHanswer2.Text) - CDbl(j)
                    app.ActiveCell.Range("J3", "K3").Value = New Object() {i, CStr(-CDbl(b.ToString("0.00")))}
                    app.ActiveCell.Offset(1, 0).Activate()
                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    If (CDbl(i) > CDbl(txtSelbd.Text)) Then
                        g = CDec(txtSelbd.Text)
                        k = CDbl(txtKval22.Text) * Math.Pow(CDbl(g), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - CDbl(txtKval22.Text) * Math.Pow(CDbl(g) - CDbl(txtSelcd.Text), 3)
                        Dim z22 As Decimal = CDbl(txtHanswer2.Text) - CDbl(k)
                        app.ActiveCell.Range("J3", "K3").Value = New Object() {g, CStr(-CDbl(z22.ToString("0.00")))}
                        app.ActiveCell.Offset(1, 0).Activate()
                    End If
                End While
                ' Linear segment from bd up to L22, including a step landing exactly on bd, with
                ' slope cbtxtVdist·Hv22 per row.
                While (CDbl(i) >= CDbl(txtSelbd.Text) And i < L22)
                    cntr = cntr + 1
                    n = CDbl(j) + CDbl(cbtxtVdist.Text) * cntr * CDbl(txtHv22.Text)
                    Dim z21 As Decimal = CDbl(txtHanswer2.Text) - CDbl(n)
                    app.ActiveCell.Range("J3", "K3").Value = New Object() {i, CStr(-CDbl(z21.ToString("0.00")))}
                    app.ActiveCell.Offset(1, 0).Activate()

                    i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                    ' Closing row at L22: zb2 averages the last written z21 with z1, the mirrored
                    ' Kval22 value at v, which is 0 here.
                    If (i > L22) Then
                        h = L22
                        Dim z1 As Decimal = CDbl(txtKval22.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(v), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval22.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(v), 3)
                        Dim zb2 As Decimal = (z21 + z1) / 2
                        app.ActiveCell.Range("J3", "K3").Value = New Object() {h, CStr(-CDbl(zb2.ToString("0.00")))}
                        app.ActiveCell.Offset(1, 0).Activate()
                    End If

                End While
                ' i steps back to the last grid distance before the final segment.
                i = CDbl(i) - CDbl(cbtxtVdist.Text)

                ' Here the row holds the mirrored value xx itself, negated, computed one step
                ' before it is written. At d it writes 0, the value the single-term formula
                ' reaches at x = bd.
                While (i < d)
                    If (i <= d) Then
                        If (CDbl(x) <= CDbl(txtSelcd.Text)) Then
                            xx = CDbl(txtKval22.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(x), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - CDbl(txtKval22.Text) * Math.Pow(CDbl(txtSelcd.Text) - CDbl(x), 3)
                            Dim y1 As Decimal = CDbl(txtHanswer2.Text) - CDbl(xx)
                        End If
                        i = CDec(CDbl(i) + CDbl(cbtxtVdist.Text))
                        x = CDec(CDbl(x) + CDbl(cbtxtVdist.Text))
                        If (i > d) Then
                            i = d
                            xx = 0
                            app.ActiveCell.Range("J3", "K3").Value = New Object() {i, CStr(-CDbl(xx.ToString("0.00")))}
                            app.ActiveCell.Offset(1, 0).Activate()
                            Exit While
                        End If
                        app.ActiveCell.Range("J3", "K3").Value = New Object() {i, CStr(-CDbl(xx.ToString("0.00")))}
                        app.ActiveCell.Offset(1, 0).Activate()
                        ' Past cd the single-term formula takes over; this xx is written on the
                        ' next pass.
                        If (CDbl(x) > txtSelcd.Text And CDbl(x) <= CDbl(txtSelbd.Text)) Then
                            xx = CDbl(txtKval22.Text) * Math.Pow(CDbl(txtSelbd.Text) - CDbl(x), 3) / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                        End If
                    End If
                End While

                Console.ReadLine()
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try


            ' Excel is shown only after all four blocks have run, whether they succeeded or not.
            LoadingFormm.Hide()
            app.Visible = True
        End If
    End Sub


End Class
