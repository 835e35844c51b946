' Computes, for the CompC4pt form, three segment lengths and the values derived from them. The
' segments come from one of three preset groups of text boxes or from user-entered values, and the
' derived values are ad, ac and bd plus two results based on Radias1 and Radias2. The txtSel text
' boxes carry every derived value as text from the input phase to the file phase, and the file
' phase rereads them rather than keeping local variables. The file phase writes a tab-separated
' table to C:\Tempp\CompoundCurve4pt.txt in three sections. Each section steps along the length at
' the chosen interval and is split into zones at cd and bd. The finished file is then loaded into
' TextBox1.
Imports System.IO

Partial Public Class CompC4pt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With segments ab, bc and cd, the handler derives ad = ab+bc+cd, ac = ab+bc and bd = bc+cd,
    ''' so ab=4, bc=3 and cd=2 give ad=9, ac=7 and bd=5. Later comments reuse these example values.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        Dim ab, bc, cd, ad, ac, bd As Decimal

        ' A Return inside this Try, or an exception caught below, leaves the whole handler before
        ' the file is touched.
        Try

            ' A SelectedIndex of -1 means no machine type is selected, so nothing is read or
            ' computed.
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Input Data Missing")
                Return
            End If

            ' Indexes 0, 1 and 2 choose one of three preset groups of text boxes, and the branches
            ' differ only in which group they read. Non-numeric text makes CDec throw, and the
            ' general catch below then ends the handler.
            If cbTes1.SelectedIndex = 0 Then
                ' The first segment is held only in the local Sab, so the file phase takes it back
                ' from txtSelab.
                Dim Sab As Decimal = CDec(txtCsmab.Text)
                bc = CDec(txtCsmbc.Text)
                cd = CDec(txtCsmcd.Text)

                ' The raw text, not the converted number, is copied into the txtSel boxes, and
                ' that text is what every later formula rereads.
                txtSelab.Text = txtCsmab.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text

                ad = Sab + bc + cd
                ac = Sab + bc
                bd = bc + cd

                ' CStr keeps the full Decimal value here, whereas the custom branch rounds to two
                ' places.
                txtSelad.Text = CStr(ad)
                txtSelac.Text = CStr(ac)
                txtSelbd.Text = CStr(bd)

            ElseIf cbTes1.SelectedIndex = 1 Then
                Dim Sab As Decimal = CDec(txtDuoab.Text)
                bc = CDec(txtDuobc.Text)
                cd = CDec(txtDuocd.Text)

                txtSelab.Text = txtDuoab.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text

                ad = Sab + bc + cd
                ac = Sab + bc
                bd = bc + cd

                txtSelad.Text = CStr(ad)
                txtSelac.Text = CStr(ac)
                txtSelbd.Text = CStr(bd)
            ElseIf cbTes1.SelectedIndex = 2 Then
                Dim Sab As Decimal = CDec(txtUniab.Text)
                bc = CDec(txtUnibc.Text)
                cd = CDec(txtUnicd.Text)

                txtSelab.Text = txtUniab.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text

                ad = Sab + bc + cd
                ac = Sab + bc
                bd = bc + cd

                txtSelad.Text = CStr(ad)
                txtSelac.Text = CStr(ac)
                txtSelbd.Text = CStr(bd)
            Else
                ' Any index from 3 up takes custom values from the txtNew boxes. Each empty box is
                ' reported on its own, checked in the order ab, bc, cd, and stops the handler.
                If txtNewab.Text = "" Then
                    MessageBox.Show("Please Enter Value of AB of New Machine", "Input Data Missing")
                    Return
                ElseIf txtNewbc.Text = "" Then
                    MessageBox.Show("Please Enter Value of BC of New Machine", "Input Data Missing")
                    Return

                ElseIf txtNewcd.Text = "" Then
                    MessageBox.Show("Please Enter Value of CD of New Machine", "Input Data Missing")
                    Return
                Else

                    ' The limit applies to the sum of all three segments, which is the value later
                    ' stored as ad. A sum of exactly 25 passes.
                    If CDec(txtNewab.Text) + CDec(txtNewbc.Text) + CDec(txtNewcd.Text) > 25 Then
                        MessageBox.Show("BD value to be less than 25 of New Machine", "Input Data Missing")
                        Return

                    Else

                        Dim Sab As Decimal = CDec(txtNewab.Text)
                        bc = CDec(txtNewbc.Text)
                        cd = CDec(txtNewcd.Text)

                        txtSelab.Text = txtNewab.Text
                        txtSelbc.Text = txtNewbc.Text
                        txtSelcd.Text = txtNewcd.Text

                        ad = Sab + bc + cd
                        ac = Sab + bc
                        bd = bc + cd

                        ' Derived values go to both the txtNew and txtSel boxes with two decimals,
                        ' and everything downstream rereads the txtSel text, so the rounding
                        ' carries through. For example, ab=1.234, bc=1 and cd=1 give ad=3.234,
                        ' which is stored and used as 3.23.
                        txtNewad.Text = ad.ToString("0.00")
                        txtSelad.Text = ad.ToString("0.00")
                        txtNewac.Text = ac.ToString("0.00")
                        txtSelac.Text = ac.ToString("0.00")
                        txtNewbd.Text = bd.ToString("0.00")
                        txtSelbd.Text = bd.ToString("0.00")

                    End If


                End If
            End If
            ' SelectedItem is converted to text implicitly, and this box supplies the machine name
            ' written at the head of the file.
            txtSelmc.Text = cbTes1.SelectedItem

            Dim V As Decimal
            ' V is ad as reread from its text box, so in the custom branch it is the two-decimal
            ' value.
            V = CDec(txtSelad.Text)

            'Numerator 1
            If txtRadias1.Text = "" Then
                MessageBox.Show("Please Enter Radias1 Value", "Input Data Missing")
                Return
            Else
                ' Converting here makes non-numeric radius text throw into the general catch
                ' before H1 is computed.
                Dim R1 As Decimal = CDec(txtRadias1.Text)

                Dim H1 As Decimal
                ' H1 = ac*bc*cd / (2*R1*(ad+bc)) * 1000, worked in Double. With the example values
                ' and Radias1 = 500, 7*3*2 = 42 and 2*500*(9+3) = 12000, so 42/12000 = 0.0035,
                ' shown as 3.50. A zero radius gives an infinite or NaN Double, and its conversion
                ' to Decimal throws OverflowException, which the general catch handles.
                H1 = (CDbl(txtSelac.Text) * CDbl(txtSelbc.Text) * CDbl(txtSelcd.Text)) / (2 * CDbl(txtRadias1.Text) * (CDbl(V) + CDbl(txtSelbc.Text))) * 1000

                txtHanswer1.Text = H1.ToString("0.00")

                'Numerator 2
                If txtRadias2.Text = "" Then
                    MessageBox.Show("Please Enter Radias2 Value", "Input Data Missing")
                    Return

                Else
                    Dim R2 As Decimal = CDec(txtRadias2.Text)

                    Dim H2 As Decimal
                    ' H2 uses the same formula as H1 with Radias2 in place of Radias1. Both
                    ' results are written to the file header as Fm1 and Fm2.
                    H2 = (CDbl(txtSelac.Text) * CDbl(txtSelbc.Text) * CDbl(txtSelcd.Text)) / (2 * CDbl(txtRadias2.Text) * (CDbl(V) + CDbl(txtSelbc.Text))) * 1000
                    txtHanswer2.Text = H2.ToString("0.00")

                    ' The interval is checked only after both results are shown. A missing
                    ' interval therefore leaves H1 and H2 on screen but stops before the file is
                    ' written.
                    If cbtxtVdist.SelectedIndex = -1 Then
                        MessageBox.Show("Please Select Distance Interval ", "Input Data Missing")
                        Return

                    End If
                End If
            End If


        Catch ex As DivideByZeroException
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Return
        Catch ex As Exception
            MessageBox.Show("Please Enter Correct Data", "Error")
            Return

        End Try


        'Write Input Data in File
        Dim fOut As StreamWriter
        ' Deleting the file and then opening it in append mode starts each run with an empty file.
        ' VB strings have no escape characters, so the doubled backslash is part of the literal,
        ' and every use of the path spells it the same way.
        If My.Computer.FileSystem.FileExists("C:\Tempp\\CompoundCurve4pt.txt") Then
            My.Computer.FileSystem.DeleteFile("C:\Tempp\\CompoundCurve4pt.txt")
            fOut = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurve4pt.txt", True)


        Else
            ' The folder is created only when the file is missing; CreateDirectory does nothing if
            ' the folder already exists.
            My.Computer.FileSystem.CreateDirectory("c:\Tempp")
            fOut = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurve4pt.txt", True)
        End If

        ' Three Try blocks follow, one per table section. A failure inside one shows a message and
        ' ends only that section, and execution moves on to the next section before the writer is
        ' closed.
        Try
            ' The loops add cbtxtVdist.Text directly on each step. Converting it here first makes
            ' non-numeric interval text fail before any row of this section is written.
            Dim Vd As Decimal = CDec(cbtxtVdist.Text)
            Dim V1 As Decimal = CDec(txtSelad.Text)
            Dim V2 As Decimal = CDec(txtSelbc.Text)
            Dim V3 As Decimal = CDec(txtSelbd.Text)


            Dim x As Decimal = 0
            Dim d As Decimal = 0
            Dim d2 As Decimal = 0
            Dim d3 As Decimal = 0
            Dim d4 As Decimal = 0
            Dim d5 As Decimal = 0

            Dim factor As Decimal
            ' factor = (ac*cd)/(ab*bd); with the example values it is (7*2)/(4*5) = 0.7. The same
            ' factor scales the ab-based term in every section.
            factor = (CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text))
            Dim SelM As String
            SelM = (txtSelmc.Text)
            Dim Sel1 As Decimal
            Dim Sel2 As Decimal
            Sel1 = CDec(txtRadias1.Text)
            Sel2 = CDec(txtRadias2.Text)
            ' H111 and H311 are declared outside the loops so that the next zone can compare its
            ' first value against the last value written.
            Dim H111 As Decimal
            Dim H311 As Decimal

            fOut.WriteLine("{0}", "Selected Machine =" + vbTab + SelM)
            fOut.WriteLine("{0}", "Selected Interval(m) =" + vbTab + cbtxtVdist.Text)
            fOut.WriteLine("{0}", "Radias1      (m) =" + vbTab & Sel1)
            fOut.WriteLine("{0}", "Radias2      (m) =" + vbTab & Sel2)
            fOut.WriteLine("{0}", "Fm1         (mm) =" + vbTab + txtHanswer1.Text)
            fOut.WriteLine("{0}", "Fm2         (mm) =" + vbTab + txtHanswer2.Text)

            fOut.WriteLine(" ")
            fOut.WriteLine("Area;" + vbTab + "Dist.from SC1;" + vbTab + "Value(mm)")
            'Formula 1'
            While d <= CDbl(txtSelcd.Text)
                Dim H11 As Decimal
                ' Zone 1 runs from 0 to cd inclusive. With k = d²/(2*R1), H11 = k*ab/ad and H12 =
                ' k*ac/ad, so the row is k*(ac - factor*ab)/ad*1000. With the example values,
                ' Radias1 = 500 and d = 1, k = 0.001 and 0.001*(7 - 2.8)/9*1000 gives 0.47. At d =
                ' 0 the row is 0.00.
                H11 = ((d ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))

                Dim H12 As Decimal
                H12 = ((d ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text))

                Dim S As Decimal
                S = factor * H11

                H111 = (H12 - S) * 1000

                fOut.WriteLine(" X11 {0}", vbTab + CStr(d) + vbTab + vbTab + H111.ToString("0.00"))

                ' The interval text is converted implicitly when added, and it must be positive
                ' for this loop and the later loops to end. After the loop, d is the first step
                ' past cd, and it keeps counting through the later zones.
                d = d + cbtxtVdist.Text

            End While
            fOut.WriteLine(" ")

            ' d2 restarts exactly at cd while d stays on its own grid past cd, so d2 trails d by
            ' the overshoot. With interval 1 and cd = 2, d is 3 when d2 is 2.
            d2 = txtSelcd.Text
            'Formula 2'
            While d > CDbl(txtSelcd.Text) And d <= CDbl(txtSelbd.Text)
                Dim H21 As Decimal
                H21 = ((d2 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))

                Dim H22 As Decimal
                ' Past cd, H22 subtracts (d2 - cd)²/(2*R1), which is the only change from zone 1.
                ' At d2 = cd that term is zero, so the first row repeats the last zone 1 row
                ' whenever the interval divides cd.
                H22 = ((d2 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d2 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                Dim S As Decimal
                S = factor * H21

                Dim H211 As Decimal
                H211 = (H22 - S) * 1000

                ' Comparing with the last zone 1 value drops that repeated boundary row.
                If H211 <> H111 Then

                    fOut.WriteLine(" X12 {0}", vbTab + CStr(d2) + vbTab + vbTab + H211.ToString("0.00"))
                End If

                d2 = d2 + cbtxtVdist.Text
                d = d + cbtxtVdist.Text

                ' When d leaves the zone, d2 can still be below bd because it trails d. For
                ' example, ab=4, bc=3.5, cd=2 and interval 1.5 give bd=5.5: rows are written at d2
                ' = 2 and 3.5, then d reaches 6 while d2 is 5, so X3 adds the point at 5 with the
                ' zone 2 formula.
                If d > CDbl(txtSelbd.Text) Then
                    d3 = d2
                    If d3 < CDbl(txtSelbd.Text) Then
                        Dim H31 As Decimal
                        H31 = ((d3 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))
                        Dim H32 As Decimal
                        H32 = ((d3 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d3 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                        S = factor * H31

                        H311 = (H32 - S) * 1000
                        fOut.WriteLine(" X3 {0}", vbTab + CStr(d3) + vbTab + vbTab + H311.ToString("0.00"))
                    End If

                End If

            End While
            fOut.WriteLine(" ")
            ' Zone 3 starts d4 at bd and runs while d4 < ad. Zone 2 only ends with d past bd, and
            ' d stays ahead of d4 by the same overshoot, so the d > bd test holds throughout.
            d4 = txtSelbd.Text
            'Formula 3'
            While d > CDbl(txtSelbd.Text) And d4 < CDbl(txtSelad.Text)

                Dim v4 As Decimal
                Dim H41 As Decimal
                ' Past bd, H41 also subtracts (d4 - bd)²/(2*R1), while H42 keeps the cd term from
                ' zone 2.
                H41 = ((d4 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((d4 - CDbl(txtSelbd.Text)) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                Dim H42 As Decimal
                H42 = ((d4 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d4 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias1.Text)))
                Dim S As Decimal
                S = factor * H41

                Dim H411 As Decimal
                H411 = (H42 - S) * 1000

                ' H311 is 0 unless an X3 row was written; in that case this check only skips rows
                ' whose value is exactly zero.
                If H411 <> H311 Then
                    fOut.WriteLine(" X14 {0}", vbTab + CStr(d4) + vbTab + vbTab + H411.ToString("0.00"))
                End If

                d4 = d4 + cbtxtVdist.Text
                d = d + cbtxtVdist.Text
            End While

            ' This adds a final row at exactly ad, because the zone 3 loop stops before d4 reaches
            ' ad. Since d is ahead of d4, the test holds once zone 3 ends.
            If d >= CDbl(txtSelad.Text) Then
                d5 = txtSelad.Text
                Dim H51 As Decimal
                H51 = ((d5 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((d5 - CDbl(txtSelbd.Text)) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                Dim H52 As Decimal
                H52 = ((d5 ^ 2) / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d5 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias1.Text)))
                Dim S As Decimal
                S = factor * H51

                Dim H511 As Decimal
                H511 = (H52 - S) * 1000

                fOut.WriteLine(" X15 {0}", vbTab + CStr(d5) + vbTab + vbTab + H511.ToString("0.00"))

            End If

            Console.ReadLine()


        Catch
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        ' The second section repeats the same zone layout. d6 is the running distance, d7 to d10
        ' are the zone positions, and each row is the sum of a Radias1 part and a Radias2 part.
        Try


            Dim Vd As Decimal = CDec(cbtxtVdist.Text)
            Dim V1 As Decimal = CDec(txtSelad.Text)
            Dim V2 As Decimal = CDec(txtSelbc.Text)
            Dim V3 As Decimal = CDec(txtSelbd.Text)


            Dim y As Decimal = 0
            Dim d6 As Decimal = 0
            Dim d7 As Decimal = 0
            Dim d8 As Decimal = 0
            Dim d9 As Decimal = 0
            Dim d10 As Decimal = 0

            Dim factor As Decimal
            factor = (CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text))
            Dim SelM As String
            SelM = (txtSelmc.Text)
            Dim Sel1 As Decimal
            Dim Sel2 As Decimal
            Sel1 = CDec(txtRadias1.Text)
            Sel2 = CDec(txtRadias2.Text)
            Dim ROO1T As Decimal
            Dim ROO3T As Decimal

            fOut.WriteLine(" ")
            fOut.WriteLine("Area;" + vbTab + "Dist.from O;" + vbTab + "Value(mm)")
            'Formula OO1'
            While d6 <= CDbl(txtSelcd.Text)
                Dim cl As Decimal
                ' cl and cl0 are measured from the far end using ad - x and Radias1: cl =
                ' (ad-x)²/(2R1)*bd/ad - (bd-x)²/(2R1), and cl0 is the same with cd in place of bd.
                ' The subtraction txtSelad.Text - d6 relies on implicit conversion of the text. At
                ' x = 0, cl0 - factor*cl works out to zero.
                cl = ((txtSelad.Text - d6) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - d6) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                Dim cl0 As Decimal
                cl0 = ((txtSelad.Text - d6) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelcd.Text) - d6) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                Dim Rs As Decimal
                Rs = factor * cl

                Dim R0S As Decimal
                R0S = (cl0 - Rs) * 1000


                Dim H11 As Decimal
                ' H11 and H12 are the zone 1 terms of the first section with Radias2 instead of
                ' Radias1. ROO1T adds this part to R0S.
                H11 = ((d6 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))

                Dim H12 As Decimal
                H12 = ((d6 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text))

                Dim RO As Decimal
                RO = factor * H11

                Dim RO0 As Decimal

                RO0 = (H12 - RO) * 1000

                ROO1T = R0S + RO0

                fOut.WriteLine(" OO1' {0}", vbTab + CStr(d6) + vbTab + vbTab + ROO1T.ToString("0.00"))


                d6 = d6 + cbtxtVdist.Text
            End While
            fOut.WriteLine(" ")
            d7 = txtSelcd.Text
            'Formula OO2'
            While d6 > CDbl(txtSelcd.Text) And d6 <= CDbl(txtSelbd.Text)
                Dim cl As Decimal
                ' Each squared offset from cd or bd appears only on one side of its break point.
                ' Here x is past cd, so cl0 below drops its (cd - x)² term, while cl keeps (bd -
                ' x)² until bd.
                cl = ((txtSelad.Text - d7) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - d7) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                Dim cl0 As Decimal
                cl0 = ((txtSelad.Text - d7) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                Dim Rs As Decimal
                Rs = factor * cl

                Dim R0S As Decimal
                R0S = (cl0 - Rs) * 1000


                Dim H11 As Decimal
                H11 = ((d7 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))

                Dim H12 As Decimal
                ' H12 gains the (x - cd)² term with Radias2, matching zone 2 of the first section.
                H12 = ((d7 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d7 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim RO As Decimal
                RO = factor * H11

                Dim RO0 As Decimal

                RO0 = (H12 - RO) * 1000

                Dim ROO2T As Decimal
                ROO2T = R0S + RO0
                ' This skips the row when it repeats the last OO1' value at the cd boundary.
                If ROO2T <> ROO1T Then
                    fOut.WriteLine(" OO2' {0}", vbTab + CStr(d7) + vbTab + vbTab + ROO2T.ToString("0.00"))
                End If

                d7 = d7 + cbtxtVdist.Text
                d6 = d6 + cbtxtVdist.Text

                ' This is the same trailing-point case as X3: when d6 passes bd while d7 is still
                ' short of it, OO3' adds that point with the zone 2 formulas.
                If d6 > CDbl(txtSelbd.Text) Then
                    d8 = d7
                    If d8 < CDbl(txtSelbd.Text) Then

                        cl = ((txtSelad.Text - d8) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - d8) ^ 2 / (2 * CDbl(txtRadias1.Text)))

                        cl0 = ((txtSelad.Text - d8) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                        Rs = factor * cl

                        R0S = (cl0 - Rs) * 1000


                        H11 = ((d8 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text))

                        H12 = ((d8 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d8 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                        RO = factor * H11

                        RO0 = (H12 - RO) * 1000

                        ROO3T = R0S + RO0
                        fOut.WriteLine(" OO3' {0}", vbTab + CStr(d8) + vbTab + vbTab + ROO3T.ToString("0.00"))
                    End If
                End If
            End While
            fOut.WriteLine(" ")
            d9 = txtSelbd.Text
            'Formula OO3'
            While d6 > CDbl(txtSelbd.Text) And d9 < CDbl(txtSelad.Text)
                Dim cl As Decimal
                ' Past bd, cl also loses its (bd - x)² term, so both far-end terms are plain
                ' scaled squares.
                cl = ((txtSelad.Text - d9) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))

                Dim cl0 As Decimal
                cl0 = ((txtSelad.Text - d9) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                Dim Rs As Decimal
                Rs = factor * cl

                Dim R0S As Decimal
                R0S = (cl0 - Rs) * 1000


                Dim H11 As Decimal
                ' H11 gains the (x - bd)² term, as in zone 3 of the first section.
                H11 = ((d9 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((d9 - CDbl(txtSelbd.Text)) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim H12 As Decimal
                H12 = ((d9 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d9 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim RO As Decimal
                RO = factor * H11

                Dim RO0 As Decimal

                RO0 = (H12 - RO) * 1000

                Dim ROO4T As Decimal
                ROO4T = R0S + RO0
                ' ROO3T is 0 unless an OO3' row was written.
                If ROO4T <> ROO3T Then
                    fOut.WriteLine(" OO4' {0}", vbTab + CStr(d9) + vbTab + vbTab + ROO4T.ToString("0.00"))
                End If

                d9 = d9 + cbtxtVdist.Text
                d6 = d6 + cbtxtVdist.Text
            End While

            If d6 >= CDbl(txtSelad.Text) Then
                ' At x = ad both far-end terms vanish because ad - x is zero, so the OO5' row
                ' reduces to the Radias2 part.
                d10 = txtSelad.Text

                Dim cl As Decimal
                cl = ((txtSelad.Text - d10) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))

                Dim cl0 As Decimal
                cl0 = ((txtSelad.Text - d10) ^ 2 / (2 * CDbl(txtRadias1.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                Dim Rs As Decimal
                Rs = factor * cl

                Dim R0S As Decimal
                R0S = (cl0 - Rs) * 1000


                Dim H11 As Decimal
                H11 = ((d10 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((d10 - CDbl(txtSelbd.Text)) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim H12 As Decimal
                H12 = ((d10 ^ 2) / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((d10 - CDbl(txtSelcd.Text)) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim RO As Decimal
                RO = factor * H11

                Dim RO0 As Decimal

                RO0 = (H12 - RO) * 1000

                Dim ROO5T As Decimal
                ROO5T = R0S + RO0
                fOut.WriteLine(" OO5' {0}", vbTab + CStr(d10) + vbTab + vbTab + ROO5T.ToString("0.00"))

            End If
            Console.ReadLine()

        Catch
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try

        ' The third section uses only the far-end terms, now with Radias2, over the same zones,
        ' with y1 as the running distance.
        Try


            Dim Vd As Decimal = CDec(cbtxtVdist.Text)
            Dim V1 As Decimal = CDec(txtSelad.Text)
            Dim V2 As Decimal = CDec(txtSelbc.Text)
            Dim V3 As Decimal = CDec(txtSelbd.Text)


            Dim y1 As Decimal = 0
            Dim d11 As Decimal = 0
            Dim d12 As Decimal = 0
            Dim d13 As Decimal = 0
            Dim d14 As Decimal = 0
            Dim d15 As Decimal = 0

            Dim factor As Decimal
            factor = (CDbl(txtSelac.Text) * CDbl(txtSelcd.Text)) / (CDbl(txtSelab.Text) * CDbl(txtSelbd.Text))
            Dim SelM As String
            SelM = (txtSelmc.Text)
            Dim Sel1 As Decimal
            Dim Sel2 As Decimal
            Sel2 = CDec(txtRadias2.Text)
            Dim R2S As Decimal
            Dim R2S3 As Decimal


            fOut.WriteLine(" ")
            fOut.WriteLine("Area;" + vbTab + "Dist.from CS2;" + vbTab + "Value(mm)")
            'Formula 2'
            While y1 <= CDbl(txtSelcd.Text)
                Dim R21 As Decimal
                ' At y1 = 0, R21 = bd*(ad - bd)/(2R2) = bd*ab/(2R2) and R22 = cd*ac/(2R2), so
                ' factor*R21 equals R22 and the first row is 0.00 apart from floating rounding.
                ' With the example values and Radias2 = 500, R21 = 0.02 and R22 = 0.014 =
                ' 0.7*0.02.
                R21 = ((txtSelad.Text - y1) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - y1) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim R22 As Decimal
                R22 = ((txtSelad.Text - y1) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelcd.Text) - y1) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim RS As Decimal
                RS = factor * R21

                R2S = (R22 - RS) * 1000

                fOut.WriteLine(" W21 {0}", vbTab + CStr(y1) + vbTab + vbTab + R2S.ToString("0.00"))

                y1 = y1 + cbtxtVdist.Text
            End While
            fOut.WriteLine(" ")
            d11 = txtSelcd.Text

            While y1 > CDbl(txtSelcd.Text) And y1 <= CDbl(txtSelbd.Text)

                Dim R21 As Decimal
                R21 = ((txtSelad.Text - d11) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - d11) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                Dim R22 As Decimal
                R22 = ((txtSelad.Text - d11) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                Dim RS As Decimal
                RS = factor * R21

                Dim R2S2 As Decimal
                R2S2 = (R22 - RS) * 1000
                ' This drops the row at cd when it repeats the last W21 value.
                If R2S2 <> R2S Then
                    fOut.WriteLine(" W22 {0}", vbTab + CStr(d11) + vbTab + vbTab + R2S2.ToString("0.00"))
                End If
                d11 = d11 + cbtxtVdist.Text
                y1 = y1 + cbtxtVdist.Text
                ' As in the earlier sections, W23 adds the point d12 that trails past the end of
                ' the zone while it is still below bd.
                If y1 > CDbl(txtSelbd.Text) Then
                    d12 = d11
                    If d12 < CDbl(txtSelbd.Text) Then

                        R21 = ((txtSelad.Text - d12) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - ((CDbl(txtSelbd.Text) - d12) ^ 2 / (2 * CDbl(txtRadias2.Text)))

                        R22 = ((txtSelad.Text - d12) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                        RS = factor * R21

                        R2S3 = (R22 - RS) * 1000

                        fOut.WriteLine(" W23 {0}", vbTab + CStr(d12) + vbTab + vbTab + R2S3.ToString("0.00"))
                    End If

                End If

            End While
            fOut.WriteLine(" ")
            d13 = txtSelbd.Text
            'Formula ROO1 3'
            While y1 > CDbl(txtSelbd.Text) And d13 < CDbl(txtSelad.Text)

                Dim R21 As Decimal
                R21 = ((txtSelad.Text - d13) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))

                Dim R22 As Decimal
                R22 = ((txtSelad.Text - d13) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                Dim RS As Decimal
                RS = factor * R21

                Dim R2S4 As Decimal
                R2S4 = (R22 - RS) * 1000

                ' R2S3 is 0 unless a W23 row was written.
                If R2S4 <> R2S3 Then
                    fOut.WriteLine(" W24 {0}", vbTab + CStr(d13) + vbTab + vbTab + R2S4.ToString("0.00"))
                End If
                d13 = d13 + cbtxtVdist.Text
                y1 = y1 + cbtxtVdist.Text
            End While

            If y1 >= CDbl(txtSelad.Text) Then
                ' At y1 = ad, ad - x is zero in both terms, so the W25 row comes out as 0.00.
                d14 = txtSelad.Text

                Dim R21 As Decimal
                R21 = ((txtSelad.Text - d14) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text))

                Dim R22 As Decimal
                R22 = ((txtSelad.Text - d14) ^ 2 / (2 * CDbl(txtRadias2.Text))) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text))

                Dim RS As Decimal
                RS = factor * R21

                Dim R2S5 As Decimal
                R2S5 = (R22 - RS) * 1000


                fOut.WriteLine(" W25 {0}", vbTab + CStr(d14) + vbTab + vbTab + R2S5.ToString("0.00"))
            End If
            Console.ReadLine()

        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        ' Closing flushes everything written before the same path is opened for reading below.
        fOut.Close()


        Dim TextLine As String
        Dim ResultText As String

        TextLine = ("C:\Tempp\\CompoundCurve4pt.txt")

        If System.IO.File.Exists(TextLine) = True Then
            Dim objReader As New System.IO.StreamReader(TextLine)
            ResultText = objReader.ReadToEnd
            ' The whole table, headers included, replaces the text of TextBox1.
            TextBox1.Text = ResultText
            objReader.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If


    End Sub

End Class
