' Turns the form's chord and curve inputs into offset tables for two adjoining curves, each with a
' transition at both ends, and shows the results as a text report and four charts, with the second
' curve given opposite sign. The single click handler first fills the selected chord and span
' boxes (txtSel*) from a preset machine or from typed new-machine values. It then validates radii,
' transition lengths, step and chord choice, and writes H1, H2 and the per-metre rates back into
' text boxes. The later stages read those boxes back, so the calculation must finish in the same
' click before anything else is built. The report is written in four sections to a fixed text file
' and loaded into TextBox1. The same walks are then replayed to fill the Versine series of Chart1
' to Chart4.
Partial Public Class NewRCurve3Pt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a strict order: pick chord lengths, validate the curve inputs, compute H1, H2 and
    ''' the rates, then build the report and the charts. The first Try holds every check and returns
    ''' on the first one that fails, each with its own message box, so a later field is never
    ''' reported while an earlier one is wrong. Only the report and chart stages sit outside that
    ''' Try, and they rely on the text boxes filled inside it.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        Try

            ' SelectedIndex is -1 when nothing is picked in cbTes1. Indexes 0, 1 and 2 select the
            ' preset chord sets read from the txtCsm, txtDuo and txtUni boxes. Any higher index
            ' falls to the new-machine branch, which has its own checks.
            If cbTes1.SelectedIndex = -1 Then

                MessageBox.Show("Please Select Machine Type", "Error")

                Return

            ElseIf cbTes1.SelectedIndex = 0 Then

                ' The preset boxes are not checked for emptiness. Empty or non-numeric text fails
                ' in the implicit conversion to Decimal and lands in the general handler, so
                ' nothing below runs.
                Dim CSMAB As Decimal = txtCsmab.Text
                Dim CSMBC As Decimal = txtCsmbc.Text
                Dim CSMCD As Decimal = txtCsmcd.Text

                ' The raw text is copied, not the converted value, so the selected AB, BC and CD
                ' boxes keep whatever formatting the preset boxes hold. The derived spans below
                ' are written from Decimals.
                txtSelab.Text = txtCsmab.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text

                ' Three spans are derived from the chord pieces: the full length AB+BC+CD, the
                ' front part AB+BC and the rear part BC+CD. With AB = 3, BC = 6 and CD = 4 they
                ' come to 13, 9 and 10. The local called BD holds the full length and the one
                ' called AD holds BC+CD.
                Dim BD As Decimal = CSMAB + CSMBC + CSMCD
                Dim AC As Decimal = CSMAB + CSMBC
                Dim AD As Decimal = CSMBC + CSMCD

                ' txtSelad gets the full length, txtSelac the front part and txtSelbd the rear
                ' part. Later code divides by txtSelbd (BC chord) or by txtSelad (AC chord), so
                ' these boxes must hold non-zero spans. Preset spans keep the Decimal's own
                ' formatting, while the new-machine branch forces two decimals.
                txtSelad.Text = BD
                txtSelac.Text = AC
                txtSelbd.Text = AD

            ElseIf cbTes1.SelectedIndex = 1 Then

                ' Second preset set, with the same arithmetic and box filling as the first; only
                ' the source boxes differ. A change to the span rules has to be made in all three
                ' preset branches and in the new-machine branch.
                Dim DUOAB As Decimal = txtDuoab.Text
                Dim DUOBC As Decimal = txtDuobc.Text
                Dim DUOCD As Decimal = txtDuocd.Text

                txtSelab.Text = txtDuoab.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text

                ' Same three spans. The lower-case bd local holds the full length AB+BC+CD, which
                ' goes to txtSelad.
                Dim bd As Decimal = DUOAB + DUOBC + DUOCD
                Dim AC As Decimal = DUOAB + DUOBC
                Dim AD As Decimal = DUOBC + DUOCD

                txtSelad.Text = bd
                txtSelac.Text = AC
                txtSelbd.Text = AD

            ElseIf cbTes1.SelectedIndex = 2 Then

                ' Third preset set, handled exactly like the first two.
                Dim UNIAB As Decimal = txtUniab.Text
                Dim UNIBC As Decimal = txtUnibc.Text
                Dim UNICD As Decimal = txtUnicd.Text

                txtSelab.Text = txtUniab.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text

                Dim BD As Decimal = UNIAB + UNIBC + UNICD
                Dim AC As Decimal = UNIAB + UNIBC
                Dim AD As Decimal = UNIBC + UNICD

                txtSelad.Text = BD
                txtSelac.Text = AC
                txtSelbd.Text = AD

            Else

                ' Any index above 2 means typed values for a new machine. Unlike the presets, each
                ' piece is first checked for empty text, so the user gets a message naming the
                ' missing value. Non-numeric text still ends in the general handler once it is
                ' converted.
                If txtNewab.Text = "" Then
                    MessageBox.Show("Please enter Value of AB of New Machine", "Error")
                    Return
                End If

                If txtNewbc.Text = "" Then
                    MessageBox.Show("Please enter Value of BC of New Machine", "Error")
                    Return
                End If

                If txtNewcd.Text = "" Then
                    MessageBox.Show("Please enter Value of CD of New Machine", "Error")
                    Return
                End If

                ' The three pieces together may not exceed 25: 3 + 6 + 4 = 13 passes and 10 + 10 +
                ' 6 = 26 is rejected. A total of exactly 25 is accepted, because only a strict
                ' greater-than fails. All three texts are converted here, so a non-numeric entry
                ' fails at this test.
                If (CDec(txtNewab.Text) + CDec(txtNewbc.Text) + CDec(txtNewcd.Text) > 25) Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Return
                End If
                Dim NEWAB As Decimal = txtNewab.Text
                Dim NEWBC As Decimal = txtNewbc.Text
                Dim NEWCD As Decimal = txtNewcd.Text

                txtSelab.Text = txtNewab.Text
                txtSelbc.Text = txtNewbc.Text
                txtSelcd.Text = txtNewcd.Text

                ' NEWBD is the full length, NEWAC the front part and NEWCE the rear part BC+CD,
                ' matching what the preset branches produce.
                Dim NEWBD As Decimal = NEWAB + NEWBC + NEWCD
                Dim NEWAC As Decimal = NEWAB + NEWBC
                Dim NEWCE As Decimal = NEWBC + NEWCD

                ' New-machine spans are echoed into both the txtNew result boxes and the txtSel
                ' boxes, formatted to two decimals. With 3, 6 and 4 the selected spans read 13.00,
                ' 9.00 and 10.00. Later stages parse these texts back, so the text must stay
                ' numeric.
                txtNewad.Text = NEWBD.ToString("0.00")
                txtSelad.Text = NEWBD.ToString("0.00")
                txtNewac.Text = NEWAC.ToString("0.00")
                txtSelac.Text = NEWAC.ToString("0.00")
                txtNewbd.Text = NEWCE.ToString("0.00")
                txtSelbd.Text = NEWCE.ToString("0.00")

            End If

            ' The machine's display text is kept in txtSelmc and is later written as the first
            ' line of the report.
            txtSelmc.Text = cbTes1.SelectedItem

            ' Radii are only checked for being present. A zero radius passes here; it then makes
            ' the Double expression for H infinite, its conversion to Decimal fails, and the click
            ' ends in the general handler.
            If txtRadias1.Text = "" Then
                MessageBox.Show("Please Enter Radias1 Value", "Error")
                Return
            End If
            ' The radius is converted as soon as it is present, so a non-numeric radius ends the
            ' click in the general handler before the transition lengths are looked at.
            Dim Radias1 As Decimal = txtRadias1.Text

            If txtTran11.Text = "" Then
                MessageBox.Show("Please Enter Transition Length L11 Value", "Error")
                Return
            End If

            ' Transition lengths must lie in the closed range 25 to 200: 24.9 and 200.5 are
            ' rejected, while 25 and 200 pass. Or evaluates both sides, so the text is converted
            ' twice. Emptiness was ruled out just above, so the conversion cannot fail on an empty
            ' box.
            If (CDec(txtTran11.Text) < 25 Or CDec(txtTran11.Text) > 200) Then
                MessageBox.Show("Value of Transition 11 Should be Between 25 to 200", "Error")
                Return
            End If

            If txtTran12.Text = "" Then
                MessageBox.Show("Please Enter Transition Length L12 Value", "Error")
                Return
            End If
            ' Same closed 25 to 200 range for L12. The checks run in the order L11, L12, L21, L22,
            ' so the first offending box is the one named.
            If (CDec(txtTran12.Text) < 25 Or CDec(txtTran12.Text) > 200) Then
                MessageBox.Show("Value of Transition 12 Should be Between 25 to 200", "Error")
                Return
            End If

            If txtRadias2.Text = "" Then
                MessageBox.Show("Please Enter Radias2 Value", "Error")
                Return
            End If
            ' Second radius, converted as soon as it is accepted, with the same present-only check
            ' as the first.
            Dim Radias2 As Decimal = txtRadias2.Text

            If txtTran21.Text = "" Then
                MessageBox.Show("Please Enter Transition Length L21 Value", "Error")
                Return
            End If
            ' L21 range check, with the same bounds.
            If (CDec(txtTran21.Text) < 25 Or CDec(txtTran21.Text) > 200) Then
                MessageBox.Show("Value of Transition 21 Should be Between 25 to 200", "Error")
                Return
            End If

            If txtTran22.Text = "" Then
                MessageBox.Show("Please Enter Transition Length L22 Value", "Error")
                Return
            End If

            ' L22 range check, with the same bounds. Past this point all six curve inputs are
            ' present and every transition length is at least 25, which keeps the rate divisions
            ' below away from zero.
            If (CDec(txtTran22.Text) < 25 Or CDec(txtTran22.Text) > 200) Then
                MessageBox.Show("Value of Transition 22 Should be Between 25 to 200", "Error")
                Return
            End If

            ' The chosen distance interval is the step of every walk in the report and the charts.
            ' Its text is read and converted again on each step rather than stored once.
            If cbtxtVdist.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Distance Interval ", "Error")
                Return
            End If

            ' Index 0 of the chord choice means the BC chord and any other index the AC chord. The
            ' choice picks the H formula here and also which span boxes the whole report and chart
            ' stage reads.
            If cbChodSel.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Chord Points", "Error")
                Return
            End If

            If cbChodSel.SelectedIndex = 0 Then

                ' H1 in mm is BC times CD over twice R1, times 1000. With BC = 6, CD = 4 and R1 =
                ' 500 it is 24 / 1000 * 1000 = 24. The product is taken in Double and stored as
                ' Decimal. txtHanswer1 keeps five decimals because later stages parse it back as
                ' the top value of curve 1.
                Dim H As Decimal = CDbl(txtSelbc.Text) * CDbl(txtSelcd.Text) / (2 * CDbl(txtRadias1.Text)) * 1000
                txtHanswer1.Text = H.ToString("0.00000")

                Dim TRAN11 As Decimal = txtTran11.Text
                Dim TRAN12 As Decimal = txtTran12.Text

                ' Per-metre rates spread H evenly over each transition length, e.g. 24 / 50 = 0.48
                ' for L11 = 50. Stored in txtHv11 and txtHv12, they are the slopes of the straight
                ' ramps the report draws between the cubic parts.
                Dim HV11 As Decimal = H / TRAN11
                Dim HV12 As Decimal = H / TRAN12
                txtHv11.Text = HV11.ToString("0.00000")
                txtHv12.Text = HV12.ToString("0.00000")

                Dim HV111 As Decimal = CDec(167 / (CDbl(txtRadias1.Text) * TRAN11))
                Dim HV112 As Decimal = CDec(167 / (CDbl(txtRadias1.Text) * TRAN12))
                Dim HV11N As Decimal = HV111.ToString("0.00000")
                Dim HV12N As Decimal = HV112.ToString("0.00000")

                ' H2 uses the same BC and CD with R2. With R2 = 400 the example gives 24 / 800 *
                ' 1000 = 30.
                Dim H2 As Decimal = CDbl(txtSelbc.Text) * CDbl(txtSelcd.Text) / (2 * CDbl(txtRadias2.Text)) * 1000
                txtHanswer2.Text = H2.ToString("0.00000")

                Dim TRAN21 As Decimal = txtTran21.Text
                Dim TRAN22 As Decimal = txtTran22.Text

                ' Rates for the second curve, e.g. 30 / 40 = 0.75 for L21 = 40. They feed the P2
                ' and R2 ramps through txtHv21 and txtHv22.
                Dim HV21 As Decimal = H2 / TRAN21
                Dim HV22 As Decimal = H2 / TRAN22
                txtHv21.Text = HV21.ToString("0.00000")
                txtHv22.Text = HV22.ToString("0.00000")

                Dim HV211 As Decimal = CDec(167 / (CDbl(txtRadias2.Text) * TRAN21))
                Dim HV212 As Decimal = CDec(167 / (CDbl(txtRadias2.Text) * TRAN22))
                Dim HV21N As Decimal = HV211.ToString("0.00000")
                Dim HV22N As Decimal = HV212.ToString("0.00000")

                ' The formula texts are shown beside the results, so the user can see which chord
                ' produced H.
                txtHformula1.Text = "H1 = ((BC*CD)/(2*R1))*1000 in mm"
                txtHformula2.Text = "H2 = ((BC*CD)/(2*R2))*1000 in mm"

            Else
                ' AC chord: the front span AB+BC replaces BC. With AB = 3, BC = 6, CD = 4 and R1 =
                ' 500 this gives 9 * 4 / 1000 * 1000 = 36, and the rates then become 36 / L.
                Dim H As Decimal = CDbl(txtSelac.Text) * CDbl(txtSelcd.Text) / (2 * CDbl(txtRadias1.Text)) * 1000
                txtHanswer1.Text = H.ToString("0.00000")

                Dim TRAN11 As Decimal = txtTran11.Text
                Dim TRAN12 As Decimal = txtTran12.Text

                Dim HV11 As Decimal = H / TRAN11
                Dim HV12 As Decimal = H / TRAN12
                txtHv11.Text = HV11.ToString("0.00000")
                txtHv12.Text = HV12.ToString("0.00000")

                Dim HV111 As Decimal = CDec(167 / (CDbl(txtRadias1.Text) * TRAN11))
                Dim HV112 As Decimal = CDec(167 / (CDbl(txtRadias1.Text) * TRAN12))
                Dim HV11N As Decimal = HV111.ToString("0.00000")
                Dim HV12N As Decimal = HV112.ToString("0.00000")

                Dim H2 As Decimal = CDbl(txtSelac.Text) * CDbl(txtSelcd.Text) / (2 * CDbl(txtRadias2.Text)) * 1000
                txtHanswer2.Text = H2.ToString("0.00000")

                Dim TRAN21 As Decimal = txtTran21.Text
                Dim TRAN22 As Decimal = txtTran22.Text

                Dim HV21 As Decimal = H2 / TRAN21
                Dim HV22 As Decimal = H2 / TRAN22
                txtHv21.Text = HV21.ToString("0.00000")
                txtHv22.Text = HV22.ToString("0.00000")

                Dim HV211 As Decimal = CDec(167 / (CDbl(txtRadias2.Text) * TRAN21))
                Dim HV212 As Decimal = CDec(167 / (CDbl(txtRadias2.Text) * TRAN22))
                Dim HV21N As Decimal = HV211.ToString("0.00000")
                Dim HV22N As Decimal = HV212.ToString("0.00000")

                ' Formula texts for the AC case, naming AC in place of BC.
                txtHformula1.Text = "H1 = ((AC*CD)/(2*R1))*1000 in mm"
                txtHformula2.Text = "H2 = ((AC*CD)/(2*R2))*1000 in mm"

            End If

        Catch ex As DivideByZeroException

            ' A Decimal division by zero in the block above is routed here instead of to the
            ' general handler. It also returns, so no report or chart is built for that click.
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Return
        Catch ex As Exception

            ' Any other failure in the block above, such as text that is not a number, shows
            ' this message and leaves the handler, so the report part below does not run.
            MessageBox.Show("An unknown errror occured", "Error")
            Return
        End Try


        ' The report and charts are built by one of two branches, chosen by the chord. The BC
        ' branch uses the rear span txtSelbd as the span and txtSelbc as the multiplier; the AC
        ' branch uses the full length txtSelad and txtSelac. Both read H, the rates, the radii and
        ' the transitions back from the boxes filled above.
        If cbChodSel.SelectedIndex = 0 Then 'BC distance

            Dim FILEWRITER As System.IO.StreamWriter
            ' Each run starts a fresh report: an existing file is deleted, and the writer then
            ' appends to a new, empty file.
            If My.Computer.FileSystem.FileExists("C:\Tempp\\ReverseCurveVersine.txt") Then
                My.Computer.FileSystem.DeleteFile("C:\Tempp\\ReverseCurveVersine.txt")
                FILEWRITER = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine.txt", True)
            Else
                ' When the file is absent, its folder is created first. In both cases the writer
                ' opens in append mode, which on a new file simply starts it empty.
                My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                FILEWRITER = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine.txt", True)
            End If

            ' First section covers curve 1's entry side in three parts: the cubic X1 part up to
            ' the span, a straight P1 ramp up to L11, and the Y1 part that climbs to H1. Each
            ' section has its own Try, so an error shows one message and the next section still
            ' writes to the same open writer.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRAN11 As Decimal = txtTran11.Text
                ' ADD11 is where the Y1 walk stops: L11 plus the span, e.g. 50 + 10 = 60 in the BC
                ' example.
                Dim ADD11 As Decimal = TRAN11 + SELBD
                Dim HX1 As Decimal = txtHanswer1.Text
                Dim HX2 As Decimal = txtHanswer2.Text
                Dim DST1X As Decimal = 0.0
                Dim NOX As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HX11 As Decimal
                Dim HX111 As Decimal
                Dim DST1P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST1Y As Decimal = 0.0
                Dim STNXT1 As Decimal
                Dim STNXT2 As Decimal
                Dim HY11 As Decimal

                Dim MT As String = txtSelmc.Text
                Dim R1 As Decimal = txtRadias1.Text
                Dim R2 As Decimal = txtRadias2.Text
                Dim L12 As Decimal = txtTran12.Text
                Dim L21 As Decimal = txtTran21.Text
                Dim L22 As Decimal = txtTran22.Text

                Dim C11 As Decimal
                Dim C111 As Decimal
                Dim C11N As Decimal
                Dim C12 As Decimal

                ' Each coefficient is 167 over radius times transition length, rounded to five
                ' places by going through text. R1 = 500 and L11 = 50 give exactly 0.00668, while
                ' L11 = 45 gives 0.0074222… which becomes 0.00742. The formulas use the rounded
                ' value, so report figures follow the five-place coefficient.
                C11 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C12 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C11.ToString("0.00000")
                C111 = C12.ToString("0.00000")

                Dim C21 As Decimal
                Dim C221 As Decimal
                Dim C21N As Decimal
                Dim C22 As Decimal

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C221 = C22.ToString("0.00000")

                Dim CSC As String = cbChodSel.Text

                ' The header lines echo the inputs and the H values, tab-separated after an equals
                ' sign. H1 and H2 are rounded again to two decimals here, although their boxes
                ' hold five.
                FILEWRITER.WriteLine("{0}", "Selected Machine =" & vbTab & MT)
                FILEWRITER.WriteLine("{0}", "Transition11(m)  =" & vbTab & TRAN11)
                FILEWRITER.WriteLine("{0}", "Transition12(m)  =" & vbTab & L12)
                FILEWRITER.WriteLine("{0}", "Radias R1   (m)  =" & vbTab & R1)
                FILEWRITER.WriteLine("{0}", "Transition21(m)  =" & vbTab & L21)
                FILEWRITER.WriteLine("{0}", "Transition22(m)  =" & vbTab & L22)
                FILEWRITER.WriteLine("{0}", "Radias R2   (m)  =" & vbTab & R2)
                FILEWRITER.WriteLine("{0}", "H1         (mm)  =" & vbTab & HX1.ToString("0.00"))
                FILEWRITER.WriteLine("{0}", "H2         (mm)  =" & vbTab & HX2.ToString("0.00"))
                FILEWRITER.WriteLine("{0}", "Selectec Ch.Pts. =" & vbTab & CSC)
                FILEWRITER.WriteLine(" ")

                ' Each data row below is a label followed by the distance and the offset,
                ' separated by tabs. The distance keeps the Decimal's own formatting and the
                ' offset gets two decimals.
                FILEWRITER.WriteLine("Area X1,P1,Y1;" & vbTab &
    "Dist.From ST1;" & vbTab &
    "Value(mm)")

                ' X1 part up to CD: the offset is C11N * x^3 / span * BC, evaluated left to right,
                ' so it equals C11N * x^3 * BC / span. With C11N = 0.00668, span 10 and BC 6, x =
                ' 4 gives 0.00668 * 64 * 0.6 = 0.2565, written as 0.26. x starts at 0, so the
                ' first row is always 0.00.
                While DST1X <= CDbl(txtSelcd.Text)

                    HX11 = C11N * DST1X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    FILEWRITER.WriteLine("value of Hx1 {0}", vbTab & DST1X & vbTab & vbTab & HX11.ToString("0.00"))
                    DST1X += CDbl(cbtxtVdist.Text)

                End While

                ' Between CD and the span, a second cubic measured from CD is subtracted. At x = 5
                ' this gives 0.501 - 0.00668 * 1 = 0.49432 (0.49), and at x = 10 it gives 4.008 -
                ' 0.00668 * 216 = 2.56512 (2.57). HX11 keeps the last value, which is where the P1
                ' ramp starts.
                While (DST1X > CDbl(txtSelcd.Text) And DST1X <= CDbl(txtSelbd.Text))

                    HX11 = (C11N * ((DST1X) ^ 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)) - (C11N * (DST1X - CDbl(txtSelcd.Text)) ^ 3)

                    FILEWRITER.WriteLine("value of Hx1 {0}", vbTab & DST1X & vbTab & vbTab & HX11.ToString("0.00"))

                    DST1X += CDbl(cbtxtVdist.Text)

                    ' Once the step passes the span, the value at exactly the span is computed and
                    ' written only if it differs from the last row. With a step of 1 the last row
                    ' was already x = 10, both give 2.56512, and no duplicate appears. With a step
                    ' of 3 the last row is x = 9 (2.0868), so the span row 10 (2.57) is added.
                    If (DST1X > CDbl(txtSelbd.Text)) Then

                        NOX = txtSelbd.Text
                        HX111 = (C11N * ((NOX) ^ 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)) - (C11N * (NOX - CDbl(txtSelcd.Text)) ^ 3)
                        If (HX111) <> (HX11) Then
                            FILEWRITER.WriteLine("value of Hx1 {0}", vbTab & NOX & vbTab & vbTab & HX111.ToString("0.00"))
                        End If

                    End If

                End While

                '=================Point Hp1===========================

                FILEWRITER.WriteLine(" ")

                ' P1 ramp: from the first step beyond the span up to L11, the offset rises
                ' linearly from the last X1 value by step * count * Hv11. With step 1, HX11 =
                ' 2.56512 and Hv11 = 0.48, x = 11 gives 3.04512 and x = 49 gives 2.56512 + 39 *
                ' 0.48 = 21.28512.
                While (DST1X > CDbl(txtSelbd.Text) And DST1X < TRAN11)
                    PNO += 1

                    DST1P = HX11 + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv11.Text)
                    FILEWRITER.WriteLine("value of Hp1 {0}", vbTab & DST1X & vbTab & vbTab & DST1P.ToString("0.00"))

                    DST1X += cbtxtVdist.Text

                    If (DST1X > TRAN11) Then

                        ' On the step that passes L11, one row is written at exactly L11. It is
                        ' the mean of the last ramp value and the Y1 start, H1 - C11N * (span^2 *
                        ' CD - CD^3), with DST1Y still 0. With a ramp end of 21.28512 and a start
                        ' of 24 - 2.24448 = 21.75552 it reads 21.52. A step landing exactly on
                        ' L11, as a step of 1 does with L11 = 50, ends the loop on its own test
                        ' and writes no L11 row.
                        SECDIF = TRAN11
                        STNXT1 = C11N * (txtSelbd.Text - DST1Y) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                        STNXT2 = txtHanswer1.Text - STNXT1
                        HY11 = (DST1P + STNXT2) / 2

                        FILEWRITER.WriteLine("value of Hp1 {0}", vbTab & SECDIF & vbTab & vbTab & HY11.ToString("0.00"))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                ' Stepping back one interval makes the first Y1 row land on the same distance at
                ' which the P1 loop stopped.
                DST1X -= cbtxtVdist.Text

                ' Y1 part: a second counter DST1Y runs from 0 alongside DST1X. The offset is H1
                ' minus a cubic taken from the far end (span - DST1Y), so it rises towards H1.
                ' Each row is written after both counters step, using the value computed for DST1Y
                ' before the step: the first row carries DST1Y = 0, the next DST1Y = 1.
                While (DST1X < ADD11)

                    If (DST1X <= ADD11) Then

                        ' While DST1Y is within CD, both cubic terms apply. At DST1Y = 1 with span
                        ' 10 and CD 4, 0.00668 * (729 * 4 / 10 - 27) = 1.767528, so the offset is
                        ' 24 - 1.767528 = 22.23.
                        If (DST1Y <= txtSelcd.Text) Then

                            STNXT1 = C11N * (txtSelbd.Text - DST1Y) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                        DST1X += cbtxtVdist.Text
                        DST1Y += cbtxtVdist.Text

                        ' Only a step that overshoots ADD11 is clamped: DST1X is set to ADD11 and
                        ' H1 itself is written as the last row. If a step lands exactly on ADD11,
                        ' the normal row is written and the loop ends on its own test without an
                        ' H1 row.
                        If (DST1X > ADD11) Then

                            DST1X = ADD11
                            STNXT2 = txtHanswer1.Text
                            STNXT1 = 0.0
                            FILEWRITER.WriteLine("value of Hy1 {0}", vbTab & DST1X & vbTab & vbTab & STNXT2.ToString("0.00"))

                            Exit While

                        Else

                            FILEWRITER.WriteLine("value of Hy1 {0}", vbTab & DST1X & vbTab & vbTab & STNXT2.ToString("0.00"))

                        End If

                        ' Beyond CD only the far-end cubic remains. The value computed here is the
                        ' one written on the next pass, since the write above has already used the
                        ' earlier value.
                        If (DST1Y > CDbl(txtSelcd.Text)) And (DST1Y <= CDbl(txtSelbd.Text)) Then

                            STNXT1 = C11N * (txtSelbd.Text - DST1Y) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try


            ' Second section covers curve 1's exit side against L12. It is written as H1 minus the
            ' same cubic shapes, so the offsets fall away from H1. Every coefficient is computed
            ' again because the first section's locals are out of scope.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRAN12 As Decimal = txtTran12.Text
                Dim ADD12 As Decimal = TRAN12 + SELBD
                Dim DST1X As Decimal = 0.0
                Dim NOX As Decimal = 0.0
                Dim HZ00 As Decimal = 0.0
                Dim HX11 As Decimal
                Dim HX111 As Decimal
                Dim DST1R As Decimal
                Dim NOY As Decimal = 0.0
                Dim DST1Z As Decimal = 0.0
                Dim HZ11 As Decimal
                Dim HZ1 As Decimal
                Dim HZ0 As Decimal
                Dim DST2X As Decimal
                Dim HZ11N As Decimal
                Dim DST2Z As Decimal = 0.0
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C11N As Decimal
                Dim C112N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                ' The Z1 and R1 rows use only C112N (R1 with L12); with R1 = 500 and L12 = 40 it
                ' is 167 / 20000 = 0.00835. C21N enters only once, at the L12 row.
                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                FILEWRITER.WriteLine(" ")

                FILEWRITER.WriteLine("Area Z1,R1,W1" & vbTab &
    "Dist.from CT1" & vbTab &
    "Value(mm)")

                ' Z1 rows are H1 minus the entry cubic, so the first row at x = 0 is exactly H1
                ' (24.00 in the example) and the values fall as x grows.
                While DST1X <= CDbl(txtSelcd.Text)

                    HX11 = C112N * DST1X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    HZ1 = txtHanswer1.Text - HX11
                    FILEWRITER.WriteLine("value of Hz1 {0}", vbTab & DST1X & vbTab & vbTab & HZ1.ToString("0.00"))
                    DST1X += CDbl(cbtxtVdist.Text)

                End While

                ' Here the span bound is strict, unlike the X1 loop, and the span row is written
                ' without a duplicate check. When a step lands exactly on the span, this loop ends
                ' first, no span row is written, and x is left equal to the span for the ramp
                ' below.
                While (DST1X > CDbl(txtSelcd.Text) And DST1X < CDbl(txtSelbd.Text))

                    HX11 = C112N * DST1X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (DST1X - CDbl(txtSelcd.Text)) ^ 3
                    HZ1 = txtHanswer1.Text - HX11
                    FILEWRITER.WriteLine("value of Hz1 {0}", vbTab & DST1X & vbTab & vbTab & HZ1.ToString("0.00"))

                    DST1X += CDbl(cbtxtVdist.Text)

                    If (DST1X > CDbl(txtSelbd.Text)) Then

                        NOX = txtSelbd.Text
                        HX111 = C112N * NOX ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (NOX - CDbl(txtSelcd.Text)) ^ 3
                        HZ1 = txtHanswer1.Text - HX111
                        FILEWRITER.WriteLine("value of Hz1 {0}", vbTab & NOX & vbTab & vbTab & HZ1.ToString("0.00"))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                ' R1 ramp: it starts at the span (inclusive) and runs while below L12. It writes
                ' H1 minus the rising ramp HX11 + step * count * Hv12, so the printed values keep
                ' falling.
                While (DST1X >= CDbl(txtSelbd.Text) And DST1X < TRAN12)

                    NOY += 1
                    DST1R = HX11 + ((CDbl(cbtxtVdist.Text) * NOY) * txtHv12.Text)
                    HZ0 = txtHanswer1.Text - DST1R
                    FILEWRITER.WriteLine("value of HR1 {0}", vbTab & DST1X & vbTab & vbTab & HZ0.ToString("0.00"))

                    DST1X += cbtxtVdist.Text
                    If (DST1X > TRAN12) Then

                        ' At the L12 row, DST1Z and DST2Z are both still 0, so the second-curve
                        ' term is 0. The row equals C112N * (span^2 * CD - CD^3): 0.00835 * (100 *
                        ' 4 - 64) = 2.8056, written as 2.81.
                        HZ00 = TRAN12

                        HZ11 = C112N * (CDbl(txtSelbd.Text) - DST1Z) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST1Z) ^ 3
                        DST2X = C21N * DST2Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                        HZ11N = HZ11 - DST2X

                        FILEWRITER.WriteLine("value of HR1 {0}", vbTab & HZ00 & vbTab & vbTab & HZ11N.ToString("0.00"))

                    End If

                End While

                DST1X -= cbtxtVdist.Text

                While (DST1X < ADD12)

                    If (DST1X <= ADD12) Then

                        If (DST1Z <= txtSelcd.Text) Then

                            HZ11 = C112N * (CDbl(txtSelbd.Text) - DST1Z) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST1Z) ^ 3
                            NEWDF2 = txtHanswer1.Text - HZ11

                        End If

                        DST1X += cbtxtVdist.Text
                        DST1Z += cbtxtVdist.Text

                        If (DST1X > ADD12) Then

                            DST1X = ADD12
                            HZ11 = 0.0

                            Exit While

                        End If

                        If (DST1Z > CDbl(txtSelcd.Text)) And (DST1Z <= CDbl(txtSelbd.Text)) Then

                            HZ11 = C112N * (CDbl(txtSelbd.Text) - DST1Z) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try


            ' Third section covers the junction of the two curves and curve 2's entry side. Its
            ' first three loops replay the Z1 and R1 walk without writing anything. Their only
            ' effect is to bring DST21X to the distance where the second section's ramp stopped;
            ' the rows start after the OO' header.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRANT21 As Decimal = txtTran21.Text
                Dim ADDT21 As Decimal = TRANT21 + SELBD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim STNXT2 As Decimal
                Dim STNXT22 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal

                Dim TRANT12 As Decimal = txtTran12.Text
                Dim ADDT12 As Decimal = TRANT12 + SELBD
                Dim DST21X As Decimal = 0.0
                Dim DST121Z As Decimal = 0.0
                Dim HZ211N1 As Decimal
                Dim HZ211N01 As Decimal
                Dim DST21P As Decimal
                Dim PNO21 As Decimal = 0.0
                Dim DSTY121 As Decimal = 0.0
                Dim DSTY12 As Decimal = 0.0
                Dim STNX21T1 As Decimal
                Dim STNX21T0 As Decimal
                Dim STNXT21 As Decimal
                Dim DST1R1 As Decimal
                Dim DST2X1 As Decimal
                Dim NEWDF21 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C11N As Decimal
                Dim C112N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                ' Replay of the Z1 part on its own counter DST21X. Nothing here is written; what
                ' the loops below take from this replay is the position DST21X reaches.
                While DST21X <= CDbl(txtSelcd.Text)

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    NEWDF21 = txtHanswer2.Text - HZ211N1
                    DST21X += CDbl(cbtxtVdist.Text)

                End While

                While (DST21X > CDbl(txtSelcd.Text) And DST21X < CDbl(txtSelbd.Text))

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (DST21X - CDbl(txtSelcd.Text)) ^ 3
                    NEWDF21 = txtHanswer2.Text - HZ211N1
                    DST21X += CDbl(cbtxtVdist.Text)

                    If (DST21X > CDbl(txtSelbd.Text)) Then

                        DST121Z = txtSelbd.Text
                        HZ211N01 = C112N * DST121Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (DST121Z - CDbl(txtSelcd.Text)) ^ 3
                        NEWDF21 = txtHanswer2.Text - HZ211N01

                    End If

                End While

                ' Replay of the R1 ramp with the same start and stop tests as the second section,
                ' so DST21X leaves it one step past the last ramp distance.
                While (DST21X >= CDbl(txtSelbd.Text) And DST21X < TRANT12)

                    PNO21 += 1
                    DST21P = HZ211N1 + ((CDbl(cbtxtVdist.Text) * PNO21) * txtHv12.Text)
                    STNXT21 = txtHanswer2.Text - DST21P
                    DST21X += CDbl(cbtxtVdist.Text)

                    If DST21X > TRANT12 Then

                        STNX21T0 = C112N * (CDbl(txtSelbd.Text) - DSTY12) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY12) ^ 3
                        DST2X1 = (STNXT21 + STNX21T0) / 2

                    End If

                End While

                ' Steps back to the last ramp distance. From here DST21X only counts passes up to
                ' ADDT12 = L12 + span; the rows themselves are placed on DST2X.
                DST21X -= CDbl(cbtxtVdist.Text)

                FILEWRITER.WriteLine(" ")

                FILEWRITER.WriteLine("Area OO',P2,Y2;" & vbTab &
    "Dist.from O;" & vbTab &
    "Value(mm)")

                ' OO' rows pair curve 1's exit tail with curve 2's entry cubic. DST2X is the
                ' distance from the junction, DSTY121 walks curve 1's tail in step with it, and
                ' DST21X limits how many passes run.
                While (DST21X < ADDT12)

                    If (DST21X <= ADDT12) Then

                        ' While both counters are within CD, the row is curve 1's tail (both cubic
                        ' terms, with C112N) minus curve 2's entry cubic (with C21N). At the
                        ' junction this is 0.00835 * 336 - 0 = 2.81 in the example. The difference
                        ' shrinks as the tail falls and curve 2 rises.
                        If (DSTY121 <= CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelcd.Text)) Then

                            STNX21T1 = C112N * (CDbl(txtSelbd.Text) - DSTY121) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY121) ^ 3
                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            FILEWRITER.WriteLine("value of Hoo' {0}", vbTab & DST2X & vbTab & vbTab & DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            STNXT21 = txtHanswer2.Text - STNX21T1

                        End If

                        DST21X += CDbl(cbtxtVdist.Text)
                        DSTY121 += CDbl(cbtxtVdist.Text)

                        ' The pass limit is checked before the inner loop, so once DST21X
                        ' overshoots ADDT12 no further OO' rows are produced, whatever DST2X has
                        ' reached.
                        If (DST21X > ADDT12) Then

                            DST21X = ADDT12
                            STNX21T1 = 0.0

                            Exit While

                        End If

                        ' Between CD and the span both shapes change: curve 2 subtracts its second
                        ' cubic, and curve 1's tail keeps only the far-end term. This inner loop
                        ' runs to the span within a single outer pass, moving DST2X and DSTY121
                        ' together.
                        While (DST2X > CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelbd.Text))

                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C21N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                            STNX21T1 = C112N * (CDbl(txtSelbd.Text) - DSTY121) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            FILEWRITER.WriteLine("value of Hoo' {0}", vbTab & DST2X & vbTab & vbTab & DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            DSTY121 += CDbl(cbtxtVdist.Text)

                            ' Past the span, one row is written at the span: curve 2's value there
                            ' with its sign flipped, C21N * ((span - CD)^3 - span^2 * BC). With R2
                            ' = 400 and L21 = 40, C21N is 0.01044, so the row is 0.01044 * (216 -
                            ' 600) = -4.01. It is skipped only when it equals the last row
                            ' exactly.
                            If (DST2X > CDbl(txtSelbd.Text)) Then

                                DST2Z = txtSelbd.Text
                                HZZ00 = C21N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3 - C21N * DST2Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                                If HZZ00 <> DST1R1 Then
                                    FILEWRITER.WriteLine("value of Hoo' {0}", vbTab & DST2Z & vbTab & vbTab & HZZ00.ToString("0.00"))
                                End If

                            End If

                        End While

                    End If

                End While

                '=================Point Hp2===========================

                FILEWRITER.WriteLine(" ")

                ' P2 ramp for curve 2: it starts from the last OO' curve-2 value HZ211N and rises
                ' by step * count * Hv21 while the distance from the junction is below L21. Each
                ' value is printed negated.
                While (DST2X > CDbl(txtSelbd.Text) And DST2X < TRANT21)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv21.Text)
                    ' The minus applies to the formatted text, which is converted back to a number
                    ' and negated. So 12.50 is written as -12.5: the two-decimal format is lost
                    ' and the number's default text is used.
                    FILEWRITER.WriteLine("value of Hp2 {0}", vbTab & DST2X & vbTab & vbTab & (-DST2P.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    ' At L21 the row is the negated mean of the last ramp value and curve 2's Y2
                    ' start, H2 - C21N * (span^2 * CD - CD^3), with DST2R still 0. With H2 = 30
                    ' that start is 30 - 0.01044 * 336 = 26.49216.
                    If DST2X > TRANT21 Then

                        SECDIF = TRANT21
                        STNXT22 = C21N * (CDbl(txtSelbd.Text) - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                        newDF = txtHanswer2.Text - STNXT22
                        HX22Y = (DST2P + newDF) / 2
                        FILEWRITER.WriteLine("value of Hp2 {0}", vbTab & SECDIF & vbTab & vbTab & (-HX22Y.ToString("0.00")))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                ' Back one interval, so the Y2 rows start where the P2 loop stopped.
                DST2X -= CDbl(cbtxtVdist.Text)

                ' Y2 repeats the Y1 scheme for curve 2 with H2 and C21N, up to ADDT21 = L21 + span
                ' (40 + 10 = 50 here), and writes each value negated. Each row again carries the
                ' value computed before the step.
                While (DST2X < ADDT21)

                    If (DST2X <= ADDT21) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C21N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        ' An overshoot clamps the distance to ADDT21 and writes -H2 as the last
                        ' row, e.g. -30 for H2 = 30.
                        If (DST2X > ADDT21) Then

                            DST2X = ADDT21
                            STNXT2 = txtHanswer2.Text
                            STNXT22 = 0.0
                            FILEWRITER.WriteLine("value of Hy2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT2.ToString("0.00")))

                            Exit While

                        End If

                        ' Every pass that does not overshoot writes one negated Y2 row before the
                        ' far-end-only formula may replace the value for the next pass.
                        FILEWRITER.WriteLine("value of Hy2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT2.ToString("0.00")))

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelbd.Text)) Then

                            STNXT22 = C21N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try


            ' Fourth section covers curve 2's exit side against L22. It is written as H2 minus the
            ' cubic shapes with C22N, every value negated, so this table mirrors the second
            ' section on the other side of zero.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRAN22 As Decimal = txtTran22.Text
                Dim ADD22 As Decimal = TRAN22 + SELBD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim DST2R0 As Decimal = 0.0
                Dim STNXT22 As Decimal
                Dim HZZ0 As Decimal
                Dim STNXT2 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C11N As Decimal
                Dim C112N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                Dim C21N As Decimal = C21.ToString("0.00000")
                Dim C22N As Decimal = C22.ToString("0.00000")

                FILEWRITER.WriteLine("")

                FILEWRITER.WriteLine("Area Z2,R2,W2" & vbTab &
    "Dist.from CT2" & vbTab &
    "Value(mm)")

                ' The first Z2 row at x = 0 is exactly -H2, printed as -30 when H2 = 30.
                While DST2X <= CDbl(txtSelcd.Text)

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    HZZ0 = txtHanswer2.Text - HZ211N
                    FILEWRITER.WriteLine("value of Hz2 {0}", vbTab & DST2X & vbTab & vbTab & (-HZZ0.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                End While

                ' Strict bound at the span and an unconditional span row, as in the second
                ' section.
                While (DST2X > CDbl(txtSelcd.Text) And DST2X < CDbl(txtSelbd.Text))

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C22N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                    HZZ0 = txtHanswer2.Text - HZ211N
                    FILEWRITER.WriteLine("value of Hz2 {0}", vbTab & DST2X & vbTab & vbTab & (-HZZ0.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If (DST2X > CDbl(txtSelbd.Text)) Then

                        DST2Z = txtSelbd.Text
                        HZZ00 = C22N * DST2Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C22N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3
                        HZZ0 = txtHanswer2.Text - HZZ00
                        FILEWRITER.WriteLine("value of Hz2 {0}", vbTab & DST2Z & vbTab & vbTab & (-HZZ0.ToString("0.00")))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                ' The lower bound compares the Decimal with the span text after numeric
                ' conversion. The R2 ramp writes -(H2 - ramp), where the ramp rises from the last
                ' Z2 cubic value by step * count * Hv22.
                While (DST2X >= txtSelbd.Text And DST2X < TRAN22)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv22.Text)
                    STNXT2 = txtHanswer2.Text - DST2P
                    FILEWRITER.WriteLine("value of HR2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT2.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    ' At L22 the row averages the last ramp entry with C22N * (span^2 * CD -
                    ' CD^3), since DST2R0 stays 0, and writes the mean negated.
                    If DST2X > TRAN22 Then

                        SECDIF = TRAN22
                        newDF = C22N * (txtSelbd.Text - DST2R0) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R0) ^ 3
                        HX22Y = (STNXT2 + newDF) / 2
                        FILEWRITER.WriteLine("value of HR2 {0}", vbTab & SECDIF & vbTab & vbTab & (-HX22Y.ToString("0.00")))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                DST2X -= CDbl(cbtxtVdist.Text)

                ' W2 rows print the cubic itself, not H2 minus it, negated. As in Y1, each row
                ' carries the value computed before the step, and only the far-end term applies
                ' once DST2R passes CD.
                While (DST2X < ADD22)

                    If (DST2X <= ADD22) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C22N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            NEWDF2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        ' An overshoot clamps the distance to ADD22 and sets the value to 0 before
                        ' the last row.
                        If (DST2X > ADD22) Then

                            DST2X = ADD22
                            STNXT22 = 0.0
                            FILEWRITER.WriteLine("value of Hw2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT22.ToString("0.00")))

                            Exit While

                        End If

                        FILEWRITER.WriteLine("value of Hw2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT22.ToString("0.00")))

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelbd.Text)) Then

                            STNXT22 = C22N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '===========================================================================================

            FILEWRITER.Close()

            ' The writer is closed before the file is opened for reading, so every buffered line
            ' is on disk when TextBox1 is filled with the whole report.
            Dim spath2 As String = "C:\Tempp\\ReverseCurveVersine.txt"

            If (System.IO.File.Exists(spath2)) Then

                Dim objreader As New System.IO.StreamReader(spath2)

                TextBox1.Text = objreader.ReadToEnd()

                objreader.Close()

            Else

                MessageBox.Show("File Does Not Exist")

            End If

            '==================Versine Plot of 1st R-Curve by BC Distance============================

            Chart1.Series("Versine").Points.Clear()

            ' Chart1 repeats the first section's X1, P1 and Y1 walk step for step, adding each
            ' distance and value as a point instead of writing a row. The series is cleared before
            ' the Try, so a failure part-way leaves only the points added so far.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRAN11 As Decimal = txtTran11.Text
                Dim ADD11 As Decimal = TRAN11 + SELBD
                Dim DST1X As Decimal = 0.0
                Dim NOX As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HX11 As Decimal
                Dim HX111 As Decimal
                Dim DST1P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST1Y As Decimal = 0.0
                Dim STNXT1 As Decimal
                Dim STNXT2 As Decimal
                Dim HY11 As Decimal

                Dim C11 As Decimal
                Dim C111 As Decimal
                Dim C11N As Decimal
                Dim C12 As Decimal

                C11 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C12 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C11.ToString("0.00000")
                C111 = C12.ToString("0.00000")

                Dim C21 As Decimal
                Dim C221 As Decimal
                Dim C21N As Decimal
                Dim C22 As Decimal

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C221 = C22.ToString("0.00000")

                While DST1X <= CDbl(txtSelcd.Text)

                    HX11 = C11N * DST1X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    ' The Y value is passed as its two-decimal text, the same figure the report
                    ' prints.
                    Chart1.Series("Versine").Points.AddXY(DST1X, HX11.ToString("0.00"))

                    DST1X += CDbl(cbtxtVdist.Text)

                End While

                While (DST1X > CDbl(txtSelcd.Text) And DST1X <= CDbl(txtSelbd.Text))

                    HX11 = (C11N * ((DST1X) ^ 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)) - (C11N * (DST1X - CDbl(txtSelcd.Text)) ^ 3)
                    Chart1.Series("Versine").Points.AddXY(DST1X, HX11.ToString("0.00"))
                    DST1X += CDbl(cbtxtVdist.Text)

                    If (DST1X > CDbl(txtSelbd.Text)) Then

                        NOX = txtSelbd.Text
                        HX111 = (C11N * ((NOX) ^ 3) / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)) - (C11N * (NOX - CDbl(txtSelcd.Text)) ^ 3)
                        ' Same duplicate test as the report: the span point is added only when its
                        ' value differs from the last point.
                        If HX111 <> HX11 Then Chart1.Series("Versine").Points.AddXY(NOX, HX111.ToString("0.00"))

                    End If

                End While

                '=================Point Hp1===========================

                While (DST1X > CDbl(txtSelbd.Text) And DST1X < TRAN11)
                    PNO += 1

                    ' Ramp points rise from the last X1 value at Hv11 per metre, e.g. 3.05 at x =
                    ' 11 in the example.
                    DST1P = HX11 + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv11.Text)
                    Chart1.Series("Versine").Points.AddXY(DST1X, DST1P.ToString("0.00"))

                    DST1X += cbtxtVdist.Text

                    If (DST1X > TRAN11) Then

                        SECDIF = TRAN11
                        STNXT1 = C11N * (txtSelbd.Text - DST1Y) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                        STNXT2 = txtHanswer1.Text - STNXT1
                        HY11 = (DST1P + STNXT2) / 2
                        ' The averaged point at L11 is added only when a step overshoots L11, as
                        ' in the report.
                        Chart1.Series("Versine").Points.AddXY(SECDIF, HY11.ToString("0.00"))
                    End If

                End While

                DST1X -= cbtxtVdist.Text

                While (DST1X < ADD11)

                    If (DST1X <= ADD11) Then

                        If (DST1Y <= txtSelcd.Text) Then

                            STNXT1 = C11N * (txtSelbd.Text - DST1Y) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                        DST1X += cbtxtVdist.Text
                        DST1Y += cbtxtVdist.Text

                        If (DST1X > ADD11) Then

                            DST1X = ADD11
                            STNXT2 = txtHanswer1.Text
                            STNXT1 = 0.0
                            ' The chart ends with H1 at ADD11 only on an overshoot, mirroring the
                            ' report's clamp.
                            Chart1.Series("Versine").Points.AddXY(DST1X, STNXT2.ToString("0.00"))
                            Exit While

                        Else
                            Chart1.Series("Versine").Points.AddXY(DST1X, STNXT2.ToString("0.00"))

                        End If

                        If (DST1Y > CDbl(txtSelcd.Text)) And (DST1Y <= CDbl(txtSelbd.Text)) Then

                            STNXT1 = C11N * (txtSelbd.Text - DST1Y) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '==================Versine Plot of 1st R-Curve by BC Distance============================

            Chart2.Series("Versine").Points.Clear()

            ' Chart2 replays the second section's Z1 and R1 walk; its points are H1 minus the
            ' cubic or the ramp, so the plot falls away from H1.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRAN12 As Decimal = txtTran12.Text
                Dim ADD12 As Decimal = TRAN12 + SELBD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim STNXT22 As Decimal
                Dim HZZ0 As Decimal
                Dim STNXT2 As Decimal
                Dim HZ211N0 As Decimal
                Dim newDF As Decimal
                Dim DST2R0 As Decimal = 0.0
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C112N As Decimal
                Dim C11N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                While DST2X <= CDbl(txtSelcd.Text)

                    HZ211N = C112N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    ' The first Chart2 point is H1 itself at distance 0, e.g. 24.00.
                    HZZ0 = txtHanswer1.Text - HZ211N
                    Chart2.Series("Versine").Points.AddXY(DST2X, HZZ0.ToString("0.00"))
                    DST2X += CDbl(cbtxtVdist.Text)

                End While

                While (DST2X > CDbl(txtSelcd.Text) And DST2X < CDbl(txtSelbd.Text))

                    HZ211N = C112N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                    HZZ0 = txtHanswer1.Text - HZ211N
                    Chart2.Series("Versine").Points.AddXY(DST2X, HZZ0.ToString("0.00"))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If (DST2X > CDbl(txtSelbd.Text)) Then

                        DST2Z = txtSelbd.Text
                        HZZ00 = C112N * DST2Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3
                        HZZ0 = txtHanswer1.Text - HZZ00
                        Chart2.Series("Versine").Points.AddXY(DST2Z, HZZ0.ToString("0.00"))

                    End If

                End While

                ' The ramp bound is the same as in the report, with the span text converted for
                ' the comparison.
                While (DST2X >= txtSelbd.Text And DST2X < TRAN12)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv12.Text)
                    STNXT2 = txtHanswer1.Text - DST2P
                    Chart2.Series("Versine").Points.AddXY(DST2X, STNXT2.ToString("0.00"))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRAN12 Then

                        SECDIF = TRAN12
                        ' The L12 point is built from curve 1's tail start minus curve 2's cubic
                        ' at DST2R0 = 0. That is 0.00835 * 336 - 0 = 2.81 in the example, the same
                        ' value the report prints.
                        STNXT22 = C112N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                        HZ211N0 = C21N * DST2R0 ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                        newDF = (STNXT22 - HZ211N0)
                        Chart2.Series("Versine").Points.AddXY(SECDIF, newDF.ToString("0.00"))

                    End If

                End While

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADD12)

                    If (DST2X <= ADD12) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C112N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            NEWDF2 = txtHanswer1.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADD12) Then

                            DST2X = ADD12
                            STNXT22 = 0.0

                            Exit While

                        End If

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelbd.Text)) Then

                            STNXT22 = C112N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '==================Versine Plot of 2nd R-Curve by BC Distance============================

            Chart3.Series("Versine").Points.Clear()

            ' Chart3 replays the third section: first the silent positioning walk for DST21X, then
            ' the OO' pairing, then curve 2's P2 and Y2 points, which are negated through text
            ' with CStr.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRANT21 As Decimal = txtTran21.Text
                Dim ADDT21 As Decimal = TRANT21 + SELBD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim STNXT2 As Decimal
                Dim STNXT22 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal

                Dim TRANT12 As Decimal = txtTran12.Text
                Dim ADDT12 As Decimal = TRANT12 + SELBD
                Dim DST21X As Decimal = 0.0
                Dim DST121Z As Decimal = 0.0
                Dim HZ211N1 As Decimal
                Dim HZ211N01 As Decimal
                Dim DST21P As Decimal
                Dim PNO21 As Decimal = 0.0
                Dim DSTY121 As Decimal = 0.0
                Dim DSTY12 As Decimal = 0.0
                Dim STNX21T1 As Decimal
                Dim STNX21T0 As Decimal
                Dim STNXT21 As Decimal
                Dim DST1R1 As Decimal
                Dim DST2X1 As Decimal
                Dim NEWDF21 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C112N As Decimal
                Dim C11N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                While DST21X <= CDbl(txtSelcd.Text)

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    NEWDF21 = txtHanswer2.Text - HZ211N1

                    DST21X += CDbl(cbtxtVdist.Text)

                End While

                While (DST21X > CDbl(txtSelcd.Text) And DST21X < CDbl(txtSelbd.Text))

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (DST21X - CDbl(txtSelcd.Text)) ^ 3
                    NEWDF21 = txtHanswer2.Text - HZ211N1

                    DST21X += CDbl(cbtxtVdist.Text)

                    If (DST21X > CDbl(txtSelbd.Text)) Then

                        DST121Z = txtSelbd.Text
                        HZ211N01 = C112N * DST121Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C112N * (DST121Z - CDbl(txtSelcd.Text)) ^ 3
                        NEWDF21 = txtHanswer2.Text - HZ211N01

                    End If

                End While

                While (DST21X >= txtSelbd.Text And DST21X < TRANT12)

                    PNO21 += 1
                    DST21P = HZ211N1 + ((CDbl(cbtxtVdist.Text) * PNO21) * txtHv12.Text)
                    STNXT21 = txtHanswer2.Text - DST21P

                    DST21X += CDbl(cbtxtVdist.Text)

                    If DST21X > TRANT12 Then

                        STNX21T0 = C112N * (txtSelbd.Text - DSTY12) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY12) ^ 3
                        DST2X1 = (STNXT21 + STNX21T0) / 2

                    End If

                End While

                DST21X -= CDbl(cbtxtVdist.Text)

                While (DST21X < ADDT12)

                    If (DST21X <= ADDT12) Then

                        If (DSTY121 <= CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelcd.Text)) Then

                            STNX21T1 = C112N * (CDbl(txtSelbd.Text) - DSTY121) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY121) ^ 3
                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            Chart3.Series("Versine").Points.AddXY(DST2X, DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            STNXT21 = txtHanswer2.Text - STNX21T1

                        End If

                        DST21X += cbtxtVdist.Text
                        DSTY121 += cbtxtVdist.Text

                        If (DST21X > ADDT12) Then

                            DST21X = ADDT12
                            STNX21T1 = 0.0

                            Exit While

                        End If

                        While (DST2X > CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelbd.Text))

                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C21N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                            STNX21T1 = C112N * (CDbl(txtSelbd.Text) - DSTY121) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            Chart3.Series("Versine").Points.AddXY(DST2X, DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            DSTY121 += CDbl(cbtxtVdist.Text)

                            If (DST2X > CDbl(txtSelbd.Text)) Then

                                DST2Z = txtSelbd.Text
                                HZZ00 = C21N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3 - C21N * DST2Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                                ' The span point is added as computed, like the report's span row,
                                ' without the extra negation applied to the P2 and Y2 points.
                                If HZZ00 <> DST1R1 Then Chart3.Series("Versine").Points.AddXY(DST2Z, HZZ00.ToString("0.00"))

                            End If

                        End While

                    End If

                End While

                '=================Point Hp2===========================

                While (DST2X > CDbl(txtSelbd.Text) And DST2X < TRANT21)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv21.Text)
                    ' CStr turns the negated number back into text, e.g. 3.53 becomes -3.53, so
                    ' the point gets the value the report prints.
                    Chart3.Series("Versine").Points.AddXY(DST2X, CStr(-DST2P.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRANT21 Then

                        SECDIF = TRANT21
                        STNXT22 = C21N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                        newDF = txtHanswer2.Text - STNXT22
                        HX22Y = (DST2P + newDF) / 2
                        Chart3.Series("Versine").Points.AddXY(SECDIF, CStr(-HX22Y.ToString("0.00")))

                    End If

                End While

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADDT21)

                    If (DST2X <= ADDT21) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C21N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADDT21) Then

                            DST2X = ADDT21
                            STNXT2 = txtHanswer2.Text
                            STNXT22 = 0.0
                            Chart3.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT2.ToString("0.00")))

                            Exit While

                        End If

                        Chart3.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT2.ToString("0.00")))

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelbd.Text)) Then

                            STNXT22 = C21N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '==================Versine Plot of 2nd R-Curve by BC Distance============================

            Chart4.Series("Versine").Points.Clear()

            ' Chart4 replays the fourth section, negating every Z2, R2 and W2 value before it is
            ' added.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelbc.Text
                Dim SELBD As Decimal = txtSelbd.Text
                Dim TRAN22 As Decimal = txtTran22.Text
                Dim ADD22 As Decimal = TRAN22 + SELBD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim DST2R0 As Decimal = 0.0
                Dim STNXT22 As Decimal
                Dim HZZ0 As Decimal
                Dim STNXT2 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C112N As Decimal
                Dim C11N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                Dim C21N As Decimal = C21.ToString("0.00000")
                Dim C22N As Decimal = C22.ToString("0.00000")

                While DST2X <= CDbl(txtSelcd.Text)

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text)
                    HZZ0 = txtHanswer2.Text - HZ211N
                    ' The first Chart4 point is -H2, e.g. -30 in the BC example.
                    Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-HZZ0.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                End While

                While (DST2X > CDbl(txtSelcd.Text) And DST2X < CDbl(txtSelbd.Text))

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C22N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                    HZZ0 = txtHanswer2.Text - HZ211N
                    Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-HZZ0.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If (DST2X > CDbl(txtSelbd.Text)) Then

                        DST2Z = txtSelbd.Text
                        HZZ00 = C22N * DST2Z ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelbc.Text) - C22N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3
                        HZZ0 = txtHanswer2.Text - HZZ00
                        Chart4.Series("Versine").Points.AddXY(DST2Z, CStr(-HZZ0.ToString("0.00")))

                    End If

                End While

                '=================Point Hp2===========================

                While (DST2X >= txtSelbd.Text And DST2X < TRAN22)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv22.Text)
                    STNXT2 = txtHanswer2.Text - DST2P
                    Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT2.ToString("0.00")))
                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRAN22 Then

                        SECDIF = TRAN22
                        ' The averaged L22 point is built as in the report, with DST2R0 fixed at
                        ' 0.
                        newDF = C22N * (txtSelbd.Text - DST2R0) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R0) ^ 3
                        HX22Y = (STNXT2 + newDF) / 2
                        Chart4.Series("Versine").Points.AddXY(SECDIF, CStr(-HX22Y.ToString("0.00")))

                    End If

                End While

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADD22)

                    If (DST2X <= ADD22) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C22N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            NEWDF2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADD22) Then

                            DST2X = ADD22
                            STNXT22 = 0.0
                            Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT22.ToString("0.00")))

                            Exit While

                        Else
                            ' Each non-overshooting pass adds the negated cubic value carried over
                            ' from the previous step.
                            Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT22.ToString("0.00")))

                        End If

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelbd.Text)) Then

                            STNXT22 = C22N * (txtSelbd.Text - DST2R) ^ 3 / CDbl(txtSelbd.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

        Else

            ' AC branch: the same four sections and four charts, with the full length txtSelad as
            ' the span and txtSelac as the multiplier wherever the BC branch uses txtSelbd and
            ' txtSelbc. The file is reset in the same way.
            Dim FILEWRITER As System.IO.StreamWriter
            If My.Computer.FileSystem.FileExists("C:\Tempp\\ReverseCurveVersine.txt") Then
                My.Computer.FileSystem.DeleteFile("C:\Tempp\\ReverseCurveVersine.txt")
                FILEWRITER = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine.txt", True)
            Else
                My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                FILEWRITER = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine.txt", True)
            End If

            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                ' With AB = 3, BC = 6 and CD = 4 the span is 13, so ADD11 = L11 + 13, e.g. 63 for
                ' L11 = 50.
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRAN11 As Decimal = txtTran11.Text
                Dim ADD11 As Decimal = TRAN11 + SELAD
                Dim HX1 As Decimal = txtHanswer1.Text
                Dim HX2 As Decimal = txtHanswer2.Text
                Dim DST1X As Decimal = 0.0
                Dim NOX As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HX11 As Decimal
                Dim HX111 As Decimal
                Dim DST1P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST1Y As Decimal = 0.0
                Dim STNXT1 As Decimal
                Dim STNXT2 As Decimal
                Dim HY11 As Decimal

                Dim MT As String = txtSelmc.Text
                Dim R1 As Decimal = txtRadias1.Text
                Dim R2 As Decimal = txtRadias2.Text
                Dim L12 As Decimal = txtTran12.Text
                Dim L21 As Decimal = txtTran21.Text
                Dim L22 As Decimal = txtTran22.Text

                Dim C11 As Decimal
                Dim C111 As Decimal
                Dim C11N As Decimal
                Dim C12 As Decimal

                C11 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C12 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C11.ToString("0.00000")
                C111 = C12.ToString("0.00000")

                Dim C21 As Decimal
                Dim C221 As Decimal
                Dim C21N As Decimal
                Dim C22 As Decimal

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C221 = C22.ToString("0.00000")

                Dim CSC As String = cbChodSel.Text

                FILEWRITER.WriteLine("{0}", "Selected Machine =" & vbTab & MT)
                FILEWRITER.WriteLine("{0}", "Transition11(m)  =" & vbTab & TRAN11)
                FILEWRITER.WriteLine("{0}", "Transition12(m)  =" & vbTab & L12)
                FILEWRITER.WriteLine("{0}", "Radias R1   (m)  =" & vbTab & R1)
                FILEWRITER.WriteLine("{0}", "Transition21(m)  =" & vbTab & L21)
                FILEWRITER.WriteLine("{0}", "Transition22(m)  =" & vbTab & L22)
                FILEWRITER.WriteLine("{0}", "Radias R2   (m)  =" & vbTab & R2)
                FILEWRITER.WriteLine("{0}", "H1         (mm)  =" & vbTab & HX1.ToString("0.00"))
                FILEWRITER.WriteLine("{0}", "H2         (mm)  =" & vbTab & HX2.ToString("0.00"))
                FILEWRITER.WriteLine("{0}", "Selected Ch.Pts. =" & vbTab & CSC)
                FILEWRITER.WriteLine(" ")

                FILEWRITER.WriteLine("Area X1,P1,Y1;" & vbTab &
"Dist.From ST1;" & vbTab &
"Value(mm)")

                While DST1X <= CDbl(txtSelcd.Text)

                    ' The X1 offset here is C11N * x^3 * AC / full length. With C11N = 0.00668, AC
                    ' = 9 and span 13, x = 4 gives 0.00668 * 64 * 9 / 13 = 0.296, written as 0.30.
                    HX11 = C11N * DST1X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    FILEWRITER.WriteLine("value of Hx1 {0}", vbTab & DST1X & vbTab & vbTab & HX11.ToString("0.00"))
                    DST1X += CDbl(cbtxtVdist.Text)

                End While

                While (DST1X > CDbl(txtSelcd.Text) And DST1X <= CDbl(txtSelad.Text))

                    ' Past CD the second cubic is subtracted as before. The loop runs up to and
                    ' including the full length, 13 in the example.
                    HX11 = (C11N * ((DST1X) ^ 3) / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)) - (C11N * (DST1X - CDbl(txtSelcd.Text)) ^ 3)
                    FILEWRITER.WriteLine("value of Hx1 {0}", vbTab & DST1X & vbTab & vbTab & HX11.ToString("0.00"))
                    DST1X += CDbl(cbtxtVdist.Text)

                    ' Span row at the full length, written only when it differs from the last row.
                    If (DST1X > CDbl(txtSelad.Text)) Then

                        NOX = txtSelad.Text
                        HX111 = (C11N * ((NOX) ^ 3) / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)) - (C11N * (NOX - CDbl(txtSelcd.Text)) ^ 3)
                        If (HX111) <> (HX11) Then
                            FILEWRITER.WriteLine("value of Hx1 {0}", vbTab & NOX & vbTab & vbTab & HX111.ToString("0.00"))
                        End If

                    End If

                End While

                '=================Point Hp1===========================

                FILEWRITER.WriteLine(" ")

                ' P1 ramp from the last X1 value at rate Hv11. In the AC case that rate is H1 /
                ' L11 with H1 = AC * CD / (2 * R1) * 1000, e.g. 36 / 50 = 0.72.
                While (DST1X > CDbl(txtSelad.Text) And DST1X < TRAN11)
                    PNO += 1

                    DST1P = HX11 + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv11.Text)
                    FILEWRITER.WriteLine("value of Hp1 {0}", vbTab & DST1X & vbTab & vbTab & DST1P.ToString("0.00"))

                    DST1X += cbtxtVdist.Text

                    If (DST1X > TRAN11) Then

                        SECDIF = TRAN11
                        ' At L11 the Y1 start uses the full length, H1 - C11N * (span^2 * CD -
                        ' CD^3). With span 13 and CD 4 the bracket is 169 * 4 - 64 = 612, so 36 -
                        ' 4.08816 = 31.91184 is averaged with the last ramp value.
                        STNXT1 = C11N * (txtSelad.Text - DST1Y) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                        STNXT2 = txtHanswer1.Text - STNXT1
                        HY11 = (DST1P + STNXT2) / 2

                        FILEWRITER.WriteLine("value of Hp1 {0}", vbTab & SECDIF & vbTab & vbTab & HY11.ToString("0.00"))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                DST1X -= cbtxtVdist.Text

                ' Y1 walk to ADD11 with the full length as the span; as in the BC branch, each row
                ' uses the value computed one step earlier.
                While (DST1X < ADD11)

                    If (DST1X <= ADD11) Then

                        If (DST1Y <= txtSelcd.Text) Then

                            STNXT1 = C11N * (txtSelad.Text - DST1Y) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                        DST1X += cbtxtVdist.Text
                        DST1Y += cbtxtVdist.Text

                        If (DST1X > ADD11) Then

                            ' The overshoot clamp writes H1, 36.00 in the AC example, at ADD11.
                            DST1X = ADD11
                            STNXT2 = txtHanswer1.Text
                            STNXT1 = 0.0
                            FILEWRITER.WriteLine("value of Hy1 {0}", vbTab & DST1X & vbTab & vbTab & STNXT2.ToString("0.00"))

                            Exit While

                        Else

                            FILEWRITER.WriteLine("value of Hy1 {0}", vbTab & DST1X & vbTab & vbTab & STNXT2.ToString("0.00"))

                        End If

                        If (DST1Y > CDbl(txtSelcd.Text)) And (DST1Y <= CDbl(txtSelad.Text)) Then

                            STNXT1 = C11N * (txtSelad.Text - DST1Y) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try


            ' Second section with the full length as the span: Z1 rows fall from H1, then comes
            ' the R1 ramp at rate Hv12, then one row at L12.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRAN12 As Decimal = txtTran12.Text
                Dim ADD12 As Decimal = TRAN12 + SELAD
                Dim DST1X As Decimal = 0.0
                Dim NOX As Decimal = 0.0
                Dim HZ00 As Decimal = 0.0
                Dim HX11 As Decimal
                Dim HX111 As Decimal
                Dim DST1R As Decimal
                Dim NOY As Decimal = 0.0
                Dim DST1Z As Decimal = 0.0
                Dim HZ11 As Decimal
                Dim HZ1 As Decimal
                Dim HZ0 As Decimal
                Dim DST2X As Decimal
                Dim HZ11N As Decimal
                Dim DST2Z As Decimal = 0.0
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C11N As Decimal
                Dim C112N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                FILEWRITER.WriteLine(" ")

                FILEWRITER.WriteLine("Area Z1,R1,W1" & vbTab &
"Dist.from CT1" & vbTab &
"Value(mm)")

                While DST1X <= CDbl(txtSelcd.Text)

                    ' The first Z1 row is H1 itself, 36.00 in the AC example.
                    HX11 = C112N * DST1X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    HZ1 = txtHanswer1.Text - HX11
                    FILEWRITER.WriteLine("value of Hz1 {0}", vbTab & DST1X & vbTab & vbTab & HZ1.ToString("0.00"))
                    DST1X += CDbl(cbtxtVdist.Text)

                End While

                ' Strict bound at the full length; the span row is written whenever a step passes
                ' it.
                While (DST1X > CDbl(txtSelcd.Text) And DST1X < CDbl(txtSelad.Text))

                    HX11 = C112N * DST1X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (DST1X - CDbl(txtSelcd.Text)) ^ 3
                    HZ1 = txtHanswer1.Text - HX11
                    FILEWRITER.WriteLine("value of Hz1 {0}", vbTab & DST1X & vbTab & vbTab & HZ1.ToString("0.00"))

                    DST1X += CDbl(cbtxtVdist.Text)

                    If (DST1X > CDbl(txtSelad.Text)) Then

                        NOX = txtSelad.Text
                        HX111 = C112N * NOX ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (NOX - CDbl(txtSelcd.Text)) ^ 3
                        HZ1 = txtHanswer1.Text - HX111
                        FILEWRITER.WriteLine("value of Hz1 {0}", vbTab & NOX & vbTab & vbTab & HZ1.ToString("0.00"))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                While (DST1X >= CDbl(txtSelad.Text) And DST1X < TRAN12)

                    NOY += 1
                    DST1R = HX11 + ((CDbl(cbtxtVdist.Text) * NOY) * txtHv12.Text)
                    HZ0 = txtHanswer1.Text - DST1R
                    FILEWRITER.WriteLine("value of HR1 {0}", vbTab & DST1X & vbTab & vbTab & HZ0.ToString("0.00"))

                    DST1X += cbtxtVdist.Text
                    If (DST1X > TRAN12) Then

                        HZ00 = TRAN12

                        ' L12 row: 0.00835 * (169 * 4 - 64) = 0.00835 * 612 = 5.1102, written as
                        ' 5.11, with the second-curve term again 0.
                        HZ11 = C112N * (CDbl(txtSelad.Text) - DST1Z) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST1Z) ^ 3
                        DST2X = C21N * DST2Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                        HZ11N = HZ11 - DST2X

                        FILEWRITER.WriteLine("value of HR1 {0}", vbTab & HZ00 & vbTab & vbTab & HZ11N.ToString("0.00"))

                    End If

                End While

                DST1X -= cbtxtVdist.Text

                While (DST1X < ADD12)

                    If (DST1X <= ADD12) Then

                        If (DST1Z <= txtSelcd.Text) Then

                            HZ11 = C112N * (CDbl(txtSelad.Text) - DST1Z) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST1Z) ^ 3
                            NEWDF2 = txtHanswer1.Text - HZ11

                        End If

                        DST1X += cbtxtVdist.Text
                        DST1Z += cbtxtVdist.Text

                        If (DST1X > ADD12) Then

                            DST1X = ADD12
                            HZ11 = 0.0

                            Exit While

                        End If

                        If (DST1Z > CDbl(txtSelcd.Text)) And (DST1Z <= CDbl(txtSelad.Text)) Then

                            HZ11 = C112N * (CDbl(txtSelad.Text) - DST1Z) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try


            ' Third section with the full length as the span: a silent replay to position DST21X,
            ' then the OO' rows at the junction, the negated P2 ramp and the negated Y2 rows.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRANT21 As Decimal = txtTran21.Text
                Dim ADDT21 As Decimal = TRANT21 + SELAD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim STNXT2 As Decimal
                Dim STNXT22 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal

                Dim TRANT12 As Decimal = txtTran12.Text
                Dim ADDT12 As Decimal = TRANT12 + SELAD
                Dim DST21X As Decimal = 0.0
                Dim DST121Z As Decimal = 0.0
                Dim HZ211N1 As Decimal
                Dim HZ211N01 As Decimal
                Dim DST21P As Decimal
                Dim PNO21 As Decimal = 0.0
                Dim DSTY121 As Decimal = 0.0
                Dim DSTY12 As Decimal = 0.0
                Dim STNX21T1 As Decimal
                Dim STNX21T0 As Decimal
                Dim STNXT21 As Decimal
                Dim DST1R1 As Decimal
                Dim DST2X1 As Decimal
                Dim NEWDF21 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C11N As Decimal
                Dim C112N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                While DST21X <= CDbl(txtSelcd.Text)

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    NEWDF21 = txtHanswer2.Text - HZ211N1
                    DST21X += CDbl(cbtxtVdist.Text)

                End While

                While (DST21X > CDbl(txtSelcd.Text) And DST21X < CDbl(txtSelad.Text))

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (DST21X - CDbl(txtSelcd.Text)) ^ 3
                    NEWDF21 = txtHanswer2.Text - HZ211N1
                    DST21X += CDbl(cbtxtVdist.Text)

                    If (DST21X > CDbl(txtSelad.Text)) Then

                        DST121Z = txtSelad.Text
                        HZ211N01 = C112N * DST121Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (DST121Z - CDbl(txtSelcd.Text)) ^ 3
                        NEWDF21 = txtHanswer2.Text - HZ211N01

                    End If

                End While

                While (DST21X >= CDbl(txtSelad.Text) And DST21X < TRANT12)

                    PNO21 += 1
                    DST21P = HZ211N1 + ((CDbl(cbtxtVdist.Text) * PNO21) * txtHv12.Text)
                    STNXT21 = txtHanswer2.Text - DST21P
                    DST21X += CDbl(cbtxtVdist.Text)

                    If DST21X > TRANT12 Then

                        STNX21T0 = C112N * (CDbl(txtSelad.Text) - DSTY12) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY12) ^ 3
                        DST2X1 = (STNXT21 + STNX21T0) / 2

                    End If

                End While

                DST21X -= CDbl(cbtxtVdist.Text)

                FILEWRITER.WriteLine(" ")

                FILEWRITER.WriteLine("Area OO',P2,Y2;" & vbTab &
"Dist.from O;" & vbTab &
"Value(mm)")

                While (DST21X < ADDT12)

                    If (DST21X <= ADDT12) Then

                        If (DSTY121 <= CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelcd.Text)) Then

                            ' The junction row at DST2X = 0 is curve 1's tail alone: 0.00835 * 612
                            ' - 0 = 5.11.
                            STNX21T1 = C112N * (CDbl(txtSelad.Text) - DSTY121) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY121) ^ 3
                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            FILEWRITER.WriteLine("value of Hoo' {0}", vbTab & DST2X & vbTab & vbTab & DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            STNXT21 = txtHanswer2.Text - STNX21T1

                        End If

                        DST21X += CDbl(cbtxtVdist.Text)
                        DSTY121 += CDbl(cbtxtVdist.Text)

                        If (DST21X > ADDT12) Then

                            DST21X = ADDT12
                            STNX21T1 = 0.0

                            Exit While

                        End If

                        While (DST2X > CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelad.Text))

                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C21N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                            STNX21T1 = C112N * (CDbl(txtSelad.Text) - DSTY121) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            FILEWRITER.WriteLine("value of Hoo' {0}", vbTab & DST2X & vbTab & vbTab & DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            DSTY121 += CDbl(cbtxtVdist.Text)

                            If (DST2X > CDbl(txtSelad.Text)) Then

                                DST2Z = txtSelad.Text
                                ' Curve 2's span row at the full length: 0.01044 * ((13 - 4)^3 -
                                ' 169 * 9) = 0.01044 * (729 - 1521) = -8.27.
                                HZZ00 = C21N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3 - C21N * DST2Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                                If HZZ00 <> DST1R1 Then
                                    FILEWRITER.WriteLine("value of Hoo' {0}", vbTab & DST2Z & vbTab & vbTab & HZZ00.ToString("0.00"))
                                End If

                            End If

                        End While

                    End If

                End While

                '=================Point Hp2===========================

                FILEWRITER.WriteLine(" ")

                ' P2 ramp at Hv21 = H2 / L21, negated through text. In the AC case H2 = AC * CD /
                ' (2 * R2) * 1000, e.g. 36 / 800 * 1000 = 45 for R2 = 400, giving 1.125 per metre
                ' for L21 = 40.
                While (DST2X > CDbl(txtSelad.Text) And DST2X < TRANT21)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv21.Text)
                    FILEWRITER.WriteLine("value of Hp2 {0}", vbTab & DST2X & vbTab & vbTab & (-DST2P.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRANT21 Then

                        SECDIF = TRANT21
                        ' The L21 row is the negated mean of the ramp end and H2 - C21N * 612,
                        ' i.e. 45 - 6.38928 = 38.61072 in the example.
                        STNXT22 = C21N * (CDbl(txtSelad.Text) - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                        newDF = txtHanswer2.Text - STNXT22
                        HX22Y = (DST2P + newDF) / 2
                        FILEWRITER.WriteLine("value of Hp2 {0}", vbTab & SECDIF & vbTab & vbTab & (-HX22Y.ToString("0.00")))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADDT21)

                    If (DST2X <= ADDT21) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C21N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADDT21) Then

                            DST2X = ADDT21
                            ' The clamp writes -H2, e.g. -45, at ADDT21.
                            STNXT2 = txtHanswer2.Text
                            STNXT22 = 0.0
                            FILEWRITER.WriteLine("value of Hy2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT2.ToString("0.00")))

                            Exit While

                        End If

                        FILEWRITER.WriteLine("value of Hy2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT2.ToString("0.00")))

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelad.Text)) Then

                            STNXT22 = C21N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '===================================================================================

            Try

                ' Fourth section with the full length as the span: negated Z2 rows starting from
                ' -H2, the R2 ramp, one averaged row at L22, then the W2 rows ending with a zero
                ' value on an overshoot.
                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRAN22 As Decimal = txtTran22.Text
                Dim ADD22 As Decimal = TRAN22 + SELAD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim DST2R0 As Decimal = 0.0
                Dim STNXT22 As Decimal
                Dim HZZ0 As Decimal
                Dim STNXT2 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C11N As Decimal
                Dim C112N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                Dim C21N As Decimal = C21.ToString("0.00000")
                Dim C22N As Decimal = C22.ToString("0.00000")

                FILEWRITER.WriteLine("")

                FILEWRITER.WriteLine("Area Z2,R2,W2" & vbTab &
"Dist.from CT2" & vbTab &
"Value(mm)")

                While DST2X <= CDbl(txtSelcd.Text)

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    HZZ0 = txtHanswer2.Text - HZ211N
                    FILEWRITER.WriteLine("value of Hz2 {0}", vbTab & DST2X & vbTab & vbTab & (-HZZ0.ToString("0.00")))
                    DST2X += CDbl(cbtxtVdist.Text)

                End While

                While (DST2X > CDbl(txtSelcd.Text) And DST2X < CDbl(txtSelad.Text))

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C22N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                    HZZ0 = txtHanswer2.Text - HZ211N
                    FILEWRITER.WriteLine("value of Hz2 {0}", vbTab & DST2X & vbTab & vbTab & (-HZZ0.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If (DST2X > CDbl(txtSelad.Text)) Then

                        DST2Z = txtSelad.Text
                        HZZ00 = C22N * DST2Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C22N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3
                        HZZ0 = txtHanswer2.Text - HZZ00
                        FILEWRITER.WriteLine("value of Hz2 {0}", vbTab & DST2Z & vbTab & vbTab & (-HZZ0.ToString("0.00")))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                ' The Decimal is compared with the span text after conversion; the ramp runs from
                ' the full length up to L22.
                While (DST2X >= txtSelad.Text And DST2X < TRAN22)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv22.Text)
                    STNXT2 = txtHanswer2.Text - DST2P
                    FILEWRITER.WriteLine("value of HR2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT2.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRAN22 Then

                        SECDIF = TRAN22
                        ' The averaged row at L22 uses C22N * (169 * 4 - 64), with DST2R0 still 0.
                        newDF = C22N * (txtSelad.Text - DST2R0) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R0) ^ 3
                        HX22Y = (STNXT2 + newDF) / 2
                        FILEWRITER.WriteLine("value of HR2 {0}", vbTab & SECDIF & vbTab & vbTab & (-HX22Y.ToString("0.00")))

                    End If

                End While

                FILEWRITER.WriteLine(" ")

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADD22)

                    If (DST2X <= ADD22) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C22N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            NEWDF2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADD22) Then

                            DST2X = ADD22
                            STNXT22 = 0.0
                            FILEWRITER.WriteLine("value of Hw2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT22.ToString("0.00")))

                            Exit While

                        End If

                        FILEWRITER.WriteLine("value of Hw2 {0}", vbTab & DST2X & vbTab & vbTab & (-STNXT22.ToString("0.00")))

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelad.Text)) Then

                            STNXT22 = C22N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '===========================================================================================

            FILEWRITER.Close()

            ' The writer was closed before this read, so TextBox1 shows the complete AC report.
            Dim spath2 As String = "C:\Tempp\\ReverseCurveVersine.txt"

            If (System.IO.File.Exists(spath2)) Then

                Dim objreader As New System.IO.StreamReader(spath2)

                TextBox1.Text = objreader.ReadToEnd()

                objreader.Close()

            Else

                MessageBox.Show("File Does Not Exist")

            End If

            '==================Versine Plot of 1st R-Curve by AC Distance============================

            Chart1.Series("Versine").Points.Clear()

            ' Chart1 for the AC chord follows the same walk as the AC first section, adding points
            ' instead of rows.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRAN11 As Decimal = txtTran11.Text
                Dim ADD11 As Decimal = TRAN11 + SELAD
                Dim DST1X As Decimal = 0.0
                Dim NOX As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HX11 As Decimal
                Dim HX111 As Decimal
                Dim DST1P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST1Y As Decimal = 0.0
                Dim STNXT1 As Decimal
                Dim STNXT2 As Decimal
                Dim HY11 As Decimal

                Dim C11 As Decimal
                Dim C111 As Decimal
                Dim C11N As Decimal
                Dim C12 As Decimal

                C11 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C12 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C11.ToString("0.00000")
                C111 = C12.ToString("0.00000")

                Dim C21 As Decimal
                Dim C221 As Decimal
                Dim C21N As Decimal
                Dim C22 As Decimal

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C221 = C22.ToString("0.00000")

                While DST1X <= CDbl(txtSelcd.Text)

                    HX11 = C11N * DST1X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    Chart1.Series("Versine").Points.AddXY(DST1X, HX11.ToString("0.00"))

                    DST1X += CDbl(cbtxtVdist.Text)

                End While

                While (DST1X > CDbl(txtSelcd.Text) And DST1X <= CDbl(txtSelad.Text))

                    HX11 = (C11N * ((DST1X) ^ 3) / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)) - (C11N * (DST1X - CDbl(txtSelcd.Text)) ^ 3)
                    Chart1.Series("Versine").Points.AddXY(DST1X, HX11.ToString("0.00"))
                    DST1X += CDbl(cbtxtVdist.Text)

                    If (DST1X > CDbl(txtSelad.Text)) Then

                        NOX = txtSelad.Text
                        HX111 = (C11N * ((NOX) ^ 3) / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)) - (C11N * (NOX - CDbl(txtSelcd.Text)) ^ 3)
                        ' Span point at the full length, skipped when it equals the last point.
                        If HX111 <> HX11 Then Chart1.Series("Versine").Points.AddXY(NOX, HX111.ToString("0.00"))

                    End If

                End While

                '=================Point Hp1===========================

                While (DST1X > CDbl(txtSelad.Text) And DST1X < TRAN11)
                    PNO += 1

                    DST1P = HX11 + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv11.Text)
                    Chart1.Series("Versine").Points.AddXY(DST1X, DST1P.ToString("0.00"))

                    DST1X += cbtxtVdist.Text

                    If (DST1X > TRAN11) Then

                        SECDIF = TRAN11
                        STNXT1 = C11N * (txtSelad.Text - DST1Y) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                        STNXT2 = txtHanswer1.Text - STNXT1
                        HY11 = (DST1P + STNXT2) / 2
                        Chart1.Series("Versine").Points.AddXY(SECDIF, HY11.ToString("0.00"))
                    End If

                End While

                DST1X -= cbtxtVdist.Text

                While (DST1X < ADD11)

                    If (DST1X <= ADD11) Then

                        If (DST1Y <= txtSelcd.Text) Then

                            STNXT1 = C11N * (txtSelad.Text - DST1Y) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C11N * (CDbl(txtSelcd.Text) - DST1Y) ^ 3
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                        DST1X += cbtxtVdist.Text
                        DST1Y += cbtxtVdist.Text

                        If (DST1X > ADD11) Then

                            DST1X = ADD11
                            STNXT2 = txtHanswer1.Text
                            STNXT1 = 0.0
                            Chart1.Series("Versine").Points.AddXY(DST1X, STNXT2.ToString("0.00"))
                            Exit While

                        Else
                            Chart1.Series("Versine").Points.AddXY(DST1X, STNXT2.ToString("0.00"))

                        End If

                        If (DST1Y > CDbl(txtSelcd.Text)) And (DST1Y <= CDbl(txtSelad.Text)) Then

                            STNXT1 = C11N * (txtSelad.Text - DST1Y) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer1.Text - STNXT1

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '==================Versine Plot of 1st R-Curve by AC Distance============================

            Chart2.Series("Versine").Points.Clear()

            ' Chart2 for the AC chord, replaying the AC second section's Z1 and R1 walk.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRAN12 As Decimal = txtTran12.Text
                Dim ADD12 As Decimal = TRAN12 + SELAD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim STNXT22 As Decimal
                Dim HZZ0 As Decimal
                Dim STNXT2 As Decimal
                Dim HZ211N0 As Decimal
                Dim newDF As Decimal
                Dim DST2R0 As Decimal = 0.0
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C112N As Decimal
                Dim C11N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                While DST2X <= CDbl(txtSelcd.Text)

                    HZ211N = C112N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    HZZ0 = txtHanswer1.Text - HZ211N
                    Chart2.Series("Versine").Points.AddXY(DST2X, HZZ0.ToString("0.00"))
                    DST2X += CDbl(cbtxtVdist.Text)

                End While

                While (DST2X > CDbl(txtSelcd.Text) And DST2X < CDbl(txtSelad.Text))

                    HZ211N = C112N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                    HZZ0 = txtHanswer1.Text - HZ211N
                    Chart2.Series("Versine").Points.AddXY(DST2X, HZZ0.ToString("0.00"))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If (DST2X > CDbl(txtSelad.Text)) Then

                        DST2Z = txtSelad.Text
                        HZZ00 = C112N * DST2Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3
                        HZZ0 = txtHanswer1.Text - HZZ00
                        Chart2.Series("Versine").Points.AddXY(DST2Z, HZZ0.ToString("0.00"))

                    End If

                End While

                While (DST2X >= txtSelad.Text And DST2X < TRAN12)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv12.Text)
                    STNXT2 = txtHanswer1.Text - DST2P
                    Chart2.Series("Versine").Points.AddXY(DST2X, STNXT2.ToString("0.00"))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRAN12 Then

                        SECDIF = TRAN12
                        STNXT22 = C112N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                        HZ211N0 = C21N * DST2R0 ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                        newDF = (STNXT22 - HZ211N0)
                        ' The L12 point equals the report's AC value, 5.11 in the example, since
                        ' both offset counters are still 0.
                        Chart2.Series("Versine").Points.AddXY(SECDIF, newDF.ToString("0.00"))

                    End If

                End While

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADD12)

                    If (DST2X <= ADD12) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C112N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            NEWDF2 = txtHanswer1.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADD12) Then

                            DST2X = ADD12
                            STNXT22 = 0.0

                            Exit While

                        End If

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelad.Text)) Then

                            STNXT22 = C112N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '==================Versine Plot of 2nd R-Curve by AC Distance============================

            Chart3.Series("Versine").Points.Clear()

            ' Chart3 for the AC chord, replaying the third AC section including its silent
            ' positioning pass.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRANT21 As Decimal = txtTran21.Text
                Dim ADDT21 As Decimal = TRANT21 + SELAD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim STNXT2 As Decimal
                Dim STNXT22 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal

                Dim TRANT12 As Decimal = txtTran12.Text
                Dim ADDT12 As Decimal = TRANT12 + SELAD
                Dim DST21X As Decimal = 0.0
                Dim DST121Z As Decimal = 0.0
                Dim HZ211N1 As Decimal
                Dim HZ211N01 As Decimal
                Dim DST21P As Decimal
                Dim PNO21 As Decimal = 0.0
                Dim DSTY121 As Decimal = 0.0
                Dim DSTY12 As Decimal = 0.0
                Dim STNX21T1 As Decimal
                Dim STNX21T0 As Decimal
                Dim STNXT21 As Decimal
                Dim DST1R1 As Decimal
                Dim DST2X1 As Decimal
                Dim NEWDF21 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C112N As Decimal
                Dim C11N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal
                Dim C21N As Decimal
                Dim C22N As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                C21N = C21.ToString("0.00000")
                C22N = C22.ToString("0.00000")

                While DST21X <= CDbl(txtSelcd.Text)

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    NEWDF21 = txtHanswer2.Text - HZ211N1

                    DST21X += CDbl(cbtxtVdist.Text)

                End While

                While (DST21X > CDbl(txtSelcd.Text) And DST21X < CDbl(txtSelad.Text))

                    HZ211N1 = C112N * DST21X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (DST21X - CDbl(txtSelcd.Text)) ^ 3
                    NEWDF21 = txtHanswer2.Text - HZ211N1

                    DST21X += CDbl(cbtxtVdist.Text)

                    If (DST21X > CDbl(txtSelad.Text)) Then

                        DST121Z = txtSelad.Text
                        HZ211N01 = C112N * DST121Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C112N * (DST121Z - CDbl(txtSelcd.Text)) ^ 3
                        NEWDF21 = txtHanswer2.Text - HZ211N01

                    End If

                End While

                While (DST21X >= txtSelad.Text And DST21X < TRANT12)

                    PNO21 += 1
                    DST21P = HZ211N1 + ((CDbl(cbtxtVdist.Text) * PNO21) * txtHv12.Text)
                    STNXT21 = txtHanswer2.Text - DST21P

                    DST21X += CDbl(cbtxtVdist.Text)

                    If DST21X > TRANT12 Then

                        STNX21T0 = C112N * (txtSelad.Text - DSTY12) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY12) ^ 3
                        DST2X1 = (STNXT21 + STNX21T0) / 2

                    End If

                End While

                DST21X -= CDbl(cbtxtVdist.Text)

                While (DST21X < ADDT12)

                    If (DST21X <= ADDT12) Then

                        If (DSTY121 <= CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelcd.Text)) Then

                            STNX21T1 = C112N * (CDbl(txtSelad.Text) - DSTY121) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C112N * (CDbl(txtSelcd.Text) - DSTY121) ^ 3
                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            Chart3.Series("Versine").Points.AddXY(DST2X, DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            STNXT21 = txtHanswer2.Text - STNX21T1

                        End If

                        DST21X += cbtxtVdist.Text
                        DSTY121 += cbtxtVdist.Text

                        If (DST21X > ADDT12) Then

                            DST21X = ADDT12
                            STNX21T1 = 0.0

                            Exit While

                        End If

                        While (DST2X > CDbl(txtSelcd.Text)) And (DST2X <= CDbl(txtSelad.Text))

                            HZ211N = C21N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C21N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                            STNX21T1 = C112N * (CDbl(txtSelad.Text) - DSTY121) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)
                            DST1R1 = STNX21T1 - HZ211N
                            Chart3.Series("Versine").Points.AddXY(DST2X, DST1R1.ToString("0.00"))
                            DST2X += CDbl(cbtxtVdist.Text)
                            DSTY121 += CDbl(cbtxtVdist.Text)

                            If (DST2X > CDbl(txtSelad.Text)) Then

                                DST2Z = txtSelad.Text
                                HZZ00 = C21N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3 - C21N * DST2Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                                If HZZ00 <> DST1R1 Then Chart3.Series("Versine").Points.AddXY(DST2Z, HZZ00.ToString("0.00"))

                            End If

                        End While

                    End If

                End While

                '=================Point Hp2===========================

                While (DST2X > CDbl(txtSelad.Text) And DST2X < TRANT21)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv21.Text)
                    ' Negated P2 ramp points at Hv21, e.g. 1.125 per metre in the AC example.
                    Chart3.Series("Versine").Points.AddXY(DST2X, CStr(-DST2P.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRANT21 Then

                        SECDIF = TRANT21
                        STNXT22 = C21N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                        newDF = txtHanswer2.Text - STNXT22
                        HX22Y = (DST2P + newDF) / 2
                        Chart3.Series("Versine").Points.AddXY(SECDIF, CStr(-HX22Y.ToString("0.00")))

                    End If

                End While

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADDT21)

                    If (DST2X <= ADDT21) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C21N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C21N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADDT21) Then

                            DST2X = ADDT21
                            STNXT2 = txtHanswer2.Text
                            STNXT22 = 0.0
                            Chart3.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT2.ToString("0.00")))

                            Exit While

                        End If

                        Chart3.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT2.ToString("0.00")))

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelad.Text)) Then

                            STNXT22 = C21N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)
                            STNXT2 = txtHanswer2.Text - STNXT22

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            '==================Versine Plot of 2nd R-Curve by AC Distance============================

            Chart4.Series("Versine").Points.Clear()

            ' Chart4 for the AC chord; every value is negated, as in the AC fourth section.
            Try

                Dim VDIST As Decimal = cbtxtVdist.Text
                Dim SELBC As Decimal = txtSelac.Text
                Dim SELAD As Decimal = txtSelad.Text
                Dim TRAN22 As Decimal = txtTran22.Text
                Dim ADD22 As Decimal = TRAN22 + SELAD
                Dim DST2X As Decimal = 0.0
                Dim DST2Z As Decimal = 0.0
                Dim SECDIF As Decimal = 0.0
                Dim HZ211N As Decimal
                Dim HZZ00 As Decimal
                Dim DST2P As Decimal
                Dim PNO As Decimal = 0.0
                Dim DST2R As Decimal = 0.0
                Dim DST2R0 As Decimal = 0.0
                Dim STNXT22 As Decimal
                Dim HZZ0 As Decimal
                Dim STNXT2 As Decimal
                Dim newDF As Decimal
                Dim HX22Y As Decimal
                Dim NEWDF2 As Decimal

                Dim C111 As Decimal
                Dim C112 As Decimal
                Dim C112N As Decimal
                Dim C11N As Decimal
                Dim C21 As Decimal
                Dim C22 As Decimal

                C111 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran11.Text))
                C112 = 167 / (CDbl(txtRadias1.Text) * CDbl(txtTran12.Text))
                C11N = C111.ToString("0.00000")
                C112N = C112.ToString("0.00000")

                C21 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran21.Text))
                C22 = 167 / (CDbl(txtRadias2.Text) * CDbl(txtTran22.Text))
                Dim C21N As Decimal = C21.ToString("0.00000")
                Dim C22N As Decimal = C22.ToString("0.00000")

                While DST2X <= CDbl(txtSelcd.Text)

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text)
                    HZZ0 = txtHanswer2.Text - HZ211N
                    Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-HZZ0.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                End While

                While (DST2X > CDbl(txtSelcd.Text) And DST2X < CDbl(txtSelad.Text))

                    HZ211N = C22N * DST2X ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C22N * (DST2X - CDbl(txtSelcd.Text)) ^ 3
                    HZZ0 = txtHanswer2.Text - HZ211N
                    Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-HZZ0.ToString("0.00")))

                    DST2X += CDbl(cbtxtVdist.Text)

                    If (DST2X > CDbl(txtSelad.Text)) Then

                        DST2Z = txtSelad.Text
                        HZZ00 = C22N * DST2Z ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelac.Text) - C22N * (DST2Z - CDbl(txtSelcd.Text)) ^ 3
                        HZZ0 = txtHanswer2.Text - HZZ00
                        Chart4.Series("Versine").Points.AddXY(DST2Z, CStr(-HZZ0.ToString("0.00")))

                    End If

                End While

                '=================Point Hp2===========================

                While (DST2X >= txtSelad.Text And DST2X < TRAN22)

                    PNO += 1
                    DST2P = HZ211N + ((CDbl(cbtxtVdist.Text) * PNO) * txtHv22.Text)
                    STNXT2 = txtHanswer2.Text - DST2P
                    Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT2.ToString("0.00")))
                    DST2X += CDbl(cbtxtVdist.Text)

                    If DST2X > TRAN22 Then

                        SECDIF = TRAN22
                        newDF = C22N * (txtSelad.Text - DST2R0) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R0) ^ 3
                        HX22Y = (STNXT2 + newDF) / 2
                        Chart4.Series("Versine").Points.AddXY(SECDIF, CStr(-HX22Y.ToString("0.00")))

                    End If

                End While

                DST2X -= CDbl(cbtxtVdist.Text)

                While (DST2X < ADD22)

                    If (DST2X <= ADD22) Then

                        If (DST2R <= txtSelcd.Text) Then

                            STNXT22 = C22N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text) - C22N * (CDbl(txtSelcd.Text) - DST2R) ^ 3
                            NEWDF2 = txtHanswer2.Text - STNXT22

                        End If

                        DST2X += cbtxtVdist.Text
                        DST2R += cbtxtVdist.Text

                        If (DST2X > ADD22) Then

                            DST2X = ADD22
                            STNXT22 = 0.0
                            ' As in the report's W2 clamp, the last point is a zero value at
                            ' ADD22.
                            Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT22.ToString("0.00")))

                            Exit While

                        Else
                            Chart4.Series("Versine").Points.AddXY(DST2X, CStr(-STNXT22.ToString("0.00")))

                        End If

                        If (DST2R > CDbl(txtSelcd.Text)) And (DST2R <= CDbl(txtSelad.Text)) Then

                            STNXT22 = C22N * (txtSelad.Text - DST2R) ^ 3 / CDbl(txtSelad.Text) * CDbl(txtSelcd.Text)

                        End If

                    End If

                End While

                Console.ReadLine()

            Catch ex As Exception

                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

        End If

    End Sub

End Class
