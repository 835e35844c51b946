' Computes two tables of millimetre offsets for points along a chord AD, built from segments AB,
' BC and CD on a circle of the entered radius. One table measures from SC and the other from CS,
' and the results go out as text or as a workbook. btnAddVal_Click picks the segment lengths and
' stores them and their sums in the Sel boxes, writes a ratio to txtVRatio, then writes the tables
' to a fixed temp file shown in TextBox1. The save and export handlers refuse to run while
' txtVRatio is empty, and they re-read the Sel boxes, so a calculation must run first.
Imports System.IO
Imports System.ComponentModel
Public Class CwoTr4pt
    Private Sub CwoTr4pt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Validates the inputs, fills the Sel boxes and computes the versine ratio. It then writes two
    ''' tables to the temp file: X by distance from SC and W by distance from CS. An Exit Sub in the
    ''' first Try returns before the file is touched, so TextBox1 keeps the previous result. A
    ''' caught exception returns there too.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        ' Each machine option has its own six locals. Only the set for the chosen option is
        ' filled, and the Sel boxes carry the values forward to everything that follows.
        Dim csmab As Decimal
        Dim csmbc As Decimal
        Dim csmcd As Decimal
        Dim csmac As Decimal
        Dim csmbd As Decimal
        Dim csmad As Decimal

        Dim duoab As Decimal
        Dim duobc As Decimal
        Dim duocd As Decimal
        Dim duoac As Decimal
        Dim duobd As Decimal
        Dim duoad As Decimal

        Dim uniab As Decimal
        Dim unibc As Decimal
        Dim unicd As Decimal
        Dim uniac As Decimal
        Dim unibd As Decimal
        Dim uniad As Decimal

        Dim newab As Decimal
        Dim newbc As Decimal
        Dim newcd As Decimal
        Dim newac As Decimal
        Dim newbd As Decimal
        Dim newad As Decimal

        Try
            ' Index 0, 1 and 2 take a preset trio of segment lengths from their own boxes. Any
            ' higher index falls to the Else branch and uses the entered New values.
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Input Data Missing")
                Exit Sub
            ElseIf cbTes1.SelectedIndex = 0 Then
                ' A blank or non-numeric preset box throws InvalidCastException here. The general
                ' catch reports that as missing transition values.
                csmab = CType(txtCsmab.Text, Decimal)
                csmbc = CType(txtCsmbc.Text, Decimal)
                csmcd = CType(txtCsmcd.Text, Decimal)
                txtSelab.Text = txtCsmab.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text
                ' AD is the whole chord, and AC and BD are the overlapping pairs. For AB=2, BC=3,
                ' CD=4 this gives AD=9, AC=5, BD=7. Assigning the Decimal straight to Text uses
                ' default formatting, unlike the 0.00 form in the New branch.
                csmad = csmab + csmbc + csmcd
                csmac = csmab + csmbc
                csmbd = csmbc + csmcd
                txtSelad.Text = csmad
                txtSelac.Text = csmac
                txtSelbd.Text = csmbd
            ElseIf cbTes1.SelectedIndex = 1 Then
                duoab = CType(txtDuoab.Text, Decimal)
                duobc = CType(txtDuobc.Text, Decimal)
                duocd = CType(txtDuocd.Text, Decimal)
                txtSelab.Text = txtDuoab.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text
                duoad = duoab + duobc + duocd
                duoac = duoab + duobc
                duobd = duobc + duocd
                txtSelad.Text = duoad
                txtSelac.Text = duoac
                txtSelbd.Text = duobd
            ElseIf cbTes1.SelectedIndex = 2 Then
                uniab = CType(txtUniab.Text, Decimal)
                unibc = CType(txtUnibc.Text, Decimal)
                unicd = CType(txtUnicd.Text, Decimal)
                txtSelab.Text = txtUniab.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text
                uniad = uniab + unibc + unicd
                uniac = uniab + unibc
                unibd = unibc + unicd
                txtSelad.Text = uniad
                txtSelac.Text = uniac
                txtSelbd.Text = unibd
            Else
                ' Unlike the presets, the New branch checks each box for blank text before
                ' converting, so the message can name the missing segment.
                If txtNewab.Text = "" Then
                    MessageBox.Show("Please Enter Value of AB of New Machine", "Input Data Missing")
                    Exit Sub
                ElseIf txtNewbc.Text = "" Then
                    MessageBox.Show("Please Enter Value of BC of New Machine", "Input Data Missing")
                    Exit Sub
                ElseIf txtNewcd.Text = "" Then
                    MessageBox.Show("Please Enter Value of CD of New Machine", "Input Data Missing")
                    Exit Sub
                ElseIf (CType(txtNewab.Text, Decimal) + CType(txtNewbc.Text, Decimal) + CType(txtNewcd.Text, Decimal)) > 25 Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Exit Sub
                Else
                    newab = CType(txtNewab.Text, Decimal)
                    newbc = CType(txtNewbc.Text, Decimal)
                    newcd = CType(txtNewcd.Text, Decimal)
                    txtSelab.Text = txtNewab.Text
                    txtSelbc.Text = txtNewbc.Text
                    txtSelcd.Text = txtNewcd.Text
                    newad = newab + newbc + newcd
                    newac = newab + newbc
                    newbd = newbc + newcd
                    ' The derived totals are written as two-decimal strings, and later code
                    ' re-parses the Sel text. AD, AC and BD therefore reach the tables rounded to
                    ' 0.01, while AB, BC and CD keep the text as entered.
                    txtNewad.Text = newad.ToString("0.00")
                    txtSelad.Text = newad.ToString("0.00")
                    txtNewac.Text = newac.ToString("0.00")
                    txtSelac.Text = newac.ToString("0.00")
                    txtNewbd.Text = newbd.ToString("0.00")
                    txtSelbd.Text = newbd.ToString("0.00")
                End If
            End If

            ' The selected item's text becomes the machine label printed at the head of both the
            ' text file and the workbook.
            txtSelmc.Text = cbTes1.SelectedItem
            ' Radius is only checked for blank text here. Parsing it below still rejects
            ' non-numeric text, and the tables read txtRadias again on every use.
            If txtRadias.Text = "" Then
                MessageBox.Show("Please Enter Radias Value", "Input Data Missing")
                Exit Sub
            Else
                Dim radius As Decimal
                radius = CType(txtRadias.Text, Decimal)
                '-------Ratio Calculation---------
                Dim RatioCalc As Decimal
                ' The ratio is AC·CD / (AB·BD), taken from the Sel boxes in Double. With AB=2,
                ' BC=3, CD=4 it is 5·4/(2·7), shown as 1.42857142857143. If AB or BD is zero, the
                ' quotient is infinite or NaN, and converting it to Decimal throws into the
                ' general catch.
                RatioCalc = CType(txtSelac.Text, Double) * CType(txtSelcd.Text, Double) / (CType(txtSelab.Text, Double) * CType(txtSelbd.Text, Double))
                txtVRatio.Text = RatioCalc.ToString("0.00000000000000")

                ' The interval is checked only after txtVRatio is filled. A missing interval
                ' therefore still leaves a ratio in place, and that ratio lets the save and export
                ' buttons proceed.
                If cbtxtVdist.SelectedIndex = -1 Then
                    MessageBox.Show("Please Select Distance Interval ", "Input Data Missing")
                    Exit Sub
                End If
            End If
        Catch dje As DivideByZeroException
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Exit Sub
        Catch ex As Exception
            ' Any other failure, including a conversion error from a blank or non-numeric box,
            ' ends here. The handler returns before the temp file is touched.
            MessageBox.Show("Please Enter Transition Values", "Error")
            Exit Sub
        End Try
        '------------------------checking file-------------------------
        Dim sw As StreamWriter
        ' The file is deleted and then reopened in append mode, so each run starts with an empty
        ' file. When the file is absent, the folder is created first; CreateDirectory does nothing
        ' if the folder already exists.
        If My.Computer.FileSystem.FileExists("C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt") Then
            My.Computer.FileSystem.DeleteFile("C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt", True)
        Else
            My.Computer.FileSystem.CreateDirectory("c:\Tempp")
            sw = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt", True)
        End If

        ' This block writes the first table: offsets X against distance from SC, walked through
        ' four regions. One running counter x1 advances by the interval on every loop pass, so
        ' each region's loop starts where the previous one stopped.
        Try

            Dim sd As Decimal = 0
            Dim sr As Decimal = 0
            Dim selmc As String

            Dim VDist As Decimal
            Dim selad1 As Decimal
            Dim selbc1 As Decimal
            Dim selbd1 As Decimal
            Dim sa As Decimal = 0
            Dim sb As Decimal = 0
            Dim sc As Decimal = 0
            Dim se As Decimal = 0

            Dim X1inmm As Decimal = 0
            Dim X2inmm As Decimal = 0
            Dim X3inmm As Decimal = 0
            Dim X4inmm As Decimal = 0
            Dim X5inmm As Decimal = 0

            Dim x1 As Decimal = 0
            Dim proratio As Decimal
            Dim radius As Decimal

            ' Any non-numeric box throws here, before a single line of this table is written, and
            ' the catch then skips the whole table.
            VDist = CType(cbtxtVdist.Text, Decimal)
            selad1 = CType(txtSelad.Text, Decimal)
            selbc1 = CType(txtSelbc.Text, Decimal)
            selbd1 = CType(txtSelbd.Text, Decimal)

            ' proratio is parsed from the 14-place text in txtVRatio, so the tables use that
            ' rounded value rather than the Double computed earlier.
            proratio = CType(txtVRatio.Text, Decimal)

            radius = CType(txtRadias.Text, Decimal)
            selmc = (txtSelmc.Text)

            ' The header block holds the machine, interval and radius, separated by tabs, followed
            ' by a blank line and the column titles.
            sw.WriteLine("{0}", ("Selected M/c  = " & Chr(9) & selmc))
            sw.WriteLine("{0}", ("Selected Interval(m) =" & Chr(9) & cbtxtVdist.Text))
            sw.WriteLine("{0}", ("Radias   (m)  = " & Chr(9) & radius))
            sw.WriteLine(" ")
            sw.WriteLine("Area;" & Chr(9) & "Dist.from SC;" & Chr(9) & "Value(mm)")
            '------------------Area AB--------------
            While x1 <= CDbl(txtSelcd.Text)
                ' Up to CD, both terms are x²/(2R) scaled by AB/AD and AC/AD. Example with R=100,
                ' AB=2, AC=5, AD=9, ratio 1.42857 and x=2: sa=0.004444 and sb=0.011111, so
                ' X=(0.011111−0.006349)·1000=4.76. At x=0, X is 0.
                sa = CDec((x1 ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                sb = CDec((x1 ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)))
                sc = proratio * sa
                X1inmm = ((sb - sc) * 1000)
                ' Rows are tagged X1 to X5 by the region that produced them. The {0} placeholder
                ' receives the tab-joined distance and value.
                sw.WriteLine(" X1 {0}", Chr(9) & x1 & Chr(9) & Chr(9) & X1inmm.ToString("0.00"))
                ' With interval 1 and CD=4, this loop writes x=0 to 4 and leaves x1=5, one step
                ' past CD. The later regions depend on that overshoot.
                x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
            End While
            sw.WriteLine(" ")
            '--------------------------Area BC-------------------
            sd = CType(txtSelcd.Text, Decimal)
            ' Between CD and BD, sd restarts at CD while x1 is already one step ahead, so sd
            ' trails x1 by one interval. sb also gains a −(sd−CD)²/(2R) term. In the example,
            ' passes at x1=5, 6 and 7 evaluate sd=4, 5 and 6.
            While x1 > CDbl(txtSelcd.Text) And x1 <= CDbl(txtSelbd.Text)
                sa = CDec((sd ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                sb = CDec((sd ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((sd - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                sc = proratio * sa
                X2inmm = ((sb - sc) * 1000)
                'next value is repeated so next value is avoided by using condition below
                If X2inmm <> X1inmm Then
                    ' At sd=CD the extra term is zero. So when the first loop's last point fell
                    ' exactly on CD, this value equals that last X1, and the check drops the
                    ' repeated row. It compares only with the final X1, not with the previous X2.
                    sw.WriteLine(" X2 {0}", Chr(9) & sd & Chr(9) & Chr(9) & X2inmm.ToString("0.00"))
                End If
                ' sd and x1 step together, so the one-interval lag holds for the whole loop.
                sd = CDec(sd + CDbl(cbtxtVdist.Text))
                x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                '------------------------Area CD-------------------------------

                If x1 > CDbl(txtSelbd.Text) Then
                    ' Because sd trails, the pass that pushes x1 past BD can leave sd still below
                    ' BD. This branch writes that one lagging point as X3. In the example sd
                    ' reaches 7, which equals BD, so nothing is written and X3 stays 0.
                    se = sd
                    If se < CDbl(txtSelbd.Text) Then
                        sa = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                        sb = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((se - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                        sc = proratio * sa
                        X3inmm = ((sb - sc) * 1000)
                        sw.WriteLine(" X3 {0}", Chr(9) & se & Chr(9) & Chr(9) & X3inmm.ToString("0.00"))
                    End If
                End If
            End While
            sw.WriteLine(" ")
            '------------------------------------------------------Area BD------------------
            sr = CType(txtSelbd.Text, Decimal)
            ' Between BD and AD, sr restarts at BD, and each term now subtracts its own parabola:
            ' −(sr−BD)²/(2R) in sa and −(sr−CD)²/(2R) in sb. In the example sr=7 and sr=8 are
            ' written, then sr=9 fails the strict test against AD.
            While x1 > CDbl(txtSelbd.Text) And sr < CDbl(txtSelad.Text)
                sa = CDec((sr ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((sr - CDbl(txtSelbd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                sb = CDec((sr ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((sr - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                sc = proratio * sa
                X4inmm = ((sb - sc) * 1000)
                ' Drops a row whose value equals the X3 value. X3 is still 0 if the lagging branch
                ' never ran.
                If X4inmm <> X3inmm Then
                    sw.WriteLine(" X4 {0}", Chr(9) & sr & Chr(9) & Chr(9) & X4inmm.ToString("0.00"))
                End If
                sr = CDec(sr + CDbl(cbtxtVdist.Text))
                x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
            End While

            '--------------------------last point added in area BD chain line--------------------------
            If x1 >= CDbl(txtSelad.Text) Then
                ' The loop above stops short of AD, so the endpoint is written here whenever the
                ' counter has reached it. At AD in the example sa=0.07 and sb=0.1, so sb −
                ' ratio·sa is close to zero and the table ends near 0, as it began.
                se = CType(txtSelad.Text, Decimal)
                sa = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((se - CDbl(txtSelbd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                sb = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((se - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                sc = proratio * sa
                X5inmm = ((sb - sc) * 1000)
                sw.WriteLine(" X5 {0}", Chr(9) & se & Chr(9) & Chr(9) & X5inmm.ToString("0.00"))
            End If
            Console.ReadLine()
        Catch ex As Exception
            ' A failure part way through leaves the rows already written in the file. The second
            ' table still runs after this message.
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        '----------------------------X2300--------------------------------------------------------------------

        Try
            ' The second table uses the same four regions and counters, but distances are measured
            ' from CS. Each formula uses AD − distance in place of distance, and the scales swap:
            ' sa uses BD/AD and sb uses CD/AD.
            Dim sd As Decimal = 0
            Dim sr As Decimal = 0
            Dim selmc As String
            Dim VDist As Decimal
            Dim selad1 As Decimal
            Dim selbc1 As Decimal
            Dim selbd1 As Decimal
            Dim sa As Decimal = 0
            Dim sb As Decimal = 0
            Dim sc As Decimal = 0
            Dim se As Decimal = 0
            Dim X1inmm As Decimal = 0
            Dim X2inmm As Decimal = 0
            Dim X3inmm As Decimal = 0
            Dim X4inmm As Decimal = 0
            Dim X5inmm As Decimal = 0
            Dim x1 As Decimal = 0
            Dim proratio As Decimal
            Dim radius As Decimal

            VDist = CType(cbtxtVdist.Text, Decimal)
            selad1 = CType(txtSelad.Text, Decimal)
            selbc1 = CType(txtSelbc.Text, Decimal)
            selbd1 = CType(txtSelbd.Text, Decimal)

            proratio = CType(txtVRatio.Text, Decimal)
            radius = CType(txtRadias.Text, Decimal)
            selmc = (txtSelmc.Text)
            sw.WriteLine(" ")
            sw.WriteLine("Area;" & Chr(9) & "Dist.from CS;" & Chr(9) & "Value(mm)")

            While x1 <= CDbl(txtSelcd.Text)
                ' At x=0 in the example, sa=(81·7/9−49)/200=0.07 and sb=(81·4/9−16)/200=0.1. W
                ' therefore starts near 0, mirroring the end of the X table.
                sa = CDec((CDbl(txtSelad.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelbd.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)))
                sb = CDec((CDbl(txtSelad.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelcd.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)))
                sc = proratio * sa
                X1inmm = ((sb - sc) * 1000)
                sw.WriteLine(" W1 {0}", Chr(9) & x1 & Chr(9) & Chr(9) & X1inmm.ToString("0.00"))
                x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
            End While
            sw.WriteLine(" ")
            '------------------------------------------------Area BC------------------------
            sd = CType(txtSelcd.Text, Decimal)
            While x1 > CDbl(txtSelcd.Text) And x1 <= CDbl(txtSelbd.Text)
                sa = CDec((CDbl(txtSelad.Text) - sd) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelbd.Text) - sd) ^ 2 / (2 * CDbl(txtRadias.Text)))
                ' Past CD, sb drops its subtracted parabola while sa keeps its own until BD. The
                ' lag, the duplicate check and the catch-up row work as in the first table.
                sb = CDec((CDbl(txtSelad.Text) - sd) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                sc = proratio * sa
                X2inmm = ((sb - sc) * 1000)

                If X2inmm <> X1inmm Then
                    sw.WriteLine(" W2 {0}", Chr(9) & sd & Chr(9) & Chr(9) & X2inmm.ToString("0.00"))
                End If
                sd = CDec(sd + CDbl(cbtxtVdist.Text))
                x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                '--------------------------------Area CD------------------------------------------
                If x1 > CDbl(txtSelbd.Text) Then
                    se = sd
                    If se < CDbl(txtSelbd.Text) Then
                        sa = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelbd.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)))
                        sb = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                        sc = proratio * sa
                        X3inmm = ((sb - sc) * 1000)
                        sw.WriteLine(" W3 {0}", Chr(9) & se & Chr(9) & Chr(9) & X3inmm.ToString("0.00"))
                    End If
                End If
            End While
            sw.WriteLine(" ")
            '-----------------------------------------BD---------------------------------------
            sr = CType(txtSelbd.Text, Decimal)
            While x1 > CDbl(txtSelbd.Text) And sr < CDbl(txtSelad.Text)
                ' Beyond BD neither term subtracts anything; both are plain scaled parabolas of AD
                ' − sr.
                sa = CDec((CDbl(txtSelad.Text) - sr) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)))
                sb = CDec((CDbl(txtSelad.Text) - sr) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                sc = proratio * sa
                X4inmm = ((sb - sc) * 1000)
                If X4inmm <> X3inmm Then
                    sw.WriteLine(" W4 {0}", Chr(9) & sr & Chr(9) & Chr(9) & X4inmm.ToString("0.00"))
                End If
                sr = CDec(sr + CDbl(cbtxtVdist.Text))
                x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
            End While
            'last point added in area BD chain line
            If x1 >= CDbl(txtSelad.Text) Then
                ' At se=AD both parabolas are zero, so W5 is exactly 0.00.
                se = CType(txtSelad.Text, Decimal)
                sa = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)))
                sb = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                sc = proratio * sa
                X5inmm = ((sb - sc) * 1000)
                sw.WriteLine(" W5 {0}", Chr(9) & se & Chr(9) & Chr(9) & X5inmm.ToString("0.00"))
            End If
            Console.ReadLine()
        Catch ex As Exception
            MessageBox.Show("An unknown errorr occured", "Error")
        End Try
        ' Closing flushes the buffered rows, and it must happen before the file is read back into
        ' TextBox1.
        sw.Close()
        Dim strFilePath As String
        strFilePath = "C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt"
        ' TextBox1 receives the whole file, and that text is what the text save later writes out.
        If System.IO.File.Exists(strFilePath) Then
            Dim objStreamReader As New StreamReader(strFilePath)
            TextBox1.Text = objStreamReader.ReadToEnd()
            objStreamReader.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If
    End Sub

    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        ' An empty ratio box means no calculation has filled the Sel boxes yet.
        If txtVRatio.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click to Calculate ", "Input Data Missing")
            Exit Sub
        Else
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            ' The dialog result is not checked here. The write happens in SaveFileDialog1_FileOk,
            ' which fires only when a file name is accepted.
            SaveFileDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the temp file from the last calculation into TextBox1 without recomputing anything.
    ''' </summary>
    Private Sub btnOpentxt_Click(sender As Object, e As EventArgs)
        Dim strFilePath As String
        strFilePath = "C:\Tempp\\CurveWithoutTransitionsVersine4pt.txt"
        If System.IO.File.Exists(strFilePath) Then
            Dim objStreamReader As New StreamReader(strFilePath)
            TextBox1.Text = objStreamReader.ReadToEnd()
            objStreamReader.Close()
        Else
            MessageBox.Show("File Does Not Exist")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hides this form rather than closing it, so its instance and control values are kept.
        MainForm.Show()
        Me.Hide()
    End Sub

    Private Sub btnExlFile_Click(sender As Object, e As EventArgs) Handles btnExlFile.Click
        ' This uses the same gate as the text save. The handler only starts the timer; the export
        ' itself runs in Timer1_Tick once the loading bar is full.
        If txtVRatio.Text = "" Then
            MessageBox.Show(" Please Enter Complete Data and Click to Calculate ", "Input Data Missing")
            Exit Sub
        Else
            Timer1.Start()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Each tick shows the loading form and advances its bar by 10. Only when the bar reaches its
    ''' Maximum does the timer stop and the export begin, so the number of ticks depends on that
    ''' Maximum.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer1.Stop()
            LoadingFormm.Hide()
            ' The current caption is kept so that a cancel or a failure can restore it. Only a
            ' successful save replaces it and disables the button.
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"
                If (SaveFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

                    ' A new spreadsheet application instance is created with one blank workbook.
                    ' The Finally below closes and releases it whether the passes succeed or not.
                    Dim oMissing As Object = System.Reflection.Missing.Value
                    Dim oExcel As New Microsoft.Office.Interop.Excel.Application
                    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
                    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
                    oBook = oExcel.Workbooks.Add(oMissing)
                    oSheet = oBook.Sheets("sheet1")
                    ' filled records whether both column passes finished. Either catch below
                    ' clears it, and that blocks the save.
                    Dim filled As Boolean = True

                    Try
                        Dim sd As Decimal = 0
                        Dim sr As Decimal = 0

                        Dim selmc As String
                        Dim VDist As Decimal
                        Dim selad1 As Decimal
                        Dim selbc1 As Decimal
                        Dim selbd1 As Decimal
                        Dim sa As Decimal = 0
                        Dim sb As Decimal = 0
                        Dim sc As Decimal = 0
                        Dim se As Decimal = 0
                        Dim X1inmm As Decimal = 0
                        Dim X2inmm As Decimal = 0
                        Dim X3inmm As Decimal = 0
                        Dim X4inmm As Decimal = 0
                        Dim X5inmm As Decimal = 0
                        Dim x1 As Decimal = 0
                        Dim proratio As Decimal
                        Dim radius As Decimal

                        VDist = CType(cbtxtVdist.Text, Decimal)
                        selad1 = CType(txtSelad.Text, Decimal)
                        selbc1 = CType(txtSelbc.Text, Decimal)
                        selbd1 = CType(txtSelbd.Text, Decimal)

                        proratio = CType(txtVRatio.Text, Decimal)
                        selmc = (txtSelmc.Text)
                        radius = CType(txtRadias.Text, Decimal)

                        ' Rows 1 and 2 hold merged titles across A:E, and row 4 holds the column
                        ' headers. The X pair goes in A:B and the W pair in D:E, with C left
                        ' between them at the same width.
                        oExcel.Range("A1").Activate()
                        oExcel.Range("A1:E1").Merge()
                        oExcel.ActiveCell.FormulaR1C1 = "CURVE WITHOUT TRANSITION - 4 POINT"
                        oExcel.Range("A2").Activate()
                        oExcel.Range("A2:E2").Merge()
                        oExcel.ActiveCell.FormulaR1C1 = "SELECTED MACHINE =" & Chr(9) & selmc & Chr(9) & ",   SELECTED INTERVAL(m) =" & Chr(9) & cbtxtVdist.Text & Chr(9) & ",   RADIUS(m) =" & Chr(9) & radius
                        oExcel.Range("A4").Activate()
                        oExcel.Range("A4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from SC(M)"
                        oExcel.Range("B4").Activate()
                        oExcel.Range("B4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "VALUE in X(mm)"
                        oExcel.Range("C4").ColumnWidth = 15
                        oExcel.Range("D4").Activate()
                        oExcel.Range("D4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "Dist.from CS(M)"
                        oExcel.Range("E4").Activate()
                        oExcel.Range("E4").ColumnWidth = 15
                        oExcel.ActiveCell.FormulaR1C1 = "VALUE in W(mm)"
                        oExcel.Range("B4").Activate()
                        ' Activating A4 last makes it the anchor for the relative ranges used
                        ' below.
                        oExcel.Range("A4").Activate()
                        '-----------------------------------------------before SC------------------------
                        While x1 <= CDbl(txtSelcd.Text)
                            sa = CDec((x1 ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                            sb = CDec((x1 ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)))
                            sc = proratio * sa
                            X1inmm = ((sb - sc) * 1000)
                            ' ActiveCell.Range is relative to the active cell, so with A4 active,
                            ' "A2","B2" means A5:B5, one row below it. Each write then moves the
                            ' active cell down one row.
                            oExcel.ActiveCell.Range("A2", "B2").Value = New Object() {x1, X1inmm.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                        End While
                        '------------------------------------------------SC-BC------------------
                        sd = CType(txtSelcd.Text, Decimal)
                        ' The regions match the X table in the text file, including the one-step
                        ' lag and the duplicate suppression. A suppressed row does not move the
                        ' active cell, so the rows stay contiguous.
                        While x1 > CDbl(txtSelcd.Text) And x1 <= CDbl(txtSelbd.Text)
                            sa = CDec((sd ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                            sb = CDec((sd ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((sd - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                            sc = proratio * sa
                            X2inmm = ((sb - sc) * 1000)
                            'next value is repeated so next value is avoided by using condition below
                            If X2inmm <> X1inmm Then
                                oExcel.ActiveCell.Range("A2", "B2").Value = New Object() {sd, X2inmm.ToString("0.00")}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                            sd = CDec(sd + CDbl(cbtxtVdist.Text))
                            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                            '------------------------Area CD-------------------------------

                            If x1 > CDbl(txtSelbd.Text) Then
                                se = sd
                                If se < CDbl(txtSelbd.Text) Then
                                    sa = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)))
                                    sb = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((se - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                                    sc = proratio * sa
                                    X3inmm = ((sb - sc) * 1000)
                                    oExcel.ActiveCell.Range("A2", "B2").Value = New Object() {se, X3inmm.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While

                        '------------------------------------------------Area on BD------------------
                        sr = CType(txtSelbd.Text, Decimal)
                        While x1 > CDbl(txtSelbd.Text) And sr < CDbl(txtSelad.Text)
                            sa = CDec((sr ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((sr - CDbl(txtSelbd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                            sb = CDec((sr ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((sr - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                            sc = proratio * sa
                            X4inmm = ((sb - sc) * 1000)
                            If X4inmm <> X3inmm Then
                                oExcel.ActiveCell.Range("A2", "B2").Value = New Object() {sr, X4inmm.ToString("0.00")}
                                oExcel.ActiveCell.Offset(1, 0).Activate()

                            End If
                            sr = CDec(sr + CDbl(cbtxtVdist.Text))
                            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                        End While

                        '--------------------------last point added in area BD chain line--------------------------
                        If x1 >= CDbl(txtSelad.Text) Then
                            se = CType(txtSelad.Text, Decimal)

                            sa = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelab.Text) / CDbl(txtSelad.Text)) - ((se - CDbl(txtSelbd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                            sb = CDec((se ^ 2) / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelac.Text) / CDbl(txtSelad.Text)) - ((se - CDbl(txtSelcd.Text)) ^ 2) / (2 * CDbl(txtRadias.Text)))
                            sc = proratio * sa
                            X5inmm = ((sb - sc) * 1000)
                            oExcel.ActiveCell.Range("A2", "B2").Value = New Object() {se, X5inmm.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                        End If
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    ' Returning to A4 restarts the W pass at row 5, so each W row sits beside the
                    ' X row with the same index.
                    oExcel.Range("B4").Activate()
                    oExcel.Range("A4").Activate()
                    Try
                        Dim sd As Decimal = 0
                        Dim sr As Decimal = 0

                        Dim selmc As String
                        Dim VDist As Decimal
                        Dim selad1 As Decimal
                        Dim selbc1 As Decimal
                        Dim selbd1 As Decimal
                        Dim sa As Decimal = 0
                        Dim sb As Decimal = 0
                        Dim sc As Decimal = 0
                        Dim se As Decimal = 0
                        Dim X1inmm As Decimal = 0
                        Dim X2inmm As Decimal = 0
                        Dim X3inmm As Decimal = 0
                        Dim X4inmm As Decimal = 0
                        Dim X5inmm As Decimal = 0
                        Dim x1 As Decimal = 0
                        Dim proratio As Decimal
                        Dim radius As Decimal

                        VDist = CType(cbtxtVdist.Text, Decimal)
                        selad1 = CType(txtSelad.Text, Decimal)
                        selbc1 = CType(txtSelbc.Text, Decimal)
                        selbd1 = CType(txtSelbd.Text, Decimal)
                        proratio = CType(txtVRatio.Text, Decimal)
                        selmc = txtSelmc.Text
                        radius = CType(txtRadias.Text, Decimal)
                        'After SC ---------------- before BC
                        While x1 <= CDbl(txtSelcd.Text)
                            sa = CDec((CDbl(txtSelad.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelbd.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)))
                            sb = CDec((CDbl(txtSelad.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelcd.Text) - x1) ^ 2 / (2 * CDbl(txtRadias.Text)))
                            sc = proratio * sa
                            X1inmm = ((sb - sc) * 1000)
                            ' Relative "D2","E2" from an active cell in column A resolves to
                            ' columns D and E of the next row.
                            oExcel.ActiveCell.Range("D2", "E2").Value = New Object() {x1, X1inmm.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                        End While

                        sd = CType(txtSelcd.Text, Decimal)
                        While x1 > CDbl(txtSelcd.Text) And x1 <= CDbl(txtSelbd.Text)
                            sa = CDec((CDbl(txtSelad.Text) - sd) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelbd.Text) - sd) ^ 2 / (2 * CDbl(txtRadias.Text)))
                            sb = CDec((CDbl(txtSelad.Text) - sd) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                            sc = proratio * sa
                            X2inmm = ((sb - sc) * 1000)

                            If X2inmm <> X1inmm Then
                                oExcel.ActiveCell.Range("D2", "E2").Value = New Object() {sd, X2inmm.ToString("0.00")}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                            sd = CDec(sd + CDbl(cbtxtVdist.Text))
                            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                            If x1 > CDbl(txtSelbd.Text) Then
                                se = sd
                                If se < CDbl(txtSelbd.Text) Then
                                    sa = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)) - (CDbl(txtSelbd.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)))
                                    sb = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                                    sc = proratio * sa
                                    X3inmm = ((sb - sc) * 1000)
                                    oExcel.ActiveCell.Range("D2", "E2").Value = New Object() {se, X3inmm.ToString("0.00")}
                                    oExcel.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        End While

                        '----------------------------------------------------------------------------------------------Area BD can be triangular---------------------
                        sr = CType(txtSelbd.Text, Decimal)
                        While x1 > CDbl(txtSelbd.Text) And sr < CDbl(txtSelad.Text)
                            sa = CDec((CDbl(txtSelad.Text) - sr) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)))
                            sb = CDec((CDbl(txtSelad.Text) - sr) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                            sc = proratio * sa
                            X4inmm = ((sb - sc) * 1000)
                            If X4inmm <> X3inmm Then
                                oExcel.ActiveCell.Range("D2", "E2").Value = New Object() {sr, X4inmm.ToString("0.00")}
                                oExcel.ActiveCell.Offset(1, 0).Activate()
                            End If
                            sr = CDec(sr + CDbl(cbtxtVdist.Text))
                            x1 = CDec(x1 + CDbl(cbtxtVdist.Text))
                        End While
                        'last point added in area BD chain line
                        If x1 >= CDbl(txtSelad.Text) Then
                            se = CType(txtSelad.Text, Decimal)
                            sa = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelbd.Text) / CDbl(txtSelad.Text)))
                            sb = CDec((CDbl(txtSelad.Text) - se) ^ 2 / (2 * CDbl(txtRadias.Text)) * (CDbl(txtSelcd.Text) / CDbl(txtSelad.Text)))
                            sc = proratio * sa
                            X5inmm = ((sb - sc) * 1000)
                            oExcel.ActiveCell.Range("D2", "E2").Value = New Object() {se, X5inmm.ToString("0.00")}
                            oExcel.ActiveCell.Offset(1, 0).Activate()
                        End If
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try
                    Try
                        ' Throwing here skips SaveAs but still runs the Finally cleanup. The
                        ' exception then reaches the outer catch, which restores the caption and
                        ' reports the failure, so the success message is not shown.
                        If Not filled Then Throw New InvalidOperationException()
                        oSheet.Columns.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                        oSheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        ' Closing with False discards the workbook without prompting to save. Quit
                        ' ends the application, and then each COM wrapper is released.
                        oBook.Close(False)
                        oExcel.Quit()
                        releaseObject(oExcel)
                        releaseObject(oBook)
                        releaseObject(oSheet)
                    End Try
                    ' This is reached only after SaveAs has returned; the button is then renamed
                    ' and disabled.
                    MsgBox("Successfully saved " + vbCrLf + "File is saved at :" + SaveFileDialog2.FileName, MsgBoxStyle.Information, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    btnExlFile.Enabled = False
                Else
                    ' Cancelling the file dialog restores the caption and leaves the button
                    ' enabled.
                    btnExlFile.Text = exportText
                End If
            Catch ex As Exception
                btnExlFile.Text = exportText
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Releases the runtime wrapper for a COM object and forces a garbage collection in Finally,
    ''' which runs whether or not the release throws. Release failures are swallowed.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click
        ' Sets the form background; child controls that do not set their own background colour
        ' follow it.
        Dim bckcol As New ColorDialog
        If bckcol.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BackColor = bckcol.Color
        End If
    End Sub

    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click
        ' ForeColor is an ambient property, so child controls without their own colour pick up the
        ' new text colour.
        Dim fntcol As New ColorDialog
        If fntcol.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ForeColor = fntcol.Color
        End If
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' A StreamWriter opened on a path overwrites any existing file, so the chosen file ends up
        ' holding exactly TextBox1's text.
        Dim objReader As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        objReader.Write(TextBox1.Text)
        objReader.Close()
    End Sub
End Class
