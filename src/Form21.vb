' Turns user-entered machine values, a radius and two transition lengths into tables of offsets
' along a curve. It shows the tables as a text file, as two charts and, on request, as an Excel
' sheet. btnAddVal_Click checks the inputs and derives H, Hv1, Hv2, K1 and K2, writing each into a
' text box. Every later stage, in that handler and in Timer1_Tick, reads its numbers back from
' those text boxes rather than from variables. The same stepping loops run four times in the
' calculate handler and twice more for Excel, so a change to one stepping rule must be copied to
' each. The export buttons only check that txtHanswer is filled, so a calculation has to come
' first.
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Public Class Form21
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the whole calculation in order. It checks the inputs and derives values into text
    ''' boxes, rewrites the text file, loads it into TextBox1, then refills Chart1 and Chart2. Each
    ''' Try block after the first reports its own failure with a message and lets the next block
    ''' run.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click


        Dim myStreamWriter As StreamWriter
        ' Every failure or message in this block ends the handler before the file is touched. The
        ' text file, TextBox1 and the charts then keep whatever an earlier run left in them.
        Try

            ' Indices 0, 1 and 2 take their pair of values from fixed text boxes. Any other index
            ' uses the New machine boxes, and only that path has empty-field and BD limit checks.
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Error")
                Return
            ElseIf cbTes1.SelectedIndex = 0 Then
                ' Assigning text to a Decimal converts implicitly, so empty or non-numeric text
                ' throws here. The general catch then shows its transition message, even though
                ' the bad value was a machine value.
                Dim BcCsm As Decimal = txtCsmbc.Text
                Dim CDCsm As Decimal = txtCsmcd.Text
                ' The chosen pair is copied as text into the Sel boxes, and every later loop reads
                ' BC and CD from there.
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text


                ' BD is the sum of the pair; for example, BC 10 and CD 5 give BD 15. BD bounds the
                ' second stepping stretch in every region.
                Dim TotalBD As Decimal = BcCsm + CDCsm
                txtSelbd.Text = TotalBD

            ElseIf cbTes1.SelectedIndex = 1 Then
                Dim BcDuo As Decimal = txtDuobc.Text
                Dim CDDuo As Decimal = txtDuocd.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text

                Dim TotalBD As Decimal = BcDuo + CDDuo
                txtSelbd.Text = TotalBD

            ElseIf cbTes1.SelectedIndex = 2 Then
                Dim BcUni As Decimal = txtUnibc.Text
                Dim CDUni As Decimal = txtUnicd.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text

                Dim TotalBD As Decimal = BcUni + CDUni
                txtSelbd.Text = TotalBD

            Else
                ' Both New fields are tested for empty text before CDec runs, so a blank entry
                ' gets its own message instead of reaching the general catch.
                If txtNewbc.Text = "" Then
                    MessageBox.Show("Please enter BC value of New Machine", "Error")
                    Exit Sub
                ElseIf txtNewcd.Text = "" Then
                    MessageBox.Show("Please enter CD value of New Machine", "Error")
                    Exit Sub
                End If

                ' The sum may equal 25: 12 + 13 = 25 passes, while 12 + 14 = 26 stops here.
                If ((CDec(txtNewbc.Text) + CDec(txtNewcd.Text)) > 25) Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Exit Sub
                End If

                Dim BcNew As Decimal = txtNewbc.Text
                Dim CDNew As Decimal = txtNewcd.Text
                txtSelbc.Text = txtNewbc.Text
                txtSelcd.Text = txtNewcd.Text

                Dim TotalBD As Decimal = BcNew + CDNew
                ' Only this branch also fills txtNewbd. txtSelbd gets the same total, as in the
                ' fixed-machine branches.
                Me.txtNewbd.Text = CStr(TotalBD)

                txtSelbd.Text = CStr(TotalBD)

            End If
            ' The machine name printed in the text file heading and the Excel summary row comes
            ' from the combo box item.
            txtSelmc.Text = CStr(cbTes1.SelectedItem)

            ' This check comes after the machine values were copied, so the Sel boxes may already
            ' hold the new selection when the handler stops here.
            If txtRadias.Text = "" Then
                MessageBox.Show("Please Enter Radias Value", "Error")
                Exit Sub
            End If
            ' Calculation of H Value
            Dim Radias As Decimal = txtRadias.Text
            ' Multiplying and dividing the text values relies on implicit numeric conversion. For
            ' example, BC 10, CD 5 and radius 500 give 50 / 1000 * 1000 = 50.
            Dim H As Decimal = (txtSelbc.Text * txtSelcd.Text) / (2 * Radias) * 1000
            ' H is stored with five decimals, and later stages read this rounded text back as H.
            txtHanswer.Text = H.ToString("0.00000")
            ' An out-of-range transition shows its message and ends the calculation. Empty text
            ' makes CDec throw, which lands in the general catch below.
            If CDec(txtTran1.Text) < 25 Or CDec(txtTran1.Text) > 200 Then
                MessageBox.Show("Value of Transition 1 Should be Between 25 to 200", "Error")
                Exit Sub
            End If
            If CDec(txtTran2.Text) < 25 Or CDec(txtTran2.Text) > 200 Then
                MessageBox.Show("Value of Transition 2 Should be Between 25 to 200", "Error")
                Exit Sub
            End If

            Dim tran1 As Decimal = txtTran1.Text
            Dim tran2 As Decimal = txtTran2.Text
            ' With H 50, radius 500 and L1 50, Hv1 = 50 / 50 = 1 and K1 = 167 / 25000 = 0.00668.
            ' L2 gives Hv2 and K2 the same way.
            Dim Hv1 As Decimal = (H / tran1)
            Dim Hv2 As Decimal = (H / tran2)
            Dim K1 As Decimal = 167 / (Radias * tran1)
            Dim K2 As Decimal = 167 / (Radias * tran2)


            ' The loops read Hv and K from these five-decimal texts, so they work with the rounded
            ' figures such as 0.00668.
            txtHv1.Text = Hv1.ToString("0.00000")
            txtHv2.Text = Hv2.ToString("0.00000")
            txtKval1.Text = K1.ToString("0.00000")
            txtKval2.Text = K2.ToString("0.00000")

            ' The interval is checked last, so the H, Hv and K boxes are already filled when this
            ' message stops the handler.
            If cbtxtVdist.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Distance Interval ", "Error")
                Exit Sub

            End If
        Catch DivByZero As DivideByZeroException
            ' Only a DivideByZeroException thrown inside this Try reaches this catch. Like the
            ' general catch, it stops the handler before any output is made.
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Exit Sub
        Catch e2 As Exception
            ' Any other failure, such as empty or non-numeric text, ends here. The handler then
            ' stops, so no file or chart is made from the text boxes.
            MessageBox.Show("Please Enter Transition Values", "Error")
            Exit Sub
        End Try

        'Text file, region X, P, Y
        If My.Computer.FileSystem.FileExists("C:\Tempp\\CurveWithTransitionsVersine.txt") Then
            My.Computer.FileSystem.DeleteFile("C:\Tempp\\CurveWithTransitionsVersine.txt")

            myStreamWriter = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine.txt", True)

        Else

            ' When the file is missing, the folder is created first so the writer has a directory
            ' to write into. A folder that already exists is left as it is.
            My.Computer.FileSystem.CreateDirectory("c:\Tempp")
            myStreamWriter = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithTransitionsVersine.txt", True)
        End If

        Try
            Dim Dista As Decimal
            Dim BC As Decimal
            Dim BD As Decimal
            Dim Tran1 As Decimal
            Dim Distance As Decimal
            Dim Hx As Decimal
            Dim vDist As Decimal
            Dim vDist2 As Decimal
            Dim counter As Decimal
            Dim counter2 As Decimal
            Dim StartYVer As Decimal
            Dim LastYVer As Decimal
            Dim ExtraYVer As Decimal
            Dim ZTo0Ver As Decimal
            Dim Versine As Decimal
            Dim Versine3 As Decimal

            ' Distance marks where the Y stretch ends, at L1 + BD; for example, L1 50 and BD 15
            ' give 65.
            Dista = cbtxtVdist.Text
            BC = txtSelbc.Text
            BD = txtSelbd.Text
            Tran1 = txtTran1.Text
            Distance = Tran1 + BD

            vDist = 0.6
            vDist2 = 0.1
            counter = 0
            counter2 = 0
            StartYVer = 0
            LastYVer = 0
            ExtraYVer = 0
            ZTo0Ver = 0


            Dim smName As String
            Dim tran2 As Decimal
            Dim mcRadius As Decimal

            smName = txtSelmc.Text
            tran2 = txtTran2.Text
            mcRadius = txtRadias.Text


            ' Four heading lines record the machine, both transitions and the radius, so the saved
            ' text carries its own inputs.
            myStreamWriter.WriteLine("{0}", "Selected Machine =" & vbTab & smName)
            myStreamWriter.WriteLine("{0}", "Transition L1(M) =" & vbTab & CStr(Tran1))
            myStreamWriter.WriteLine("{0}", "Transition L2(M) =" & vbTab & CStr(tran2))
            myStreamWriter.WriteLine("{0}", "Radias       (M) =" & vbTab & CStr(mcRadius))


            myStreamWriter.WriteLine(" ")
            myStreamWriter.WriteLine("Area of X,P,Y;" + vbTab + "Dist.from ST;" + vbTab + "Value(mm)")
            myStreamWriter.WriteLine("_____________;" + vbTab + "to Curve   .;" + vbTab + "_____")

            ' X rows run from 0 up to and including CD in steps of the chosen interval. With CD 5
            ' and interval 4, rows are written at 0 and 4, and counter leaves the loop at 8.
            While counter <= txtSelcd.Text

                ' Operator precedence makes this ((K1 * c^3) / BD) * BC. With K1 0.00668, c 4, BD
                ' 15 and BC 10, it gives 0.00668 * 64 / 15 * 10 ≈ 0.29.
                Versine = (txtKval1.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text)
                myStreamWriter.WriteLine("value of Hx {0}", vbTab & counter & vbTab & vbTab & Versine.ToString("0.00"))
                counter = counter + cbtxtVdist.Text
            End While
            ' The second stretch covers CD < counter ≤ BD and subtracts K1 * (c - CD)^3 from the
            ' same cubic term. In the example, its rows fall at 8 and 12.
            While (counter > txtSelcd.Text) And (counter <= txtSelbd.Text)
                Versine = (txtKval1.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval1.Text * ((counter - txtSelcd.Text) ^ 3))
                myStreamWriter.WriteLine("value of Hx {0}", vbTab & counter & vbTab & vbTab & Versine.ToString("0.00"))
                counter = counter + cbtxtVdist.Text
                ' When the stride overshoots BD, an extra row is written at exactly BD. If a
                ' stride lands on BD itself, that row is written by the loop only.
                If counter > txtSelbd.Text And counter - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    ' In the example, counter moves from 12 to 16. Since 16 > 15 and 12 < 15, a
                    ' row is added at 15 with the same formula. Versine still holds the value at
                    ' 12, and the P stretch builds on that value.
                    counter2 = txtSelbd.Text
                    Dim Versine2 As Decimal = (txtKval1.Text * ((counter2 ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval1.Text * ((counter2 - txtSelcd.Text) ^ 3))
                    myStreamWriter.WriteLine("value of Hx {0}", vbTab & counter2 & vbTab & vbTab & Versine2.ToString("0.00"))

                End If
            End While

            myStreamWriter.WriteLine(" ")
            ' P rows lie strictly between BD and L1. They start at the counter left over from the
            ' stretch above, for example 16 when BD is 15.
            While counter > txtSelbd.Text And counter < Tran1
                ExtraYVer = ExtraYVer + 1
                ' Each P row adds interval × row number × Hv1 to the last Versine from the loops
                ' above, giving a straight rise. With interval 4 and Hv1 1, the rows add 4, 8, 12
                ' and so on.
                Dim Versine1 As Decimal = Versine + (cbtxtVdist.Text * ExtraYVer * txtHv1.Text)
                myStreamWriter.WriteLine("value of Hp {0}", vbTab & counter & vbTab & vbTab & Versine1.ToString("0.00"))
                counter = counter + cbtxtVdist.Text
                If counter > Tran1 Then
                    LastYVer = Tran1
                    ' When the next stride passes L1, one extra row is written at exactly L1.
                    ' ZTo0Ver is still 0 here, so this reduces to K1 * BD^3 / BD * CD - K1 * CD^3.
                    ' The row holds the mean of the last P value and H minus that amount.
                    Dim Versine5 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval1.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))

                    Dim Pwer As Decimal = txtHanswer.Text - Versine5

                    Dim Versine7 As Decimal = (Versine1 + Pwer) / 2
                    myStreamWriter.WriteLine("value of Hp {0}", vbTab & LastYVer & vbTab & vbTab & Versine7.ToString("0.00"))

                End If
            End While

            myStreamWriter.WriteLine(" ")

            ' Taking one stride back makes the first Y row fall on the counter that ended the P
            ' stretch.
            counter = counter - cbtxtVdist.Text


            ' ZTo0Ver counts distance into the Y stretch from 0. Each pass computes Versine3 from
            ' the current ZTo0Ver while it is within CD, then advances both counters by one stride
            ' and writes. Every row therefore pairs the new counter with the value for the ZTo0Ver
            ' held before that stride. The inner counter <= Distance test always holds inside this
            ' loop.
            While counter < Distance
                If counter <= Distance Then
                    If ZTo0Ver <= txtSelcd.Text Then
                        Dim Versine4 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval1.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                        Versine3 = txtHanswer.Text - Versine4
                    End If
                    counter = counter + cbtxtVdist.Text
                    ZTo0Ver = ZTo0Ver + cbtxtVdist.Text
                    ' A stride that passes Distance is clamped to it and written with the full H
                    ' value, which ends the Y rows. A stride that lands exactly on Distance takes
                    ' the Else branch instead; the loop then ends on its own condition, and that
                    ' last row carries the running value.
                    If counter > Distance Then
                        counter = Distance

                        Versine3 = txtHanswer.Text
                        Dim Versine4 As Decimal = 0

                        myStreamWriter.WriteLine("value of Hy {0}", vbTab & counter & vbTab & vbTab & Versine3.ToString("0.00"))

                        Exit While
                    Else
                        myStreamWriter.WriteLine("value of Hy {0}", vbTab & counter & vbTab & vbTab & Versine3.ToString("0.00"))
                        ' Past CD, the value uses only the cubic term on BD - ZTo0Ver and is
                        ' written on the next pass. Once ZTo0Ver passes BD, neither branch runs
                        ' and Versine3 keeps its last value.
                        If ZTo0Ver > txtSelcd.Text And ZTo0Ver <= txtSelbd.Text Then
                            Dim Versine4 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text
                            Versine3 = txtHanswer.Text - Versine4

                        End If
                    End If
                End If
            End While


            Console.ReadLine()
        Catch ex As Exception
            ' A failure here is only reported. The writer stays open and the Z, R, W block below
            ' still appends to the file.
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try

        'Text file, region Z, R, W
        Try
            Dim Dista As Decimal
            Dim BC As Decimal
            Dim BD As Decimal
            Dim Tran2 As Decimal
            Dim Distance As Decimal
            Dim Hz As Decimal
            Dim vDist As Decimal
            Dim vDist2 As Decimal
            Dim counter As Decimal
            Dim counter2 As Decimal
            Dim StartYVer As Decimal
            Dim LastYVer As Decimal
            Dim ExtraYVer As Decimal
            Dim ZTo0Ver As Decimal
            Dim Versine As Decimal
            Dim Versine4 As Decimal

            Dista = cbtxtVdist.Text
            BC = txtSelbc.Text
            BD = txtSelbd.Text
            Tran2 = txtTran2.Text
            ' This side repeats the first with L2, K2 and Hv2, and its Distance is L2 + BD.
            Distance = Tran2 + BD

            vDist = 0
            vDist2 = 0
            counter = 0
            counter2 = 0
            StartYVer = 0
            LastYVer = 0
            ExtraYVer = 0
            ZTo0Ver = 0

            myStreamWriter.WriteLine(" ")
            myStreamWriter.WriteLine("Area Z,R,W  ;" + vbTab + "Dist.from CT;" + vbTab + "Value(mm)")
            myStreamWriter.WriteLine("____________;" + vbTab + "to Straight.;" + vbTab + "_____")

            ' Z rows store H minus the cubic term, so they start at H at distance 0 and fall,
            ' while X rows start at 0 and rise.
            While counter <= txtSelcd.Text
                Versine = (txtKval2.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text)
                Dim Versine1 As Decimal = txtHanswer.Text - Versine
                myStreamWriter.WriteLine("value of Hz {0}", vbTab & counter & vbTab & vbTab & Versine1.ToString("0.00"))
                counter = counter + cbtxtVdist.Text
            End While
            ' Unlike the X side, this test is strict. If a stride lands exactly on BD, this loop
            ' ends without a row there, and the R stretch, which accepts counter = BD, writes that
            ' row instead.
            While (counter > txtSelcd.Text) And (counter < txtSelbd.Text)
                Versine = (txtKval2.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval2.Text * ((counter - txtSelcd.Text) ^ 3))
                Dim Versine1 As Decimal = txtHanswer.Text - Versine
                myStreamWriter.WriteLine("value of Hz {0}", vbTab & counter & vbTab & vbTab & Versine1.ToString("0.00"))
                counter = counter + cbtxtVdist.Text
                ' Only counter > BD is tested here. The loop condition already ensures the
                ' previous counter was below BD, so the result matches the two-part test on the X
                ' side.
                If counter > txtSelbd.Text Then
                    counter2 = txtSelbd.Text

                    Dim Versine2 As Decimal = (txtKval2.Text * ((counter2 ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval2.Text * ((counter2 - txtSelcd.Text) ^ 3))
                    Versine1 = txtHanswer.Text - Versine2
                    myStreamWriter.WriteLine("value of Hz {0}", vbTab & counter2 & vbTab & vbTab & Versine1.ToString("0.00"))

                End If
            End While

            myStreamWriter.WriteLine(" ")
            ' Each R row holds H minus the sum of the last Versine from the stretches above and
            ' interval × row number × Hv2, so the values fall in a straight line.
            While counter >= txtSelbd.Text And counter < Tran2
                ExtraYVer = ExtraYVer + 1
                Dim Versine3 As Decimal = Versine + (cbtxtVdist.Text * ExtraYVer * txtHv2.Text)
                Dim Versine1 As Decimal = txtHanswer.Text - Versine3
                myStreamWriter.WriteLine("value of Hr {0}", vbTab & counter & vbTab & vbTab & Versine1.ToString("0.00"))
                counter = counter + cbtxtVdist.Text


                If counter > Tran2 Then
                    LastYVer = Tran2
                    Dim Versine2 As Decimal = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval2.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                    ' The L2 row averages the last R value with the cubic expression itself.
                    ' Unlike on the P side, that expression is not subtracted from H first.
                    Dim Pwer As Decimal = (Versine1 + Versine2) / 2

                    myStreamWriter.WriteLine("value of Hr {0}", vbTab & LastYVer & vbTab & vbTab & Pwer.ToString("0.00"))
                End If
            End While

            myStreamWriter.WriteLine(" ")
            counter = counter - cbtxtVdist.Text
            ' W rows print Versine4 directly rather than H minus it. They keep the same one-stride
            ' lag as the Y stretch: each row shows the value computed before its stride.
            While counter < Distance
                If counter <= Distance Then
                    If ZTo0Ver <= txtSelcd.Text Then
                        Versine4 = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval2.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                        Dim Versine1 As Decimal = txtHanswer.Text - Versine4
                    End If

                    counter = counter + cbtxtVdist.Text
                    ZTo0Ver = ZTo0Ver + cbtxtVdist.Text

                    ' An overshooting stride is clamped to Distance and written as 0.00. A stride
                    ' landing exactly on Distance ends the loop through its condition instead.
                    If counter > Distance Then
                        counter = Distance
                        Versine4 = 0
                        myStreamWriter.WriteLine("value of Hw {0}", vbTab & counter & vbTab & vbTab & Versine4.ToString("0.00"))

                        Exit While

                    Else
                        myStreamWriter.WriteLine("value of Hw {0}", vbTab & counter & vbTab & vbTab & Versine4.ToString("0.00"))
                        If (ZTo0Ver > txtSelcd.Text) And (ZTo0Ver <= txtSelbd.Text) Then
                            Versine4 = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text

                        End If

                    End If
                End If
            End While




            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try

        ' Closing flushes the writer, so the file read back below holds every row written by both
        ' blocks.
        myStreamWriter.Close()

        Dim txtPath As String = "C:\Tempp\\CurveWithTransitionsVersine.txt"
        ' TextBox1 is filled from the file just written, and the Save button later writes out
        ' whatever TextBox1 holds.
        If File.Exists(txtPath) Then
            Dim objReader As New StreamReader(txtPath)
            TextBox1.Text = objReader.ReadToEnd()
            objReader.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If
        ' Clearing the series first makes each run replace the plotted points instead of adding to
        ' them.
        Chart1.Series("Versine").Points.Clear()

        'Chart
        Try
            Dim Dista As Decimal
            Dim BC As Decimal
            Dim BD As Decimal
            Dim Tran1 As Decimal
            Dim Distance As Decimal
            Dim Hx As Decimal
            Dim vDist As Decimal
            Dim vDist2 As Decimal
            Dim counter As Decimal
            Dim counter2 As Decimal
            Dim StartYVer As Decimal
            Dim LastYVer As Decimal
            Dim ExtraYVer As Decimal
            Dim ZTo0Ver As Decimal
            Dim Versine As Decimal
            Dim Versine3 As Decimal

            Dista = cbtxtVdist.Text
            BC = txtSelbc.Text
            BD = txtSelbd.Text
            Tran1 = txtTran1.Text
            Distance = Tran1 + BD

            vDist = 0.6
            vDist2 = 0.1
            counter = 0
            counter2 = 0
            StartYVer = 0
            LastYVer = 0
            ExtraYVer = 0
            ZTo0Ver = 0

            ' The Chart1 block repeats the X, P, Y stepping from scratch with its own locals. It
            ' adds a point wherever the file writes a row, so the two must be kept in step by
            ' hand.
            While counter <= txtSelcd.Text

                Versine = (txtKval1.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text)

                ' The Y value is passed as the two-decimal text, so the points carry the same
                ' rounding as the file rows.
                Chart1.Series("Versine").Points.AddXY(counter, Versine.ToString("0.00"))

                counter = counter + cbtxtVdist.Text

            End While
            While (counter > txtSelcd.Text) And (counter <= txtSelbd.Text)

                Versine = (txtKval1.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval1.Text * ((counter - txtSelcd.Text) ^ 3))

                Chart1.Series("Versine").Points.AddXY(counter, Versine.ToString("0.00"))


                counter = counter + cbtxtVdist.Text


                If counter > txtSelbd.Text And counter - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                    counter2 = txtSelbd.Text

                    Dim Versine2 As Decimal = (txtKval1.Text * ((counter2 ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval1.Text * ((counter2 - txtSelcd.Text) ^ 3))
                    Chart1.Series("Versine").Points.AddXY(counter2, Versine2.ToString("0.00"))

                End If

            End While

            ' The Chart1 P stretch has no separator rows. As in the file, the L1 point averages
            ' the last P value with H minus the ZTo0Ver = 0 expression.
            While (counter > txtSelbd.Text) And (counter < Tran1)

                ExtraYVer = ExtraYVer + 1
                Dim Versine1 As Decimal = Versine + (cbtxtVdist.Text * ExtraYVer * txtHv1.Text)
                Chart1.Series("Versine").Points.AddXY(counter, Versine1.ToString("0.00"))

                counter = counter + cbtxtVdist.Text

                If counter > Tran1 Then
                    LastYVer = Tran1
                    Dim Versine2 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval1.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                    Dim Versine5 As Decimal = txtHanswer.Text - Versine2
                    Dim Pwer As Decimal = (Versine1 + Versine5) / 2


                    Chart1.Series("Versine").Points.AddXY(LastYVer, Pwer.ToString("0.00"))
                End If

            End While


            counter = counter - cbtxtVdist.Text
            ' This follows the same lagging pattern as the Y stretch in the file: the value
            ' plotted at each new counter was computed before the stride.
            While counter < Distance ' Chart
                If counter <= Distance Then
                    If ZTo0Ver <= txtSelcd.Text Then
                        Dim Versine2 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval1.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                        Versine3 = txtHanswer.Text - Versine2

                    End If

                    counter = counter + cbtxtVdist.Text
                    ZTo0Ver = ZTo0Ver + cbtxtVdist.Text

                    If counter > Distance Then
                        counter = Distance
                        Versine3 = txtHanswer.Text
                        Dim Versine2 As Decimal = 0

                        Chart1.Series("Versine").Points.AddXY(counter, Versine3.ToString("0.00"))

                        Exit While

                    Else
                        Chart1.Series("Versine").Points.AddXY(counter, Versine3.ToString("0.00"))

                        If (ZTo0Ver > txtSelcd.Text) And (ZTo0Ver <= txtSelbd.Text) Then
                            Dim Versine2 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text
                            Versine3 = txtHanswer.Text - Versine2

                        End If

                    End If
                End If
            End While


        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")

        End Try

        'Chart2
        Chart2.Series("Versine").Points.Clear()

        ' Chart2 repeats the Z, R, W stepping, including the strict < BD test and the R stretch
        ' starting at counter >= BD.
        Try
            Dim Dista As Decimal
            Dim BC As Decimal
            Dim BD As Decimal
            Dim Tran2 As Decimal
            Dim Distance As Decimal
            Dim Hz As Decimal
            Dim vDist As Decimal
            Dim vDist2 As Decimal
            Dim counter As Decimal
            Dim counter2 As Decimal
            Dim StartYVer As Decimal
            Dim LastYVer As Decimal
            Dim ExtraYVer As Decimal
            Dim ZTo0Ver As Decimal
            Dim Versine As Decimal
            Dim Versine4 As Decimal

            Dista = cbtxtVdist.Text
            BC = txtSelbc.Text
            BD = txtSelbd.Text
            Tran2 = txtTran2.Text
            Distance = Tran2 + BD

            vDist = 0
            vDist2 = 0
            counter = 0
            counter2 = 0
            StartYVer = 0
            LastYVer = 0
            ExtraYVer = 0
            ZTo0Ver = 0

            While counter <= txtSelcd.Text

                Versine = (txtKval2.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text)

                Dim Versine1 As Decimal = txtHanswer.Text - Versine

                Chart2.Series("Versine").Points.AddXY(counter, Versine1.ToString("0.00"))
                counter = counter + cbtxtVdist.Text
            End While
            While (counter > txtSelcd.Text) And (counter < txtSelbd.Text)
                Versine = (txtKval2.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval2.Text * ((counter - txtSelcd.Text) ^ 3))
                Dim Versine1 As Decimal = txtHanswer.Text - Versine
                Chart2.Series("Versine").Points.AddXY(counter, Versine1.ToString("0.00"))
                counter = counter + cbtxtVdist.Text


                If counter > txtSelbd.Text Then
                    counter2 = txtSelbd.Text

                    Dim Versine2 As Decimal = (txtKval2.Text * ((counter2 ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval2.Text * ((counter2 - txtSelcd.Text) ^ 3))
                    Versine1 = txtHanswer.Text - Versine2
                    Chart2.Series("Versine").Points.AddXY(counter2, Versine1.ToString("0.00"))

                End If

            End While

            While (counter >= txtSelbd.Text) And (counter < Tran2)

                ExtraYVer = ExtraYVer + 1
                Dim Versine3 As Decimal = Versine + (cbtxtVdist.Text * ExtraYVer * txtHv2.Text)
                Dim Versine1 As Decimal = txtHanswer.Text - Versine3

                Chart2.Series("Versine").Points.AddXY(counter, Versine1.ToString("0.00"))

                counter = counter + cbtxtVdist.Text


                If counter > Tran2 Then
                    LastYVer = Tran2
                    Dim Versine2 As Decimal = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval2.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                    Dim Pwer As Decimal = (Versine1 + Versine2) / 2

                    Chart2.Series("Versine").Points.AddXY(LastYVer, Pwer.ToString("0.00"))
                End If

            End While


            counter = counter - cbtxtVdist.Text


            ' The plotted W values are Versine4 itself. An overshoot ends the series with a point
            ' at Distance and value 0.
            While counter < Distance
                If counter <= Distance Then
                    If ZTo0Ver <= txtSelcd.Text Then
                        Versine4 = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval2.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                        Dim Versine1 As Decimal = txtHanswer.Text - Versine4

                    End If

                    counter = counter + cbtxtVdist.Text
                    ZTo0Ver = ZTo0Ver + cbtxtVdist.Text

                    If counter > Distance Then
                        counter = Distance
                        Versine4 = 0

                        Chart2.Series("Versine").Points.AddXY(counter, Versine4.ToString("0.00"))

                        Exit While

                    Else
                        Chart2.Series("Versine").Points.AddXY(counter, Versine4.ToString("0.00"))

                        If (ZTo0Ver > txtSelcd.Text) And (ZTo0Ver <= txtSelbd.Text) Then
                            Versine4 = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text

                        End If

                    End If
                End If
            End While
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
    End Sub

    ''' <summary>
    ''' txtHanswer is filled as soon as H is computed, before the transition and interval checks.
    ''' This test therefore passes whenever a run got that far, even if that run stopped before
    ''' writing the file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click

        If txtHanswer.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
            Exit Sub
        Else

            ' The result of ShowDialog is not read here. Saving happens in SaveFileDialog1_FileOk,
            ' which runs only when the user confirms a name.
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            SaveFileDialog1.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so its text boxes and charts keep their values while
    ''' MainForm is shown.
    ''' </summary>
    Private Sub BtnBack6_Click(sender As Object, e As EventArgs) Handles BtnBack6.Click

        MainForm.Show()
        Me.Hide()

    End Sub


    Private Sub btnChartPC_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Reloads TextBox1 from the fixed file path, in the same way the calculate handler does after
    ''' writing the file.
    ''' </summary>
    Private Sub btnOpentxt_Click(sender As Object, e As EventArgs)
        Dim txtPath As String = "C:\Tempp\\CurveWithTransitionsVersine.txt"
        If File.Exists(txtPath) Then
            Dim objReader As New StreamReader(txtPath)
            TextBox1.Text = objReader.ReadToEnd()
            objReader.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If

    End Sub

    ''' <summary>
    ''' Uses the same txtHanswer guard as the Save button. The Excel export itself runs later, from
    ''' Timer1_Tick.
    ''' </summary>
    Private Sub btnDummy_Click(sender As Object, e As EventArgs) Handles btnDummy.Click

        If txtHanswer.Text = "" Then
            MessageBox.Show(" Please Enter Complete Data and Click Calculate ", "Error")
            Exit Sub

        Else
            MessageBox.Show("Click OK button and Please wait until Excel file APPEARS on your Screen", "Wait!")

            ' Nothing is exported yet. The workbook is built on the tick where the loading form's
            ' progress bar reaches its maximum.
            Timer1.Start()

        End If

    End Sub

    ''' <summary>
    ''' Each tick shows the loading form and adds 10 to its progress bar; a bar starting at 0 with a
    ''' maximum of 100 needs ten ticks. The bar is not reset here, so after one export a later tick
    ''' finds it already at Maximum and builds at once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()

        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer1.Stop()
            ' Stopping the timer before building means this branch runs once per press of the
            ' export button.
            Dim ExcelApplication As New Excel.Application
            'Adding a new workbook
            ExcelApplication.Workbooks.Add()
            'Naming the first sheet
            CType(ExcelApplication.Worksheets(1), Excel.Worksheet).Name = "PELRERA"

            'Region X, P, Y

            Try
                Dim Dista As Decimal
                Dim BC As Decimal
                Dim BD As Decimal
                Dim Tran1 As Decimal
                Dim Distance As Decimal
                Dim Hx As Decimal
                Dim vDist As Decimal
                Dim vDist2 As Decimal
                Dim counter As Decimal
                Dim counter2 As Decimal
                Dim StartYVer As Decimal
                Dim LastYVer As Decimal
                Dim ExtraYVer As Decimal
                Dim ZTo0Ver As Decimal
                Dim Versine As Decimal
                Dim Versine3 As Decimal

                Dista = cbtxtVdist.Text
                BC = txtSelbc.Text
                BD = txtSelbd.Text
                Tran1 = txtTran1.Text
                Distance = Tran1 + BD

                vDist = 0.6
                vDist2 = 0.1
                counter = 0
                counter2 = 0
                StartYVer = 0
                LastYVer = 0
                ExtraYVer = 0
                ZTo0Ver = 0


                Dim smName As String
                Dim tran2 As Decimal
                Dim mcRadius As Decimal

                mcRadius = txtRadias.Text
                smName = txtSelmc.Text
                tran2 = txtTran2.Text

                ' Row 1 holds a title, row 2 one summary line of the inputs and row 3 the four
                ' column headings. Column C is set narrow as a gap between the two regions.
                ExcelApplication.Range("A1").Activate()
                ExcelApplication.ActiveCell.FormulaR1C1 = "CURVE WITH PARABOLIC TRANSITION"

                ExcelApplication.Range("A2").Activate()
                ExcelApplication.ActiveCell.FormulaR1C1 = "SELECTED MACHINE = " & vbTab & smName & vbTab & ",     RADIUS(M) = " & vbTab & CStr(mcRadius) & vbTab & ",   Transition L1(M) = " & vbTab & CStr(Tran1) & vbTab & ",   Transition L2(M) = " & vbTab & CStr(tran2)

                ExcelApplication.Range("A3").Activate()
                ExcelApplication.Range("A3").ColumnWidth = 15
                ExcelApplication.ActiveCell.FormulaR1C1 = "Dist.from ST(M)"

                ExcelApplication.Range("B3").Activate()

                ExcelApplication.Range("B3").ColumnWidth = 15
                ExcelApplication.ActiveCell.FormulaR1C1 = "VALUE(mm)in X,P,Y"

                ExcelApplication.Range("C3").ColumnWidth = 5

                ExcelApplication.Range("D3").Activate()
                ExcelApplication.Range("D3").ColumnWidth = 15
                ExcelApplication.ActiveCell.FormulaR1C1 = "Dist.from CT(M)"

                ExcelApplication.Range("E3").Activate()
                ExcelApplication.Range("E3").ColumnWidth = 15
                ExcelApplication.ActiveCell.FormulaR1C1 = "VALUE(mm)in Z,R,W"

                ExcelApplication.Range("B3").Activate()

                ' A3 is left active. Each write below uses ActiveCell.Range("A2", "B2"), which is
                ' relative to the active cell, so the first data row lands on A4:B4 just under the
                ' headings.
                ExcelApplication.Range("A3").Activate()

                While counter <= txtSelcd.Text

                    Versine = (txtKval1.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text)
                    ' Each stretch gets its own font color, so the X, second-stretch, P and Y rows
                    ' can be told apart on the sheet.
                    ExcelApplication.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 192, 0)


                    ExcelApplication.ActiveCell.Range("A2", "B2").Value = New Object() {counter, Versine.ToString("0.00")}
                    ' Moving the active cell down one row after each write is what advances the
                    ' sheet. Without this step, the next write would land on the same row.
                    ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    counter = counter + cbtxtVdist.Text

                End While
                While (counter > txtSelcd.Text) And (counter <= txtSelbd.Text)

                    Versine = (txtKval1.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval1.Text * ((counter - txtSelcd.Text) ^ 3))

                    ExcelApplication.ActiveCell.Range("A2", "B2").Font.Color = RGB(250, 190, 0)

                    ExcelApplication.ActiveCell.Range("A2", "B2").Value = New Object() {counter, Versine.ToString("0.00")}

                    ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    counter = counter + cbtxtVdist.Text


                    ' Adds the same extra row at exactly BD as the text file does, before the next
                    ' stride's row.
                    If counter > txtSelbd.Text And counter - CDec(cbtxtVdist.Text) < CDec(txtSelbd.Text) Then
                        counter2 = txtSelbd.Text

                        Dim Versine2 As Decimal = (txtKval1.Text * ((counter2 ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval1.Text * ((counter2 - txtSelcd.Text) ^ 3))

                        ExcelApplication.ActiveCell.Range("A2", "B2").Font.Color = RGB(250, 190, 0)

                        ExcelApplication.ActiveCell.Range("A2", "B2").Value = New Object() {counter2, Versine2.ToString("0.00")}

                        ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    End If


                End While

                While (counter > txtSelbd.Text) And (counter < Tran1)

                    ExtraYVer = ExtraYVer + 1
                    Dim Versine1 As Decimal = Versine + (cbtxtVdist.Text * ExtraYVer * txtHv1.Text)

                    ExcelApplication.ActiveCell.Range("A2", "B2").Font.Color = RGB(0, 176, 80)
                    ExcelApplication.ActiveCell.Range("A2", "B2").Value = New Object() {counter, Versine1.ToString("0.00")}
                    ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    counter = counter + cbtxtVdist.Text

                    ' As in the text file, a stride landing exactly on L1 gets its row from the Y loop.
                    If counter > Tran1 Then
                        LastYVer = Tran1
                        Dim Versine2 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval1.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                        Dim Versine5 As Decimal = txtHanswer.Text - Versine2
                        Dim Pwer As Decimal = (Versine1 + Versine5) / 2

                        ExcelApplication.ActiveCell.Range("A2", "B2").Font.Color = RGB(0, 176, 80)
                        ExcelApplication.ActiveCell.Range("A2", "B2").Value = New Object() {LastYVer, Pwer.ToString("0.00")}
                        ExcelApplication.ActiveCell.Offset(1, 0).Activate()
                    End If

                End While


                ' As in the file, one stride is taken back so the first Y row sits where the P
                ' stretch ended.
                counter = counter - cbtxtVdist.Text
                While counter < Distance
                    If counter <= Distance Then
                        If ZTo0Ver <= txtSelcd.Text Then
                            Dim Versine2 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval1.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                            Versine3 = txtHanswer.Text - Versine2
                        End If

                        counter = counter + cbtxtVdist.Text
                        ZTo0Ver = ZTo0Ver + cbtxtVdist.Text

                        ' An overshoot past Distance gives a final row holding H, the same as in
                        ' the text file.
                        If counter > Distance Then
                            counter = Distance
                            Versine3 = txtHanswer.Text
                            Dim Versine2 As Decimal = 0
                            ExcelApplication.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 0, 0)

                            ExcelApplication.ActiveCell.Range("A2", "B2").Value = New Object() {counter, Versine3.ToString("0.00")}
                            ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                            Exit While

                        Else
                            ExcelApplication.ActiveCell.Range("A2", "B2").Font.Color = RGB(255, 0, 0)

                            ExcelApplication.ActiveCell.Range("A2", "B2").Value = New Object() {counter, Versine3.ToString("0.00")}
                            ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                            If (ZTo0Ver > txtSelcd.Text) And (ZTo0Ver <= txtSelbd.Text) Then
                                Dim Versine2 As Decimal = (txtKval1.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text
                                Versine3 = txtHanswer.Text - Versine2

                            End If

                        End If
                    End If
                End While




            Catch ex As Exception
                MessageBox.Show("An unknown errrrr occured", "Errrr")

            End Try

            'Region Z, R, W

            Try
                Dim Dista As Decimal
                Dim BC As Decimal
                Dim BD As Decimal
                Dim Tran2 As Decimal
                Dim Distance As Decimal
                Dim Hz As Decimal
                Dim vDist As Decimal
                Dim vDist2 As Decimal
                Dim counter As Decimal
                Dim counter2 As Decimal
                Dim StartYVer As Decimal
                Dim LastYVer As Decimal
                Dim ExtraYVer As Decimal
                Dim ZTo0Ver As Decimal
                Dim Versine As Decimal
                Dim Versine4 As Decimal

                Dista = cbtxtVdist.Text
                BC = txtSelbc.Text
                BD = txtSelbd.Text
                Tran2 = txtTran2.Text
                Distance = Tran2 + BD

                vDist = 0
                vDist2 = 0
                counter = 0
                counter2 = 0
                StartYVer = 0
                LastYVer = 0
                ExtraYVer = 0
                ZTo0Ver = 0

                ' Reactivating A3 moves the cursor back to the top, so the Z, R, W rows fill D4:E4
                ' and downward beside the first region rather than below it. D2 and E2 are again
                ' relative to the active cell.
                ExcelApplication.Range("B3").Activate()
                ExcelApplication.Range("A3").Activate()
                While counter <= txtSelcd.Text

                    Versine = (txtKval2.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text)
                    Dim Versine1 As Decimal = txtHanswer.Text - Versine

                    ExcelApplication.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                    ExcelApplication.ActiveCell.Range("E2").Value = Versine1.ToString("0.00")

                    ExcelApplication.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                    ExcelApplication.ActiveCell.Range("D2").Value = counter

                    ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    counter = counter + cbtxtVdist.Text

                End While
                While (counter > txtSelcd.Text) And (counter < txtSelbd.Text)
                    Versine = (txtKval2.Text * ((counter ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval2.Text * ((counter - txtSelcd.Text) ^ 3))
                    Dim Versine1 As Decimal = txtHanswer.Text - Versine


                    ExcelApplication.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                    ExcelApplication.ActiveCell.Range("E2").Value = Versine1.ToString("0.00")

                    ExcelApplication.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                    ExcelApplication.ActiveCell.Range("D2").Value = counter

                    ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    counter = counter + cbtxtVdist.Text


                    If counter > txtSelbd.Text Then
                        counter2 = txtSelbd.Text

                        Dim Versine2 As Decimal = (txtKval2.Text * ((counter2 ^ 3)) / txtSelbd.Text * txtSelbc.Text) - (txtKval2.Text * ((counter2 - txtSelcd.Text) ^ 3))
                        Versine1 = txtHanswer.Text - Versine2

                        ExcelApplication.ActiveCell.Range("E2").Font.Color = RGB(0, 176, 240)
                        ExcelApplication.ActiveCell.Range("E2").Value = Versine1.ToString("0.00")

                        ExcelApplication.ActiveCell.Range("D2").Font.Color = RGB(0, 176, 240)
                        ExcelApplication.ActiveCell.Range("D2").Value = counter2

                        ExcelApplication.ActiveCell.Offset(1, 0).Activate()
                    End If

                End While

                ' Starts at counter >= BD, so it also writes the BD row that the strict test on
                ' the second stretch skips.
                While (counter >= txtSelbd.Text) And (counter < Tran2)

                    ExtraYVer = ExtraYVer + 1
                    Dim Versine3 As Decimal = Versine + (cbtxtVdist.Text * ExtraYVer * txtHv2.Text)
                    Dim Versine1 As Decimal = txtHanswer.Text - Versine3

                    ExcelApplication.ActiveCell.Range("E2").Font.Color = RGB(221, 55, 91)
                    ExcelApplication.ActiveCell.Range("E2").Value = Versine1.ToString("0.00")

                    ExcelApplication.ActiveCell.Range("D2").Font.Color = RGB(221, 55, 91)
                    ExcelApplication.ActiveCell.Range("D2").Value = counter

                    ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    counter = counter + cbtxtVdist.Text


                    If counter > Tran2 Then
                        LastYVer = Tran2
                        Dim Versine2 As Decimal = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval2.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                        Dim Pwer As Decimal = (Versine1 + Versine2) / 2

                        ExcelApplication.ActiveCell.Range("E2").Font.Color = RGB(221, 55, 91)
                        ExcelApplication.ActiveCell.Range("E2").Value = Pwer.ToString("0.00")

                        ExcelApplication.ActiveCell.Range("D2").Font.Color = RGB(221, 55, 91)
                        ExcelApplication.ActiveCell.Range("D2").Value = LastYVer

                        ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                    End If

                End While

                counter = counter - cbtxtVdist.Text
                While counter < Distance
                    If counter <= Distance Then

                        If ZTo0Ver <= txtSelcd.Text Then
                            Versine4 = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text - (txtKval2.Text * ((txtSelcd.Text - ZTo0Ver) ^ 3))
                            Dim Versine1 As Decimal = txtHanswer.Text - Versine4

                        End If


                        counter = counter + cbtxtVdist.Text
                        ZTo0Ver = ZTo0Ver + cbtxtVdist.Text

                        ' Here >= is used, so a stride landing exactly on Distance is also written
                        ' as 0.00 and ends the loop. The text file and Chart2 use > and write that
                        ' row with the running value.
                        If counter >= Distance Then
                            counter = Distance
                            Versine4 = 0

                            ExcelApplication.ActiveCell.Range("E2").Font.Color = RGB(112, 48, 160)
                            ExcelApplication.ActiveCell.Range("E2").Value = Versine4.ToString("0.00")

                            ExcelApplication.ActiveCell.Range("D2").Font.Color = RGB(112, 48, 160)
                            ExcelApplication.ActiveCell.Range("D2").Value = counter
                            ExcelApplication.ActiveCell.Offset(1, 0).Activate()

                            Exit While

                        Else
                            ExcelApplication.ActiveCell.Range("E2").Font.Color = RGB(112, 48, 160)
                            ExcelApplication.ActiveCell.Range("E2").Value = Versine4.ToString("0.00")

                            ExcelApplication.ActiveCell.Range("D2").Font.Color = RGB(112, 48, 160)
                            ExcelApplication.ActiveCell.Range("D2").Value = counter

                            ExcelApplication.ActiveCell.Offset(1, 0).Activate()
                            If (ZTo0Ver > txtSelcd.Text) And (ZTo0Ver <= txtSelbd.Text) Then
                                Versine4 = (txtKval2.Text * ((txtSelbd.Text - ZTo0Ver) ^ 3)) / txtSelbd.Text * txtSelcd.Text

                            End If

                        End If
                    End If
                End While
                Console.ReadLine()

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")

            End Try

            ' Excel becomes visible only after both regions are written. The loading form is
            ' hidden, but its progress bar keeps its value.
            LoadingFormm.Hide()
            ExcelApplication.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The chosen color replaces the form's background, and cancelling the dialog leaves the
    ''' background unchanged.
    ''' </summary>
    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click


        Dim ColDialog As New ColorDialog
        If ColDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BackColor = ColDialog.Color
        End If


    End Sub

    ''' <summary>
    ''' Runs after the user confirms a name. The StreamWriter constructor creates or overwrites that
    ''' file with TextBox1's contents, which are normally the text file as last loaded.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim filewrite As New StreamWriter(SaveFileDialog1.FileName)
        filewrite.Write(TextBox1.Text)
        filewrite.Close()
    End Sub
End Class
