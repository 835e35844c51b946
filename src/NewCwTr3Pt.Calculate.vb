' Turns three machine chord lengths, a radius, two transition lengths and a step interval into a
' height H and two stepped tables of values. The click handler first validates the inputs and
' writes every derived figure (chord sums, H, H per length, K) into text boxes. The report and
' chart sections then read those boxes back rather than local variables, so they see the rounded
' text and depend on the first block finishing. The chord selection picks BC and BD, or AC and AD,
' as the multiplier and span in every formula. One table rises from the start towards L1 plus the
' span, and the other runs from the far end towards L2 plus the span. Each table is written to a
' report file, which is then loaded into TextBox1, and is recomputed point by point for Chart1 and
' Chart2.
Partial Public Class NewCwTr3Pt
    Inherits Form


    ''' <summary>
    ''' Validates the machine and curve inputs, fills the selected-chord and H boxes, then writes
    ''' the versine report and draws both charts. A validation failure returns before anything is
    ''' written. An exception caught in the first Try block also returns before the report and
    ''' charts are built.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click

        ' Everything up to the matching End Try fills the "Sel", H, Hv and K boxes. Any
        ' message-box Return or caught exception in here leaves the method before the report file
        ' is touched, so the report and charts never run on half-filled boxes.
        Try

            ' A SelectedIndex of -1 means no machine type has been chosen. Indexes 0 to 2 use
            ' fixed chord boxes, and any higher index uses the user-entered "New" boxes.
            If (cbTes1.SelectedIndex = -1) Then

                MessageBox.Show("Please Select Machine Type", "Error")
                Return
            ElseIf (cbTes1.SelectedIndex = 0) Then

                ' These preset boxes have no empty-text check, so an empty or non-numeric box
                ' makes CDec throw. That lands in the general handler, which reports an unknown
                ' error.
                Dim oa As Decimal = CDec(txtCsmab.Text)
                Dim ob As Decimal = CDec(txtCsmbc.Text)
                Dim ocd As Decimal = CDec(txtCsmcd.Text)

                ' The raw text is copied rather than the parsed Decimal, so the Sel boxes keep
                ' exactly what the preset boxes showed.
                txtSelab.Text = txtCsmab.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text

                ' AD is the sum of all three chords, AC = AB + BC and BD = BC + CD. With AB 2, BC
                ' 3 and CD 4 this gives AD 9, AC 5 and BD 7. These sums go into the text boxes
                ' through implicit conversion, with no fixed decimal format.
                Dim oad = oa + ob + ocd

                Dim oac = oa + ob
                Dim obd = ob + ocd
                txtSelad.Text = oad
                txtSelac.Text = oac
                txtSelbd.Text = obd

            ElseIf (cbTes1.SelectedIndex = 1) Then

                ' This is the same derivation as the first preset, applied to the second set of
                ' preset chord boxes.
                Dim da As Decimal = CDec(txtDuoab.Text)
                Dim db As Decimal = CDec(txtDuobc.Text)

                Dim dcd As Decimal = CDec(txtDuocd.Text)

                txtSelab.Text = txtDuoab.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text

                Dim dad = da + db + dcd

                Dim dac = da + db
                Dim dbd = db + dcd


                txtSelad.Text = dad
                txtSelac.Text = dac
                txtSelbd.Text = dbd

            ElseIf (cbTes1.SelectedIndex = 2) Then

                ' This is the same derivation again, applied to the third set of preset chord
                ' boxes.
                Dim ea As Decimal = CDec(txtUniab.Text)
                Dim eb As Decimal = CDec(txtUnibc.Text)
                Dim ecd As Decimal = CDec(txtUnicd.Text)

                txtSelab.Text = txtUniab.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text

                Dim ead = ea + eb + ecd

                Dim eac = ea + eb
                Dim ebd = eb + ecd


                txtSelad.Text = ead
                txtSelac.Text = eac
                txtSelbd.Text = ebd


            Else

                ' Each of the three New boxes is checked for empty text before any CDec runs on
                ' it. Non-numeric text still reaches CDec and throws into the general handler.
                If (txtNewab.Text = "") Then
                    MessageBox.Show("Please enter Value of AB of New Machine", "Error")
                    Return
                End If
                If (txtNewbc.Text = "") Then
                    MessageBox.Show("Please enter Value of BC of New Machine", "Error")
                    Return
                End If
                If (txtNewcd.Text = "") Then
                    MessageBox.Show("Please enter Value of CD of New Machine", "Error")
                    Return
                End If
                ' The check adds all three chords and rejects only a total above 25, so a total of
                ' exactly 25 passes. For example, 2 + 3 + 4 = 9 passes.
                If (CDec(txtNewab.Text) + CDec(txtNewbc.Text) + CDec(txtNewcd.Text) > 25) Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Return
                End If
                Dim ea As Decimal = CDec(txtNewab.Text)
                Dim eb As Decimal = CDec(txtNewbc.Text)
                Dim ecd As Decimal = CDec(txtNewcd.Text)
                txtSelab.Text = txtNewab.Text
                txtSelbc.Text = txtNewbc.Text
                txtSelcd.Text = txtNewcd.Text
                Dim ead = ea + eb + ecd
                Dim eac = ea + eb
                Dim ebd = eb + ecd
                ' For the New machine, the sums are formatted to two decimals and written both
                ' back into the New boxes and into the Sel boxes that later code reads.
                txtNewad.Text = ead.ToString("0.00")
                txtSelad.Text = ead.ToString("0.00")

                txtNewac.Text = eac.ToString("0.00")
                txtSelac.Text = eac.ToString("0.00")

                txtNewbd.Text = ebd.ToString("0.00")
                txtSelbd.Text = ebd.ToString("0.00")


            End If


            ' The machine name shown in the combo box is kept here, and the report header later
            ' prints it.
            txtSelmc.Text = CStr(cbTes1.SelectedItem)

            ' CDec on the radius text throws for non-numeric input, and the general handler
            ' catches that and returns.
            If (txtRadias.Text = "") Then
                MessageBox.Show("Please Enter Radias Value", "Error")
                Return
            Else
                Dim Fa As Decimal = CDec(txtRadias.Text)
            End If
            If (txtTran1.Text = "") Then
                MessageBox.Show("Please Enter Transition Length L1 Value", "Error")
                Return
            Else
                ' The allowed range is inclusive, so 25 and 200 both pass. Each boundary is
                ' converted separately, and non-numeric text throws into the general handler.
                If CDec(txtTran1.Text) < 25 Or CDec(txtTran1.Text) > 200 Then
                    MessageBox.Show("Value of Transition 1 Should be Between 25 to 200", "Error")
                    Return
                End If
            End If
            If (txtTran2.Text = "") Then
                MessageBox.Show("Please Enter Transition Length L2 Value", "Error")
                Return
            Else
                If CDec(txtTran2.Text) < 25 Or CDec(txtTran2.Text) > 200 Then
                    MessageBox.Show("Value of Transition 2 Should be Between 25 to 200", "Error")
                    Return
                End If
            End If

            ' The interval's text is later added to every distance counter in the report and chart
            ' loops, so it must be chosen before anything is computed.
            If (cbtxtVdist.SelectedIndex = -1) Then
                MessageBox.Show("Please Select Distance Interval ", "Error")
                Return
            End If

            ' Index 0 bases H on BC × CD. Any other index bases it on AC × CD, and the later
            ' sections then use AC and AD instead of BC and BD.
            If (cbChodSel.SelectedIndex = -1) Then
                MessageBox.Show("Please Select Chord Points", "Error")
                Return
            ElseIf (cbChodSel.SelectedIndex = 0) Then

                ' The text values are converted implicitly for the arithmetic. For example, BC 3,
                ' CD 4 and R 600 give (12 / 1200) × 1000 = 10, which is shown as 10.00000. Later
                ' loops read H back from this box.
                Dim HH As Decimal = ((txtSelbc.Text * txtSelcd.Text) / (2 * txtRadias.Text)) * 1000

                txtHanswer.Text = HH.ToString("0.00000")

                ' These are the two transition lengths, already range-checked above. That check
                ' also guarantees that neither divisor below is zero.
                Dim A As Decimal = CDec(txtTran1.Text)
                Dim B As Decimal = CDec(txtTran2.Text)


                'Height VS Length
                Dim Hv1 As Decimal = HH / A
                ' Hv is H spread over each transition length: 10 / 50 = 0.2 for L1 = 50. The
                ' transition sections of the tables add this amount per interval step.
                Dim Hv2 As Decimal = HH / B

                txtHv1.Text = Hv1.ToString("0.00000")
                txtHv2.Text = Hv2.ToString("0.00000")

                'Calculating K Values for Height
                Dim Kval1 As Decimal = 167 / (txtRadias.Text * A)
                ' K = 167 / (R × L). With R 600 and L 50 this is 167 / 30000 = 0.0055667, which is
                ' displayed as 0.00557. The loops below read K back from this five-decimal text,
                ' not from the unrounded value.
                Dim Kval2 As Decimal = 167 / (txtRadias.Text * B)

                txtKval1.Text = Kval1.ToString("0.00000")
                txtKval2.Text = Kval2.ToString("0.00000")


                ' This label records which chord pair H was built from, so the screen matches the
                ' numbers.
                txtHformula.Text = "H = ((BC*CD)/(2*R))*1000 in mm"
            Else

                ' With AB 2, BC 3, CD 4 and R 600, AC is 5, so H = (5 × 4 / 1200) × 1000 =
                ' 16.66667. Hv and K are derived exactly as in the BC branch.
                Dim HH As Decimal = ((txtSelac.Text * txtSelcd.Text) / (2 * txtRadias.Text)) * 1000

                txtHanswer.Text = HH.ToString("0.00000")

                Dim A As Decimal = CDec(txtTran1.Text)
                Dim B As Decimal = CDec(txtTran2.Text)


                'Height VS Length
                Dim Hv1 As Decimal = HH / A
                Dim Hv2 As Decimal = HH / B

                txtHv1.Text = Hv1.ToString("0.00000")
                txtHv2.Text = Hv2.ToString("0.00000")

                'Calculating K Values for Height
                Dim Kval1 As Decimal = 167 / (txtRadias.Text * A)
                Dim Kval2 As Decimal = 167 / (txtRadias.Text * B)

                txtKval1.Text = Kval1.ToString("0.00000")
                txtKval2.Text = Kval2.ToString("0.00000")


                txtHformula.Text = "H = ((AC*CD)/(2*R))*1000 in mm"


            End If

        Catch ex As DivideByZeroException
            ' The same message is shown three times in a row before the line is logged to the
            ' console and the method returns.
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Return

        Catch ex As Exception
            ' Non-numeric text makes CDec throw and lands here. The method then returns before the
            ' report section below.
            MessageBox.Show("An unknown errror occured", "Error")
            Return
        End Try

        '''''''''Writing to a File'''''''''''''

        If (cbChodSel.SelectedIndex = 0) Then

            ''''Bigger Value in the Front'''''
            Dim DelFile As System.IO.StreamWriter
            ' Deleting first and then opening in append mode means each click starts the report
            ' from an empty file. When no file exists, the directory is created before opening.
            If (My.Computer.FileSystem.FileExists("C:\Tempp\\CurveWithTransitionsVersine.txt")) Then
                My.Computer.FileSystem.DeleteFile("C:\Tempp\\CurveWithTransitionsVersine.txt")
                DelFile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine.txt", True)
            Else
                My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                DelFile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine.txt", True)
            End If

            ''''Exception is used to detect errors if any'''''''''
            Try
                ' The report re-reads every figure from the text boxes filled above. So H, K and
                ' Hv enter these tables as their rounded display text.
                Dim Vdist As Decimal = cbtxtVdist.Text
                Dim BC As Decimal = txtSelbc.Text
                Dim BD As Decimal = txtSelbd.Text

                Dim L1 As Decimal = txtTran1.Text
                ' LP is the x at which the front table ends. For example, L1 50 plus BD 7 gives LP
                ' 57.
                Dim LP As Decimal = L1 + BD
                Dim Hanswer As Decimal = txtHanswer.Text

                Dim Hx As Decimal = 0
                '''Variable to Calculate Next Point on Transition Curve
                Dim XArea As Decimal = 0

                Dim Hy As Decimal = 0
                Dim Dist As Decimal = 0

                Dim Hz As Decimal

                Dim Hr As Decimal = 0

                Dim Hw As Decimal = 0
                Dim wstr As String = txtSelmc.Text

                Dim L2 As Decimal = txtTran2.Text
                Dim Radias As Decimal = txtRadias.Text
                Dim wstrChod As String = cbChodSel.Text

                ' Each header line goes through composite formatting, so the whole label-and-value
                ' string becomes the {0} argument.
                DelFile.WriteLine("{0}", "Selected Machine =" & vbTab & wstr)
                DelFile.WriteLine("{0}", "Transition L1(m) =" & vbTab & CStr(L1))
                DelFile.WriteLine("{0}", "Transition L2(m) =" & vbTab & CStr(L2))
                DelFile.WriteLine("{0}", "Radias       (m) =" & vbTab & CStr(Radias))
                DelFile.WriteLine("{0}", "H           (mm) =" & vbTab & Hanswer.ToString("0.00"))
                DelFile.WriteLine("{0}", "Selected Chord Points =" & vbTab & wstrChod)
                DelFile.WriteLine(" ")
                ' The column header comes first, and the three stepped sections below follow it
                ' separated by blank lines.
                DelFile.WriteLine("Area of X,P,Y;" + vbTab + "Dist.from ST;" + vbTab + "Value(mm)")
                DelFile.WriteLine("_____________;" + vbTab + "to Curve   .;" + vbTab + "_____")

                '''''Dist to Curve Must be Lesser than SC'''''

                While XArea <= txtSelcd.Text

                    ' First front section: x runs from 0 in interval steps while x ≤ CD. The
                    ' expression evaluates left to right as (K·x³ / BD) · BC, and ^ works in
                    ' Double before narrowing to Decimal. With K 0.00557, BD 7, BC 3 and x 2, this
                    ' is 0.0191, written as 0.02.
                    Dim Kval1 As Decimal = txtKval1.Text
                    Hx = (Kval1 * (XArea ^ 3) / txtSelbd.Text * txtSelbc.Text)
                    DelFile.WriteLine("value of Hx1 {0}", vbTab & XArea & vbTab & vbTab & Hx.ToString("0.00"))
                    ' The interval text is added to the Decimal counter on every pass, so x values
                    ' are exact multiples of the interval.
                    XArea = XArea + cbtxtVdist.Text
                End While

                ''''Dist to Curve Must be Lesser than BC''''

                While XArea > txtSelcd.Text And XArea <= txtSelbd.Text

                    ' Second section, for CD < x ≤ BD: a second cubic in (x − CD) is subtracted.
                    ' With x 6 and CD 4, the first term is 0.5156 and the second is 0.00557 × 8 =
                    ' 0.0446, giving 0.47.
                    Dim Kval1 As Decimal = txtKval1.Text
                    '''Main Equation to Calculate Area ON Transition Curve
                    Hx = ((Kval1 * (XArea ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval1 * ((XArea - txtSelcd.Text) ^ 3)))
                    DelFile.WriteLine("value of Hx2 {0}", vbTab & XArea & vbTab & vbTab & Hx.ToString("0.00"))
                    XArea = XArea + cbtxtVdist.Text

                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea > txtSelbd.Text Then
                        ' Once x steps past BD, one extra row is written at exactly BD, which
                        ' equals 120K = 0.67 for BD 7. When the last x was already BD, the two
                        ' values are identical and the loop exits so the row is not written twice.
                        Dist = txtSelbd.Text
                        Hy = ((Kval1 * (Dist ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval1 * ((Dist - txtSelcd.Text) ^ 3)))
                        If Hy = Hx Then
                            Exit While
                        End If
                        DelFile.WriteLine("value of Hx3 {0}", vbTab & Dist & vbTab & vbTab & Hy.ToString("0.00"))
                    End If
                End While
                ' The blank line separates the curve sections from the transition section in the
                ' report.
                DelFile.WriteLine(" ")

                ''''Below is for the tranisition Portion of Front'''''

                While (XArea > txtSelbd.Text) And (XArea < L1)

                    ' Hw counts steps into the transition section. Each row adds interval × Hw ×
                    ' Hv1 to Hx, which is the last value from the second section, not the extra BD
                    ' row. With interval 2 the first row, at x 8, is 0.4711 + 0.4 = 0.87.
                    Hw = Hw + 1
                    Dim Hpp As Decimal = Hx + (cbtxtVdist.Text * Hw * txtHv1.Text)
                    DelFile.WriteLine("value of Hp {0}", vbTab & XArea & vbTab & vbTab & Hpp.ToString("0.00"))
                    XArea = XArea + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea > L1 Then
                        ' Hr is still 0 here because only the next section advances it. So Hz =
                        ' K·(BD³ / BD · CD − CD³) = 132K ≈ 0.735, and HC = 10 − 0.735 ≈ 9.265. The
                        ' row at L1 averages that with the last Hpp. When x lands exactly on L1,
                        ' the loop ends without this row.
                        Dist = L1
                        Dim Kval1 As Decimal = txtKval1.Text
                        Hz = (Kval1 * ((txtSelbd.Text - Hr) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3))
                        Dim HC As Decimal = txtHanswer.Text - Hz

                        Dim Hnew As Decimal = (Hpp + HC) / 2

                        ' If the average equals Hpp, the loop exits so that no duplicate-value row
                        ' is written at L1.
                        If Hnew = Hpp Then
                            Exit While
                        End If
                        DelFile.WriteLine("value of Hp2 {0}", vbTab & Dist & vbTab & vbTab & Hnew.ToString("0.00"))
                    End If

                End While

                DelFile.WriteLine(" ")

                ''''Below is the part in Front Where Centre Comes into Picture
                XArea = XArea - cbtxtVdist.Text
                ' The counter was stepped back one interval because this loop adds the interval
                ' before writing. The first row therefore lands where the previous loop stopped.
                ' Hr measures the distance travelled inside this section, starting from 0.
                While (XArea < LP)

                    If XArea <= LP Then
                        ' While Hr ≤ CD, the full two-term expression is used on (BD − Hr) and (CD
                        ' − Hr), and the row value is H minus it. For Hr 0 this gives 10 − 0.735 =
                        ' 9.26.
                        If Hr <= txtSelcd.Text Then

                            Dim Kval1 As Decimal = txtKval1.Text
                            Hz = ((Kval1 * ((txtSelbd.Text - Hr) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3)))

                            Hy = txtHanswer.Text - Hz


                        End If

                        ' Both counters advance together, but the row below pairs the new x with
                        ' the Hy computed from the Hr before the advance.
                        XArea = XArea + cbtxtVdist.Text

                        Hr = Hr + cbtxtVdist.Text

                        ' Reaching or overshooting LP clamps the last row to LP and writes the
                        ' full H, so the section always ends exactly on LP.
                        If XArea >= LP Then
                            XArea = LP
                            Hy = txtHanswer.Text
                            Hz = 0

                            DelFile.WriteLine("value of Hy {0}", vbTab & XArea & vbTab & vbTab & Hy.ToString("0.00"))
                            Exit While
                        Else
                            ' Tracing interval 2, BD 7, CD 4 and L1 50: the rows are 9.26 at 50,
                            ' 9.65 at 52, 9.91 at 54 and 10.00 at 56. After that, x 58 is clamped
                            ' to LP 57.
                            DelFile.WriteLine("value of Hy {0}", vbTab & XArea & vbTab & vbTab & Hy.ToString("0.00"))
                            ' For CD < Hr ≤ BD, only the first cubic term remains. The Hy set here
                            ' is the one written on the next pass, because the Hr ≤ CD branch no
                            ' longer overrides it.
                            If Hr > txtSelcd.Text And Hr <= txtSelbd.Text Then
                                Dim Kval1 As Decimal = txtKval1.Text
                                Hz = ((Kval1 * ((txtSelbd.Text - Hr) ^ 3) / txtSelbd.Text * txtSelcd.Text))
                                Hy = txtHanswer.Text - Hz
                            End If
                        End If
                    End If
                End While

                ' A line is read from standard input and the result is discarded.
                Console.ReadLine()

            Catch ex As Exception
                ' Failures in the front table are only reported here. Execution continues to the
                ' back table, and the file is still closed afterwards.
                MessageBox.Show("An unknown errorr occured", "Error")

            End Try

            ''''Seocond Exception Block for L2''''

            Try

                ' The back table has its own counters, and it ends at LR = L2 + BD, which is 57
                ' for L2 50 and BD 7.
                Dim Vdist As Decimal = cbtxtVdist.Text
                Dim BC As Decimal = txtSelbc.Text
                Dim BD As Decimal = txtSelbd.Text
                Dim L2 As Decimal = txtTran2.Text
                Dim LR As Decimal = L2 + BD
                Dim Hr As Decimal = 0
                Dim Hs As Decimal = 0

                Dim XArea2 As Decimal = 0
                Dim Hz As Decimal = 0
                Dim Hw As Decimal = 0
                Dim Hq As Decimal = 0
                Dim Hu As Decimal = 0
                Dim Ha As Decimal


                ' The back table follows the front one in the same file, after its own header.
                DelFile.WriteLine(" ")
                DelFile.WriteLine("Area Z,R,W  ;" + vbTab + "Dist.from CT;" + vbTab + "Value(mm)")
                DelFile.WriteLine("____________;" + vbTab + "to Straight.;" + vbTab + "_____")

                '''''Dist to Curve Must be Lesser than BC'''''

                While XArea2 <= txtSelcd.Text

                    ' The back table writes H minus the cubic, so it starts at H: 10.00 at x 0 and
                    ' 10 − 0.019 = 9.98 at x 2.
                    Dim Kval2 As Decimal = txtKval2.Text
                    Hz = (Kval2 * (XArea2 ^ 3) / txtSelbd.Text * txtSelbc.Text)
                    Hr = txtHanswer.Text - Hz
                    DelFile.WriteLine("value of Hz {0}", vbTab & XArea2 & vbTab & vbTab & Hr.ToString("0.00"))
                    XArea2 = XArea2 + cbtxtVdist.Text
                End While

                ''''Dist to Curve Must be Lesser than BC''''

                While XArea2 > txtSelcd.Text And XArea2 < txtSelbd.Text

                    ' This section uses x < BD strictly, unlike the front table's ≤. An x exactly
                    ' equal to BD therefore falls straight into the transition section. For x 6
                    ' the row is 10 − 0.471 = 9.53.
                    Dim Kval2 As Decimal = txtKval2.Text
                    Hz = ((Kval2 * (XArea2 ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval2 * ((XArea2 - txtSelcd.Text) ^ 3)))
                    Hr = txtHanswer.Text - Hz
                    DelFile.WriteLine("value of Hz {0}", vbTab & XArea2 & vbTab & vbTab & Hr.ToString("0.00"))
                    XArea2 = XArea2 + cbtxtVdist.Text

                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea2 > txtSelbd.Text Then
                        ' The extra row at BD is written whenever x steps past BD, with no
                        ' equality check, for example 10 − 0.668 = 9.33.
                        Dim Dist As Decimal = txtSelbd.Text
                        Hw = (Kval2 * (Dist ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval2 * ((Dist - txtSelcd.Text) ^ 3))
                        Hr = txtHanswer.Text - Hw
                        DelFile.WriteLine("value of Hz {0}", vbTab & Dist & vbTab & vbTab & Hr.ToString("0.00"))
                    End If
                End While

                DelFile.WriteLine(" ")

                ''''Below is for the tranisition Portion of Front'''''

                While (XArea2 >= txtSelbd.Text) And (XArea2 < L2)

                    ' The transition section starts at x ≥ BD and builds on Hz, the last cubic
                    ' value from the earlier sections. At x 8 this gives 0.471 + 2 × 1 × 0.2 =
                    ' 0.871, which is written as 10 − 0.871 = 9.13.
                    Hq = Hq + 1
                    Dim Hr1 As Decimal = Hz + (cbtxtVdist.Text * Hq * txtHv2.Text)
                    Dim HW1 As Decimal = txtHanswer.Text - Hr1
                    DelFile.WriteLine("value of Hr {0}", vbTab & XArea2 & vbTab & vbTab & HW1.ToString("0.00"))
                    XArea2 = XArea2 + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea2 > L2 Then
                        ' On passing L2, Hv uses Hu, which is still 0, and the row at L2 averages
                        ' HW1 with Hv itself rather than with H − Hv. This row has no duplicate
                        ' check.
                        Hs = L2
                        Dim Kval2 As Decimal = txtKval2.Text
                        Dim Hv As Decimal = (Kval2 * ((txtSelbd.Text - Hu) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3))

                        Dim HW2 As Decimal = (HW1 + Hv) / 2

                        DelFile.WriteLine("value of Hr {0}", vbTab & Hs & vbTab & vbTab & HW2.ToString("0.00"))
                    End If

                End While

                DelFile.WriteLine(" ")

                ''''Below is the part in Back Where Centre Comes into Picture
                XArea2 = XArea2 - cbtxtVdist.Text
                ' The same step-back is used as in the front table, so the first row lands where
                ' the transition loop stopped. Hu tracks the distance into this section.
                While (XArea2 < LR)

                    If XArea2 <= LR Then
                        ' Ha is recomputed from the two-term expression while Hu ≤ CD. These rows
                        ' write Ha directly rather than subtracting it from H.
                        If Hu <= txtSelcd.Text Then

                            Dim Kval2 As Decimal = txtKval2.Text
                            Ha = ((Kval2 * ((txtSelbd.Text - Hu) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3)))

                            Dim Hb As Decimal = txtHanswer.Text - Ha

                        End If

                        XArea2 = XArea2 + cbtxtVdist.Text

                        Hu = Hu + cbtxtVdist.Text

                        ' Reaching LR writes 0 and stops, so the back table runs from H at its
                        ' start down to 0 at LR. The front table does the opposite, rising from 0
                        ' to H.
                        If XArea2 >= LR Then
                            XArea2 = LR
                            Ha = 0

                            DelFile.WriteLine("value of Hw {0}", vbTab & XArea2 & vbTab & vbTab & Ha.ToString("0.00"))
                            Exit While
                        Else
                            ' The row pairs the advanced x with the Ha computed before Hu
                            ' advanced. With the figures above, the first row is 0.74 at x 50.
                            DelFile.WriteLine("value of Hw {0}", vbTab & XArea2 & vbTab & vbTab & Ha.ToString("0.00"))
                            ' Past CD, only the first cubic term is kept, and it feeds the next
                            ' row.
                            If Hu > txtSelcd.Text And Hu <= txtSelbd.Text Then

                                Dim Kval2 As Decimal = txtKval2.Text

                                Ha = ((Kval2 * ((txtSelbd.Text - Hu) ^ 3) / txtSelbd.Text * txtSelcd.Text))


                            End If
                        End If
                    End If

                End While

                ' A line is read from standard input and the result is discarded.
                Console.ReadLine()


            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")

            End Try

            ' Closing the writer flushes it and releases the file, which has to happen before the
            ' same path is opened for reading below.
            DelFile.Close()

            ''''Loading the Values to Text Box 1'''''
            Dim strFileName As String = "C:\Tempp\\CurveWithTransitionsVersine.txt"
            Dim sr As System.IO.StreamReader
            ' The whole report is shown in TextBox1. If the file is missing, only a message is
            ' shown, and the charts are still drawn.
            If System.IO.File.Exists(strFileName) Then
                '''Reading the File
                sr = New System.IO.StreamReader(strFileName)
                TextBox1.Text = sr.ReadToEnd()
                sr.Close()
            Else
                MessageBox.Show("File Does Not Exist")
            End If

            ''''Clear all the Chart Values'''
            Chart1.Series("Versine").Points.Clear()

            ' The Clear above empties the series, so repeated clicks do not pile points from
            ' earlier runs onto Chart1.
            Try

                '''''''Loading the Values to Chart1 i.e, Features Left to Right'''

                Dim Vdist As Decimal = cbtxtVdist.Text
                ' Chart1 repeats the front-table arithmetic from the same text boxes. Each Y value
                ' is passed as two-decimal text, so the chart matches the report's rounding.
                Dim BC As Decimal = txtSelbc.Text
                Dim BD As Decimal = txtSelbd.Text
                Dim L1 As Decimal = txtTran1.Text
                Dim LP As Decimal = L1 + BD

                Dim Hx As Decimal = 0
                '''Variable to Calculate Next Point on Transition Curve
                Dim XArea As Decimal = 0
                Dim Hy As Decimal = 0
                Dim Dist As Decimal = 0
                Dim Hz As Decimal
                Dim Hr As Decimal = 0
                Dim Hw As Decimal = 0

                '''''Dist to Curve Must be Lesser than SC'''''

                While XArea <= txtSelcd.Text

                    Dim Kval1 As Decimal = txtKval1.Text
                    Hx = (Kval1 * (XArea ^ 3) / txtSelbd.Text * txtSelbc.Text)

                    ' Each x gets one point, in the same order as the report rows.
                    Chart1.Series("Versine").Points.AddXY(XArea, Hx.ToString("0.00"))

                    XArea = XArea + cbtxtVdist.Text
                End While

                '''Dist to Curve Must be Lesser than BC''''

                While XArea > txtSelcd.Text And XArea <= txtSelbd.Text

                    Dim Kval1 As Decimal = txtKval1.Text
                    '''Main Equation to Calculate Area ON Transition Curve
                    Hx = ((Kval1 * (XArea ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval1 * ((XArea - txtSelcd.Text) ^ 3)))

                    Chart1.Series("Versine").Points.AddXY(XArea, Hx.ToString("0.00"))

                    XArea = XArea + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea > txtSelbd.Text Then
                        Dist = txtSelbd.Text
                        Hy = ((Kval1 * (Dist ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval1 * ((Dist - txtSelcd.Text) ^ 3)))

                        ' The same equality test as in the report stops a duplicate point at BD.
                        If Hy = Hx Then Exit While
                        Chart1.Series("Versine").Points.AddXY(Dist, Hy.ToString("0.00"))

                    End If
                End While


                '''Below is for the tranisition Portion of Front'''''

                While (XArea > txtSelbd.Text) And (XArea < L1)

                    ' These counters are declared afresh in this Try, so nothing from the report
                    ' loops carries over into the chart.
                    Hw = Hw + 1
                    Dim Hpp As Decimal = Hx + (cbtxtVdist.Text * Hw * txtHv1.Text)

                    Chart1.Series("Versine").Points.AddXY(XArea, Hpp.ToString("0.00"))

                    XArea = XArea + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea > L1 Then

                        ' Unlike the report, this path has no Hnew = Hpp check, so a point at L1
                        ' is added whenever x steps past L1.
                        Dist = L1
                        Dim Kval1 As Decimal = txtKval1.Text
                        Hz = (Kval1 * ((txtSelbd.Text - Hr) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3))
                        Dim HC As Decimal = txtHanswer.Text - Hz

                        Dim Hnew As Decimal = (Hpp + HC) / 2

                        Chart1.Series("Versine").Points.AddXY(Dist, Hnew.ToString("0.00"))

                    End If

                End While

                ''''Below is the part in Front Where Centre Comes into Picture
                XArea = XArea - cbtxtVdist.Text
                ' This is the centre section for Chart1. It follows the same step-back and clamp
                ' to LP as the report, so the last point sits at (LP, H).
                While (XArea < LP)

                    If XArea <= LP Then
                        If Hr <= txtSelcd.Text Then

                            Dim Kval1 As Decimal = txtKval1.Text
                            Hz = ((Kval1 * ((txtSelbd.Text - Hr) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3)))

                            Hy = txtHanswer.Text - Hz


                        End If

                        XArea = XArea + cbtxtVdist.Text

                        Hr = Hr + cbtxtVdist.Text

                        ' When x reaches or passes LP, it is pinned to LP and the point is given
                        ' the full H.
                        If XArea >= LP Then
                            XArea = LP
                            Hy = txtHanswer.Text
                            Hz = 0
                            '''Height ABC
                            Chart1.Series("Versine").Points.AddXY(XArea, Hy.ToString("0.00"))

                            Exit While
                        Else
                            '''Height Hy
                            Chart1.Series("Versine").Points.AddXY(XArea, Hy.ToString("0.00"))

                            ' Past CD, the single-term value prepared here is plotted on the next
                            ' pass.
                            If Hr > txtSelcd.Text And Hr <= txtSelbd.Text Then
                                Dim Kval1 As Decimal = txtKval1.Text
                                Hz = ((Kval1 * ((txtSelbd.Text - Hr) ^ 3) / txtSelbd.Text * txtSelcd.Text))
                                Hy = txtHanswer.Text - Hz
                            End If

                        End If

                    End If
                End While


            Catch ex As Exception
                ' A failure here leaves Chart1 with whatever points were added before it. Chart2
                ' is still attempted.
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '''' Second Chart Data 

            Chart2.Series("Versine").Points.Clear()

            ' Chart2 repeats the back-table arithmetic, and its series is cleared beforehand in
            ' the same way.
            Try

                '''''''Loading the Values to Chart 2 i.e, Back to Front'''

                Dim Vdist As Decimal = cbtxtVdist.Text
                Dim BC As Decimal = txtSelbc.Text
                Dim BD As Decimal = txtSelbd.Text
                Dim L2 As Decimal = txtTran2.Text
                Dim LR As Decimal = L2 + BD
                Dim Hr As Decimal = 0
                Dim Hs As Decimal = 0

                Dim XArea2 As Decimal = 0
                Dim Dist As Decimal = 0
                Dim Hz As Decimal = 0
                Dim Hw As Decimal = 0
                Dim Hq As Decimal = 0
                Dim Hu As Decimal = 0
                Dim Ha As Decimal

                '''''Dist to Curve Must be Lesser than SC'''''

                While XArea2 <= txtSelcd.Text

                    ' The plotted values are H minus the cubic, so Chart2 starts at H at x 0.
                    Dim Kval2 As Decimal = txtKval2.Text
                    Hz = (Kval2 * (XArea2 ^ 3) / txtSelbd.Text * txtSelbc.Text)

                    Hr = txtHanswer.Text - Hz
                    '''Height HABC2
                    Chart2.Series("Versine").Points.AddXY(XArea2, Hr.ToString("0.00"))

                    XArea2 = XArea2 + cbtxtVdist.Text
                End While

                '''Dist to Curve Must be Lesser than BC''''

                While XArea2 > txtSelcd.Text And XArea2 < txtSelbd.Text

                    Dim Kval2 As Decimal = txtKval2.Text
                    '''Main Equation to Calculate Area ON Transition Curve
                    Hz = ((Kval2 * (XArea2 ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval2 * ((XArea2 - txtSelcd.Text) ^ 3)))

                    Hr = txtHanswer.Text - Hz

                    '''Height HABC2
                    Chart2.Series("Versine").Points.AddXY(XArea2, Hr.ToString("0.00"))


                    XArea2 = XArea2 + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea2 > txtSelbd.Text Then
                        ' The point at BD is always added when x steps past it, just as in the
                        ' back report.
                        Dist = txtSelbd.Text
                        Hw = ((Kval2 * (Dist ^ 3) / txtSelbd.Text * txtSelbc.Text) - (Kval2 * ((Dist - txtSelcd.Text) ^ 3)))

                        Hr = txtHanswer.Text - Hw
                        Chart2.Series("Versine").Points.AddXY(Dist, Hr.ToString("0.00"))

                    End If
                End While

                '''Below is for the tranisition Portion of Front'''''

                While (XArea2 >= txtSelbd.Text) And (XArea2 < L2)

                    ' Hq counts the transition steps, and the values build on the last cubic Hz.
                    Hq = Hq + 1
                    Dim Hr1 As Decimal = Hz + (cbtxtVdist.Text * Hq * txtHv2.Text)

                    ''Height HABC2
                    Dim HW1 As Decimal = txtHanswer.Text - Hr1
                    Chart2.Series("Versine").Points.AddXY(XArea2, HW1.ToString("0.00"))

                    XArea2 = XArea2 + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea2 > L2 Then

                        ' The point at L2 is the average of HW1 and Hv.
                        Hs = L2
                        Dim Kval2 As Decimal = txtKval2.Text
                        Dim Hv As Decimal = (Kval2 * ((txtSelbd.Text - Hu) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3))

                        Dim HW2 As Decimal = (HW1 + Hv) / 2
                        ''Height HABC2
                        Chart2.Series("Versine").Points.AddXY(Hs, HW2.ToString("0.00"))
                    End If

                End While

                '''Below is the part in Back Where Centre Comes into Picture
                XArea2 = XArea2 - cbtxtVdist.Text
                ' The stepped-back counter makes the first centre point land where the transition
                ' loop stopped.
                While (XArea2 < LR)

                    If XArea2 <= LR Then
                        If Hu <= txtSelcd.Text Then

                            Dim Kval2 As Decimal = txtKval2.Text
                            Ha = ((Kval2 * ((txtSelbd.Text - Hu) ^ 3) / txtSelbd.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3)))

                            Dim Hb As Decimal = txtHanswer.Text - Ha


                        End If

                        XArea2 = XArea2 + cbtxtVdist.Text

                        Hu = Hu + cbtxtVdist.Text

                        ' The final point is (LR, 0), which closes the chart at zero.
                        If XArea2 >= LR Then
                            XArea2 = LR
                            Ha = 0
                            '''Height ABC2
                            Chart2.Series("Versine").Points.AddXY(XArea2, Ha.ToString("0.00"))

                            Exit While
                        Else
                            ' Points plot Ha directly, computed from the previous Hu.
                            Chart2.Series("Versine").Points.AddXY(XArea2, Ha.ToString("0.00"))

                            If Hu > txtSelcd.Text And Hu <= txtSelbd.Text Then

                                Dim Kval2 As Decimal = txtKval2.Text

                                Ha = ((Kval2 * ((txtSelbd.Text - Hu) ^ 3) / txtSelbd.Text * txtSelcd.Text))

                            End If
                        End If
                    End If

                End While


                ' A line is read from standard input and the result is discarded.
                Console.ReadLine()


            Catch ex As Exception

                ' Chart2 errors are only reported, and the handler ends after this.
                MessageBox.Show("An unknown errorr occured", "Error")

            End Try

        Else

            ''''Bigger Value in the Front'''''
            Dim DelFile As System.IO.StreamWriter
            ' Same report handling for AC/AD: the file is deleted and reopened for appending, or
            ' the directory is created first when no file exists.
            If (My.Computer.FileSystem.FileExists("C:\Tempp\\CurveWithTransitionsVersine.txt")) Then
                My.Computer.FileSystem.DeleteFile("C:\Tempp\\CurveWithTransitionsVersine.txt")
                DelFile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine.txt", True)

            Else
                My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                DelFile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine.txt", True)
            End If

            ''''Exception is used to detect errors if any'''''''''
            Try
                ' In this branch, AC takes the place of BC and AD takes the place of BD in every
                ' formula. With AB 2, BC 3 and CD 4, AD is 9, so LP = 50 + 9 = 59.
                Dim Vdist As Decimal = cbtxtVdist.Text
                Dim BC As Decimal = txtSelac.Text
                Dim BD As Decimal = txtSelad.Text

                Dim L1 As Decimal = txtTran1.Text
                Dim LP As Decimal = L1 + BD
                Dim Hanswer As Decimal = txtHanswer.Text

                Dim Hx As Decimal = 0
                '''Variable to Calculate Next Point on Transition Curve
                Dim XArea As Decimal = 0

                Dim Hy As Decimal = 0
                Dim Dist As Decimal = 0

                Dim Hz As Decimal

                Dim Hr As Decimal = 0

                Dim Hw As Decimal = 0
                Dim wstr As String = txtSelmc.Text

                Dim L2 As Decimal = txtTran2.Text
                Dim Radias As Decimal = txtRadias.Text
                Dim wstrChod As String = cbChodSel.Text

                ' The header matches the BC branch, and it prints the chord selection text so the
                ' reader can tell the two branches apart.
                DelFile.WriteLine("{0}", "Selected Machine =" & vbTab & wstr)
                DelFile.WriteLine("{0}", "Transition L1(m) =" & vbTab & CStr(L1))
                DelFile.WriteLine("{0}", "Transition L2(m) =" & vbTab & CStr(L2))
                DelFile.WriteLine("{0}", "Radias       (m) =" & vbTab & CStr(Radias))
                DelFile.WriteLine("{0}", "H           (mm) =" & vbTab & Hanswer.ToString("0.00"))
                DelFile.WriteLine("{0}", "Selected Chord Points =" & vbTab & wstrChod)
                DelFile.WriteLine(" ")
                DelFile.WriteLine("Area of X,P,Y;" + vbTab + "Dist.from ST;" + vbTab + "Value(mm)")
                DelFile.WriteLine("_____________;" + vbTab + "to Curve   .;" + vbTab + "_____")

                '''''Dist to Curve Must be Lesser than SC'''''

                While XArea <= txtSelcd.Text

                    ' With K 0.00557, AD 9, AC 5 and x 2, this gives (0.04456 / 9) × 5 = 0.0248,
                    ' written as 0.02.
                    Dim Kval1 As Decimal = txtKval1.Text
                    Hx = (Kval1 * (XArea ^ 3) / txtSelad.Text * txtSelac.Text)
                    DelFile.WriteLine("value of Hx {0}", vbTab & XArea & vbTab & vbTab & Hx.ToString("0.00"))
                    XArea = XArea + cbtxtVdist.Text
                End While

                ''''Dist to Curve Must be Lesser than BC''''

                While XArea > txtSelcd.Text And XArea <= txtSelad.Text

                    ' The section runs while CD < x ≤ AD, subtracting the cubic in (x − CD) as in
                    ' the BC branch.
                    Dim Kval1 As Decimal = txtKval1.Text
                    '''Main Equation to Calculate Area ON Transition Curve
                    Hx = ((Kval1 * (XArea ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval1 * ((XArea - txtSelcd.Text) ^ 3)))
                    DelFile.WriteLine("value of Hx {0}", vbTab & XArea & vbTab & vbTab & Hx.ToString("0.00"))
                    XArea = XArea + cbtxtVdist.Text

                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea > txtSelad.Text Then
                        ' The extra row at AD is skipped when the last x was exactly AD, because
                        ' the two values are then equal.
                        Dist = txtSelad.Text
                        Hy = ((Kval1 * (Dist ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval1 * ((Dist - txtSelcd.Text) ^ 3)))
                        If Hy = Hx Then
                            Exit While
                        End If
                        DelFile.WriteLine("value of Hx {0}", vbTab & Dist & vbTab & vbTab & Hy.ToString("0.00"))
                    End If
                End While
                DelFile.WriteLine(" ")

                ''''Below is for the tranisition Portion of Front'''''

                While (XArea > txtSelad.Text) And (XArea < L1)

                    ' Hw steps the linear rise by interval × Hv1 from the last Hx.
                    Hw = Hw + 1
                    Dim Hpp As Decimal = Hx + (cbtxtVdist.Text * Hw * txtHv1.Text)
                    DelFile.WriteLine("value of Hp {0}", vbTab & XArea & vbTab & vbTab & Hpp.ToString("0.00"))
                    XArea = XArea + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea > L1 Then
                        ' There is no equality check in this branch, so the averaged row at L1 is
                        ' written whenever x steps past L1. Hr is still 0, which gives Hz = K·(AD²
                        ' · CD − CD³).
                        Dist = L1
                        Dim Kval1 As Decimal = txtKval1.Text
                        Hz = (Kval1 * ((txtSelad.Text - Hr) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3))
                        Dim HC As Decimal = txtHanswer.Text - Hz

                        Dim Hnew As Decimal = (Hpp + HC) / 2

                        DelFile.WriteLine("value of Hp {0}", vbTab & Dist & vbTab & vbTab & Hnew.ToString("0.00"))
                    End If

                End While

                DelFile.WriteLine(" ")

                ''''Below is the part in Front Where Centre Comes into Picture
                XArea = XArea - cbtxtVdist.Text
                ' The centre section ends at LP = L1 + AD.
                While (XArea < LP)

                    If XArea <= LP Then
                        If Hr <= txtSelcd.Text Then

                            Dim Kval1 As Decimal = txtKval1.Text
                            ' While Hr ≤ CD, the two-term expression on (AD − Hr) and (CD − Hr) is
                            ' used, and the row value is H minus it.
                            Hz = ((Kval1 * ((txtSelad.Text - Hr) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3)))

                            Hy = txtHanswer.Text - Hz


                        End If

                        XArea = XArea + cbtxtVdist.Text

                        Hr = Hr + cbtxtVdist.Text

                        ' The last row is clamped to LP and given the full H.
                        If XArea >= LP Then
                            XArea = LP
                            Hy = txtHanswer.Text
                            Hz = 0
                            DelFile.WriteLine("value of Hy {0}", vbTab & XArea & vbTab & vbTab & Hy.ToString("0.00"))
                            Exit While
                        Else
                            DelFile.WriteLine("value of Hy {0}", vbTab & XArea & vbTab & vbTab & Hy.ToString("0.00"))
                            ' Between CD and AD, only the first term remains, and it feeds the
                            ' next row.
                            If Hr > txtSelcd.Text And Hr <= txtSelad.Text Then
                                Dim Kval1 As Decimal = txtKval1.Text
                                Hz = ((Kval1 * ((txtSelad.Text - Hr) ^ 3) / txtSelad.Text * txtSelcd.Text))
                                Hy = txtHanswer.Text - Hz
                            End If
                        End If
                    End If
                End While

                ' A line is read from standard input and the result is discarded.
                Console.ReadLine()

            Catch ex As Exception
                ' Errors in the front table are only reported, and the back table is still
                ' written.
                MessageBox.Show("An unknown errorr occured", "Error")

            End Try

            ''''Seocond Exception Block for L2''''

            Try

                ' The back table for AC/AD ends at LR = L2 + AD.
                Dim Vdist As Decimal = cbtxtVdist.Text
                Dim BC As Decimal = txtSelac.Text
                Dim BD As Decimal = txtSelad.Text
                Dim L2 As Decimal = txtTran2.Text
                Dim LR As Decimal = L2 + BD
                Dim Hr As Decimal = 0
                Dim Hs As Decimal = 0

                Dim XArea2 As Decimal = 0
                Dim Hz As Decimal = 0
                Dim Hw As Decimal = 0
                Dim Hq As Decimal = 0
                Dim Hu As Decimal = 0
                Dim Ha As Decimal


                DelFile.WriteLine(" ")
                DelFile.WriteLine("Area Z,R,W  ;" + vbTab + "Dist.from CT;" + vbTab + "Value(mm)")
                DelFile.WriteLine("____________;" + vbTab + "to Straight.;" + vbTab + "_____")

                '''''Dist to Curve Must be Lesser than BC'''''

                While XArea2 <= txtSelcd.Text

                    ' The rows start at H and fall by the cubic using AD and AC.
                    Dim Kval2 As Decimal = txtKval2.Text
                    Hz = (Kval2 * (XArea2 ^ 3) / txtSelad.Text * txtSelac.Text)
                    Hr = txtHanswer.Text - Hz
                    DelFile.WriteLine("value of Hz {0}", vbTab & XArea2 & vbTab & vbTab & Hr.ToString("0.00"))
                    XArea2 = XArea2 + cbtxtVdist.Text
                End While

                ''''Dist to Curve Must be Lesser than BC''''

                While XArea2 > txtSelcd.Text And XArea2 < txtSelad.Text

                    ' The strict x < AD test here sends an x equal to AD into the transition
                    ' section.
                    Dim Kval2 As Decimal = txtKval2.Text
                    Hz = ((Kval2 * (XArea2 ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval2 * ((XArea2 - txtSelcd.Text) ^ 3)))
                    Hr = txtHanswer.Text - Hz
                    DelFile.WriteLine("value of Hz {0}", vbTab & XArea2 & vbTab & vbTab & Hr.ToString("0.00"))
                    XArea2 = XArea2 + cbtxtVdist.Text

                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea2 > txtSelad.Text Then
                        ' The row at AD is written whenever x steps past it, with no equality
                        ' check.
                        Dim Dist As Decimal = txtSelad.Text
                        Hw = (Kval2 * (Dist ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval2 * ((Dist - txtSelcd.Text) ^ 3))
                        Hr = txtHanswer.Text - Hw
                        DelFile.WriteLine("value of Hz {0}", vbTab & Dist & vbTab & vbTab & Hr.ToString("0.00"))
                    End If
                End While

                DelFile.WriteLine(" ")

                ''''Below is for the tranisition Portion of Front'''''

                While (XArea2 >= txtSelad.Text) And (XArea2 < L2)

                    ' The values build on the last cubic Hz, and each row is H minus the running
                    ' sum.
                    Hq = Hq + 1
                    Dim Hr1 As Decimal = Hz + (cbtxtVdist.Text * Hq * txtHv2.Text)
                    Dim HW1 As Decimal = txtHanswer.Text - Hr1
                    DelFile.WriteLine("value of Hr {0}", vbTab & XArea2 & vbTab & vbTab & HW1.ToString("0.00"))
                    XArea2 = XArea2 + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea2 > L2 Then
                        ' The row at L2 is the average of HW1 and Hv, with Hu still 0.
                        Hs = L2
                        Dim Kval2 As Decimal = txtKval2.Text
                        Dim Hv As Decimal = (Kval2 * ((txtSelad.Text - Hu) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3))

                        Dim HW2 As Decimal = (HW1 + Hv) / 2

                        DelFile.WriteLine("value of Hr {0}", vbTab & Hs & vbTab & vbTab & HW2.ToString("0.00"))
                    End If

                End While

                DelFile.WriteLine(" ")

                ''''Below is the part in Back Where Centre Comes into Picture
                XArea2 = XArea2 - cbtxtVdist.Text
                ' The same step-back as the other centre sections puts the first row where the
                ' transition loop stopped.
                While (XArea2 < LR)

                    If XArea2 <= LR Then
                        If Hu <= txtSelcd.Text Then

                            Dim Kval2 As Decimal = txtKval2.Text
                            Ha = ((Kval2 * ((txtSelad.Text - Hu) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3)))

                            Dim Hb As Decimal = txtHanswer.Text - Ha


                        End If

                        XArea2 = XArea2 + cbtxtVdist.Text

                        Hu = Hu + cbtxtVdist.Text

                        ' The back table ends with 0 at LR.
                        If XArea2 >= LR Then
                            XArea2 = LR
                            Ha = 0

                            DelFile.WriteLine("value of Hw {0}", vbTab & XArea2 & vbTab & vbTab & Ha.ToString("0.00"))
                            Exit While
                        Else
                            ' Rows write Ha directly, computed from the Hu before it advanced.
                            DelFile.WriteLine("value of Hw {0}", vbTab & XArea2 & vbTab & vbTab & Ha.ToString("0.00"))
                            If Hu > txtSelcd.Text And Hu <= txtSelad.Text Then

                                Dim Kval2 As Decimal = txtKval2.Text

                                Ha = ((Kval2 * ((txtSelad.Text - Hu) ^ 3) / txtSelad.Text * txtSelcd.Text))


                            End If
                        End If
                    End If

                End While

                Console.ReadLine()


            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try


            ' The writer is closed before reading back, so the full report is on disk when
            ' TextBox1 loads it.
            DelFile.Close()

            ''''Loading the Values to Text Box 1'''''
            Dim strFileName As String = "C:\Tempp\\CurveWithTransitionsVersine.txt"
            Dim sr As System.IO.StreamReader
            ' If the file is missing, only a message is shown, and the charts are still drawn.
            If System.IO.File.Exists(strFileName) Then
                '''Reading the File
                sr = New System.IO.StreamReader(strFileName)
                TextBox1.Text = sr.ReadToEnd()
                sr.Close()
            Else
                MessageBox.Show("File Does Not Exist")
            End If



            ''''Clear all the Chart Values'''
            Chart1.Series("Versine").Points.Clear()

            ' Chart1 is refilled from the same AC/AD arithmetic as the report.
            Try

                '''''''Loading the Values to Chart1 i.e, Features Left to Right'''

                Dim Vdist As Decimal = cbtxtVdist.Text
                ' These values are read from the boxes again, so the chart uses the same rounded
                ' H, K and Hv as the report.
                Dim BC As Decimal = txtSelac.Text
                Dim BD As Decimal = txtSelad.Text
                Dim L1 As Decimal = txtTran1.Text
                Dim LP As Decimal = L1 + BD

                Dim Hx As Decimal = 0
                '''Variable to Calculate Next Point on Transition Curve
                Dim XArea As Decimal = 0
                Dim Hy As Decimal = 0
                Dim Dist As Decimal = 0
                Dim Hz As Decimal
                Dim Hr As Decimal = 0
                Dim Hw As Decimal = 0

                '''''Dist to Curve Must be Lesser than SC'''''

                While XArea <= txtSelcd.Text

                    Dim Kval1 As Decimal = txtKval1.Text
                    ' The first chart section uses (K·x³ / AD) · AC for x ≤ CD.
                    Hx = (Kval1 * (XArea ^ 3) / txtSelad.Text * txtSelac.Text)

                    Chart1.Series("Versine").Points.AddXY(XArea, Hx.ToString("0.00"))

                    XArea = XArea + cbtxtVdist.Text
                End While

                '''Dist to Curve Must be Lesser than BC''''

                While XArea > txtSelcd.Text And XArea <= txtSelad.Text

                    Dim Kval1 As Decimal = txtKval1.Text
                    '''Main Equation to Calculate Area ON Transition Curve
                    Hx = ((Kval1 * (XArea ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval1 * ((XArea - txtSelcd.Text) ^ 3)))

                    Chart1.Series("Versine").Points.AddXY(XArea, Hx.ToString("0.00"))

                    XArea = XArea + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea > txtSelad.Text Then
                        Dist = txtSelad.Text
                        Hy = ((Kval1 * (Dist ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval1 * ((Dist - txtSelcd.Text) ^ 3)))

                        ' The duplicate point at AD is skipped when the last x was exactly AD.
                        If Hy = Hx Then Exit While
                        Chart1.Series("Versine").Points.AddXY(Dist, Hy.ToString("0.00"))

                    End If
                End While


                '''Below is for the tranisition Portion of Front'''''

                While (XArea > txtSelad.Text) And (XArea < L1)

                    Hw = Hw + 1
                    ' Hpp rises linearly by interval × Hw × Hv1.
                    Dim Hpp As Decimal = Hx + (cbtxtVdist.Text * Hw * txtHv1.Text)

                    Chart1.Series("Versine").Points.AddXY(XArea, Hpp.ToString("0.00"))

                    XArea = XArea + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea > L1 Then

                        ' The point at L1 is added whenever x passes L1, because there is no
                        ' equality check on this path.
                        Dist = L1
                        Dim Kval1 As Decimal = txtKval1.Text
                        Hz = (Kval1 * ((txtSelad.Text - Hr) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3))
                        Dim HC As Decimal = txtHanswer.Text - Hz

                        Dim Hnew As Decimal = (Hpp + HC) / 2

                        Chart1.Series("Versine").Points.AddXY(Dist, Hnew.ToString("0.00"))

                    End If

                End While

                ''''Below is the part in Front Where Centre Comes into Picture
                XArea = XArea - cbtxtVdist.Text
                ' The centre points run until x is clamped to LP = L1 + AD.
                While (XArea < LP)

                    If XArea <= LP Then
                        If Hr <= txtSelcd.Text Then

                            Dim Kval1 As Decimal = txtKval1.Text
                            Hz = ((Kval1 * ((txtSelad.Text - Hr) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval1 * ((txtSelcd.Text - Hr) ^ 3)))

                            Hy = txtHanswer.Text - Hz


                        End If

                        XArea = XArea + cbtxtVdist.Text

                        Hr = Hr + cbtxtVdist.Text

                        ' The last point is (LP, H).
                        If XArea >= LP Then
                            XArea = LP
                            Hy = txtHanswer.Text
                            Hz = 0
                            '''Height ABC
                            Chart1.Series("Versine").Points.AddXY(XArea, Hy.ToString("0.00"))

                            Exit While
                        Else
                            '''Height Hy
                            Chart1.Series("Versine").Points.AddXY(XArea, Hy.ToString("0.00"))

                            If Hr > txtSelcd.Text And Hr <= txtSelad.Text Then
                                Dim Kval1 As Decimal = txtKval1.Text
                                Hz = ((Kval1 * ((txtSelad.Text - Hr) ^ 3) / txtSelad.Text * txtSelcd.Text))
                                Hy = txtHanswer.Text - Hz
                            End If

                        End If

                    End If
                End While


            Catch ex As Exception
                ' A failure here leaves Chart1 partly filled, and Chart2 is still drawn.
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '''' Second Chart Data 

            Chart2.Series("Versine").Points.Clear()

            ' Chart2 takes its back-table values from AC/AD.
            Try

                '''''''Loading the Values to Chart 2 i.e, Back to Front'''

                Dim Vdist As Decimal = cbtxtVdist.Text
                Dim BC As Decimal = txtSelac.Text
                Dim BD As Decimal = txtSelad.Text
                Dim L2 As Decimal = txtTran2.Text
                Dim LR As Decimal = L2 + BD
                Dim Hr As Decimal = 0
                Dim Hs As Decimal = 0

                Dim XArea2 As Decimal = 0
                Dim Dist As Decimal = 0
                Dim Hz As Decimal = 0
                Dim Hw As Decimal = 0
                Dim Hq As Decimal = 0
                Dim Hu As Decimal = 0
                Dim Ha As Decimal

                '''''Dist to Curve Must be Lesser than SC'''''

                While XArea2 <= txtSelcd.Text

                    Dim Kval2 As Decimal = txtKval2.Text
                    ' The plotted values are H minus the cubic, starting at H at x 0.
                    Hz = (Kval2 * (XArea2 ^ 3) / txtSelad.Text * txtSelac.Text)

                    Hr = txtHanswer.Text - Hz
                    '''Height HABC2
                    Chart2.Series("Versine").Points.AddXY(XArea2, Hr.ToString("0.00"))

                    XArea2 = XArea2 + cbtxtVdist.Text
                End While

                '''Dist to Curve Must be Lesser than BC''''

                While XArea2 > txtSelcd.Text And XArea2 < txtSelad.Text

                    Dim Kval2 As Decimal = txtKval2.Text
                    '''Main Equation to Calculate Area ON Transition Curve
                    Hz = ((Kval2 * (XArea2 ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval2 * ((XArea2 - txtSelcd.Text) ^ 3)))

                    Hr = txtHanswer.Text - Hz

                    '''Height HABC2
                    Chart2.Series("Versine").Points.AddXY(XArea2, Hr.ToString("0.00"))


                    XArea2 = XArea2 + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''
                    If XArea2 > txtSelad.Text Then
                        Dist = txtSelad.Text
                        ' The point at AD is added whenever x steps past it.
                        Hw = ((Kval2 * (Dist ^ 3) / txtSelad.Text * txtSelac.Text) - (Kval2 * ((Dist - txtSelcd.Text) ^ 3)))

                        Hr = txtHanswer.Text - Hw
                        Chart2.Series("Versine").Points.AddXY(Dist, Hr.ToString("0.00"))

                    End If
                End While

                '''Below is for the tranisition Portion of Front'''''

                While (XArea2 >= txtSelad.Text) And (XArea2 < L2)

                    Hq = Hq + 1
                    ' The values build on the last cubic Hz with the Hv2 slope.
                    Dim Hr1 As Decimal = Hz + (cbtxtVdist.Text * Hq * txtHv2.Text)

                    ''Height HABC2
                    Dim HW1 As Decimal = txtHanswer.Text - Hr1
                    Chart2.Series("Versine").Points.AddXY(XArea2, HW1.ToString("0.00"))

                    XArea2 = XArea2 + cbtxtVdist.Text


                    '''Below is the Point Where D to B Ends and B to C Start''''

                    If XArea2 > L2 Then

                        Hs = L2
                        Dim Kval2 As Decimal = txtKval2.Text
                        ' The point at L2 averages HW1 with Hv.
                        Dim Hv As Decimal = (Kval2 * ((txtSelad.Text - Hu) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3))

                        Dim HW2 As Decimal = (HW1 + Hv) / 2
                        ''Height HABC2
                        Chart2.Series("Versine").Points.AddXY(Hs, HW2.ToString("0.00"))
                    End If

                End While

                '''Below is the part in Back Where Centre Comes into Picture
                XArea2 = XArea2 - cbtxtVdist.Text
                ' The centre points are stepped back one interval first, as in every other centre
                ' section.
                While (XArea2 < LR)

                    If XArea2 <= LR Then
                        If Hu <= txtSelcd.Text Then

                            Dim Kval2 As Decimal = txtKval2.Text
                            Ha = ((Kval2 * ((txtSelad.Text - Hu) ^ 3) / txtSelad.Text * txtSelcd.Text) - (Kval2 * ((txtSelcd.Text - Hu) ^ 3)))

                            Dim Hb As Decimal = txtHanswer.Text - Ha


                        End If

                        XArea2 = XArea2 + cbtxtVdist.Text

                        Hu = Hu + cbtxtVdist.Text

                        ' The last point is (LR, 0).
                        If XArea2 >= LR Then
                            XArea2 = LR
                            Ha = 0
                            '''Height ABC2
                            Chart2.Series("Versine").Points.AddXY(XArea2, Ha.ToString("0.00"))

                            Exit While
                        Else
                            ' Points plot Ha from the previous Hu.
                            Chart2.Series("Versine").Points.AddXY(XArea2, Ha.ToString("0.00"))

                            If Hu > txtSelcd.Text And Hu <= txtSelad.Text Then

                                Dim Kval2 As Decimal = txtKval2.Text

                                Ha = ((Kval2 * ((txtSelad.Text - Hu) ^ 3) / txtSelad.Text * txtSelcd.Text))

                            End If
                        End If
                    End If

                End While


                ' A line is read from standard input and the result is discarded.
                Console.ReadLine()


            Catch ex As Exception

                ' Chart2 errors are only reported, and the handler then returns.
                MessageBox.Show("An unknown errorr occured", "Error")

            End Try

        End If


    End Sub


End Class
