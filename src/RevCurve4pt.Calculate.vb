' Turns the spans of a measuring machine, two radii and four transition lengths for a reverse
' curve into a text table of versine values in millimetres. The click handler first resolves the
' spans into the txtSel boxes and checks the inputs in a fixed order, then opens one file writer
' that five later Try blocks share, each appending one or two stretches of the table. The formulas
' read the Text of the txtSel, radius, transition and interval boxes directly rather than local
' copies, so those boxes must be filled before any table is written. After the writer is closed,
' the file is read back and shown on the form.
Partial Public Class RevCurve4pt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the chord spans of the selected machine and checks the radii and transition
    ''' lengths. It then writes a versine table for seven stretches of the reverse curve to a
    ''' text file and shows that file in TextBox1. Each table section runs in its own Try, so an
    ''' error in one section shows a message and the later sections still run. An error caught
    ''' in the first block shows a message and ends the method.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click

        ' Working values for the input checks. Most live only in the first Try. V11 to V22 are
        ' also read back from their boxes later, and T12 and T13 are reset and reused as loop
        ' positions in the table blocks.
        Dim Rad1 As Decimal
        Dim VyL11 As Decimal
        Dim VyL12 As Decimal
        Dim Rad2 As Decimal
        Dim VyL21 As Decimal
        Dim VyL22 As Decimal
        Dim Ang1 As Decimal
        Dim Ang2 As Decimal
        Dim Tang1 As Decimal
        Dim V11 As Decimal
        Dim V12 As Decimal
        Dim V21 As Decimal
        Dim V22 As Decimal
        Dim T10 As Decimal
        Dim T11 As Decimal
        Dim T12 As Decimal
        Dim T13 As Decimal
        Dim T21 As Decimal
        Dim T22 As Decimal
        Dim T23 As Decimal

        ' Checks run in this order: machine, spans, radius 1, transitions 11 and 12, radius 2,
        ' transitions 21 and 22, then the interval. Only the first missing or out-of-range input
        ' is reported, and nothing is written to the file until every check has passed.
        Try

            If (cbTes1.SelectedIndex = -1) Then
                MessageBox.Show("Please Select Machine Type", "Input Data Missing")
                Exit Sub
            End If

            ' Indexes 0 to 2 take the three stored span sets, and any other index means a new
            ' machine whose spans are typed in. Each branch copies AB, BC and CD into the txtSel
            ' boxes and derives AD = AB+BC+CD, AC = AB+BC and BD = BC+CD. With AB=2, BC=3 and CD=4
            ' that gives AD=9, AC=5 and BD=7, the example spans used in the comments below.
            If (cbTes1.SelectedIndex = 0) Then
                ' Assigning Text to a Decimal converts it implicitly, so a blank or non-numeric
                ' stored span throws here and is reported by the general handler at the end of
                ' this Try.
                Dim txt1 As Decimal = txtCsmab.Text
                Dim txt2 As Decimal = txtCsmbc.Text
                Dim txt3 As Decimal = txtCsmcd.Text

                txtSelab.Text = txtCsmab.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text

                Dim txt4 As Decimal = txt1 + txt2 + txt3
                Dim txt5 As Decimal = txt1 + txt2
                Dim txt6 As Decimal = txt2 + txt3

                ' The sums are written in Decimal's default text form, while the new-machine
                ' branch formats them to two decimals.
                txtSelad.Text = txt4
                txtSelac.Text = txt5
                txtSelbd.Text = txt6

            ElseIf (cbTes1.SelectedIndex = 1) Then
                Dim txt1 As Decimal = txtDuoab.Text
                Dim txt2 As Decimal = txtDuobc.Text
                Dim txt3 As Decimal = txtDuocd.Text

                txtSelab.Text = txtDuoab.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text

                Dim txt4 As Decimal = txt1 + txt2 + txt3
                Dim txt5 As Decimal = txt1 + txt2
                Dim txt6 As Decimal = txt2 + txt3
                txtSelad.Text = txt4
                txtSelac.Text = txt5
                txtSelbd.Text = txt6

            ElseIf (cbTes1.SelectedIndex = 2) Then
                Dim txt1 As Decimal = txtUniab.Text
                Dim txt2 As Decimal = txtUnibc.Text
                Dim txt3 As Decimal = txtUnicd.Text

                txtSelab.Text = txtUniab.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text

                Dim txt4 As Decimal = txt1 + txt2 + txt3
                Dim txt5 As Decimal = txt1 + txt2
                Dim txt6 As Decimal = txt2 + txt3
                txtSelad.Text = txt4
                txtSelac.Text = txt5
                txtSelbd.Text = txt6

            Else
                ' The three new spans are required one at a time, in the order AB, BC, CD, and the
                ' run stops at the first blank one.
                If (txtNewab.Text = "") Then
                    MessageBox.Show("Please Enter Value of AB of New Machine", "Input Data Missing")
                    Exit Sub
                End If

                If (txtNewbc.Text = "") Then
                    MessageBox.Show("Please Enter Value of BC of New Machine", "Input Data Missing")
                    Exit Sub
                End If

                If (txtNewcd.Text = "") Then
                    MessageBox.Show("Please Enter Value of CD of New Machine", "Input Data Missing")
                    Exit Sub
                End If

                ' A total of exactly 25 passes; only a sum above 25 stops the run. Non-numeric
                ' text makes CDec throw, which the general handler reports.
                If (CDec(txtNewab.Text) + CDec(txtNewbc.Text) + CDec(txtNewcd.Text) > 25) Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Input Data Missing")
                    Exit Sub
                End If

                Dim txt1 As Decimal = CDec(txtNewab.Text)
                Dim txt2 As Decimal = CDec(txtNewbc.Text)
                Dim txt3 As Decimal = CDec(txtNewcd.Text)

                txtSelab.Text = txtNewab.Text
                txtSelbc.Text = txtNewbc.Text
                txtSelcd.Text = txtNewcd.Text

                Dim txt4 As Decimal = txt1 + txt2 + txt3
                Dim txt5 As Decimal = txt1 + txt2
                Dim txt6 As Decimal = txt2 + txt3
                ' The derived lengths are also echoed into the new-machine boxes, so they appear
                ' beside the entered spans as well as in the txtSel boxes.
                txtNewad.Text = txt4.ToString("0.00")
                txtSelad.Text = txt4.ToString("0.00")
                txtNewac.Text = txt5.ToString("0.00")
                txtSelac.Text = txt5.ToString("0.00")
                txtNewbd.Text = txt6.ToString("0.00")
                txtSelbd.Text = txt6.ToString("0.00")
            End If

            ' The selected item becomes text here and is printed as the machine name in the file
            ' header.
            txtSelmc.Text = cbTes1.SelectedItem

            If (txtRadias1.Text = "") Then
                MessageBox.Show("Please Enter Radias1 Value", "Input Data Missing")
                Exit Sub
            End If

            Rad1 = CDec(txtRadias1.Text)

            ' Multiplying two Text values converts both to Double, so this expression runs in
            ' Double and is converted to Decimal on assignment. A zero radius gives a non-finite
            ' Double whose conversion throws OverflowException, which the general handler catches.
            ' Example: BC=3, CD=4 and radius 500 give 12/1000 × 1000 = 12.
            Ang1 = txtSelbc.Text * txtSelcd.Text / (2 * Rad1) * 1000

            ' This is the ratio AC·CD / (AB·BD), which scales the AB-based term in every table.
            ' The example spans give 20/14 ≈ 1.4286. The same expression is recomputed as Tg, Tgz,
            ' TgO, Tg22 and Tgz22 in the later blocks.
            Tang1 = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)

            ' Each transition must lie between 25 and 200 inclusive. CDec of an empty box throws,
            ' so a blank transition lands in the general handler, whose message asks for
            ' transition values.
            If (CDec(txtTran11.Text) < 25 Or CDec(txtTran11.Text) > 200) Then
                MessageBox.Show("Value of Transition 11 Should be Between 25 to 200", "Error")
                Exit Sub
            End If

            If (CDec(txtTran12.Text) < 25 Or CDec(txtTran12.Text) > 200) Then
                MessageBox.Show("Value of Transition 12 Should be Between 25 to 200", "Error")
                Exit Sub
            End If

            If (txtRadias2.Text = "") Then
                MessageBox.Show("Please Enter Radias2 Value", "Input Data Missing")
                Exit Sub
            End If

            Rad2 = CDec(txtRadias2.Text)

            Ang2 = txtSelbc.Text * txtSelcd.Text / (2 * Rad2) * 1000

            If (CDec(txtTran21.Text) < 25 Or CDec(txtTran21.Text) > 200) Then
                MessageBox.Show("Value of Transition 21 Should be Between 25 to 200", "Error")
                Exit Sub
            End If

            If (CDec(txtTran22.Text) < 25 Or CDec(txtTran22.Text) > 200) Then
                MessageBox.Show("Value of Transition 22 Should be Between 25 to 200", "Error")
                Exit Sub
            End If

            VyL11 = CDec(txtTran11.Text)
            VyL12 = CDec(txtTran12.Text)
            T10 = Ang1 / VyL11
            T11 = Ang1 / VyL12
            T21 = 167 / (Rad1 * VyL11)
            T22 = 167 / (Rad1 * VyL12)
            ' Maximum versine in mm, computed as AC·BC·CD / (6·R·L) × 1000, in Double because the
            ' operands are Text. Example: AC=5, BC=3, CD=4, R=500 and L=50 give 60/150000 × 1000 =
            ' 0.40. The value is stored in the Vm box at two decimals and read back from there for
            ' the file header.
            V11 = CDec(txtSelac.Text * txtSelbc.Text * txtSelcd.Text / (6 * txtRadias1.Text * txtTran11.Text)) * 1000
            V12 = CDec(txtSelac.Text * txtSelbc.Text * txtSelcd.Text / (6 * txtRadias1.Text * txtTran12.Text)) * 1000
            txtVm11.Text = V11.ToString("0.00")
            txtVm12.Text = V12.ToString("0.00")

            ' Vm21 Vm22
            V21 = CDec(txtSelac.Text * txtSelbc.Text * txtSelcd.Text / (6 * txtRadias2.Text * txtTran21.Text)) * 1000
            ' This is the second curve's maximum for transition 22; V21 on the line above uses
            ' transition 21 in the same formula with radius 2.
            V22 = CDec(txtSelac.Text * txtSelbc.Text * txtSelcd.Text / (6 * txtRadias2.Text * txtTran22.Text)) * 1000
            txtVm21.Text = V21.ToString("0.00")
            txtVm22.Text = V22.ToString("0.00")

            VyL21 = CDec(txtTran21.Text)
            VyL22 = CDec(txtTran22.Text)
            T12 = Ang2 / VyL21
            T13 = Ang2 / VyL22
            T22 = 167 / (Rad2 * VyL21)
            T23 = 167 / (Rad2 * VyL22)
            ' The interval is checked last, so the file is not touched while it is missing. Its
            ' text is the step of every table loop below, and it must be positive for those loops
            ' to advance.
            If (cbtxtVdist.SelectedIndex = -1) Then
                MessageBox.Show("Please Select Distance Interval ", "Input Data Missing")
                Exit Sub
            End If

        Catch er As DivideByZeroException
            ' Reached when a Decimal division in this block has a zero divisor. Divisions done in
            ' Double on Text values do not raise this exception; they fail later, when the result
            ' is converted, and reach the handler below.
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Exit Sub
        Catch ex As Exception
            ' Any other failure in the block, including a non-numeric radius or span, shows this
            ' single message and ends the method before the file is opened.
            MessageBox.Show("Please Enter Transition Values", "Error")
            Exit Sub
        End Try

        ' One writer is shared by all five table blocks below and closed once after the last of
        ' them. Opening it sits outside any Try, so a file-system error here is not handled by
        ' this method.
        Dim sw As System.IO.StreamWriter

        ' An existing file is deleted and then reopened in append mode, which creates it empty, so
        ' each run starts from a blank file. When the file is absent, the folder is created first;
        ' CreateDirectory does nothing if the folder already exists.
        If My.Computer.FileSystem.FileExists("C:\Tempp\\ReverseCurveVersine4pt.txt") Then
            My.Computer.FileSystem.DeleteFile("C:\Tempp\\ReverseCurveVersine4pt.txt")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine4pt.txt", True)
        Else
            My.Computer.FileSystem.CreateDirectory("c:\Tempp")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\ReverseCurveVersine4pt.txt", True)
        End If

        Dim distanc As Decimal
        Dim LenAD As Decimal
        Dim lAB As Decimal
        Dim lDC As Decimal
        Dim Tgnt11 As Decimal
        Dim Tgnt12 As Decimal

        Dim Tot1 As Decimal
        Dim Tot2 As Decimal
        Dim dist1 As Decimal
        Dim T111 As Decimal
        Dim T1111 As Decimal
        Dim k1 As Decimal
        Dim q1 As Decimal
        Dim K11 As Decimal
        Dim Q11 As Decimal
        Dim Q12 As Decimal
        Dim Q13 As Decimal
        Dim Q111 As Decimal
        Dim Q1111 As Decimal

        Dim distY As Decimal
        Dim DFY1 As Decimal
        Dim DFY2 As Decimal
        Dim DFY3 As Decimal
        Dim DifQYL11 As Decimal
        Dim DifQYL12 As Decimal
        Dim DifQYL13 As Decimal
        Dim DifQYL14 As Decimal

        ' Writes the header and the two tables for radius 1 with transition 11: the first measured
        ' from ST1 (X rows) and the second from TC1 (Y rows). Each table walks the ranges 0 to CD,
        ' CD to BD and BD to AD, then the point AD. Its formula gains or loses a cubic term at
        ' each boundary.
        Try

            distanc = CDec(cbtxtVdist.Text)
            LenAD = CDec(txtSelad.Text)
            lAB = CDec(txtSelbc.Text)
            lDC = CDec(txtSelbd.Text)
            Tgnt11 = CDec(txtTran11.Text)
            Tgnt12 = CDec(txtTran12.Text)

            Tot1 = Tgnt11 + lDC + LenAD
            Tot2 = Tgnt12 + lDC + LenAD
            ' The maxima are reread from the boxes, so the header carries the two-decimal values
            ' shown on the form rather than the full-precision ones.
            V11 = CDec(txtVm11.Text)
            V12 = CDec(txtVm12.Text)
            V21 = CDec(txtVm21.Text)
            V22 = CDec(txtVm22.Text)
            ' Every position counter starts at zero for this block. T12 and T13 are reused as
            ' positions here, replacing the values set during the checks.
            dist1 = 0
            T12 = 0
            T13 = 0
            T111 = 0
            T1111 = 0
            distY = 0
            DFY1 = 0
            DFY2 = 0
            DFY3 = 0

            Dim machine As String
            machine = CStr(txtSelmc.Text)
            Dim Tran21 As Decimal
            Dim Tran22 As Decimal
            Dim Rad1m As Decimal
            Dim Rad2m As Decimal
            Tran21 = CDec(txtTran21.Text)
            Tran22 = CDec(txtTran22.Text)
            Rad1m = CDec(txtRadias1.Text)
            Rad2m = CDec(txtRadias2.Text)
            Dim Tg As Decimal = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)
            ' Header lines give the machine, the interval, the four transitions, both radii and
            ' the four maxima, each as a label, a tab and the value.
            sw.WriteLine("{0}", ("Selected Machine  =" & vbTab & machine))
            sw.WriteLine("{0}", ("Selected Interval(m) =" & vbTab & cbtxtVdist.Text))
            sw.WriteLine("{0}", ("Transition L11(m) = " & vbTab & CStr(Tgnt11)))
            sw.WriteLine("{0}", ("Transition L12(m) = " & vbTab & CStr(Tgnt12)))
            sw.WriteLine("{0}", ("Radias1       (m) = " & vbTab & CStr(Rad1m)))
            sw.WriteLine("{0}", ("Transition L21(m) = " & vbTab & CStr(Tran21)))
            sw.WriteLine("{0}", ("Transition L22(m) = " & vbTab & CStr(Tran22)))

            sw.WriteLine("{0}", ("Radias2       (m) = " & vbTab & CStr(Rad2m)))
            sw.WriteLine("{0}", ("Vm11         (mm) = " & vbTab & V11.ToString("0.00")))
            sw.WriteLine("{0}", ("Vm12         (mm) = " & vbTab & V12.ToString("0.00")))
            sw.WriteLine("{0}", ("Vm21         (mm) = " & vbTab & V21.ToString("0.00")))
            sw.WriteLine("{0}", ("Vm22         (mm) = " & vbTab & V22.ToString("0.00")))

            sw.WriteLine(" ")

            ' Each table row is an area tag, the distance and the value in mm, separated by tabs.
            sw.WriteLine("Area;" & vbTab & "Dist.from ST1;" & vbTab & "Value(mm)")

            ' First range, 0 to CD. Here q1 − Tg·k1 shares the cubic factor, so the value is
            ' x³/(6·R·L11) × (AC − Tg·AB)/AD × 1000. With x=4, R=500, L11=50 and the example spans
            ' this is 64/150000 × (5 − 2.857)/9 × 1000 ≈ 0.10. Comparisons against Text convert
            ' through Double. The loop leaves dist1 at the first step beyond CD.
            While (dist1 <= txtSelcd.Text)
                k1 = ((dist1 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelab.Text) / (txtSelad.Text))

                q1 = ((dist1 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelac.Text) / (txtSelad.Text))

                K11 = Tg * k1
                Q11 = (q1 - K11) * 1000
                sw.WriteLine(" X11 {0}", (vbTab & CStr(dist1) & vbTab & vbTab & Q11.ToString("0.00")))
                ' Adding the interval box's Text converts through Double, and the sum is stored
                ' back as Decimal.
                dist1 = dist1 + cbtxtVdist.Text

            End While

            sw.WriteLine(" ")
            ' The second range starts exactly at CD, wherever dist1 stopped. T12 and dist1 then
            ' step together, so the loop's end is governed by dist1, which can be ahead of T12 by
            ' up to one interval.
            T12 = CDec(txtSelcd.Text)

            While ((dist1 > txtSelcd.Text) And (dist1 <= txtSelbd.Text))

                k1 = ((T12 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelab.Text) / (txtSelad.Text))

                ' Past C, q1 loses (x − CD)³/(6·R·L11). That term is zero at x = CD, so the first
                ' row here equals the X11 value at CD.
                q1 = ((T12 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - (((T12 - txtSelcd.Text) ^ 3) / (6 * (txtRadias1.Text) * txtTran11.Text))
                K11 = Tg * k1
                Q12 = (q1 - K11) * 1000
                ' When the last X11 row fell exactly on CD, this row would repeat it, and the
                ' comparison skips the duplicate.
                If (Q12 <> Q11) Then
                    sw.WriteLine(" X12 {0}", (vbTab & CStr(T12) & vbTab & vbTab & Q12.ToString("0.00")))

                End If

                T12 = T12 + cbtxtVdist.Text
                dist1 = dist1 + cbtxtVdist.Text

                ' Once dist1 passes BD the loop will end. If T12 is still below BD, one more row
                ' at T12 is written as X13 so the range reaches closer to BD. Example: CD=4, BD=7,
                ' interval 3 gives X11 rows at 0 and 3, and dist1 leaves at 6. X12 is written at
                ' 4, then T12=7 and dist1=9; since 7 is not below 7, no X13 row is written.
                If (dist1 > txtSelbd.Text) Then
                    T13 = T12
                    If (T13 < txtSelbd.Text) Then
                        k1 = ((T13 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                        q1 = ((T13 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - (((T13 - txtSelcd.Text) ^ 3) / (6 * (txtRadias1.Text) * txtTran11.Text))
                        K11 = Tg * k1
                        Q13 = (q1 - K11) * 1000
                        sw.WriteLine(" X13 {0}", (vbTab & CStr(T13) & vbTab & vbTab & Q13.ToString("0.00")))
                    End If
                End If
            End While
            sw.WriteLine(" ")

            ' Third range, from BD toward AD: k1 now also loses (x − BD)³/(6·R·L11). The range
            ' opens only once dist1 has passed BD and stops below AD, which gets its own row next.
            T111 = CDec(txtSelbd.Text)
            While ((dist1 > txtSelbd.Text) And (T111 < txtSelad.Text))
                k1 = ((T111 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelab.Text) / (txtSelad.Text)) - ((T111 - txtSelbd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)
                q1 = ((T111 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - ((T111 - txtSelcd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)
                K11 = Tg * k1
                Q111 = (q1 - K11) * 1000
                ' Q13 holds the X13 value if that row was written and zero otherwise; a row equal
                ' to it is skipped.
                If (Q111 <> Q13) Then
                    sw.WriteLine(" X14 {0}", (vbTab & CStr(T111) & vbTab & vbTab & Q111.ToString("0.00")))
                End If

                T111 = T111 + cbtxtVdist.Text
                dist1 = dist1 + cbtxtVdist.Text

            End While

            ' Writes the end point at exactly AD once dist1 has reached it. Continuing the example
            ' with AD=9: X14 is written at 7, then T111=10 and dist1=12 end the loop, and X15 is
            ' written at 9.
            If (dist1 >= txtSelad.Text) Then
                T1111 = CDec(txtSelad.Text)
                k1 = ((T1111 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelab.Text) / (txtSelad.Text)) - ((T1111 - txtSelbd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)
                q1 = ((T1111 ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - ((T1111 - txtSelcd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)
                K11 = Tg * k1
                Q1111 = (q1 - K11) * 1000
                sw.WriteLine(" X15 {0}", (vbTab & CStr(T1111) & vbTab & vbTab & Q1111.ToString("0.00")))
            End If

            sw.WriteLine(" ")

            sw.WriteLine("Area;" & vbTab & "Dist.from TC1;" & vbTab & "Value(mm)")

            ' The TC1 table mirrors ST1. Distance y runs from the other end, so each cubic uses AD
            ' − y, BD − y or CD − y, and the sign is Tg·k1 − q1. At y = 0 the value is ((AD²·BD −
            ' BD³)·Tg − (AD²·CD − CD³)) / (6·R·L11) × 1000. With the example numbers that is (320
            ' − 260)/150000 × 1000 = 0.40, the same as Vm11.
            While (distY <= txtSelcd.Text)
                k1 = ((txtSelad.Text - distY) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - distY) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)
                K11 = Tg * k1
                q1 = ((txtSelad.Text - distY) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelcd.Text) / (txtSelad.Text)) - ((txtSelcd.Text - distY) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)
                DifQYL11 = (K11 - q1) * 1000
                sw.WriteLine(" Y11 {0}", (vbTab & CStr(distY) & vbTab & vbTab & DifQYL11.ToString("0.00")))
                distY = distY + cbtxtVdist.Text
            End While
            sw.WriteLine(" ")

            DFY1 = CDec(txtSelcd.Text)
            ' From CD onward, q1 drops its (CD − y)³ term. The loop is driven by distY, which left
            ' the first loop past CD, while DFY1 starts exactly at CD and supplies the printed
            ' distance.
            While ((distY > txtSelcd.Text) And (DFY1 <= txtSelbd.Text))
                k1 = ((txtSelad.Text - DFY1) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - DFY1) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text)
                q1 = ((txtSelad.Text - DFY1) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                K11 = Tg * k1
                DifQYL12 = (K11 - q1) * 1000
                ' This skips a row that only repeats the last Y11 value, as happens when the first
                ' loop ended exactly on CD.
                If (DifQYL12 <> DifQYL11) Then
                    sw.WriteLine(" Y12 {0}", (vbTab & CStr(DFY1) & vbTab & vbTab & DifQYL12.ToString("0.00")))
                End If
                DFY1 = DFY1 + cbtxtVdist.Text
                distY = distY + cbtxtVdist.Text
            End While
            sw.WriteLine(" ")

            DFY2 = CDec(txtSelbd.Text)
            ' From BD onward, k1 drops its (BD − y)³ term as well. The range opens once DFY1 has
            ' passed BD and stops below AD.
            While ((DFY1 > txtSelbd.Text) And (DFY2 < txtSelad.Text))
                k1 = ((txtSelad.Text - DFY2) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelbd.Text) / (txtSelad.Text))
                q1 = ((txtSelad.Text - DFY2) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                K11 = Tg * k1
                DifQYL13 = (K11 - q1) * 1000
                If (DifQYL13 <> DifQYL12) Then
                    sw.WriteLine(" Y13 {0}", (vbTab & CStr(DFY2) & vbTab & vbTab & DifQYL13.ToString("0.00")))
                End If
                DFY2 = DFY2 + cbtxtVdist.Text
                DFY1 = DFY1 + cbtxtVdist.Text
            End While

            ' At y = AD every cubic is zero, so the Y14 row is written as 0.00.
            If (DFY2 >= txtSelad.Text) Then
                DFY3 = CDec(txtSelad.Text)
                k1 = ((txtSelad.Text - DFY3) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelbd.Text) / (txtSelad.Text))
                q1 = ((txtSelad.Text - DFY3) ^ 3) / (6 * txtRadias1.Text * txtTran11.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                K11 = Tg * k1
                DifQYL14 = (K11 - q1) * 1000
                sw.WriteLine(" Y14 {0}", (vbTab & CStr(DFY3) & vbTab & vbTab & DifQYL14.ToString("0.00")))
            End If
            Console.ReadLine()
        Catch ex As Exception
            ' A failure here stops only the rest of this block. Rows already written stay in the
            ' file, and the next block still appends through the same writer.
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try

        Dim distanc1 As Decimal
        Dim LenADz As Decimal
        Dim lABz As Decimal
        Dim lDCz As Decimal
        Dim TotZ11 As Decimal
        Dim distZ As Decimal
        Dim MDQ1z As Decimal
        Dim DZ13 As Decimal
        Dim DFZ1 As Decimal
        Dim DFZ2 As Decimal
        Dim rz As Decimal
        Dim QYL1z As Decimal
        Dim Q1z As Decimal
        Dim DQ11z As Decimal
        Dim DQ12z As Decimal
        Dim DQ13z As Decimal
        Dim DQ14z As Decimal
        Dim DQ15z As Decimal
        Dim Tgz As Decimal

        ' Builds the table from CT1 (Z rows) with the ST1 formulas, using transition 12 in place
        ' of 11. It covers the same four ranges with the same duplicate and end-of-range handling.
        Try

            distanc1 = CDec(cbtxtVdist.Text)
            LenADz = CDec(txtSelad.Text)
            lABz = CDec(txtSelbc.Text)
            lDCz = CDec(txtSelbd.Text)

            TotZ11 = CDec(txtTran12.Text) + lDCz + LenADz
            distZ = 0
            MDQ1z = 0
            DZ13 = 0
            DFZ1 = 0
            DFZ2 = 0

            Dim machineZ As String
            machineZ = CStr(txtSelmc.Text)
            Dim Rad1Z As Decimal

            Rad1Z = CDec(txtRadias1.Text)
            Tgz = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)

            sw.WriteLine(" ")
            sw.WriteLine("Area;" & vbTab & "Dist.from CT1;" & vbTab & "Value(mm)")

            While (distZ <= txtSelcd.Text)

                rz = ((distZ ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                QYL1z = ((distZ ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelac.Text) / (txtSelad.Text))

                Q1z = Tgz * rz
                DQ11z = (QYL1z - Q1z) * 1000
                ' Same first-range value as X11, so with L12 = 50 the example numbers again give
                ' about 0.10 at x = 4.
                sw.WriteLine(" Z11 {0}", (vbTab & CStr(distZ) & vbTab & vbTab & DQ11z.ToString("0.00")))
                distZ = distZ + cbtxtVdist.Text

            End While
            sw.WriteLine(" ")

            MDQ1z = CDec(txtSelcd.Text)
            While ((distZ > txtSelcd.Text) And (distZ <= txtSelbd.Text))

                rz = ((MDQ1z ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                QYL1z = ((MDQ1z ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - (((MDQ1z - txtSelcd.Text) ^ 3) / (6 * (txtRadias1.Text) * txtTran12.Text))

                Q1z = Tgz * rz
                DQ12z = (QYL1z - Q1z) * 1000
                If (DQ12z <> DQ11z) Then
                    sw.WriteLine(" Z12 {0}", (vbTab & CStr(MDQ1z) & vbTab & vbTab & DQ12z.ToString("0.00")))
                End If

                MDQ1z = MDQ1z + cbtxtVdist.Text
                distZ = distZ + cbtxtVdist.Text

                ' This is the end-of-range row, as for X13; it is written only when MDQ1z has
                ' stepped to a position still below BD.
                If (distZ > txtSelbd.Text) Then
                    DZ13 = MDQ1z
                    If (DZ13 < txtSelbd.Text) Then
                        rz = ((DZ13 ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                        QYL1z = ((DZ13 ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - (((DZ13 - txtSelcd.Text) ^ 3) / (6 * (txtRadias1.Text) * txtTran12.Text))
                        Q1z = Tgz * rz
                        DQ13z = (QYL1z - Q1z) * 1000
                        sw.WriteLine(" Z13 {0}", (vbTab & CStr(DZ13) & vbTab & vbTab & DQ13z.ToString("0.00")))

                    End If

                End If

            End While
            sw.WriteLine(" ")

            DFZ1 = CDec(txtSelbd.Text)
            While ((distZ > txtSelbd.Text) And (DFZ1 < txtSelad.Text))
                rz = ((DFZ1 ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelab.Text) / (txtSelad.Text)) - ((DFZ1 - txtSelbd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)
                QYL1z = ((DFZ1 ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - ((DFZ1 - txtSelcd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)

                Q1z = Tgz * rz
                DQ14z = (QYL1z - Q1z) * 1000

                ' DQ13z is the Z13 value when that row was written and zero otherwise, so only a
                ' row repeating it is suppressed.
                If (DQ14z <> DQ13z) Then
                    sw.WriteLine(" Z14 {0}", (vbTab & CStr(DFZ1) & vbTab & vbTab & DQ14z.ToString("0.00")))
                End If

                DFZ1 = DFZ1 + cbtxtVdist.Text
                distZ = distZ + cbtxtVdist.Text

            End While

            ' The end point AD is written exactly once distZ has reached it, whatever the
            ' interval.
            If (distZ >= txtSelad.Text) Then
                DFZ2 = CDec(txtSelad.Text)
                rz = ((DFZ2 ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelab.Text) / (txtSelad.Text)) - ((DFZ2 - txtSelbd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)
                QYL1z = ((DFZ2 ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - ((DFZ2 - txtSelcd.Text) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)

                Q1z = Tgz * rz
                DQ15z = (QYL1z - Q1z) * 1000
                sw.WriteLine(" Z15 {0}", (vbTab & CStr(DFZ2) & vbTab & vbTab & DQ15z.ToString("0.00")))

            End If

            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try

        Dim dist As Decimal
        Dim DF1 As Decimal
        Dim DF2 As Decimal
        Dim DF3 As Decimal
        Dim p As Decimal
        Dim QYL11 As Decimal
        Dim CQ11 As Decimal
        Dim DifQYL1 As Decimal
        Dim RZL11 As Decimal
        Dim RZL12 As Decimal
        Dim QRZL1 As Decimal
        Dim DifQRZL1 As Decimal
        Dim MaxOO11 As Decimal
        Dim MaxOO12 As Decimal
        Dim MaxOO13 As Decimal
        Dim MaxOO14 As Decimal
        Dim TgO As Decimal

        ' The table from O (OO rows) adds two curves at each position: the TC1-shaped value on
        ' radius 1 with transition 12, and the ST1-shaped value on radius 2 with transition 21. At
        ' dist = 0 the radius-2 part is zero, so the first row is the radius-1 part alone. With
        ' the example spans and R1=500, L12=50 that part is 0.40.
        Try
            dist = 0
            DF1 = 0
            DF2 = 0
            DF3 = 0
            TgO = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)

            sw.WriteLine(" ")
            sw.WriteLine("Area;" & vbTab & "Dist.from O;" & vbTab & "Value(mm)")

            While (dist <= txtSelcd.Text)

                p = ((txtSelad.Text - dist) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - dist) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)
                QYL11 = TgO * p
                CQ11 = ((txtSelad.Text - dist) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelcd.Text) / (txtSelad.Text)) - ((txtSelcd.Text - dist) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)

                DifQYL1 = (QYL11 - CQ11) * 1000

                ' RZL11 and RZL12 are the X11 pair of terms, taken on radius 2 with transition 21
                ' instead of radius 1.
                RZL11 = ((dist ^ 3) / (6 * txtRadias2.Text * txtTran21.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                RZL12 = ((dist ^ 3) / (6 * txtRadias2.Text * txtTran21.Text)) * ((txtSelac.Text) / (txtSelad.Text))

                QRZL1 = TgO * RZL11
                DifQRZL1 = (RZL12 - QRZL1) * 1000
                ' The printed value is the sum of the two parts, both already in mm.
                MaxOO11 = DifQYL1 + DifQRZL1
                sw.WriteLine(" OO1' {0}", (vbTab & CStr(dist) & vbTab & vbTab & MaxOO11.ToString("0.00")))
                dist = dist + cbtxtVdist.Text

            End While
            sw.WriteLine(" ")

            DF1 = CDec(txtSelcd.Text)
            ' Both parts change at CD. The radius-1 part drops its (CD − x)³ term, and the
            ' radius-2 part gains −(x − CD)³, each divided by its own radius and transition.
            While ((dist > txtSelcd.Text) And (DF1 <= txtSelbd.Text))
                p = ((txtSelad.Text - DF1) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - DF1) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text)
                CQ11 = ((txtSelad.Text - DF1) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                DifQYL1 = (TgO * p - CQ11) * 1000

                RZL11 = ((DF1 ^ 3)) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelab.Text) / (txtSelad.Text))
                RZL12 = ((DF1 ^ 3)) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelac.Text) / (txtSelad.Text)) - (((DF1 - txtSelcd.Text) ^ 3) / (6 * (txtRadias2.Text) * txtTran21.Text))

                QRZL1 = TgO * RZL11
                DifQRZL1 = (RZL12 - QRZL1) * 1000
                MaxOO12 = (DifQYL1 + DifQRZL1)
                ' This skips a row equal to the last OO1' value, such as the repeat at CD when the
                ' first loop ended exactly there.
                If (MaxOO12 <> MaxOO11) Then
                    sw.WriteLine(" OO2' {0}", (vbTab & CStr(DF1) & vbTab & vbTab & MaxOO12.ToString("0.00")))
                End If
                DF1 = DF1 + cbtxtVdist.Text
                dist = dist + cbtxtVdist.Text

            End While
            sw.WriteLine(" ")

            DF2 = CDec(txtSelbd.Text)
            ' From BD onward, the radius-1 part drops its (BD − x)³ term, and the radius-2 part
            ' loses (x − BD)³ from its AB-based factor.
            While ((DF1 > txtSelbd.Text) And (DF2 < txtSelad.Text))

                p = ((txtSelad.Text - DF2) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelbd.Text) / (txtSelad.Text))
                CQ11 = ((txtSelad.Text - DF2) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                DifQYL1 = (TgO * p - CQ11) * 1000

                RZL11 = (DF2 ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelab.Text) / (txtSelad.Text)) - ((DF2 - txtSelbd.Text) ^ 3) / (6 * (txtRadias2.Text) * txtTran21.Text)
                RZL12 = (DF2 ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelac.Text) / (txtSelad.Text)) - ((DF2 - txtSelcd.Text) ^ 3) / (6 * (txtRadias2.Text) * txtTran21.Text)
                QRZL1 = TgO * RZL11
                DifQRZL1 = (RZL12 - QRZL1) * 1000

                MaxOO13 = (DifQYL1 + DifQRZL1)
                If (MaxOO13 <> MaxOO12) Then
                    sw.WriteLine(" OO3' {0}", (vbTab & CStr(DF2) & vbTab & vbTab & MaxOO13.ToString("0.00")))
                End If
                DF2 = DF2 + cbtxtVdist.Text
                DF1 = DF1 + cbtxtVdist.Text

            End While

            ' At AD every radius-1 cubic is zero, so OO4' carries the radius-2 end value alone.
            If (DF2 >= txtSelad.Text) Then
                DF3 = CDec(txtSelad.Text)

                p = ((txtSelad.Text - DF3) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelbd.Text) / (txtSelad.Text))
                CQ11 = ((txtSelad.Text - DF3) ^ 3) / (6 * txtRadias1.Text * txtTran12.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                DifQYL1 = (TgO * p - CQ11) * 1000

                RZL11 = (DF3 ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelab.Text) / (txtSelad.Text)) - ((DF3 - txtSelbd.Text) ^ 3) / (6 * (txtRadias2.Text) * txtTran21.Text)
                RZL12 = (DF3 ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelac.Text) / (txtSelad.Text)) - ((DF3 - txtSelcd.Text) ^ 3) / (6 * (txtRadias2.Text) * txtTran21.Text)
                QRZL1 = TgO * RZL11
                DifQRZL1 = (RZL12 - QRZL1) * 1000

                MaxOO14 = (DifQYL1 + DifQRZL1)

                sw.WriteLine(" OO4' {0}", (vbTab & CStr(DF3) & vbTab & vbTab & MaxOO14.ToString("0.00")))

            End If
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try

        Dim Tgnt21 As Decimal
        Dim Tgnt22 As Decimal
        Dim Tot21 As Decimal
        Dim distC2y As Decimal
        Dim DFC1 As Decimal
        Dim DFC2 As Decimal
        Dim DFC3 As Decimal
        Dim rc2 As Decimal
        Dim QYL1c2 As Decimal
        Dim CQ1c2 As Decimal
        Dim DifQYL21 As Decimal
        Dim DifQYL22 As Decimal
        Dim DifQYL23 As Decimal
        Dim DifQYL24 As Decimal
        Dim Tg22 As Decimal

        ' Builds the table from TC2 (Y21 rows) with the TC1 formulas, using radius 2 and
        ' transition 21, over the same ranges and with the same duplicate checks.
        Try

            distanc = CDec(cbtxtVdist.Text)
            LenAD = CDec(txtSelad.Text)
            lAB = CDec(txtSelbc.Text)
            lDC = CDec(txtSelbd.Text)
            Tgnt21 = CDec(txtTran21.Text)
            Tgnt22 = CDec(txtTran22.Text)

            Tot21 = Tgnt21 + lDC + LenAD

            distC2y = 0
            DFC1 = 0
            DFC2 = 0
            DFC3 = 0

            Dim machine1 As String
            machine1 = CStr(txtSelmc.Text)

            Dim Rad11m As Decimal

            Rad11m = CDec(txtRadias2.Text)

            Tg22 = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)

            sw.WriteLine(" ")

            sw.WriteLine("Area;" & vbTab & "Dist.from TC2;" & vbTab & "Value(mm)")

            While (distC2y <= txtSelcd.Text)

                ' At distC2y = 0 this gives ((AD²·BD − BD³)·Tg − (AD²·CD − CD³)) / (6·R2·L21) ×
                ' 1000, which equals Vm21 in the same way that Y11 matched Vm11.
                rc2 = ((txtSelad.Text - distC2y) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - distC2y) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text)
                QYL1c2 = Tg22 * rc2
                CQ1c2 = ((txtSelad.Text - distC2y) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelcd.Text) / (txtSelad.Text)) - ((txtSelcd.Text - distC2y) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text)

                DifQYL21 = (QYL1c2 - CQ1c2) * 1000

                sw.WriteLine(" Y21 {0}", (vbTab & CStr(distC2y) & vbTab & vbTab & DifQYL21.ToString("0.00")))

                distC2y = distC2y + cbtxtVdist.Text
            End While
            sw.WriteLine(" ")

            DFC1 = CDec(txtSelcd.Text)
            While ((distC2y > txtSelcd.Text) And (DFC1 <= txtSelbd.Text))

                rc2 = ((txtSelad.Text - DFC1) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - DFC1) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text)

                CQ1c2 = ((txtSelad.Text - DFC1) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelcd.Text) / (txtSelad.Text))

                DifQYL22 = (Tg22 * rc2 - CQ1c2) * 1000

                ' This skips a row repeating the last Y21 value at CD.
                If (DifQYL22 <> DifQYL21) Then
                    sw.WriteLine(" Y22 {0}", (vbTab & CStr(DFC1) & vbTab & vbTab & DifQYL22.ToString("0.00")))

                End If
                DFC1 = DFC1 + cbtxtVdist.Text
                distC2y = distC2y + cbtxtVdist.Text

            End While
            sw.WriteLine(" ")

            DFC2 = CDec(txtSelbd.Text)
            While ((DFC1 > txtSelbd.Text) And (DFC2 < txtSelad.Text))

                rc2 = ((txtSelad.Text - DFC2) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelbd.Text) / (txtSelad.Text))

                CQ1c2 = ((txtSelad.Text - DFC2) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelcd.Text) / (txtSelad.Text))

                DifQYL23 = (Tg22 * rc2 - CQ1c2) * 1000

                If (DifQYL23 <> DifQYL22) Then
                    sw.WriteLine(" Y23 {0}", (vbTab & CStr(DFC2) & vbTab & vbTab & DifQYL23.ToString("0.00")))

                End If

                DFC2 = DFC2 + cbtxtVdist.Text
                DFC1 = DFC1 + cbtxtVdist.Text

            End While

            ' At AD the value is zero, as for Y14.
            If (DFC2 >= txtSelad.Text) Then
                DFC3 = CDec(txtSelad.Text)

                rc2 = ((txtSelad.Text - DFC3) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelbd.Text) / (txtSelad.Text))

                CQ1c2 = ((txtSelad.Text - DFC3) ^ 3) / (6 * txtRadias2.Text * txtTran21.Text) * ((txtSelcd.Text) / (txtSelad.Text))

                DifQYL24 = (Tg22 * rc2 - CQ1c2) * 1000

                sw.WriteLine(" Y24 {0}", (vbTab & CStr(DFC3) & vbTab & vbTab & DifQYL24.ToString("0.00")))
            End If
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try

        Dim distanc22 As Decimal
        Dim LenAD22 As Decimal
        Dim lAB22 As Decimal
        Dim lDC22 As Decimal
        Dim Tot221 As Decimal
        Dim distZ2 As Decimal
        Dim MDQ2z As Decimal
        Dim DFZ21 As Decimal
        Dim DFZ22 As Decimal
        Dim distW As Decimal
        Dim DFW1 As Decimal
        Dim DFW2 As Decimal
        Dim DFW3 As Decimal
        Dim rz2 As Decimal
        Dim QYL1z2 As Decimal
        Dim Q1z2 As Decimal
        Dim DQ21z As Decimal
        Dim DQ22z As Decimal
        Dim DQ23z As Decimal
        Dim DQ24z As Decimal
        Dim DQ25z As Decimal
        Dim DifQW21 As Decimal
        Dim DifQW22 As Decimal
        Dim DifQW23 As Decimal
        Dim DifQW24 As Decimal
        Dim Tgz22 As Decimal

        ' Builds the last two tables, both on radius 2 with transition 22: one from CT2 (Z2x rows,
        ' ST1-shaped) and one from TS2 (W rows, TC1-shaped).
        Try

            distanc22 = CDec(cbtxtVdist.Text)
            LenAD22 = CDec(txtSelad.Text)
            lAB22 = CDec(txtSelbc.Text)
            lDC22 = CDec(txtSelbd.Text)

            Tot221 = CDec(txtTran12.Text) + lDC22 + LenAD22
            distZ2 = 0
            MDQ2z = 0
            DFZ21 = 0
            DFZ22 = 0
            distW = 0
            DFW1 = 0
            DFW2 = 0
            DFW3 = 0

            Dim machine35 As String
            machine35 = CStr(txtSelmc.Text)
            Dim Rad1231m2 As Decimal

            Rad1231m2 = CDec(txtRadias2.Text)
            Tgz22 = txtSelac.Text * txtSelcd.Text / (txtSelab.Text * txtSelbd.Text)

            sw.WriteLine(" ")
            sw.WriteLine("Area;" & vbTab & "Dist.from CT2;" & vbTab & "Value(mm)")

            While (distZ2 <= txtSelcd.Text)
                rz2 = ((distZ2 ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                QYL1z2 = ((distZ2 ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelac.Text) / (txtSelad.Text))
                Q1z2 = Tgz22 * rz2
                DQ21z = (QYL1z2 - Q1z2) * 1000

                sw.WriteLine(" Z21 {0}", (vbTab & CStr(distZ2) & vbTab & vbTab & DQ21z.ToString("0.00")))

                distZ2 = distZ2 + cbtxtVdist.Text

            End While
            sw.WriteLine(" ")

            MDQ2z = CDec(txtSelcd.Text)
            While ((distZ2 > txtSelcd.Text) And (distZ2 <= txtSelbd.Text))
                rz2 = ((MDQ2z ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                QYL1z2 = ((MDQ2z ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - (((MDQ2z - txtSelcd.Text) ^ 3) / (6 * (txtRadias2.Text) * txtTran22.Text))
                Q1z2 = Tgz22 * rz2
                DQ22z = (QYL1z2 - Q1z2) * 1000

                If (DQ22z <> DQ21z) Then
                    sw.WriteLine(" Z22 {0}", (vbTab & CStr(MDQ2z) & vbTab & vbTab & DQ22z.ToString("0.00")))

                End If
                MDQ2z = MDQ2z + cbtxtVdist.Text
                distZ2 = distZ2 + cbtxtVdist.Text

                ' This folds the X13-style end-of-range row into one AndAlso test. MDQ2z has
                ' already been stepped, so the row sits at the next position, and only when that
                ' position is below BD.
                If ((distZ2 > txtSelbd.Text) AndAlso (MDQ2z < txtSelbd.Text)) Then
                    rz2 = ((MDQ2z ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelab.Text) / (txtSelad.Text))
                    QYL1z2 = ((MDQ2z ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - (((MDQ2z - txtSelcd.Text) ^ 3) / (6 * (txtRadias2.Text) * txtTran22.Text))
                    Q1z2 = Tgz22 * rz2
                    DQ23z = (QYL1z2 - Q1z2) * 1000
                    sw.WriteLine(" Z23 {0}", (vbTab & CStr(MDQ2z) & vbTab & vbTab & DQ23z.ToString("0.00")))
                End If

            End While
            sw.WriteLine(" ")

            DFZ21 = CDec(txtSelbd.Text)
            While ((distZ2 > txtSelbd.Text) And (DFZ21 < txtSelad.Text))

                rz2 = ((DFZ21 ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelab.Text) / (txtSelad.Text)) - ((DFZ21 - txtSelbd.Text) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)
                QYL1z2 = ((DFZ21 ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - ((DFZ21 - txtSelcd.Text) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)
                Q1z2 = Tgz22 * rz2
                DQ24z = (QYL1z2 - Q1z2) * 1000
                ' DQ23z is zero unless a Z23 row was written, so it is the only value this range
                ' suppresses.
                If (DQ24z <> DQ23z) Then
                    sw.WriteLine(" Z24 {0}", (vbTab & CStr(DFZ21) & vbTab & vbTab & DQ24z.ToString("0.00")))

                End If

                DFZ21 = DFZ21 + cbtxtVdist.Text
                distZ2 = distZ2 + cbtxtVdist.Text

            End While

            ' The end point AD is written exactly once distZ2 has reached it.
            If (distZ2 >= txtSelad.Text) Then
                DFZ22 = CDec(txtSelad.Text)

                rz2 = ((DFZ22 ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelab.Text) / (txtSelad.Text)) - ((DFZ22 - txtSelbd.Text) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)
                QYL1z2 = ((DFZ22 ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)) * ((txtSelac.Text) / (txtSelad.Text)) - ((DFZ22 - txtSelcd.Text) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)
                Q1z2 = Tgz22 * rz2
                DQ25z = (QYL1z2 - Q1z2) * 1000
                sw.WriteLine(" Z25 {0}", (vbTab & CStr(DFZ22) & vbTab & vbTab & DQ25z.ToString("0.00")))

            End If

            sw.WriteLine(" ")
            sw.WriteLine("Area;" & vbTab & "Dist.from TS2;" & vbTab & "Value(mm)")

            ' The TS2 table restarts at zero with its own counters, distW and DFW1 to DFW3, all
            ' cleared at the top of this block.
            While (distW <= txtSelcd.Text)
                rz2 = ((txtSelad.Text - distW) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - distW) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)
                Q1z2 = Tgz22 * rz2
                QYL1z2 = ((txtSelad.Text - distW) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelcd.Text) / (txtSelad.Text)) - ((txtSelcd.Text - distW) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)
                DifQW21 = (Q1z2 - QYL1z2) * 1000

                sw.WriteLine(" W21 {0}", (vbTab & CStr(distW) & vbTab & vbTab & DifQW21.ToString("0.00")))

                distW = distW + cbtxtVdist.Text
            End While
            sw.WriteLine(" ")

            DFW1 = CDec(txtSelcd.Text)
            While ((distW > txtSelcd.Text) And (DFW1 <= txtSelbd.Text))
                rz2 = ((txtSelad.Text - DFW1) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelbd.Text) / (txtSelad.Text)) - ((txtSelbd.Text - DFW1) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text)
                QYL1z2 = ((txtSelad.Text - DFW1) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                Q1z2 = Tgz22 * rz2
                DifQW22 = (Q1z2 - QYL1z2) * 1000

                ' This skips a row repeating the last W21 value, as at CD when the first loop
                ' ended exactly there.
                If (DifQW22 <> DifQW21) Then
                    sw.WriteLine(" W22 {0}", (vbTab & CStr(DFW1) & vbTab & vbTab & DifQW22.ToString("0.00")))

                End If
                DFW1 = DFW1 + cbtxtVdist.Text
                distW = distW + cbtxtVdist.Text

            End While
            sw.WriteLine(" ")

            DFW2 = CDec(txtSelbd.Text)
            While ((DFW1 > txtSelbd.Text) And (DFW2 < txtSelad.Text))

                rz2 = ((txtSelad.Text - DFW2) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelbd.Text) / (txtSelad.Text))
                QYL1z2 = ((txtSelad.Text - DFW2) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                Q1z2 = Tgz22 * rz2
                DifQW23 = (Q1z2 - QYL1z2) * 1000
                If (DifQW23 <> DifQW22) Then
                    sw.WriteLine(" W23 {0}", (vbTab & CStr(DFW2) & vbTab & vbTab & DifQW23.ToString("0.00")))

                End If

                DFW2 = DFW2 + cbtxtVdist.Text
                DFW1 = DFW1 + cbtxtVdist.Text

            End While

            ' The end row at AD is 0.00, since every cubic vanishes there.
            If (DFW2 >= txtSelad.Text) Then
                DFW3 = CDec(txtSelad.Text)

                rz2 = ((txtSelad.Text - DFW3) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelbd.Text) / (txtSelad.Text))
                QYL1z2 = ((txtSelad.Text - DFW3) ^ 3) / (6 * txtRadias2.Text * txtTran22.Text) * ((txtSelcd.Text) / (txtSelad.Text))
                Q1z2 = Tgz22 * rz2
                DifQW24 = (Q1z2 - QYL1z2) * 1000
                sw.WriteLine(" W24 {0}", (vbTab & CStr(DFW3) & vbTab & vbTab & DifQW24.ToString("0.00")))

            End If

            Console.ReadLine()

        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try
        ' Closing the writer flushes it, so the read below sees every row written. This step runs
        ' even when some table blocks failed, because each block caught its own error.
        sw.Close()

        ' This builds the same file name the writer used, so the displayed text is the table just
        ' produced.
        Dim filePath As String = "C:\Tempp\\" & "ReverseCurveVersine4pt" & ".txt"
        ' If the file is present, its whole text replaces the text box contents; otherwise a
        ' message is shown and the box is left unchanged.
        If (IO.File.Exists(filePath)) Then
            Dim reader As New IO.StreamReader(filePath)
            Me.TextBox1.Text = reader.ReadToEnd
            reader.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If

    End Sub
End Class
