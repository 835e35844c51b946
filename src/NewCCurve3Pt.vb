' Turns three segment lengths and two radii into tables of offsets in millimetres along a span,
' and shows them as text and as charts. btnAddVal_Click picks the segment source by cbTes1,
' derives the combined spans into the txtSel boxes and computes H1 and H2. Then, by cbChodSel, it
' builds three tables (X1, OO', W2) twice: once written to a fixed text file that is read back
' into TextBox1, and once plotted on Chart1 to Chart3. The txtSel and txtHanswer boxes carry
' values between these stages, so the file and chart stages rely on the calculation having filled
' them. Saving copies TextBox1 to a file the user picks, and the export button hands off to Timer1
' or Timer2 by the same chord choice.
Partial Public Class NewCCurve3Pt
    Inherits Form

    Private Sub NewCCurve3Pt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Returns to the main form: its default instance is shown, then this form is closed.
        My.Forms.MainForm.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation and calculation sit in one Try, and any Return inside it ends the whole handler.
    ''' So the file and chart stages below run only when every check has passed and H1 and H2 have
    ''' been computed. A non-numeric entry makes CDec throw, which lands in the general handler and
    ''' also ends the handler.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        Try
            ' With nothing selected there is no source for the three segments, so nothing is
            ' computed.
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Error")
                Return
            End If
            ' Indices 0 to 2 differ only in which three source boxes they read, and each fills the
            ' txtSel boxes the same way. Example: AB 2, BC 5, CD 4 gives AD 11, AC 7 and BD 9.
            If cbTes1.SelectedIndex = 0 Then
                Dim csmab, csmbc, csmcd, Selab, Selbc, Selcd, Selad, Selac, Selbd As Decimal
                csmab = CDec(txtCsmab.Text)
                csmbc = CDec(txtCsmbc.Text)
                csmcd = CDec(txtCsmcd.Text)
                ' The Sel boxes get the typed text, not the parsed number. Every later stage
                ' parses these boxes again, so they are the handoff between the calculation and
                ' the tables.
                txtSelab.Text = txtCsmab.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text
                ' AD, AC and BD are the spans made of consecutive segments: all three, the first
                ' two, and the last two.
                Selad = csmab + csmbc + csmcd
                Selac = csmab + csmbc
                Selbd = csmbc + csmcd
                ' The implicit Decimal to String conversion uses default formatting here, while
                ' the New branch formats these spans to two decimals.
                txtSelad.Text = Selad
                txtSelac.Text = Selac
                txtSelbd.Text = Selbd
            ElseIf cbTes1.SelectedIndex = 1 Then
                Dim duoab, duobc, duocd, Selab, Selbc, Selcd, Selad, Selac, Selbd As Decimal
                ' The same derivation as above, with the Duo boxes as the source.
                duoab = CDec(txtDuoab.Text)
                duobc = CDec(txtDuobc.Text)
                duocd = CDec(txtDuocd.Text)
                txtSelab.Text = txtDuoab.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text
                Selad = duoab + duobc + duocd
                Selac = duoab + duobc
                Selbd = duobc + duocd
                txtSelad.Text = Selad
                txtSelac.Text = Selac
                txtSelbd.Text = Selbd
            ElseIf cbTes1.SelectedIndex = 2 Then
                Dim uniab, unibc, unicd, Selab, Selbc, Selcd, Selad, Selac, Selbd As Decimal
                ' The same derivation again, with the Uni boxes as the source.
                uniab = CDec(txtUniab.Text)
                unibc = CDec(txtUnibc.Text)
                unicd = CDec(txtUnicd.Text)
                txtSelab.Text = txtUniab.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text
                Selad = uniab + unibc + unicd
                Selac = uniab + unibc
                Selbd = unibc + unicd
                txtSelad.Text = Selad
                txtSelac.Text = Selac
                txtSelbd.Text = Selbd
            Else
                ' Any other index reads the New boxes. Each one is checked for empty text before
                ' anything is parsed, and the first empty box is reported and ends the handler.
                If txtNewab.Text = "" Then
                    MessageBox.Show("Please enter Value of AB of New Machine", "Error")
                    Return
                ElseIf txtNewbc.Text = "" Then
                    MessageBox.Show("Please enter Value of BC of New Machine", "Error")
                    Return
                ElseIf txtNewcd.Text = "" Then
                    MessageBox.Show("Please enter Value of CD of New Machine", "Error")
                    Return
                ElseIf ((CDec(txtNewab.Text)) + (CDec(txtNewbc.Text)) + (CDec(txtNewcd.Text))) > 25 Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Return
                Else
                    Dim newab, newbc, newcd, Selab, Selbc, Selcd, Selad, Selac, Selbd As Decimal
                    newab = CDec(txtNewab.Text)
                    newbc = CDec(txtNewbc.Text)
                    newcd = CDec(txtNewcd.Text)
                    txtSelab.Text = txtNewab.Text
                    txtSelbc.Text = txtNewbc.Text
                    txtSelcd.Text = txtNewcd.Text
                    Selad = newab + newbc + newcd
                    Selac = newab + newbc
                    Selbd = newbc + newcd
                    ' This branch also writes the derived spans back to the New boxes, formatted
                    ' to two decimals.
                    txtNewad.Text = Selad.ToString("0.00")
                    txtSelad.Text = Selad.ToString("0.00")
                    txtNewac.Text = Selac.ToString("0.00")
                    txtSelac.Text = Selac.ToString("0.00")
                    txtNewbd.Text = Selbd.ToString("0.00")
                    txtSelbd.Text = Selbd.ToString("0.00")
                End If
            End If
            ' Stored for the "Selected Machine" line of the report header written later.
            txtSelmc.Text = cbTes1.SelectedItem
            Dim radias1, radias2 As Decimal
            ' The radii are checked only after the Sel boxes are filled. A missing radius
            ' therefore leaves new segment values next to the H1 and H2 of an earlier run.
            If txtRadias1.Text = "" Then
                MessageBox.Show("Please Enter Radias1 Value", "Error")
                Return
            Else
                radias1 = CDec(txtRadias1.Text)
            End If
            If txtRadias2.Text = "" Then
                MessageBox.Show("Please Enter Radias2 Value", "Error")
                Return
            Else
                radias2 = CDec(txtRadias2.Text)
            End If
            ' The step and the chord choice must both be set before H is computed. The step is not
            ' parsed here, only in the table stages.
            If cbtxtVdist.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Distance Interval ", "Error")
                Return
            Else
            End If
            If cbChodSel.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Chord Points", "Error")
                Return
            Else
            End If
            ' Index 0 uses BC as the first chord term, and all its tables use BC and BD. Any other
            ' index uses AC, and its tables use AC and AD. Example: BC 5, CD 4, R1 100 gives H1 =
            ' 20 / 200 * 1000 = 100.00000.
            If cbChodSel.SelectedIndex = 0 Then
                Dim hna1, hna2 As Decimal
                ' 2 * radias1 is a Decimal converted for the Double division. A zero radius gives
                ' infinity here, which cannot be stored in the Decimal, so the general handler
                ' runs.
                hna1 = (CDbl(txtSelbc.Text) * CDbl(txtSelcd.Text) / Convert.ToDouble(2 * radias1)) * 1000
                txtHanswer1.Text = hna1.ToString("0.00000")
                ' The formula text is shown next to the answer, so the user can see which pair of
                ' segments was used.
                txtHformula1.Text = "H1 = ((BC*CD)/(2*R1))*1000 in mm"
                hna2 = (CDbl(txtSelbc.Text) * CDbl(txtSelcd.Text) / Convert.ToDouble(2 * radias2)) * 1000
                txtHanswer2.Text = hna2.ToString("0.00000")
                txtHformula2.Text = "H2 = ((BC*CD)/(2*R2))*1000 in mm"
            Else
                Dim hnb1, hnb2 As Decimal
                hnb1 = (CDbl(txtSelac.Text) * CDbl(txtSelcd.Text) / Convert.ToDouble(2 * radias1)) * 1000
                txtHanswer1.Text = hnb1.ToString("0.00000")
                txtHformula1.Text = "H1 = ((AC*CD)/(2*R1))*1000 in mm"
                hnb2 = (CDbl(txtSelac.Text) * CDbl(txtSelcd.Text) / Convert.ToDouble(2 * radias2)) * 1000
                txtHanswer2.Text = hnb2.ToString("0.00000")
                txtHformula2.Text = "H2 = ((AC*CD)/(2*R2))*1000 in mm"
            End If
        Catch ex As DivideByZeroException
            ' Reached on a Decimal division by zero. Like the general handler below, it ends the
            ' handler, so no file or chart is produced.
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Return
        Catch ex As Exception
            ' Any other failure, including a non-numeric entry, ends the handler here before the
            ' file or the charts change.
            MessageBox.Show("An unknown errror occured", "Error")
            Return
        End Try

        If cbChodSel.SelectedIndex = -1 Then
            MessageBox.Show("Please Select Chord Points", "Error")
            Return
        Else
        End If
        ' Index 0: the tables run over BD with BC as the weighted segment. CD is the breakpoint in
        ' both branches.
        If cbChodSel.SelectedIndex = 0 Then
            Dim contentfile As IO.StreamWriter
            ' The report file is deleted and reopened in append mode, so each run starts with an
            ' empty file. When the file is absent, the directory is created first so the writer
            ' can open it. The one writer is shared by the three table blocks and is closed after
            ' the last one.
            If My.Computer.FileSystem.FileExists("C:\Tempp\\CompoundCurveVersine.txt") Then
                My.Computer.FileSystem.DeleteFile("C:\Tempp\\CompoundCurveVersine.txt")
                contentfile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurveVersine.txt", True)
            Else
                My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                contentfile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurveVersine.txt", True)
            End If

            ' Each table has its own Try. A failure in one shows a message, and the next table
            ' still writes to the same file.
            Try
                ' These parses run before any row is written, so bad text sends the block to its
                ' handler with no partial rows from this table.
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim mc As String = txtSelmc.Text
                ' start1 walks from 0 by the step. start2 holds the end point BD when the last
                ' step overshoots it.
                Dim start1 As Decimal = 0, start2 As Decimal = 0, resX1 As Decimal
                Dim radias1, radias2 As Decimal
                radias1 = CDec(txtRadias1.Text)
                radias2 = CDec(txtRadias2.Text)
                Dim selchdpts As String = cbChodSel.Text
                Dim chod1, chod2 As Decimal
                ' H1 and H2 are read back from their boxes, so the header shows them rounded to
                ' five places and then to two.
                chod1 = CDec(txtHanswer1.Text)
                chod2 = CDec(txtHanswer2.Text)
                ' Header block: machine, radii, H values and chord choice, then a blank line and
                ' the X1 column titles.
                contentfile.WriteLine("{0}", "Selected Machine =" & vbTab & mc)
                contentfile.WriteLine("{0}", "Radias1      (m) =" & vbTab & radias1)
                contentfile.WriteLine("{0}", "Radias2      (m) =" & vbTab & radias2)
                contentfile.WriteLine("{0}", "H1          (mm) =" & vbTab & chod1.ToString("0.00"))
                contentfile.WriteLine("{0}", "H2          (mm) =" & vbTab & chod2.ToString("0.00"))
                contentfile.WriteLine("{0}", "Selected Chord Points =" & vbTab & selchdpts)
                contentfile.WriteLine(" ")
                contentfile.WriteLine("{0}", "Area;" & vbTab & "Dist.From SC1;" & vbTab & "Value(mm)")
                ' First part of X1, up to and including CD: (500 / R1) * BC / BD * s^2. Example:
                ' R1 100, BC 5, BD 9, s 2 gives 5 * 5 / 9 * 4 = 11.11. The step must be positive
                ' for these loops to end.
                While (start1 <= CDbl(txtSelcd.Text))
                    resX1 = ((500 / radias1) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2))
                    contentfile.WriteLine("{0}", "X1 " & vbTab & start1 & vbTab & vbTab & resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                ' Second part, past CD up to BD: the same term minus (500 / R1) * (s - CD)^2,
                ' which is zero at CD, so the two parts meet without a jump. With CD 4 and s 6: 25
                ' / 9 * 36 = 100, minus 5 * 4 = 20, gives 80.00.
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelbd.Text)))
                    resX1 = (((500 / radias1) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2))) - ((500 / radias1) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    contentfile.WriteLine("{0}", "X1 " & vbTab & start1 & vbTab & vbTab & resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    ' When the step passes BD, a row for BD itself is added so the table ends
                    ' exactly there. If the last row was already BD, the value is the same and the
                    ' loop exits without a duplicate. Example with CD 4 and BD 9: step 2 gives 0,
                    ' 2, 4, 6, 8, then 9. Step 3 gives 0, 3, 6, 9 and stops.
                    If start1 > CDbl(txtSelbd.Text) Then
                        start2 = CDec(txtSelbd.Text)
                        ' The second-part formula evaluated at exactly BD. Once this row is
                        ' written, start1 is already past BD, so the loop condition ends the loop.
                        Dim res1 As Decimal = ((500 / radias1) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text) * (start2 ^ (2))) - ((500 / radias1) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        If res1 = resX1 Then Exit While
                        contentfile.WriteLine("{0}", "X1 " & vbTab & start2 & vbTab & vbTab & res1.ToString("0.00"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' OO' adds two terms: one on R2 growing from the start, and one on R1 measured back
            ' from BD.
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim dist2 As Decimal = 0
                Dim start1 As Decimal = 0
                Dim start2 As Decimal = 0, resoo As Decimal
                Dim radias3, radias4 As Decimal
                radias3 = (CDec(txtRadias1.Text))
                radias4 = (CDec(txtRadias2.Text))
                contentfile.WriteLine(" ")
                contentfile.WriteLine("{0}", "Area;" & vbTab & "Dist.From O;" & vbTab & "Value(mm)")
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1, res2 As Decimal
                    ' res1 is (500 / R2) * BC / BD * s^2. res2 is (500 / R1) * (BD - s)^2 * CD /
                    ' BD minus 500 * (CD - s)^2 / R1. Example: BC 5, CD 4, BD 9, R1 100, R2 200, s
                    ' 0: res1 0, res2 180 - 80 = 100, so OO' is 100.00.
                    res1 = ((500 / radias4) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2))
                    res2 = ((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3))
                    resoo = (res1 + res2)
                    contentfile.WriteLine("{0}", "OO' " & vbTab & start1 & vbTab & vbTab & resoo.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                ' Past CD, res1 gains the subtracted (500 / R2) * (s - CD)^2 and res2 drops its
                ' subtraction; both subtracted parts are zero at CD. Example at s 6: res1 50 - 10
                ' = 40, res2 5 * 9 * 4 / 9 = 20, so OO' is 60.00.
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelbd.Text)))
                    Dim res1, res2 As Decimal
                    res1 = ((500 / radias4) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2)) - ((500 / (radias4)) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    res2 = ((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text))))
                    resoo = (res1 + res2)
                    contentfile.WriteLine("{0}", "OO' " & vbTab & start1 & vbTab & vbTab & resoo.ToString("0.00"))
                    ' In this loop Val parses the step and BD, where the other loops use CDbl.
                    start1 += Val(cbtxtVdist.Text)
                    If start1 > Val(txtSelbd.Text) Then
                        start2 = Val(txtSelbd.Text)
                        Dim res11, res12 As Decimal
                        res11 = ((500 / radias4) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start2 ^ (2)) - ((500 / (radias4)) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        res12 = ((500 / radias3) * (((CDbl(txtSelbd.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text))))
                        Dim res = (res11 + res12)
                        ' Here the end row is skipped when the previous row already sat on BD.
                        ' This is judged by position rather than by comparing values, as the X1
                        ' and W2 tables do.
                        If start2 = start1 - CDec(cbtxtVdist.Text) Then Exit While
                        contentfile.WriteLine("{0}", "OO' " & vbTab & start2 & vbTab & vbTab & res.ToString("0.00"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' W2 uses R2 only. It is the res2 term of OO' with R2 in place of R1.
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim sumdist As Decimal = 0 + bd
                ' start1 begins at zero, the default for a Decimal local.
                Dim start1, resW2 As Decimal
                Dim start2 As Decimal = 0
                Dim radias3 As Decimal
                radias3 = CDec(txtRadias2.Text)
                contentfile.WriteLine(" ")
                contentfile.WriteLine("{0}", "Area;" & vbTab & "Dist.From CS2;" & vbTab & "Value(mm)")
                ' Example: R2 200, BC 5, CD 4, BD 9, s 0: 2.5 * 81 * 4 / 9 = 90, minus 500 * 16 /
                ' 200 = 40, gives 50.00.
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1 As Decimal
                    res1 = (((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3)))
                    contentfile.WriteLine("{0}", "W2 " & vbTab & start1 & vbTab & vbTab & res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelbd.Text)))
                    Dim res1 As Decimal
                    ' Past CD only the term measured from BD remains. It falls to zero at s = BD,
                    ' and at s 6 it is 2.5 * 9 * 4 / 9 = 10.00.
                    res1 = (((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))))
                    contentfile.WriteLine("{0}", "W2" & vbTab & start1 & vbTab & vbTab & res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelbd.Text) Then
                        start2 = CDec(txtSelbd.Text)
                        Dim res2 As Decimal
                        res2 = (((500 / radias3) * (((CDbl(txtSelbd.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))))
                        ' The BD row is skipped when the last row already landed there, as in X1.
                        If res2 = res1 Then Exit While
                        contentfile.WriteLine("{0}", "W2 " & vbTab & start2 & vbTab & vbTab & res2.ToString("0.00"))
                    End If
                End While
                Console.ReadLine()
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try
            ' Closing flushes the writer, so the read-back below sees all three tables.
            contentfile.Close()

            Dim filePath As String = "C:\Tempp\\CompoundCurveVersine.txt"
            Dim contentfile1 As IO.StreamReader
            If System.IO.File.Exists(filePath) Then
                contentfile1 = New System.IO.StreamReader(filePath)
                ' The report is shown in TextBox1, and that is the text the save button writes
                ' out.
                TextBox1.Text = contentfile1.ReadToEnd()
                contentfile1.Close()
            Else
                MessageBox.Show("File Does Not Exist")
            End If
            ' Chart1 repeats the X1 table with the same formulas and stepping. The series is
            ' cleared first, so a new calculation replaces the old curve.
            Chart1.Series("Versine").Points.Clear()
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim mc As String = txtSelmc.Text
                Dim start1 As Decimal = 0, start2 As Decimal = 0, resX1 As Decimal
                Dim radias1, radias2 As Decimal
                radias1 = CDec(txtRadias1.Text)
                radias2 = CDec(txtRadias2.Text)
                While (start1 <= CDbl(txtSelcd.Text))
                    resX1 = ((500 / radias1) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2))
                    ' X is the distance from the start. Y is the value formatted to two decimals,
                    ' matching the table row.
                    Chart1.Series("Versine").Points.AddXY(start1, resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelbd.Text)))
                    resX1 = (((500 / radias1) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2))) - ((500 / radias1) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    Chart1.Series("Versine").Points.AddXY(start1, resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelbd.Text) Then
                        start2 = CDec(txtSelbd.Text)
                        Dim res1 As Decimal = ((500 / radias1) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text) * (start2 ^ (2))) - ((500 / radias1) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        If res1 = resX1 Then Exit While
                        Chart1.Series("Versine").Points.AddXY(start2, res1.ToString("0.00"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' Chart2 plots OO' the same way, with R1 and R2 in the same roles as in the table.
            Chart2.Series("Versine").Points.Clear()
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim dist2 As Decimal = 0
                Dim start1 As Decimal = 0
                Dim start2 As Decimal = 0, resoo As Decimal
                Dim radias3, radias4 As Decimal
                radias3 = CDec(txtRadias1.Text)
                radias4 = CDec(txtRadias2.Text)
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1, res2 As Decimal
                    res1 = ((500 / radias4) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2))
                    res2 = ((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3))
                    resoo = (res1 + res2)
                    Chart2.Series("Versine").Points.AddXY(start1, resoo.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelbd.Text)))
                    Dim res1, res2 As Decimal
                    res1 = ((500 / radias4) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start1 ^ (2)) - ((500 / (radias4)) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    res2 = ((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text))))
                    resoo = (res1 + res2)
                    Chart2.Series("Versine").Points.AddXY(start1, resoo.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelbd.Text) Then
                        start2 = CDec(txtSelbd.Text)
                        Dim res11, res12 As Decimal
                        res11 = ((500 / radias4) * CDbl(txtSelbc.Text) / CDbl(txtSelbd.Text)) * (start2 ^ (2)) - ((500 / (radias4)) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        res12 = ((500 / radias3) * (((CDbl(txtSelbd.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text))))
                        Dim res = (res11 + res12)
                        If start2 = start1 - CDec(cbtxtVdist.Text) Then Exit While
                        Chart2.Series("Versine").Points.AddXY(start2, res.ToString("0.00"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' Chart3 plots W2, which depends on R2 alone.
            Chart3.Series("Versine").Points.Clear()
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelbc.Text)
                Dim bd As Decimal = CDec(txtSelbd.Text)
                Dim sumdist As Decimal = 0 + bd
                Dim start1, start2, resW2 As Decimal
                Dim radias3 As Decimal
                radias3 = CDec(txtRadias2.Text)
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1 As Decimal
                    res1 = (((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3)))
                    Chart3.Series("Versine").Points.AddXY(start1, res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelbd.Text)))
                    Dim res1 As Decimal
                    res1 = (((500 / radias3) * (((CDbl(txtSelbd.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))))
                    Chart3.Series("Versine").Points.AddXY(start1, res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelbd.Text) Then
                        start2 = CDec(txtSelbd.Text)
                        Dim res2 As Decimal
                        res2 = (((500 / radias3) * (((CDbl(txtSelbd.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelbd.Text)))))
                        If res2 = res1 Then Exit While
                        Chart3.Series("Versine").Points.AddXY(start2, res2.ToString("0.00"))
                    End If
                End While
                Console.ReadLine()
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

        Else
            ' Other chord choice: the same three tables and charts, with AC in place of BC and AD
            ' in place of BD. CD stays the breakpoint, so the second part of each table runs from
            ' CD to AD.
            Dim contentfile As IO.StreamWriter
            If My.Computer.FileSystem.FileExists("C:\Tempp\\CompoundCurveVersine.txt") Then
                My.Computer.FileSystem.DeleteFile("C:\Tempp\\CompoundCurveVersine.txt")
                contentfile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurveVersine.txt", True)
            Else
                My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                contentfile = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CompoundCurveVersine.txt", True)
            End If

            ' As in the other branch, each table has its own Try and shares the one writer.
            Try

                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelac.Text)
                Dim bd As Decimal = CDec(txtSelad.Text)
                Dim mc As String = txtSelmc.Text
                Dim start1 As Decimal = 0, start2 As Decimal = 0, resX1 As Decimal
                Dim radias1, radias2 As Decimal
                radias1 = CDec(txtRadias1.Text)
                radias2 = CDec(txtRadias2.Text)
                Dim selchdpts As String = cbChodSel.Text
                Dim chod1, chod2 As Decimal
                chod1 = CDec(txtHanswer1.Text)
                chod2 = CDec(txtHanswer2.Text)
                contentfile.WriteLine("{0}", "Selected Machine =" & vbTab & mc)
                contentfile.WriteLine("{0}", "Radias1      (m) =" & vbTab & radias1)
                contentfile.WriteLine("{0}", "Radias2      (m) =" & vbTab & radias2)
                contentfile.WriteLine("{0}", "H1          (mm) =" & vbTab & chod1.ToString("0.00"))
                contentfile.WriteLine("{0}", "H2          (mm) =" & vbTab & chod2.ToString("0.00"))
                contentfile.WriteLine("{0}", "Selected Chord Points =" & vbTab & selchdpts)
                contentfile.WriteLine(" ")
                contentfile.WriteLine("{0}", "Area;" & vbTab & "Dist.From SC1;" & vbTab & "Value(mm)")
                ' Example: R1 100, AC 7, AD 11, s 2 gives 5 * 7 / 11 * 4 = 12.73.
                While (start1 <= CDbl(txtSelcd.Text))
                    resX1 = ((500 / radias1) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2))
                    contentfile.WriteLine("{0}", "X1 " & vbTab & start1 & vbTab & vbTab & resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                ' Past CD the same (500 / R1) * (s - CD)^2 is subtracted, and the end row at AD is
                ' added unless the last row already gave the same value.
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelad.Text)))
                    resX1 = (((500 / radias1) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2))) - ((500 / radias1) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    contentfile.WriteLine("{0}", "X1 " & vbTab & start1 & vbTab & vbTab & resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelad.Text) Then
                        start2 = CDec(txtSelad.Text)
                        Dim res1 As Decimal = ((500 / radias1) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text) * (start2 ^ (2))) - ((500 / radias1) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        If res1 = resX1 Then Exit While
                        contentfile.WriteLine("{0}", "X1 " & vbTab & start2 & vbTab & vbTab & res1.ToString("0.00"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            Try

                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelac.Text)
                Dim bd As Decimal = CDec(txtSelad.Text)
                Dim dist2 As Decimal = 0
                ' start1 begins at zero by default here as well.
                Dim start1, resoo As Decimal
                Dim start2 As Decimal = 0
                Dim radias3, radias4 As Decimal
                radias3 = (CDec(txtRadias1.Text))
                radias4 = (CDec(txtRadias2.Text))
                contentfile.WriteLine(" ")
                contentfile.WriteLine("{0}", "Area;" & vbTab & "Dist.From O;" & vbTab & "Value(mm)")
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1, res2 As Decimal
                    ' The same OO' terms as in the BC case, with AC and AD in their places.
                    res1 = ((500 / radias4) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2))
                    res2 = ((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3))
                    resoo = (res1 + res2)
                    contentfile.WriteLine("{0}", "OO' " & vbTab & start1 & vbTab & vbTab & resoo.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While

                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelad.Text)))
                    Dim res1, res2 As Decimal
                    res1 = ((500 / radias4) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2)) - ((500 / (radias4)) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    res2 = ((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text))))
                    resoo = (res1 + res2)
                    contentfile.WriteLine("{0}", "OO' " & vbTab & start1 & vbTab & vbTab & resoo.ToString("0.00"))
                    ' Val parses the step and AD in this loop, as in the BC case.
                    start1 += Val(cbtxtVdist.Text)
                    If start1 > Val(txtSelad.Text) Then
                        start2 = Val(txtSelad.Text)
                        Dim res11, res12 As Decimal
                        res11 = ((500 / radias4) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start2 ^ (2)) - ((500 / (radias4)) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        res12 = ((500 / radias3) * (((CDbl(txtSelad.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text))))
                        Dim res = (res11 + res12)
                        ' The end row at AD is skipped when the previous row already sat on it,
                        ' judged by position.
                        If start2 = start1 - CDec(cbtxtVdist.Text) Then Exit While
                        contentfile.WriteLine("{0}", "OO' " & vbTab & start2 & vbTab & vbTab & res.ToString("0.00"))
                    End If
                End While

            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelac.Text)
                Dim bd As Decimal = CDec(txtSelad.Text)
                Dim sumdist As Decimal = 0 + bd
                Dim start1 As Decimal = 0, start2, resW2 As Decimal
                Dim radias3 As Decimal
                radias3 = CDec(txtRadias2.Text)
                contentfile.WriteLine(" ")
                contentfile.WriteLine("{0}", "Area;" & vbTab & "Dist.From CS2;" & vbTab & "Value(mm)")
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1 As Decimal
                    ' W2 on R2 with AD as the span. The subtracted part vanishes at CD, where the
                    ' second loop takes over.
                    res1 = (((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3)))
                    contentfile.WriteLine("{0}", "W2 " & vbTab & start1 & vbTab & vbTab & res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelad.Text)))
                    Dim res1 As Decimal
                    res1 = (((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))))
                    contentfile.WriteLine("{0}", "W2" & vbTab & start1 & vbTab & vbTab & res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelad.Text) Then
                        start2 = CDec(txtSelad.Text)
                        Dim res2 As Decimal
                        res2 = (((500 / radias3) * (((CDbl(txtSelad.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))))
                        If res2 = res1 Then Exit While
                        contentfile.WriteLine("{0}", "W2 " & vbTab & start2 & vbTab & vbTab & res2.ToString("0.00"))
                    End If
                End While
                Console.ReadLine()
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' Closed before the read-back, as in the other branch.
            contentfile.Close()

            Dim filePath As String = "C:\Tempp\\CompoundCurveVersine.txt"
            Dim contentfile1 As IO.StreamReader
            If System.IO.File.Exists(filePath) Then
                contentfile1 = New System.IO.StreamReader(filePath)
                TextBox1.Text = contentfile1.ReadToEnd()
                contentfile1.Close()
            Else
                MessageBox.Show("File Does Not Exist")
            End If
            ' The charts mirror the AC and AD tables, each series cleared before it is refilled.
            Chart1.Series("Versine").Points.Clear()
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelac.Text)
                Dim bd As Decimal = CDec(txtSelad.Text)
                Dim mc As String = txtSelmc.Text
                Dim start1 As Decimal = 0, start2 As Decimal = 0, resX1 As Decimal
                Dim radias1, radias2 As Decimal
                radias1 = CDec(txtRadias1.Text)
                radias2 = CDec(txtRadias2.Text)
                While (start1 <= CDbl(txtSelcd.Text))
                    resX1 = ((500 / radias1) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2))
                    Chart1.Series("Versine").Points.AddXY(start1, resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelad.Text)))
                    resX1 = (((500 / radias1) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2))) - ((500 / radias1) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    Chart1.Series("Versine").Points.AddXY(start1, resX1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelad.Text) Then
                        start2 = CDec(txtSelad.Text)
                        Dim res1 As Decimal = ((500 / radias1) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text) * (start2 ^ (2))) - ((500 / radias1) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        If res1 = resX1 Then Exit While
                        Chart1.Series("Versine").Points.AddXY(start2, res1.ToString("0.00"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' OO' on Chart2 with R1 as radias3 and R2 as radias4, as in the table.
            Chart2.Series("Versine").Points.Clear()
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelac.Text)
                Dim bd As Decimal = CDec(txtSelad.Text)
                Dim dist2 As Decimal = 0
                Dim start1 As Decimal = 0, start2 As Decimal = 0, resoo As Decimal
                Dim radias3, radias4 As Decimal
                radias3 = CDec(txtRadias1.Text)
                radias4 = CDec(txtRadias2.Text)
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1, res2 As Decimal
                    res1 = ((500 / radias4) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2))
                    res2 = ((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3))
                    resoo = (res1 + res2)
                    Chart2.Series("Versine").Points.AddXY(start1, resoo.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelad.Text)))
                    Dim res1, res2 As Decimal
                    res1 = ((500 / radias4) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start1 ^ (2)) - ((500 / (radias4)) * ((start1 - CDbl(txtSelcd.Text)) ^ (2)))
                    res2 = ((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text))))
                    resoo = (res1 + res2)
                    Chart2.Series("Versine").Points.AddXY(start1, resoo.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelad.Text) Then
                        start2 = CDec(txtSelad.Text)
                        Dim res11, res12 As Decimal
                        res11 = ((500 / radias4) * CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) * (start2 ^ (2)) - ((500 / (radias4)) * ((start2 - CDbl(txtSelcd.Text)) ^ (2)))
                        res12 = ((500 / radias3) * (((CDbl(txtSelad.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text))))
                        Dim res = (res11 + res12)
                        If start2 = start1 - CDec(cbtxtVdist.Text) Then Exit While
                        Chart2.Series("Versine").Points.AddXY(start2, res.ToString("0.00"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

            ' W2 on Chart3 with R2 only.
            Chart3.Series("Versine").Points.Clear()
            Try
                Dim dist As Decimal = CDec(cbtxtVdist.Text)
                Dim bc As Decimal = CDec(txtSelac.Text)
                Dim bd As Decimal = CDec(txtSelad.Text)
                Dim sumdist As Decimal = 0 + bd
                Dim start1, start2, resW2 As Decimal
                Dim radias3 As Decimal
                radias3 = CDec(txtRadias2.Text)
                While (start1 <= CDbl(txtSelcd.Text))
                    Dim res1 As Decimal
                    res1 = (((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))) - ((500 * (CDbl(txtSelcd.Text) - start1) ^ (2)) / (radias3)))
                    Chart3.Series("Versine").Points.AddXY(start1, res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                End While
                While ((start1 > CDbl(txtSelcd.Text)) And (start1 <= CDbl(txtSelad.Text)))
                    Dim res1 As Decimal
                    res1 = (((500 / radias3) * (((CDbl(txtSelad.Text) - start1) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))))
                    Chart3.Series("Versine").Points.AddXY(start1, res1.ToString("0.00"))
                    start1 += CDbl(cbtxtVdist.Text)
                    If start1 > CDbl(txtSelad.Text) Then
                        start2 = CDec(txtSelad.Text)
                        Dim res2 As Decimal
                        res2 = (((500 / radias3) * (((CDbl(txtSelad.Text) - start2) ^ (2)))) * ((CDbl(txtSelcd.Text) / (CDbl(txtSelad.Text)))))
                        If res2 = res1 Then Exit While
                        Chart3.Series("Versine").Points.AddXY(start2, res2.ToString("0.00"))
                    End If
                End While
                Console.ReadLine()
            Catch ex As Exception
                MessageBox.Show("An unknown errorr occured", "Error")
            End Try

        End If

    End Sub

    'Change Layout of Form
    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click
        Dim c = New ColorDialog()
        ' Only an OK result changes the color; cancelling leaves the form as it was.
        If c.ShowDialog() = DialogResult.OK Then
            ' Controls that do not set their own BackColor take the form's value.
            Me.BackColor = c.Color
        End If
    End Sub
    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click
        Dim c = New ColorDialog()
        If c.ShowDialog() = DialogResult.OK Then
            ' Sets the text color of the form and of the controls that inherit it.
            Me.ForeColor = c.Color
        End If
    End Sub

    'Saving to Text File
    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        ' txtHanswer2 is the last box btnAddVal_Click fills, after all of its checks, so an empty
        ' box means no calculation has been made.
        If txtHanswer2.Text = "" Then
            ' A dialog is shown only when a calculation has filled the H2 box.
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
        Else
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            ' The text is written in SaveFileDialog1_FileOk, not here.
            SaveFileDialog1.ShowDialog()
        End If
    End Sub
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' FileOk fires only after the user confirms a name; the file gets the report in TextBox1,
        ' and an existing file is overwritten.
        Dim file As New IO.StreamWriter(SaveFileDialog1.FileName)
        ' TextBox1 is written exactly as it appears, including the rows read back from the report
        ' file.
        file.Write(TextBox1.Text)
        file.Close()
    End Sub

    'Generate Excel File
    Private Sub btnExlFile_Click(sender As Object, e As EventArgs) Handles btnExlFile.Click
        ' The same guard as the save button, followed by the chord check.
        If txtHanswer2.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
        ElseIf cbChodSel.SelectedIndex = -1 Then
            ' Without a chord choice there is nothing to decide between the two exports.
            MessageBox.Show("Please Select Chord Points", "Error")
        ElseIf cbChodSel.SelectedIndex = 0 Then
            ' "B,C,D" is exported by Timer1_Tick and "A,C,D" by Timer2_Tick. The click returns at
            ' once and the export runs on the timer's Tick.
            Timer1.Start()
        Else
            Timer2.Start()
        End If
    End Sub
End Class
