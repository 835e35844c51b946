' Handles the calculate button of the reverse-curve form. It reads a machine's BC and CD chord
' parts, two radii and four transition lengths, and derives a full value, a per-metre increment
' and a cubic coefficient for each transition. It then steps along fixed distance intervals to
' tabulate versine values. The txtSel, txtHanswer, txtHv and txtKval boxes are the shared state:
' the first block fills them and every later calculation block reads them back as text. The report
' is written to a fixed text file in four sections and read back into TextBox1, and the same four
' walks are repeated to fill Chart1 to Chart4.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Rcurve
    Inherits Form

    ''' <summary>
    ''' Builds the reverse-curve report in four sections (ST1, CT1, O, CT2), shows it in
    ''' TextBox1, then recomputes the same four sections as points on Chart1 to Chart4. A Return
    ''' inside the first Try exits before the report file is touched. An exception caught there
    ''' also returns before the report file is touched.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        ' The writer is opened only after the validation block has passed. The four report
        ' sections share it, and it is closed before the file is read back.
        Dim CurveFiww As StreamWriter
        Dim pathr As String
        Try

            ' A machine type must be picked. Indexes 0 to 2 take BC and CD from that machine's
            ' fixed boxes; any other index takes them from the New Machine boxes, which get their
            ' own checks.
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Error")
                Return
            End If

            If cbTes1.SelectedIndex = 0 Then
                'Static New Curve
                Dim xbc As Decimal = txtCsmbc.Text
                Dim xcd As Decimal = txtCsmcd.Text
                ' From here on, the txtSel boxes hold the chosen BC, CD and BD. Every later block
                ' reads them back as text, not from these locals.
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text
                ' BD is the sum of the two parts. Example: BC 10 and CD 5 give BD 15. BD later
                ' bounds the second, cubic part of each walk.
                Dim x3 As Decimal = xbc + xcd
                txtSelbd.Text = x3
            ElseIf cbTes1.SelectedIndex = 1 Then
                'Dynamic New Curve
                Dim xbc As Decimal = txtDuobc.Text
                Dim xcd As Decimal = txtDuocd.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text
                Dim x3 As Decimal = xbc + xcd
                txtSelbd.Text = x3

            ElseIf cbTes1.SelectedIndex = 2 Then
                'Universal New Curve
                Dim xbc As Decimal = txtUnibc.Text
                Dim xcd As Decimal = txtUnicd.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text
                Dim x3 As Decimal = xbc + xcd
                txtSelbd.Text = x3
            Else

                ' Empty New Machine boxes stop the click with a message before any conversion is
                ' tried.
                If txtNewbc.Text = "" Then
                    MessageBox.Show("Please enter BC value of New Machine", "Error")
                    Return
                ElseIf txtNewcd.Text = "" Then
                    MessageBox.Show("Please enter CD value of New Machine", "Error")
                    Return
                ElseIf CDec(txtNewbc.Text) + CDec(txtNewcd.Text) > 25 Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Return
                Else
                    Dim xbc As Decimal = txtNewbc.Text
                    Dim xcd As Decimal = txtNewcd.Text
                    txtSelbc.Text = txtNewbc.Text
                    txtSelcd.Text = txtNewcd.Text
                    Dim x3 As Decimal = xbc + xcd
                    ' The New Machine BD box is filled only on this path.
                    txtNewbd.Text = x3
                    txtSelbd.Text = x3
                End If


            End If

            ' The selected item is shown here and later written as the first header line of the
            ' report.
            txtSelmc.Text = cbTes1.SelectedItem


            ' This check runs after the machine values are shown, so those boxes keep their new
            ' values even when the click stops here.
            If txtRadias1.Text = "" Then
                MessageBox.Show("Please Enter Radias1 Value", "Error")
                Return
            End If
            Dim ZR1 As Decimal = txtRadias1.Text 'Vale of Radias R1
            ' VB converts the text operands to numbers before multiplying. Example: BC 10, CD 5
            ' and R1 500 give 10 × 5 / 1000 × 1000 = 50. This is the full value that the R1
            ' sections rise to or fall from.
            Dim X1 As Decimal = txtSelbc.Text * txtSelcd.Text / (2 * ZR1) * 1000
            ' Later blocks read this box back, so they use the two-decimal text rather than X1
            ' itself. The box is already updated even if a later check stops the click.
            txtHanswer1.Text = X1.ToString("0.00")
            '*****************TRANSITION CHECKING WITH MACHNICAL VALUE IN NEW CURVE
            If CDec(txtTran11.Text) < 25 Or CDec(txtTran11.Text) > 200 Then
                MessageBox.Show("Value of Transition 11 Should be Between 25 to 200", "Error")
                Return
            End If
            If CDec(txtTran12.Text) < 25 Or CDec(txtTran12.Text) > 200 Then
                MessageBox.Show("Value of Transition 12 Should be Between 25 to 200", "Error")
                Return
            End If

            If txtRadias2.Text = "" Then
                MessageBox.Show("Please Enter Radias2 Value", "Error")
                Return
            End If
            ' The second radius is handled the same way. Example: BC 10, CD 5 and R2 250 give a
            ' full value of 100.
            Dim ZR2 As Decimal = txtRadias2.Text 'Vale of Radias R2
            Dim X2 As Decimal = txtSelbc.Text * txtSelcd.Text / (2 * ZR2) * 1000
            txtHanswer2.Text = X2.ToString("0.00")
            '*****************TRANSITION CHECKING WITH MACHNICAL VALUE IN NEW CURVE
            If CDec(txtTran21.Text) < 25 Or CDec(txtTran21.Text) > 150 Then
                MessageBox.Show("Value of Transition 21 Should be Between 25 to 150", "Error")
                Return
            End If
            If CDec(txtTran22.Text) < 25 Or CDec(txtTran22.Text) > 150 Then
                MessageBox.Show("Value of Transition 22 Should be Between 25 to 150", "Error")
                Return
            End If


            ' The transitions are read only after both pairs pass their range checks. Each is
            ' therefore at least 25 here, so the divisions below have nonzero divisors.
            Dim T11 As Decimal = txtTran11.Text
            Dim T12 As Decimal = txtTran12.Text
            ' The full value spread over the transition length gives the per-metre increment used
            ' by the linear parts of the walks. Example: 50 / 100 = 0.5.
            Dim X11 As Decimal = X1 / T11
            Dim X12 As Decimal = X1 / T12
            ' The constant 167, divided by radius times transition length, gives the cubic
            ' coefficient used by the walks. Example: R1 500 and T11 100 give 167 / 50000 =
            ' 0.00334.
            Dim X111 As Decimal = 167 / (ZR1 * T11)
            Dim X122 As Decimal = 167 / (ZR1 * T12)

            ' These are formatted to seven decimals. The walks re-read these boxes, so they
            ' compute with the rounded coefficients and increments.
            txtHv11.Text = X11.ToString("0.0000000")
            txtHv12.Text = X12.ToString("0.0000000")
            txtKval11.Text = X111.ToString("0.0000000")
            txtKval12.Text = X122.ToString("0.0000000")

            ' The second curve gets the same derivations from X2 and R2. Example: R2 250 and T21
            ' 100 give a coefficient of 167 / 25000 = 0.00668.
            Dim T21 As Decimal = txtTran21.Text
            Dim T22 As Decimal = txtTran22.Text
            Dim X21 As Decimal = X2 / T21
            Dim X22 As Decimal = X2 / T22
            Dim X211 As Decimal = 167 / (ZR2 * T21)
            Dim X222 As Decimal = 167 / (ZR2 * T22)
            txtHv21.Text = X21.ToString("0.0000000")
            txtHv22.Text = X22.ToString("0.0000000")
            txtKval21.Text = X211.ToString("0.0000000")
            txtKval22.Text = X222.ToString("0.0000000")

            ' The interval is checked last, so all values above are already on screen when this
            ' returns. The interval is also what every walk below advances by.
            If cbtxtVdist.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Distance Interval ", "Error")
                Return
            End If

        Catch ex As DivideByZeroException
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Return
        Catch ex As Exception
            ' Any other failure in the block above ends here with this single message, whatever
            ' box caused it. An example is text that does not convert to a number.
            MessageBox.Show("Please Enter Transition Values", "Error")
            Return
        End Try


        ' The report is rebuilt from scratch on each click. The old file is deleted first, so
        ' opening with append set still starts an empty file.
        If My.Computer.FileSystem.FileExists("C:\Tempp\\ReverseCurveVersine.txt") Then
            My.Computer.FileSystem.DeleteFile("C:\Tempp\\ReverseCurveVersine.txt")
            CurveFiww = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine.txt", True)
        Else
            ' CreateDirectory does nothing if the folder already exists. The writer then creates
            ' the report file.
            My.Computer.FileSystem.CreateDirectory("c:\Tempp")
            CurveFiww = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine.txt", True)
        End If


        '******************************GENERATE VALUES OF VERSINE FROM START TRANSITION 1 TO ZERO POINT******************************
        Try

            ' Each section declares its own locals and starts its walk at distance 0. Only the
            ' text boxes and the open writer carry over between sections.
            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference As Decimal = txtSelbc.Text
            Dim Val As Decimal = txtSelbd.Text
            Dim Transition11 As Decimal = txtTran11.Text
            ' The Y1 walk ends at the transition length plus BD. Example: T11 100 and BD 15 give
            ' 115.
            Dim TransstopPoint As Decimal = Transition11 + Val
            Dim StartReference As Decimal = 0
            Dim SV1 As Decimal = 0
            Dim SV2 As Decimal = 0
            Dim k As Decimal = 0
            Dim TransCount As Decimal = 0
            Dim Transval As Decimal
            Dim SV11 As Decimal
            Dim SV111 As Decimal
            Dim SV22 As Decimal
            Dim SV222 As Decimal
            Dim SV2222 As Decimal
            Dim SSS11 As Decimal
            Dim SSS2222 As Decimal
            Dim DC1 As String = txtSelmc.Text
            Dim ZR1 As Decimal = txtRadias1.Text
            Dim ZR2 As Decimal = txtRadias2.Text
            Dim TS22 As Decimal = txtTran12.Text
            Dim TS111 As Decimal = txtTran21.Text
            Dim TS222 As Decimal = txtTran22.Text


            ' The header lists the machine, then each curve's two transitions and radius, then a
            ' blank line before the first table.
            CurveFiww.WriteLine("{0}", "Selected Machine =" & vbTab & DC1)


            CurveFiww.WriteLine("{0}", "Transition11(M)  =" & vbTab & Transition11)
            CurveFiww.WriteLine("{0}", "Transition12(M)  =" & vbTab & TS22)
            CurveFiww.WriteLine("{0}", "Radias R1   (M)  =" & vbTab & ZR1)

            CurveFiww.WriteLine("{0}", "Transition21(M)  =" & vbTab & TS111)
            CurveFiww.WriteLine("{0}", "Transition22(M)  =" & vbTab & TS222)
            CurveFiww.WriteLine("{0}", "Radias R2   (M)  =" & vbTab & ZR2)
            CurveFiww.WriteLine(" ")

            ' In the section 1 table, each row holds a label, the distance from ST1 and the value
            ' in millimetres.
            CurveFiww.WriteLine("Area X1,P1,Y1;" & vbTab & "Dist.From ST1;" & vbTab & "Value(mm)")

            ' Rows from 0 to CD inclusive follow K × x³ / BD × BC. Comparing with the text box
            ' converts its text to a number. Example: K 0.00334, BC 10, CD 5, BD 15 and interval 5
            ' give 0.00 at x 0 and 0.00334 × 125 / 15 × 10, about 0.28, at x 5.
            While StartReference <= txtSelcd.Text
                ' ^ binds first, and the multiplications and divisions then run left to right. The
                ' expression is therefore ((K × x³) / BD) × BC.
                Transval = txtKval11.Text * StartReference ^ 3 / txtSelbd.Text * txtSelbc.Text
                CurveFiww.WriteLine("value of Hx1 {0}", vbTab & StartReference & vbTab & vbTab & Transval.ToString("0.00"))
                ' The interval text is converted on every step. Each loop in every walk advances
                ' only by this amount, so the walks depend on it being positive.
                StartReference = StartReference + cbtxtVdist.Text
            End While

            ' From past CD up to BD inclusive, K times the cube of the distance beyond CD is
            ' subtracted. Example with the same numbers: x 10 gives about 2.23 − 0.42 = 1.81, and
            ' x 15 gives about 7.52 − 3.34 = 4.18.
            While StartReference > txtSelcd.Text And StartReference <= txtSelbd.Text

                Transval = txtKval11.Text * StartReference ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval11.Text * (StartReference - txtSelcd.Text) ^ 3
                CurveFiww.WriteLine("value of Hx1 {0}", vbTab & StartReference & vbTab & vbTab & Transval.ToString("0.00"))
                StartReference = StartReference + cbtxtVdist.Text
                ' When the next step would pass BD and the last row fell short of BD, one extra
                ' row is written at exactly BD, so the table always has a value at the full
                ' chord length.
                If StartReference > txtSelbd.Text And StartReference - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    ' Example: BD 15 and interval 4 give rows at 8 and 12. The step to 16 passes
                    ' BD and 16 − 4 = 12 is short of 15, so a row at 15 is added. With interval 5
                    ' the row at 15 is already written and 20 − 5 is not below 15, so nothing is
                    ' added.
                    SV1 = txtSelbd.Text
                    SV11 = txtKval11.Text * SV1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval11.Text * (SV1 - txtSelcd.Text) ^ 3
                    CurveFiww.WriteLine("value of Hp1 {0}", vbTab & SV1 & vbTab & vbTab & SV11.ToString("0.00"))
                End If
            End While

            ' Transval still holds the value of the last regular row, not the extra BD row. Past
            ' BD, each step adds the interval times k times txtHv11 to it. Example: Transval about
            ' 4.18, interval 5 and increment 0.5 give about 6.68 at 20 and 9.18 at 25.
            While StartReference > txtSelbd.Text And StartReference < Transition11
                k = k + 1
                SV111 = Transval + cbtxtVdist.Text * k * txtHv11.Text
                CurveFiww.WriteLine("value of Hp1 {0}", vbTab & StartReference & vbTab & vbTab & SV111.ToString("0.00"))

                StartReference = StartReference + cbtxtVdist.Text

                ' A closing row at the transition length is written only when a step oversteps it.
                ' A step that lands exactly on it ends the loop without that row. The closing
                ' value averages the last linear value with txtHanswer1 minus the falloff at
                ' TransCount 0.
                If StartReference > Transition11 Then
                    SV2 = Transition11
                    ' TransCount is still 0 here, so this is K × BD³ / BD × CD − K × CD³. Example:
                    ' 0.00334 × 3375 / 15 × 5 − 0.00334 × 125 = 3.34, so the second half of the
                    ' average is 50 − 3.34 = 46.66.
                    SV22 = txtKval11.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval11.Text * (txtSelcd.Text - TransCount) ^ 3
                    SV222 = (txtHanswer1.Text - SV22)
                    SV2222 = (SV111 + SV222) / 2
                    CurveFiww.WriteLine("value of Hp1 {0}", vbTab & SV2 & vbTab & vbTab & SV2222.ToString("0.00"))
                End If
            End While
            '*************************************************Transistion 1 end******************
            StartReference = StartReference - cbtxtVdist.Text

            ' TransCount counts from 0 alongside the position. While it is at most CD, a row's
            ' value is computed from the count before it steps. Past CD and up to BD, the value
            ' for the next row is updated after each row is written, using the shorter formula
            ' without the CD term.
            While StartReference < TransstopPoint
                If StartReference <= TransstopPoint Then
                    If TransCount <= txtSelcd.Text Then
                        SSS11 = txtKval11.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval11.Text * (txtSelcd.Text - TransCount) ^ 3
                        SSS2222 = (txtHanswer1.Text - SSS11)
                    End If
                    ' Example: interval 5, CD 5, BD 15, full value 50, with the walk resuming at
                    ' 95. Rows come out as 46.66 at 100, about 48.89 at 105, about 49.86 at 110
                    ' and 50 at 115. Because 115 is exactly the stop point, the loop ends on its
                    ' own condition rather than by the clamp below.
                    StartReference = StartReference + cbtxtVdist.Text
                    TransCount = TransCount + cbtxtVdist.Text

                    ' When a step passes the stop point, the row is moved onto that point and
                    ' carries the full txtHanswer1 value.
                    If StartReference > TransstopPoint Then
                        StartReference = TransstopPoint
                        SSS2222 = txtHanswer1.Text
                        SSS11 = 0
                        CurveFiww.WriteLine("value of Hy1 {0}", vbTab & StartReference & vbTab & vbTab & SSS2222.ToString("0.00"))
                        Exit While
                    Else
                        CurveFiww.WriteLine("value of Hy1 {0}", vbTab & StartReference & vbTab & vbTab & SSS2222.ToString("0.00"))
                        If TransCount > txtSelcd.Text And TransCount <= txtSelbd.Text Then
                            SSS11 = txtKval11.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text
                            SSS2222 = txtHanswer1.Text - SSS11
                        End If
                    End If
                End If
            End While

            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try

        '******************************************Transition 2 loop**************************************
        Try


            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference1 As Decimal = txtSelbc.Text
            Dim Val1 As Decimal = txtSelbd.Text
            Dim Transition12 As Decimal = txtTran12.Text
            Dim TransstopPoint1 As Decimal = Transition12 + Val1
            Dim StartReference1 As Decimal = 0
            Dim VV1 As Decimal = 0
            Dim VV2 As Decimal = 0
            Dim k1 As Decimal = 0
            Dim TransCount1 As Decimal = 0
            Dim TransvalStop1 As Decimal = 0
            Dim Transval1 As Decimal
            Dim VV11 As Decimal
            Dim VV111 As Decimal
            Dim VV22 As Decimal
            Dim VV23 As Decimal
            Dim VV222 As Decimal
            Dim VV2222 As Decimal
            Dim TSSS11 As Decimal
            Dim TSSS111 As Decimal

            CurveFiww.WriteLine(" ")
            ' Section 2, from CT1, uses transition 12 and txtKval12. Each row is txtHanswer1 minus
            ' the rise, so the table falls from the full value.
            CurveFiww.WriteLine("Area Z1,R1,W1" & vbTab & "Dist.from CT1" & vbTab & "Value(mm)")
            While StartReference1 <= txtSelcd.Text
                Transval1 = txtKval12.Text * StartReference1 ^ 3 / txtSelbd.Text * txtSelbc.Text
                VV22 = txtHanswer1.Text - Transval1
                CurveFiww.WriteLine("value of Hz1 {0}", vbTab & StartReference1 & vbTab & vbTab & VV22.ToString("0.00"))
                StartReference1 = StartReference1 + cbtxtVdist.Text
            End While


            ' Unlike section 1, this range excludes BD, and the BD row is added whenever a step
            ' passes BD. Example: with BD 15 and interval 5 a step lands on 15, so no cubic row is
            ' written at BD here. The next loop, which includes BD, writes a linear row there
            ' instead.
            While StartReference1 > txtSelcd.Text And StartReference1 < txtSelbd.Text

                Transval1 = txtKval12.Text * StartReference1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (StartReference1 - txtSelcd.Text) ^ 3
                VV22 = txtHanswer1.Text - Transval1
                CurveFiww.WriteLine("value of Hz1 {0}", vbTab & StartReference1 & vbTab & vbTab & VV22.ToString("0.00"))
                StartReference1 = StartReference1 + cbtxtVdist.Text
                If StartReference1 > txtSelbd.Text Then
                    VV1 = txtSelbd.Text
                    VV11 = txtKval12.Text * VV1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (VV1 - txtSelcd.Text) ^ 3
                    VV22 = txtHanswer1.Text - VV11
                    CurveFiww.WriteLine("value of Hz1 {0}", vbTab & VV1 & vbTab & vbTab & VV22.ToString("0.00"))
                End If
            End While

            ' The linear part starts at BD inclusive. Each row is txtHanswer1 minus the last rise
            ' plus the interval times k1 times txtHv12.
            While StartReference1 >= txtSelbd.Text And StartReference1 < Transition12
                k1 = k1 + 1
                VV111 = Transval1 + cbtxtVdist.Text * k1 * txtHv12.Text
                VV23 = txtHanswer1.Text - VV111
                CurveFiww.WriteLine("value of HR1 {0}", vbTab & StartReference1 & vbTab & vbTab & VV23.ToString("0.00"))
                StartReference1 = StartReference1 + cbtxtVdist.Text
                If StartReference1 > Transition12 Then
                    VV2 = Transition12
                    ' TransCount1 and TransvalStop1 are both still 0 here. The subtracted
                    ' txtKval21 term is therefore 0, and the closing row equals the falloff term.
                    ' Example: K 0.00334, BD 15 and CD 5 give 3.34.
                    TSSS11 = txtKval12.Text * (txtSelbd.Text - TransCount1) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransCount1) ^ 3
                    VV222 = txtKval21.Text * TransvalStop1 ^ 3 / txtSelbd.Text * txtSelbc.Text
                    VV2222 = (TSSS11 - VV222)
                    CurveFiww.WriteLine("value of HR1 {0}", vbTab & VV2 & vbTab & vbTab & VV2222.ToString("0.00"))
                End If
            End While

            StartReference1 = StartReference1 - cbtxtVdist.Text
            While StartReference1 < TransstopPoint1
                If StartReference1 <= TransstopPoint1 Then
                    If TransCount1 <= txtSelcd.Text Then
                        TSSS11 = txtKval12.Text * (txtSelbd.Text - TransCount1) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransCount1) ^ 3
                        TSSS111 = (txtHanswer1.Text - TSSS11)
                    End If
                    StartReference1 = StartReference1 + cbtxtVdist.Text
                    TransCount1 = TransCount1 + cbtxtVdist.Text
                    If StartReference1 > TransstopPoint1 Then
                        StartReference1 = TransstopPoint1
                        TSSS11 = 0
                        Exit While
                    Else
                        If TransCount1 > txtSelcd.Text And TransCount1 <= txtSelbd.Text Then
                            TSSS11 = txtKval12.Text * (txtSelbd.Text - TransCount1) ^ 3 / txtSelbd.Text * txtSelcd.Text
                        End If
                    End If
                End If
            End While
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try


        '******************************************************Transition Retun start point 2 *********************************
        Try


            ' Section 3 starts at point O. Its first three loops repeat the section 2 steps for
            ' transition 12 against txtHanswer2 and add no rows. They bring StartReference12 to
            ' where that linear part ended, and the OO' walk starts one interval back from there.
            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference2 As Decimal = txtSelbc.Text
            Dim Val2 As Decimal = txtSelbd.Text
            Dim Transition21 As Decimal = txtTran21.Text
            Dim TransstopPoint2 As Decimal = Transition21 + Val2
            Dim StartReference2 As Decimal = 0
            Dim SV21 As Decimal = 0
            Dim VV2 As Decimal = 0
            Dim k2 As Decimal = 0
            Dim TransCount2 As Decimal = 0
            Dim Transval21 As Decimal
            Dim SV211 As Decimal
            Dim VV111 As Decimal
            Dim VV22 As Decimal
            Dim VV222 As Decimal
            Dim VV2222 As Decimal
            Dim TTSS11 As Decimal
            Dim TTSS2222 As Decimal

            Dim Transition12 As Decimal = txtTran12.Text
            ' TransstopPoint12 ends the OO' walk and is measured on the transition 12 position.
            ' Rows are labelled instead with StartReference2, the distance from O on the
            ' transition 21 side.
            Dim TransstopPoint12 As Decimal = Transition12 + Val2
            Dim StartReference12 As Decimal = 0
            Dim WW1 As Decimal = 0
            Dim k12 As Decimal = 0
            Dim TransCount12 As Decimal = 0
            Dim TransvalStop12 As Decimal = 0
            Dim Transval12 As Decimal
            Dim WW2 As Decimal
            Dim WW11 As Decimal
            Dim WW111 As Decimal
            Dim TTSS111 As Decimal
            Dim TTSS222 As Decimal
            Dim TTSS22222 As Decimal
            Dim TTSS22223 As Decimal

            While StartReference12 <= txtSelcd.Text
                Transval12 = txtKval12.Text * StartReference12 ^ 3 / txtSelbd.Text * txtSelbc.Text
                WW2 = txtHanswer2.Text - Transval12
                StartReference12 = StartReference12 + cbtxtVdist.Text
            End While


            While StartReference12 > txtSelcd.Text And StartReference12 < txtSelbd.Text

                Transval12 = txtKval12.Text * StartReference12 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (StartReference12 - txtSelcd.Text) ^ 3
                WW2 = txtHanswer2.Text - Transval12
                StartReference12 = StartReference12 + cbtxtVdist.Text
                If StartReference12 > txtSelbd.Text Then
                    WW1 = txtSelbd.Text
                    WW11 = txtKval12.Text * WW1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (WW1 - txtSelcd.Text) ^ 3
                    WW2 = txtHanswer2.Text - WW11
                End If
            End While

            While StartReference12 >= txtSelbd.Text And StartReference12 < Transition12
                k12 = k12 + 1
                WW111 = Transval12 + cbtxtVdist.Text * k12 * txtHv12.Text
                Dim WW22 As Decimal = txtHanswer2.Text - WW111
                StartReference12 = StartReference12 + cbtxtVdist.Text
                If StartReference12 > Transition12 Then
                    Dim WW222 As Decimal = txtKval12.Text * (txtSelbd.Text - TransvalStop12) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransvalStop12) ^ 3
                    Dim W222 As Decimal = (WW22 + WW222) / 2
                End If
            End While

            StartReference12 = StartReference12 - cbtxtVdist.Text

            '******************************************Transition 2 start point********************************
            CurveFiww.WriteLine(" ")
            ' The OO' table subtracts the transition 21 rise from the transition 12 falloff. Its
            ' values are written without a sign change, unlike the rows after it.
            CurveFiww.WriteLine("Area OO',P2,Y2;" & vbTab & "Dist.from O;" & vbTab & "Value(mm)")
            While StartReference12 < TransstopPoint12
                If StartReference12 <= TransstopPoint12 Then
                    ' A row is written here only while both TransCount12 and StartReference2 are
                    ' at most CD. Example: K12 0.00334, K21 0.00668, BC 10, CD 5, BD 15 and
                    ' interval 5 give rows of 3.34 at 0 and about 0.56 at 5.
                    If TransCount12 <= txtSelcd.Text And StartReference2 <= txtSelcd.Text Then
                        TTSS111 = txtKval12.Text * (txtSelbd.Text - TransCount12) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransCount12) ^ 3
                        Transval21 = txtKval21.Text * StartReference2 ^ 3 / txtSelbd.Text * txtSelbc.Text
                        TTSS22222 = TTSS111 - Transval21
                        CurveFiww.WriteLine("value of Hoo' {0}", vbTab & StartReference2 & vbTab & vbTab & TTSS22222.ToString("0.00"))
                        StartReference2 = StartReference2 + cbtxtVdist.Text
                        TTSS222 = txtHanswer2.Text - TTSS111
                    End If
                    StartReference12 = StartReference12 + cbtxtVdist.Text
                    TransCount12 = TransCount12 + cbtxtVdist.Text

                    If StartReference12 > TransstopPoint12 Then
                        StartReference12 = TransstopPoint12
                        TTSS111 = 0
                        Exit While
                    Else
                        ' Once StartReference2 passes CD, this inner loop runs the whole second
                        ' part to BD in one go. TransCount12 advances with it, and the falloff
                        ' uses the shorter formula. With the example numbers, the rows at 10 and
                        ' 15 are about −3.48 and −8.35.
                        While StartReference2 > txtSelcd.Text And StartReference2 <= txtSelbd.Text
                            Transval21 = txtKval21.Text * StartReference2 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval21.Text * (StartReference2 - txtSelcd.Text) ^ 3
                            TTSS111 = txtKval12.Text * (txtSelbd.Text - TransCount12) ^ 3 / txtSelbd.Text * txtSelcd.Text
                            TTSS22223 = TTSS111 - Transval21
                            CurveFiww.WriteLine("value of Hoo' {0}", vbTab & StartReference2 & vbTab & vbTab & TTSS22223.ToString("0.00"))
                            StartReference2 = StartReference2 + cbtxtVdist.Text
                            TransCount12 = TransCount12 + cbtxtVdist.Text
                            ' The extra Hp2 row at BD is the second-part rise with its sign
                            ' reversed: K21 × (BD − CD)³ − K21 × BD³ / BD × BC.
                            If StartReference2 > txtSelbd.Text And StartReference2 - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                                SV21 = txtSelbd.Text
                                SV211 = txtKval21.Text * (SV21 - txtSelcd.Text) ^ 3 - txtKval21.Text * SV21 ^ 3 / txtSelbd.Text * txtSelbc.Text
                                CurveFiww.WriteLine("value of Hp2 {0}", vbTab & SV21 & vbTab & vbTab & SV211.ToString("0.00"))
                            End If
                        End While
                    End If
                End If
            End While

            ' The P2 linear part runs past BD. Each row is the negated sum of the last rise and
            ' the interval times k2 times txtHv21.
            While StartReference2 > txtSelbd.Text And StartReference2 < Transition21
                k2 = k2 + 1
                VV111 = Transval21 + cbtxtVdist.Text * k2 * txtHv21.Text
                ' The minus acts on the formatted text, which VB converts back to a number before
                ' negating. The row is therefore written in default number format, for example
                ' -6.5 rather than -6.50.
                CurveFiww.WriteLine("value of Hp2 {0}", vbTab & StartReference2 & vbTab & vbTab & -VV111.ToString("0.00"))
                StartReference2 = StartReference2 + cbtxtVdist.Text
                ' TransCount2 is still 0 here. The closing row at transition 21 averages the last
                ' linear value with txtHanswer2 minus the TransCount-0 falloff, then negates the
                ' result.
                If StartReference2 > Transition21 Then
                    VV2 = Transition21
                    VV22 = txtKval21.Text * (txtSelbd.Text - TransCount2) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval21.Text * (txtSelcd.Text - TransCount2) ^ 3
                    VV222 = txtHanswer2.Text - VV22
                    VV2222 = (VV111 + VV222) / 2
                    CurveFiww.WriteLine("value of Hp2 {0}", vbTab & VV2 & vbTab & vbTab & -VV2222.ToString("0.00"))
                End If
            End While

            StartReference2 = StartReference2 - cbtxtVdist.Text
            ' The Y2 walk follows the same scheme as Y1, with txtKval21 and txtHanswer2 and the
            ' values negated. An overstep ends the table at minus the second curve's full value.
            While StartReference2 < TransstopPoint2
                If StartReference2 <= TransstopPoint2 Then
                    If TransCount2 <= txtSelcd.Text Then
                        TTSS11 = txtKval21.Text * (txtSelbd.Text - TransCount2) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval21.Text * (txtSelcd.Text - TransCount2) ^ 3
                        TTSS2222 = txtHanswer2.Text - TTSS11
                    End If
                    StartReference2 = StartReference2 + cbtxtVdist.Text
                    TransCount2 = TransCount2 + cbtxtVdist.Text
                    If StartReference2 > TransstopPoint2 Then
                        StartReference2 = TransstopPoint2
                        TTSS2222 = txtHanswer2.Text
                        TTSS11 = 0
                        CurveFiww.WriteLine("value of Hy2 {0}", vbTab & StartReference2 & vbTab & vbTab & -TTSS2222.ToString("0.00"))
                        Exit While
                    Else
                        CurveFiww.WriteLine("value of Hy2 {0}", vbTab & StartReference2 & vbTab & vbTab & -TTSS2222.ToString("0.00"))
                        If TransCount2 > txtSelcd.Text And TransCount2 <= txtSelbd.Text Then
                            TTSS11 = txtKval21.Text * (txtSelbd.Text - TransCount2) ^ 3 / txtSelbd.Text * txtSelcd.Text
                            TTSS2222 = txtHanswer2.Text - TTSS11
                        End If
                    End If
                End If
            End While

            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try

        '**********************************************Versine Center************************************************
        Try
            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference3 As Decimal = txtSelbc.Text
            Dim Val3 As Decimal = txtSelbd.Text
            Dim Transition22 As Decimal = txtTran22.Text
            Dim TransstopPoint3 As Decimal = Transition22 + Val3
            Dim StartReference3 As Decimal = 0
            Dim VV1 As Decimal = 0
            Dim VV2 As Decimal = 0
            Dim k3 As Decimal = 0
            Dim TransCount3 As Decimal = 0
            Dim TransvalStop3 As Decimal = 0
            Dim Transval3 As Decimal
            Dim VV11 As Decimal
            Dim VV111 As Decimal
            Dim VV12 As Decimal
            Dim FSSS11 As Decimal
            Dim FSSS111 As Decimal

            CurveFiww.WriteLine("")
            ' Section 4, from CT2, mirrors section 2 with transition 22 and txtKval22. Each row is
            ' txtHanswer2 minus the rise, written negated.
            CurveFiww.WriteLine("Area Z2,R2,W2" & vbTab & "Dist.from CT2" & vbTab & "Value(mm)")
            While StartReference3 <= txtSelcd.Text
                Transval3 = txtKval22.Text * StartReference3 ^ 3 / txtSelbd.Text * txtSelbc.Text
                VV12 = txtHanswer2.Text - Transval3
                CurveFiww.WriteLine("value of Hz2 {0}", vbTab & StartReference3 & vbTab & vbTab & -VV12.ToString("0.00"))
                StartReference3 = StartReference3 + cbtxtVdist.Text
            End While


            While StartReference3 > txtSelcd.Text And StartReference3 < txtSelbd.Text

                Transval3 = txtKval22.Text * StartReference3 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval22.Text * (StartReference3 - txtSelcd.Text) ^ 3
                VV12 = txtHanswer2.Text - Transval3
                CurveFiww.WriteLine("value of Hz2 {0}", vbTab & StartReference3 & vbTab & vbTab & -VV12.ToString("0.00"))
                StartReference3 = StartReference3 + cbtxtVdist.Text
                ' As in section 2, the BD row is added whenever a step passes BD, here labelled
                ' HR2.
                If StartReference3 > txtSelbd.Text Then
                    VV1 = txtSelbd.Text
                    VV11 = txtKval22.Text * VV1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval22.Text * (VV1 - txtSelcd.Text) ^ 3
                    VV12 = txtHanswer2.Text - VV11
                    CurveFiww.WriteLine("value of HR2 {0}", vbTab & VV1 & vbTab & vbTab & -VV12.ToString("0.00"))
                End If

            End While


            ' The linear part starts at BD inclusive. Each row is txtHanswer2 minus the last rise
            ' plus the interval times k3 times txtHv22, written negated.
            While StartReference3 >= txtSelbd.Text And StartReference3 < Transition22
                k3 = k3 + 1
                VV111 = Transval3 + cbtxtVdist.Text * k3 * txtHv22.Text
                Dim VV22 As Decimal = txtHanswer2.Text - VV111
                CurveFiww.WriteLine("value of HR2 {0}", vbTab & StartReference3 & vbTab & vbTab & -VV22.ToString("0.00"))
                StartReference3 = StartReference3 + cbtxtVdist.Text
                If StartReference3 > Transition22 Then
                    VV2 = Transition22
                    ' Here the second half of the average is the falloff term itself, not
                    ' txtHanswer2 minus it. TransvalStop3 is 0, so with K 0.00334, BD 15 and CD 5
                    ' that term is 3.34.
                    Dim VV222 As Decimal = txtKval22.Text * (txtSelbd.Text - TransvalStop3) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval22.Text * (txtSelcd.Text - TransvalStop3) ^ 3
                    Dim VV2222 As Decimal = (VV22 + VV222) / 2
                    CurveFiww.WriteLine("value of HR2 {0}", vbTab & VV2 & vbTab & vbTab & -VV2222.ToString("0.00"))
                End If
            End While


            '************************************************END FF1 *********************************************
            StartReference3 = StartReference3 - cbtxtVdist.Text
            ' The W2 walk writes minus the falloff term itself, which shrinks toward 0 as
            ' TransCount reaches BD. The clamped last row writes the zeroed term. The first row
            ' carries minus the TransCount-0 value, for example −3.34 with the numbers above.
            While StartReference3 < TransstopPoint3
                If StartReference3 <= TransstopPoint3 Then
                    If TransCount3 <= txtSelcd.Text Then
                        FSSS11 = txtKval22.Text * (txtSelbd.Text - TransCount3) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval22.Text * (txtSelcd.Text - TransCount3) ^ 3
                        FSSS111 = (txtHanswer2.Text - FSSS11)
                    End If
                    StartReference3 = StartReference3 + cbtxtVdist.Text
                    TransCount3 = TransCount3 + cbtxtVdist.Text
                    If StartReference3 > TransstopPoint3 Then
                        StartReference3 = TransstopPoint3
                        FSSS11 = 0
                        CurveFiww.WriteLine("value of Hw2 {0}", vbTab & StartReference3 & vbTab & vbTab & -FSSS11.ToString("0.00"))
                        Exit While
                    Else
                        CurveFiww.WriteLine("value of Hw2 {0}", vbTab & StartReference3 & vbTab & vbTab & -FSSS11.ToString("0.00"))
                        If TransCount3 > txtSelcd.Text And TransCount3 <= txtSelbd.Text Then
                            FSSS11 = txtKval22.Text * (txtSelbd.Text - TransCount3) ^ 3 / txtSelbd.Text * txtSelcd.Text
                        End If
                    End If
                End If
            End While

            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try


        'Close the files
        CurveFiww.Close()

        'Read the data into textbox 
        pathr = "C:\Tempp\\ReverseCurveVersine.txt"
        ' The report is read back whole from the same path. TextBox1 therefore shows exactly what
        ' the sections wrote, including any partial table from a section that failed.
        If File.Exists(pathr) Then

            Dim CurveReadd As New StreamReader(pathr)
            TextBox1.Text = CurveReadd.ReadToEnd
            CurveReadd.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If

        '****************************CHART CONTROL SHOT****************************
        Chart1.Series("Versine").Points.Clear()

        ' Chart1 repeats section 1's walk step for step. Each row becomes a point, with the
        ' distance as X and the formatted value text as Y.
        Try
            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference As Decimal = txtSelbc.Text
            Dim Val As Decimal = txtSelbd.Text
            Dim Transition11 As Decimal = txtTran11.Text
            Dim TransstopPoint As Decimal = Transition11 + Val
            Dim StartReference As Decimal = 0
            Dim SV1 As Decimal = 0
            Dim SV2 As Decimal = 0
            Dim k As Decimal = 0
            Dim TransCount As Decimal = 0
            Dim Transval As Decimal
            Dim SV11 As Decimal
            Dim SV111 As Decimal
            Dim SV22 As Decimal
            Dim SV222 As Decimal
            Dim SV2222 As Decimal
            Dim SSS11 As Decimal
            Dim SSS2222 As Decimal

            While StartReference <= txtSelcd.Text
                Transval = txtKval11.Text * StartReference ^ 3 / txtSelbd.Text * txtSelbc.Text
                Chart1.Series("Versine").Points.AddXY(StartReference, Transval.ToString("0.00"))
                StartReference = StartReference + cbtxtVdist.Text
            End While

            While StartReference > txtSelcd.Text And StartReference <= txtSelbd.Text

                Transval = txtKval11.Text * StartReference ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval11.Text * (StartReference - txtSelcd.Text) ^ 3
                Chart1.Series("Versine").Points.AddXY(StartReference, Transval.ToString("0.00"))
                StartReference = StartReference + cbtxtVdist.Text
                ' The extra BD point uses the same shortfall test as the report, so Chart1 has a
                ' point at BD exactly when section 1 has a row there.
                If StartReference > txtSelbd.Text And StartReference - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    SV1 = txtSelbd.Text
                    SV11 = txtKval11.Text * SV1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval11.Text * (SV1 - txtSelcd.Text) ^ 3
                    Chart1.Series("Versine").Points.AddXY(SV1, SV11.ToString("0.00"))
                End If
            End While

            ' The linear points build on the last regular Transval, as in the report, and the
            ' closing point at the transition length appears only on an overstep.
            While StartReference > txtSelbd.Text And StartReference < Transition11
                k = k + 1
                SV111 = Transval + cbtxtVdist.Text * k * txtHv11.Text
                Chart1.Series("Versine").Points.AddXY(StartReference, SV111.ToString("0.00"))

                StartReference = StartReference + cbtxtVdist.Text

                If StartReference > Transition11 Then
                    SV2 = Transition11
                    SV22 = txtKval11.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval11.Text * (txtSelcd.Text - TransCount) ^ 3
                    SV222 = (txtHanswer1.Text - SV22)
                    SV2222 = (SV111 + SV222) / 2
                    Chart1.Series("Versine").Points.AddXY(SV2, SV2222.ToString("0.00"))
                End If
            End While
            '*************************************************Transistion 1 end******************
            StartReference = StartReference - cbtxtVdist.Text

            ' The Y1 points follow the report's TransCount scheme. An overstep clamps the last
            ' point onto T11 plus BD with the full txtHanswer1 value.
            While StartReference < TransstopPoint
                If StartReference <= TransstopPoint Then
                    If TransCount <= txtSelcd.Text Then
                        SSS11 = txtKval11.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval11.Text * (txtSelcd.Text - TransCount) ^ 3
                        SSS2222 = (txtHanswer1.Text - SSS11)
                    End If
                    StartReference = StartReference + cbtxtVdist.Text
                    TransCount = TransCount + cbtxtVdist.Text

                    If StartReference > TransstopPoint Then
                        StartReference = TransstopPoint
                        SSS2222 = txtHanswer1.Text
                        SSS11 = 0
                        Chart1.Series("Versine").Points.AddXY(StartReference, SSS2222.ToString("0.00"))
                        Exit While
                    Else
                        Chart1.Series("Versine").Points.AddXY(StartReference, SSS2222.ToString("0.00"))
                        If TransCount > txtSelcd.Text And TransCount <= txtSelbd.Text Then
                            SSS11 = txtKval11.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text
                            SSS2222 = txtHanswer1.Text - SSS11
                        End If
                    End If
                End If
            End While

            Console.ReadLine()
        Catch ex As Exception
            ' A failure shows a message and leaves on the chart whatever points were added before
            ' it. The later chart blocks still run.
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try

        '******************************************Transition 2 loop**************************************
        Chart2.Series("Versine").Points.Clear()
        ' Chart2 repeats section 2's walk, so its points fall from txtHanswer1 as in the CT1
        ' table.
        Try


            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference1 As Decimal = txtSelbc.Text
            Dim Val1 As Decimal = txtSelbd.Text
            Dim Transition12 As Decimal = txtTran12.Text
            Dim TransstopPoint1 As Decimal = Transition12 + Val1
            Dim StartReference1 As Decimal = 0
            Dim VV1 As Decimal = 0
            Dim VV2 As Decimal = 0
            Dim k1 As Decimal = 0
            Dim TransCount1 As Decimal = 0
            Dim TransvalStop1 As Decimal = 0
            Dim Transval1 As Decimal
            Dim VV11 As Decimal
            Dim VV111 As Decimal
            Dim VV22 As Decimal
            Dim VV23 As Decimal
            Dim VV222 As Decimal
            Dim VV2222 As Decimal
            Dim TSSS11 As Decimal
            Dim TSSS111 As Decimal

            While StartReference1 <= txtSelcd.Text
                Transval1 = txtKval12.Text * StartReference1 ^ 3 / txtSelbd.Text * txtSelbc.Text
                VV22 = txtHanswer1.Text - Transval1
                Chart2.Series("Versine").Points.AddXY(StartReference1, VV22.ToString("0.00"))
                StartReference1 = StartReference1 + cbtxtVdist.Text
            End While


            ' As in the report, BD is excluded here. When a step lands exactly on BD, the first
            ' linear point takes that position.
            While StartReference1 > txtSelcd.Text And StartReference1 < txtSelbd.Text

                Transval1 = txtKval12.Text * StartReference1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (StartReference1 - txtSelcd.Text) ^ 3
                VV22 = txtHanswer1.Text - Transval1
                Chart2.Series("Versine").Points.AddXY(StartReference1, VV22.ToString("0.00"))

                StartReference1 = StartReference1 + cbtxtVdist.Text
                If StartReference1 > txtSelbd.Text Then
                    VV1 = txtSelbd.Text
                    VV11 = txtKval12.Text * VV1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (VV1 - txtSelcd.Text) ^ 3
                    VV22 = txtHanswer1.Text - VV11
                    Chart2.Series("Versine").Points.AddXY(VV1, VV22.ToString("0.00"))
                End If
            End While

            While StartReference1 >= txtSelbd.Text And StartReference1 < Transition12
                k1 = k1 + 1
                VV111 = Transval1 + cbtxtVdist.Text * k1 * txtHv12.Text
                VV23 = txtHanswer1.Text - VV111
                Chart2.Series("Versine").Points.AddXY(StartReference1, VV23.ToString("0.00"))
                StartReference1 = StartReference1 + cbtxtVdist.Text
                If StartReference1 > Transition12 Then
                    VV2 = Transition12
                    TSSS11 = txtKval12.Text * (txtSelbd.Text - TransCount1) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransCount1) ^ 3
                    VV222 = txtKval21.Text * TransvalStop1 ^ 3 / txtSelbd.Text * txtSelbc.Text
                    VV2222 = (TSSS11 - VV222)
                    Chart2.Series("Versine").Points.AddXY(VV2, VV2222.ToString("0.00"))
                End If
            End While

            StartReference1 = StartReference1 - cbtxtVdist.Text
            While StartReference1 < TransstopPoint1
                If StartReference1 <= TransstopPoint1 Then
                    If TransCount1 <= txtSelcd.Text Then
                        TSSS11 = txtKval12.Text * (txtSelbd.Text - TransCount1) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransCount1) ^ 3
                        TSSS111 = (txtHanswer1.Text - TSSS11)
                    End If
                    StartReference1 = StartReference1 + cbtxtVdist.Text
                    TransCount1 = TransCount1 + cbtxtVdist.Text
                    If StartReference1 > TransstopPoint1 Then
                        StartReference1 = TransstopPoint1
                        TSSS11 = 0
                        Exit While
                    Else
                        If TransCount1 > txtSelcd.Text And TransCount1 <= txtSelbd.Text Then
                            TSSS11 = txtKval12.Text * (txtSelbd.Text - TransCount1) ^ 3 / txtSelbd.Text * txtSelcd.Text
                        End If
                    End If
                End If
            End While
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try


        '******************************************************Transition Retun start point 2 *********************************
        Chart3.Series("Versine").Points.Clear()
        ' Chart3 repeats section 3. The three opening loops again only position StartReference12,
        ' and the points come from the OO', P2 and Y2 walks.
        Try


            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference2 As Decimal = txtSelbc.Text
            Dim Val2 As Decimal = txtSelbd.Text
            Dim Transition21 As Decimal = txtTran21.Text
            Dim TransstopPoint2 As Decimal = Transition21 + Val2
            Dim StartReference2 As Decimal = 0
            Dim SV21 As Decimal = 0
            Dim VV2 As Decimal = 0
            Dim k2 As Decimal = 0
            Dim TransCount2 As Decimal = 0
            Dim Transval21 As Decimal
            Dim SV211 As Decimal
            Dim VV111 As Decimal
            Dim VV22 As Decimal
            Dim VV222 As Decimal
            Dim VV2222 As Decimal
            Dim TTSS11 As Decimal
            Dim TTSS2222 As Decimal

            Dim Transition12 As Decimal = txtTran12.Text
            Dim TransstopPoint12 As Decimal = Transition12 + Val2
            Dim StartReference12 As Decimal = 0
            Dim WW1 As Decimal = 0
            Dim k12 As Decimal = 0
            Dim TransCount12 As Decimal = 0
            Dim TransvalStop12 As Decimal = 0
            Dim Transval12 As Decimal
            Dim WW2 As Decimal
            Dim WW11 As Decimal
            Dim WW111 As Decimal
            Dim TTSS111 As Decimal
            Dim TTSS222 As Decimal
            Dim TTSS22222 As Decimal
            Dim TTSS22223 As Decimal

            While StartReference12 <= txtSelcd.Text
                Transval12 = txtKval12.Text * StartReference12 ^ 3 / txtSelbd.Text * txtSelbc.Text
                WW2 = txtHanswer2.Text - Transval12
                StartReference12 = StartReference12 + cbtxtVdist.Text
            End While


            While StartReference12 > txtSelcd.Text And StartReference12 < txtSelbd.Text

                Transval12 = txtKval12.Text * StartReference12 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (StartReference12 - txtSelcd.Text) ^ 3
                WW2 = txtHanswer2.Text - Transval12
                StartReference12 = StartReference12 + cbtxtVdist.Text
                If StartReference12 > txtSelbd.Text Then
                    WW1 = txtSelbd.Text
                    WW11 = txtKval12.Text * WW1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval12.Text * (WW1 - txtSelcd.Text) ^ 3
                    WW2 = txtHanswer2.Text - WW11
                End If
            End While

            While StartReference12 >= txtSelbd.Text And StartReference12 < Transition12
                k12 = k12 + 1
                WW111 = Transval12 + cbtxtVdist.Text * k12 * txtHv12.Text
                Dim WW22 As Decimal = txtHanswer2.Text - WW111
                StartReference12 = StartReference12 + cbtxtVdist.Text
                If StartReference12 > Transition12 Then
                    Dim WW222 As Decimal = txtKval12.Text * (txtSelbd.Text - TransvalStop12) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransvalStop12) ^ 3
                    Dim W222 As Decimal = (WW22 + WW222) / 2
                End If
            End While

            StartReference12 = StartReference12 - cbtxtVdist.Text

            '******************************************Transition 2 start point********************************
            While StartReference12 < TransstopPoint12
                If StartReference12 <= TransstopPoint12 Then
                    ' The OO' points use the same unsigned difference of the transition 12 falloff
                    ' and the transition 21 rise as the report rows.
                    If TransCount12 <= txtSelcd.Text And StartReference2 <= txtSelcd.Text Then
                        TTSS111 = txtKval12.Text * (txtSelbd.Text - TransCount12) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval12.Text * (txtSelcd.Text - TransCount12) ^ 3
                        Transval21 = txtKval21.Text * StartReference2 ^ 3 / txtSelbd.Text * txtSelbc.Text
                        TTSS22222 = TTSS111 - Transval21
                        Chart3.Series("Versine").Points.AddXY(StartReference2, TTSS22222.ToString("0.00"))
                        StartReference2 = StartReference2 + cbtxtVdist.Text
                        TTSS222 = txtHanswer2.Text - TTSS111
                    End If
                    StartReference12 = StartReference12 + cbtxtVdist.Text
                    TransCount12 = TransCount12 + cbtxtVdist.Text

                    If StartReference12 > TransstopPoint12 Then
                        StartReference12 = TransstopPoint12
                        TTSS111 = 0
                        Exit While
                    Else
                        While StartReference2 > txtSelcd.Text And StartReference2 <= txtSelbd.Text
                            Transval21 = txtKval21.Text * StartReference2 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval21.Text * (StartReference2 - txtSelcd.Text) ^ 3
                            TTSS111 = txtKval12.Text * (txtSelbd.Text - TransCount12) ^ 3 / txtSelbd.Text * txtSelcd.Text
                            TTSS22223 = TTSS111 - Transval21
                            Chart3.Series("Versine").Points.AddXY(StartReference2, TTSS22223.ToString("0.00"))
                            StartReference2 = StartReference2 + cbtxtVdist.Text
                            TransCount12 = TransCount12 + cbtxtVdist.Text
                            If StartReference2 > txtSelbd.Text And StartReference2 - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                                SV21 = txtSelbd.Text
                                SV211 = txtKval21.Text * (SV21 - txtSelcd.Text) ^ 3 - txtKval21.Text * SV21 ^ 3 / txtSelbd.Text * txtSelbc.Text
                                Chart3.Series("Versine").Points.AddXY(SV21, SV211.ToString("0.00"))
                            End If
                        End While
                    End If
                End If
            End While

            ' CStr turns the negated number back into text, so the Y value passed is the negated
            ' value in default number format.
            While StartReference2 > txtSelbd.Text And StartReference2 < Transition21
                k2 = k2 + 1
                VV111 = Transval21 + cbtxtVdist.Text * k2 * txtHv21.Text
                Chart3.Series("Versine").Points.AddXY(StartReference2, CStr(-VV111.ToString("0.00")))
                StartReference2 = StartReference2 + cbtxtVdist.Text
                If StartReference2 > Transition21 Then
                    VV2 = Transition21
                    VV22 = txtKval21.Text * (txtSelbd.Text - TransCount2) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval21.Text * (txtSelcd.Text - TransCount2) ^ 3
                    VV222 = txtHanswer2.Text - VV22
                    VV2222 = (VV111 + VV222) / 2
                    Chart3.Series("Versine").Points.AddXY(VV2, CStr(-VV2222.ToString("0.00")))
                End If
            End While

            StartReference2 = StartReference2 - cbtxtVdist.Text
            While StartReference2 < TransstopPoint2
                If StartReference2 <= TransstopPoint2 Then
                    If TransCount2 <= txtSelcd.Text Then
                        TTSS11 = txtKval21.Text * (txtSelbd.Text - TransCount2) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval21.Text * (txtSelcd.Text - TransCount2) ^ 3
                        TTSS2222 = txtHanswer2.Text - TTSS11
                    End If
                    StartReference2 = StartReference2 + cbtxtVdist.Text
                    TransCount2 = TransCount2 + cbtxtVdist.Text
                    If StartReference2 > TransstopPoint2 Then
                        StartReference2 = TransstopPoint2
                        TTSS2222 = txtHanswer2.Text
                        TTSS11 = 0
                        Chart3.Series("Versine").Points.AddXY(StartReference2, CStr(-TTSS2222.ToString("0.00")))
                        Exit While
                    Else
                        Chart3.Series("Versine").Points.AddXY(StartReference2, CStr(-TTSS2222.ToString("0.00")))
                        If TransCount2 > txtSelcd.Text And TransCount2 <= txtSelbd.Text Then
                            TTSS11 = txtKval21.Text * (txtSelbd.Text - TransCount2) ^ 3 / txtSelbd.Text * txtSelcd.Text
                            TTSS2222 = txtHanswer2.Text - TTSS11
                        End If
                    End If
                End If
            End While

            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try

        ' Each chart is cleared just before its own block. A block that fails leaves only the
        ' points it added before the error.
        Chart4.Series("Versine").Points.Clear()
        '****************************************CCT2 loop*****************************************
        Try

            ' Chart4 repeats section 4 with renamed locals, and its points are negated as in the
            ' report.
            Dim Vdist As Decimal = cbtxtVdist.Text
            Dim Vreference4 As Decimal = txtSelbc.Text
            Dim Val4 As Decimal = txtSelbd.Text
            Dim Transition4 As Decimal = txtTran22.Text
            Dim TransstopPoint4 As Decimal = Transition4 + Val4
            Dim StartRef As Decimal = 0
            Dim S1 As Decimal = 0
            Dim S2 As Decimal = 0
            Dim k As Decimal = 0
            Dim TransCount As Decimal = 0
            Dim TransvalStop As Decimal = 0
            Dim Transval1 As Decimal
            Dim S11 As Decimal
            Dim SV11 As Decimal
            Dim SV22 As Decimal
            Dim S111 As Decimal
            Dim V12 As Decimal
            While StartRef <= txtSelcd.Text
                Transval1 = txtKval22.Text * StartRef ^ 3 / txtSelbd.Text * txtSelbc.Text
                V12 = txtHanswer2.Text - Transval1
                Chart4.Series("Versine").Points.AddXY(StartRef, CStr(-V12.ToString("0.00")))
                StartRef = StartRef + cbtxtVdist.Text
            End While

            While StartRef > txtSelcd.Text And StartRef < txtSelbd.Text

                Transval1 = txtKval22.Text * StartRef ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval22.Text * (StartRef - txtSelcd.Text) ^ 3
                V12 = txtHanswer2.Text - Transval1
                Chart4.Series("Versine").Points.AddXY(StartRef, CStr(-V12.ToString("0.00")))
                StartRef = StartRef + cbtxtVdist.Text
                If StartRef > txtSelbd.Text Then
                    S1 = txtSelbd.Text
                    S11 = txtKval22.Text * S1 ^ 3 / txtSelbd.Text * txtSelbc.Text - txtKval22.Text * (S1 - txtSelcd.Text) ^ 3
                    V12 = txtHanswer2.Text - S11
                    Chart4.Series("Versine").Points.AddXY(S1, CStr(-V12.ToString("0.00")))
                End If

            End While

            ' The closing point at transition 22 averages the last linear value with the
            ' TransvalStop-0 falloff term itself, matching section 4's closing row.
            While StartRef >= txtSelbd.Text And StartRef < Transition4
                k = k + 1
                SV11 = Transval1 + cbtxtVdist.Text * k * txtHv22.Text
                Dim V13 As Decimal = txtHanswer2.Text - SV11
                Chart4.Series("Versine").Points.AddXY(StartRef, CStr(-V13.ToString("0.00")))
                StartRef = StartRef + cbtxtVdist.Text
                If StartRef > Transition4 Then
                    S2 = Transition4
                    SV22 = txtKval22.Text * (txtSelbd.Text - TransvalStop) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval22.Text * (txtSelcd.Text - TransvalStop) ^ 3
                    Dim V14 As Decimal = (V13 + SV22) / 2
                    Chart4.Series("Versine").Points.AddXY(S2, CStr(-V14.ToString("0.00")))
                End If
            End While

            '***********************************************Second loop*****************************
            StartRef = StartRef - cbtxtVdist.Text
            ' The W2 points are minus the falloff term. Its first value comes from TransCount 0,
            ' and it is zeroed when the step is clamped onto the stop point.
            While StartRef < TransstopPoint4
                If StartRef <= TransstopPoint4 Then
                    If TransCount <= txtSelcd.Text Then
                        S111 = txtKval22.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text - txtKval22.Text * (txtSelcd.Text - TransCount) ^ 3
                        Dim U111 As Decimal = txtHanswer2.Text - S111
                    End If
                    StartRef = StartRef + cbtxtVdist.Text
                    TransCount = TransCount + cbtxtVdist.Text
                    If StartRef > TransstopPoint4 Then
                        StartRef = TransstopPoint4
                        S111 = 0
                        Chart4.Series("Versine").Points.AddXY(StartRef, CStr(-S111.ToString("0.00")))
                        Exit While
                    Else
                        Chart4.Series("Versine").Points.AddXY(StartRef, CStr(-S111.ToString("0.00")))
                        If TransCount > txtSelcd.Text And TransCount <= txtSelbd.Text Then
                            S111 = txtKval22.Text * (txtSelbd.Text - TransCount) ^ 3 / txtSelbd.Text * txtSelcd.Text
                        End If
                    End If
                End If
            End While
            Console.ReadLine()
        Catch ex As Exception
            ' This is the last block. After its message the click ends, with the report already
            ' saved and shown and the other charts filled.
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try

    End Sub

End Class
