' Computes versine offsets in millimetres for a curve without transition. It works from three
' chord lengths ab, bc and cd, a radius and a distance interval; the chord lengths come from one
' of three preset machine sets or from new values the user types. btnAddVal_Click does the main
' work: it copies the chosen chord lengths into the Sel boxes, derives ad, ac and bd, and shows
' the offset H. It then writes a two-part listing to a text file (the X area measured from SC, the
' W area from CS), reads that file back into TextBox1, and plots the same points on Chart1 and
' Chart2. The Sel boxes and TextBox1 hold the state between handlers: the Excel export timers
' recompute from the Sel boxes and the text save writes TextBox1, so both depend on an earlier
' successful calculation. The chord-points combo picks whether bc and bd or ac and ad feed every
' formula, and cd always splits each area into its two loops.
Option Explicit On
Imports Excel = Microsoft.Office.Interop.Excel
''' <summary>
''' Form whose controls hold all state between handlers; it declares no fields of its own, so the
''' text left in the Sel boxes is what carries a calculation from btnAddVal_Click to the export and
''' save handlers.
''' </summary>
Public Class CwoTr3Pt

    ''' <summary>
    ''' Because Show runs before Close, MainForm is already visible when this form goes away.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MainForm.Show()
        Me.Close()
    End Sub

    Private Sub CwoTr3Pt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Runs the whole calculation in two stages. The first Try validates the combos and boxes,
    ''' fills the Sel boxes and H, and exits on any problem. Only if it finishes does the second
    ''' stage rebuild the listing and both charts from those Sel boxes. Each later Try recomputes
    ''' its own locals from the boxes, so a failure in one block shows a message but the following
    ''' blocks still run.
    ''' </summary>
    Private Sub btnAddVal_Click(sender As Object, e As EventArgs) Handles btnAddVal.Click
        ' ad, ac and bd are the derived spans set only by the three preset branches; Rad is the
        ' radius parsed once for the H formula.
        Dim ad, ac, bd, Rad As Decimal
        Dim HC As Decimal
        Try
            ' SelectedIndex is -1 until a machine is picked; indexes 0 to 2 read fixed sets of
            ' boxes and any higher index reads the New boxes.
            If cbTes1.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Error")
                Exit Sub
            End If
            If cbTes1.SelectedIndex = 0 Then
                ' All three CDec calls come before any Sel box is written, so empty or non-numeric
                ' text here throws to the general Catch and leaves the Sel boxes as they were.
                Dim csmab As Decimal = CDec(txtCsmab.Text)  ' Csm "ab" values 
                Dim csmbc As Decimal = CDec(txtCsmbc.Text)  'csm "bc" values 
                Dim csmcd As Decimal = CDec(txtCsmcd.Text)  'csm "cd" values 
                ' The Sel boxes receive the typed text unchanged rather than the parsed Decimal,
                ' so later parsing reads exactly what was entered.
                txtSelab.Text = txtCsmab.Text
                txtSelbc.Text = txtCsmbc.Text
                txtSelcd.Text = txtCsmcd.Text
                ' Spans combine adjacent chords: with ab=4, bc=6 and cd=4 this gives ad=14, ac=10
                ' and bd=10.
                ad = csmab + csmbc + csmcd
                ac = csmab + csmbc
                bd = csmbc + csmcd
                ' Assigning the Decimal to Text shows it in its own format, e.g. 6.5+4 as 10.5,
                ' unlike the New branch, which pads every span to two places.
                txtSelad.Text = ad                 'select "ad" value
                txtSelac.Text = ac                 'select "ac" value
                txtSelbd.Text = bd                'select "bd" value
            ElseIf cbTes1.SelectedIndex = 1 Then
                ' Same steps as the first preset, reading the Duo boxes instead.
                Dim duoab As Decimal = CDec(txtDuoab.Text)  ' duo "ab" values 
                Dim duobc As Decimal = CDec(txtDuobc.Text)  ' duo "bc" values 
                Dim duocd As Decimal = CDec(txtDuocd.Text)  ' duo "cd" values 
                txtSelab.Text = txtDuoab.Text
                txtSelbc.Text = txtDuobc.Text
                txtSelcd.Text = txtDuocd.Text
                ad = duoab + duobc + duocd
                ac = duoab + duobc
                bd = duobc + duocd
                txtSelad.Text = ad                 'select "ad" value
                txtSelac.Text = ac                 'select "ac" value
                txtSelbd.Text = bd                'select "bd" value
            ElseIf cbTes1.SelectedIndex = 2 Then
                ' Same steps again for the Uni boxes.
                Dim uniab As Decimal = CDec(txtUniab.Text)  ' Uni "ab" values 
                Dim unibc As Decimal = CDec(txtUnibc.Text)  ' Uni "bc" values 
                Dim unicd As Decimal = CDec(txtUnicd.Text)  ' Uni "cd" values 
                txtSelab.Text = txtUniab.Text
                txtSelbc.Text = txtUnibc.Text
                txtSelcd.Text = txtUnicd.Text
                ad = uniab + unibc + unicd
                ac = uniab + unibc
                bd = unibc + unicd
                txtSelad.Text = ad                 'select "ad" value
                txtSelac.Text = ac                 'select "ac" value
                txtSelbd.Text = bd                'select "bd" value
            Else
                ' Each New box is checked only for empty text before parsing; text that is present
                ' but non-numeric still reaches CDec and falls to the general Catch.
                If txtNewab.Text = "" Then
                    MessageBox.Show("Please enter Value of AB of New Machine", "Error")
                    Exit Sub                                                        ' Reads Input New Value 
                End If
                If txtNewbc.Text = "" Then
                    MessageBox.Show("Please enter Value of BC of New Machine", "Error")   'Reads Input New Value
                    Exit Sub
                End If
                If txtNewcd.Text = "" Then
                    MessageBox.Show("Please enter Value of CD of New Machine", "Error")   ' Reads Input New Value
                    Exit Sub
                End If
                ' Limits the total span ab+bc+cd to at most 25: 10+10+6=26 is refused, while
                ' 10+10+5=25 passes. Each box is parsed here and again just below.
                If CDec(txtNewab.Text) + CDec(txtNewbc.Text) + CDec(txtNewcd.Text) > 25 Then
                    MessageBox.Show("BD value to be less than 25 of New Machine", "Error")
                    Exit Sub
                End If
                Dim newab As Decimal = CDec(txtNewab.Text)
                Dim newbc As Decimal = CDec(txtNewbc.Text)
                Dim newcd As Decimal = CDec(txtNewcd.Text)
                txtSelab.Text = txtNewab.Text
                txtSelbc.Text = txtNewbc.Text
                txtSelcd.Text = txtNewcd.Text
                ' The spans are computed into separate locals, so the ad, ac and bd declared at
                ' the top stay zero on this path.
                Dim newad As Decimal = newab + newbc + newcd
                Dim newac As Decimal = newab + newbc
                Dim newbd As Decimal = newbc + newcd
                ' Each span goes to both its New box and its Sel box as fixed two-decimal text, so
                ' 14 becomes 14.00.
                txtNewad.Text = newad.ToString("0.00")
                txtSelad.Text = newad.ToString("0.00")
                txtNewac.Text = newac.ToString("0.00")
                txtSelac.Text = newac.ToString("0.00")
                txtNewbd.Text = newbd.ToString("0.00")
                txtSelbd.Text = newbd.ToString("0.00")
            End If

            ' This machine name is read back as the first header line of both the text listing and
            ' the Excel export.
            txtSelmc.Text = cbTes1.SelectedItem   ' for selected machine
            ' By now the Sel boxes already hold the new spans, so leaving here keeps them updated
            ' while txtHanswer and the listing keep their previous contents.
            If txtRadias.Text = "" Then
                MessageBox.Show("Please Enter Radias Value", "Error")
                Exit Sub
            End If
            Rad = CDec(txtRadias.Text)                          ' Radias in m
            ' The interval text is the step of every distance loop below; it is converted afresh
            ' at each step rather than stored once.
            If cbtxtVdist.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Distance Interval ", "Error")
                Exit Sub
            End If

            ' Chord choice 0 pairs BC with BD; any other choice pairs AC with AD.
            If cbChodSel.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Chord Points", "Error")
                Exit Sub
            End If
            If cbChodSel.SelectedIndex = 0 Then
                ' The Text operands are converted to numbers by late binding. Example: bc=6, cd=4,
                ' R=500 gives 6*4/1000*1000 = 24.00000 mm, which is also the value the X listing
                ' reaches at distance bd.
                HC = CDec(txtSelbc.Text * txtSelcd.Text / (2 * Rad) * 1000)
                txtHanswer.Text = HC.ToString("0.00000")
                txtHformula.Text = "H = ((BC*CD)/(2*R))*1000 in mm"
            Else
                ' Example: ac=10, cd=4, R=500 gives 10*4/1000*1000 = 40.00000 mm, which matches
                ' the X listing at distance ad.
                HC = CDec(txtSelac.Text * txtSelcd.Text / (2 * Rad) * 1000)
                txtHanswer.Text = HC.ToString("0.00000")
                txtHformula.Text = "H = ((AC*CD)/(2*R))*1000 in mm"
            End If

        Catch ex As DivideByZeroException
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            MessageBox.Show("Pl enter numbers greater than 1", "Error")
            Console.WriteLine("An Error occured")
            Exit Sub
        Catch ex As Exception
            ' Parse failures from CDec on empty or non-numeric text land here; Exit Sub stops
            ' before the listing, so TextBox1 and both charts keep their old contents.
            MessageBox.Show("An unknown errror occured", "Error")
            Exit Sub
        End Try

        ' This is reached only when the checks above finished without an exception. The listing
        ' and charts then run with what the Sel boxes and inputs now hold.
        If cbChodSel.SelectedIndex = -1 Then
            MessageBox.Show("Please Select Chord Points", "Error")
            Exit Sub
        Else
            ' Both branches write the same file name, so each calculation replaces the previous
            ' listing whichever chord choice produced it.
            If cbChodSel.SelectedIndex = 0 Then
                ' One writer serves both the X and W sections; it stays open across the two Try
                ' blocks and is closed only after both have run.
                Dim Writer As System.IO.StreamWriter
                ' Deleting first matters because the writer opens in append mode; without it a
                ' second calculation would add its rows after the old ones.
                If My.Computer.FileSystem.FileExists("C:\Tempp\\CurveWithoutTransitionVersine.txt") Then
                    My.Computer.FileSystem.DeleteFile("C:\Tempp\\CurveWithoutTransitionVersine.txt")
                    Writer = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithoutTransitionVersine.txt", True)
                Else
                    ' Reached when the file is absent; CreateDirectory does nothing if the folder
                    ' already exists, so the writer can open its file either way.
                    My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                    Writer = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithoutTransitionVersine.txt", True)
                End If


                ' Parsing the interval, bc, bd and radius first means a non-numeric box throws
                ' before any line is written to the file.
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selbc As Decimal = CDec(txtSelbc.Text)
                    Dim selbd As Decimal = CDec(txtSelbd.Text)
                    Dim ed As Decimal
                    ed = selbc + selbd
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vad As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)

                    Dim s1 As String = txtSelmc.Text
                    Dim s2 As String = cbChodSel.Text
                    ' The three header lines record the machine, radius and chord choice that the
                    ' rows below were computed from.
                    Writer.WriteLine("{0}", "Selected Machine      =" + vbTab + s1)
                    Writer.WriteLine("{0}", "Radias       (m)      =" & vbTab & r2)
                    Writer.WriteLine("{0}", "Selected Chord Points =" + vbTab + s2)
                    Writer.WriteLine(" ")
                    Writer.WriteLine("Area;" + vbTab + "Dist.From SC;" + vbTab + "Value(mm)")
                    ' First part of the X area, from 0 up to cd inclusive. With bc=6, bd=10, R=500
                    ' and an interval of 2, the rows are 0→0.00, 2→2.40 and 4→9.60.
                    Do While df <= txtSelcd.Text
                        ' 500/r2 equals 1000/(2R), the same factor H uses, applied to the parabola
                        ' (bc/bd)*df².
                        vx = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (df ^ 2))
                        Writer.WriteLine("X {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        ' The interval text is converted to a number at each step; the loop leaves
                        ' df at the first value past cd, and the next loop starts from there.
                        df = df + cbtxtVdist.Text
                    Loop
                    ' Second part, from past cd up to bd: the same parabola minus
                    ' (500/R)*(df-cd)². Continuing the example gives 6→17.60, 8→22.40 and
                    ' 10→24.00, which equals H.
                    Do While df > txtSelcd.Text And df <= txtSelbd.Text
                        vx = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (df ^ 2)) - ((500 / r2) * ((df - txtSelcd.Text) ^ 2))
                        Writer.WriteLine("X {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        ' When a step overshoots bd, one extra row is written at exactly bd unless
                        ' its value equals the last row. With an interval of 3 the rows stop at
                        ' 9→23.60, so a row 10→24.00 is added; with an interval of 2 the row at 10
                        ' already exists and nothing is added.
                        If df > txtSelbd.Text Then
                            dfi = txtSelbd.Text
                            vad = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (dfi ^ 2)) - ((500 / r2) * ((dfi - txtSelcd.Text) ^ 2))
                            If (vad = vx) Then
                                Exit Do
                            Else
                                Writer.WriteLine("X {0}", vbTab & dfi & vbTab & vbTab & vad.ToString("0.00"))
                            End If
                        End If
                    Loop
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
                ' The W area is measured from the other end (CS) and is appended to the same open
                ' file after a blank line.
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selbc As Decimal = CDec(txtSelbc.Text)
                    Dim selbd As Decimal = CDec(txtSelbd.Text)
                    Dim ed As Decimal
                    ed = selbc + selbd
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vd As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)
                    Writer.WriteLine(" ")
                    Writer.WriteLine("Area;" + vbTab + "Dist.From CS;" + vbTab + "Value(mm)")
                    ' W rows up to cd use (500/R)*(bd-df)²*(cd/bd) minus (500/R)*(cd-df)². With
                    ' bc=6, cd=4, bd=10, R=500 and an interval of 2: 0→24.00 (equal to H), 2→21.60
                    ' and 4→14.40.
                    Do While df <= txtSelcd.Text
                        vx = ((500 / r2) * (txtSelbd.Text - df) ^ 2 * (txtSelcd.Text / txtSelbd.Text)) - ((500 * (txtSelcd.Text - df) ^ 2) / r2)
                        Writer.WriteLine("W {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                    Loop
                    ' Past cd the subtracted term drops out: 6→6.40, 8→1.60 and 10→0.00. So the W
                    ' curve falls to zero at bd, while the X curve rises to H there.
                    Do While df > txtSelcd.Text And df <= txtSelbd.Text
                        vx = ((500 / r2) * (txtSelbd.Text - df) ^ 2 * (txtSelcd.Text / txtSelbd.Text))
                        Writer.WriteLine("W {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        ' The value at bd is always 0 by this formula, so an endpoint row is added
                        ' only when the last step stopped short of bd.
                        If df > txtSelbd.Text Then
                            dfi = txtSelbd.Text
                            vd = ((500 / r2) * (txtSelbd.Text - dfi) ^ 2 * (txtSelcd.Text / txtSelbd.Text))
                            If (vd = vx) Then
                                Exit Do
                            Else
                                Writer.WriteLine("W {0}", vbTab & dfi & vbTab & vbTab & vd.ToString("0.00"))
                            End If
                        End If
                    Loop
                    Console.ReadLine()
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
                ' Closing flushes the buffered rows; the file must be closed before it is read
                ' back below.
                Writer.Close()                                                      'close stream writers

                ' TextBox1 receives the file exactly as written, and TextBox1 is what btnTxt1
                ' later saves.
                Dim path As String = "C:\Tempp\\CurveWithoutTransitionVersine.txt"
                If System.IO.File.Exists(path) Then
                    Dim reader As New System.IO.StreamReader(path)
                    TextBox1.Text = reader.ReadToEnd
                    reader.Close()
                Else
                    MessageBox.Show("File Does Not Exist")
                End If

                ' Clearing first keeps points from an earlier calculation off the chart; Chart1
                ' shows the X area against distance from SC.
                Chart1.Series("Versine").Points.Clear()
                ' This block repeats the X listing loops point for point, so a formula change has
                ' to be made in the listing, the charts and the Excel export alike.
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selbc As Decimal = CDec(txtSelbc.Text)
                    Dim selbd As Decimal = CDec(txtSelbd.Text)
                    Dim ed As Decimal
                    ed = selbc + selbd
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vad As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)

                    Do While df <= txtSelcd.Text
                        vx = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (df ^ 2))
                        ' The y value is the same two-decimal text the listing writes for this
                        ' distance.
                        Chart1.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                    Loop
                    Do While df > txtSelcd.Text And df <= txtSelbd.Text
                        vx = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (df ^ 2)) - ((500 / r2) * ((df - txtSelcd.Text) ^ 2))
                        Chart1.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        ' The charts add the BD endpoint with the equality test used in the
                        ' listing.
                        If df > txtSelbd.Text Then
                            dfi = txtSelbd.Text
                            vad = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (dfi ^ 2)) - ((500 / r2) * ((dfi - txtSelcd.Text) ^ 2))
                            If (vad = vx) Then Exit Do
                            Chart1.Series("Versine").Points.AddXY(dfi, vad.ToString("0.00"))
                        End If
                    Loop
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
                'plotting in sc to bc and bc to cs
                Chart2.Series("Versine").Points.Clear()
                ' Chart2 receives the W area against distance from CS, using the same formulas and
                ' endpoint rule as the W listing.
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selbc As Decimal = CDec(txtSelbc.Text)
                    Dim selbd As Decimal = CDec(txtSelbd.Text)
                    Dim ed As Decimal
                    ed = selbc + selbd
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vd As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)

                    Do While df <= txtSelcd.Text
                        vx = ((500 / r2) * (txtSelbd.Text - df) ^ 2 * (txtSelcd.Text / txtSelbd.Text)) - ((500 * (txtSelcd.Text - df) ^ 2) / r2)
                        Chart2.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                    Loop
                    Do While df > txtSelcd.Text And df <= txtSelbd.Text
                        vx = ((500 / r2) * (txtSelbd.Text - df) ^ 2 * (txtSelcd.Text / txtSelbd.Text))
                        Chart2.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        If df > txtSelbd.Text Then
                            dfi = txtSelbd.Text
                            vd = ((500 / r2) * (txtSelbd.Text - dfi) ^ 2 * (txtSelcd.Text / txtSelbd.Text))
                            If (vd = vx) Then Exit Do
                            Chart2.Series("Versine").Points.AddXY(dfi, vd.ToString("0.00"))
                        End If
                    Loop
                    Console.ReadLine()
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
            Else
                ' This branch mirrors the BC/BD branch line for line, with ac in place of bc and
                ' ad in place of bd; cd remains the split distance.
                Dim Writer As System.IO.StreamWriter
                If My.Computer.FileSystem.FileExists("C:\Tempp\\CurveWithoutTransitionVersine.txt") Then
                    My.Computer.FileSystem.DeleteFile("C:\Tempp\\CurveWithoutTransitionVersine.txt")
                    Writer = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithoutTransitionVersine.txt", True)
                Else
                    My.Computer.FileSystem.CreateDirectory("c:\Tempp")
                    Writer = My.Computer.FileSystem.OpenTextFileWriter("C:\Tempp\\CurveWithoutTransitionVersine.txt", True)
                End If


                ' Worked example for this branch: ab=4, bc=6, cd=4 gives ac=10 and ad=14. With
                ' R=500 and an interval of 2, the X rows run 0→0.00, 2→2.86 and 4→11.43 up to cd.
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selac As Decimal = CDec(txtSelac.Text)
                    Dim selad As Decimal = CDec(txtSelad.Text)
                    Dim rd As Decimal
                    rd = selac + selad
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vad As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)

                    Dim s1 As String = txtSelmc.Text
                    Dim s2 As String = cbChodSel.Text

                    Writer.WriteLine("{0}", "Selected Machine      =" + vbTab + s1)
                    Writer.WriteLine("{0}", "Radias            (m) =" & vbTab & r2)
                    Writer.WriteLine("{0}", "Selected Chord Points =" + vbTab + s2)
                    Writer.WriteLine(" ")
                    Writer.WriteLine("Area;" + vbTab + "Dist.From SC;" + vbTab + "Value(mm)")
                    Do While df <= txtSelcd.Text
                        vx = ((500 / r2) * txtSelac.Text / txtSelad.Text * (df ^ 2))
                        Writer.WriteLine("X {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                    Loop
                    ' Past cd the X value ends at ad with (500/R)*ac*cd. For the example,
                    ' 14→40.00, the same as H from the AC formula.
                    Do While df > txtSelcd.Text And df <= txtSelad.Text
                        vx = ((500 / r2) * txtSelac.Text / txtSelad.Text * (df ^ 2)) - ((500 / r2) * ((df - txtSelcd.Text) ^ 2))
                        Writer.WriteLine("X {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        ' In the example, 16 overshoots 14 and the value at 14 repeats 40.00, so
                        ' the loop exits without writing a duplicate row.
                        If df > txtSelad.Text Then
                            dfi = txtSelad.Text
                            vad = ((500 / r2) * txtSelac.Text / txtSelad.Text * (dfi ^ 2)) - ((500 / r2) * ((dfi - txtSelcd.Text) ^ 2))
                            If (vad = vx) Then
                                Exit Do
                            Else
                                Writer.WriteLine("X {0}", vbTab & dfi & vbTab & vbTab & vad.ToString("0.00"))
                            End If
                        End If
                    Loop
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selac As Decimal = CDec(txtSelac.Text)
                    Dim selad As Decimal = CDec(txtSelad.Text)
                    Dim rd As Decimal
                    rd = selac + selad
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vd As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)
                    Writer.WriteLine(" ")
                    Writer.WriteLine("Area;" + vbTab + "Dist.From CS;" + vbTab + "Value(mm)")
                    ' At df=0 the W value is 196*4/14−16 = 40.00, equal to H; it then falls to 0
                    ' at ad.
                    Do While df <= txtSelcd.Text
                        vx = ((500 / r2) * ((txtSelad.Text - df) ^ 2) * (txtSelcd.Text / txtSelad.Text)) - ((500 * ((txtSelcd.Text - df) ^ 2)) / r2)
                        Writer.WriteLine("W {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                    Loop
                    Do While df > txtSelcd.Text And df <= txtSelad.Text
                        vx = ((500 / r2) * ((txtSelad.Text - df) ^ 2) * (txtSelcd.Text / txtSelad.Text))
                        Writer.WriteLine("W {0}", vbTab & df & vbTab & vbTab & vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        If df > txtSelad.Text Then
                            dfi = txtSelad.Text
                            vd = ((500 / r2) * ((txtSelad.Text - dfi) ^ 2) * (txtSelcd.Text / txtSelad.Text))
                            If (vd = vx) Then
                                Exit Do
                            Else
                                Writer.WriteLine("W {0}", vbTab & dfi & vbTab & vbTab & vd.ToString("0.00"))
                            End If
                        End If
                    Loop
                    Console.ReadLine()
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
                Writer.Close()                                                      'close stream writers

                Dim path As String = "C:\Tempp\\CurveWithoutTransitionVersine.txt"
                If System.IO.File.Exists(path) Then
                    Dim reader As New System.IO.StreamReader(path)
                    TextBox1.Text = reader.ReadToEnd
                    reader.Close()
                Else
                    MessageBox.Show("File Does Not Exist")
                End If

                'plotting in cs to ac and ac to sc
                Chart1.Series("Versine").Points.Clear()
                ' Chart1 is refilled with the X area for the AC/AD choice after being cleared.
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selac As Decimal = CDec(txtSelac.Text)
                    Dim selad As Decimal = CDec(txtSelad.Text)
                    Dim rd As Decimal
                    rd = selac + selad
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vad As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)
                    Do While df <= txtSelcd.Text
                        vx = ((500 / r2) * txtSelac.Text / txtSelad.Text * (df ^ 2))
                        Chart1.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                    Loop
                    Do While df > txtSelcd.Text And df <= txtSelad.Text
                        vx = ((500 / r2) * txtSelac.Text / txtSelad.Text * (df ^ 2)) - ((500 / r2) * ((df - txtSelcd.Text) ^ 2))
                        Chart1.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        If df > txtSelad.Text Then
                            dfi = txtSelad.Text
                            vad = ((500 / r2) * txtSelac.Text / txtSelad.Text * (dfi ^ 2)) - ((500 / r2) * ((dfi - txtSelcd.Text) ^ 2))
                            If (vad = vx) Then Exit Do
                            Chart1.Series("Versine").Points.AddXY(dfi, vad.ToString("0.00"))
                        End If
                    Loop
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
                'plotting in sc to ac and ac to cs
                Chart2.Series("Versine").Points.Clear()
                ' Chart2 is refilled with the W area for the AC/AD choice, using the same endpoint
                ' rule as the listing.
                Try
                    Dim vdist As Decimal
                    vdist = CDec(cbtxtVdist.Text)
                    Dim selac As Decimal = CDec(txtSelac.Text)
                    Dim selad As Decimal = CDec(txtSelad.Text)
                    Dim rd As Decimal
                    rd = selac + selad
                    Dim df As Decimal = 0.00
                    Dim dfi As Decimal = 0.00
                    Dim vx As Decimal = 0.00
                    Dim vd As Decimal
                    Dim r2 As Decimal = CDec(txtRadias.Text)
                    Do While df <= txtSelcd.Text
                        vx = ((500 / r2) * ((txtSelad.Text - df) ^ 2) * (txtSelcd.Text / txtSelad.Text)) - ((500 * ((txtSelcd.Text - df) ^ 2)) / r2)
                        Chart2.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                    Loop
                    Do While df > txtSelcd.Text And df <= txtSelad.Text
                        vx = ((500 / r2) * ((txtSelad.Text - df) ^ 2) * (txtSelcd.Text / txtSelad.Text))
                        Chart2.Series("Versine").Points.AddXY(df, vx.ToString("0.00"))
                        df = df + cbtxtVdist.Text
                        If df > txtSelad.Text Then
                            dfi = txtSelad.Text
                            vd = ((500 / r2) * ((txtSelad.Text - dfi) ^ 2) * (txtSelcd.Text / txtSelad.Text))
                            If (vd = vx) Then Exit Do
                            Chart2.Series("Versine").Points.AddXY(dfi, vd.ToString("0.00"))
                        End If
                    Loop
                    Console.ReadLine()
                Catch ex As Exception
                    MessageBox.Show("An unknown errorr occured", "Error")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty txtSelad is taken to mean no calculation has run yet. Each chord choice then starts
    ''' its own timer, Timer1 for BC/BD and Timer2 for AC/AD, and the export runs inside the tick
    ''' once the progress bar fills.
    ''' </summary>
    Private Sub btnExlFile_Click(sender As Object, e As EventArgs) Handles btnExlFile.Click
        If txtSelad.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
        Else
            If cbChodSel.SelectedIndex = -1 Then
                MessageBox.Show("Please Select Machine Type", "Error")
            Else
                If cbChodSel.SelectedIndex = 0 Then
                    Timer1.Start()
                Else
                    Timer2.Start()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick shows the loading form and adds 10 to its bar; only the tick that brings the bar
    ''' to its Maximum stops the timer and runs the export. The export rebuilds the rows from the
    ''' Sel boxes rather than from the text file.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer1.Stop()
            LoadingFormm.Hide()

            ' The caption is kept so it can be restored if the dialog is cancelled or the save
            ' fails.
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"
                ' Excel is started only after a file name is chosen, so cancelling the dialog
                ' creates no Excel instance.
                If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
                    Dim xlApp As Excel.Application
                    Dim xlbook As Excel.Workbook
                    Dim ssheet As Excel.Worksheet
                    ' Declare variables
                    Dim placeav As Object = System.Reflection.Missing.Value
                    ' Workbooks.Add with Missing.Value creates a blank workbook, whose worksheet
                    ' is then looked up by the name sheet1.
                    xlApp = New Excel.Application()
                    xlbook = xlApp.Workbooks.Add(placeav)
                    ssheet = xlbook.Sheets("sheet1")
                    ' Either data block's Catch clears this flag; it is checked before SaveAs, so
                    ' a partly filled sheet is not saved.
                    Dim filled As Boolean = True

                    Try
                        ' Declare variables
                        Dim vdist As Decimal
                        vdist = CDec(cbtxtVdist.Text)
                        Dim selbc As Decimal = CDec(txtSelbc.Text)
                        Dim selbd As Decimal = CDec(txtSelbd.Text)
                        Dim df As Decimal = 0.00
                        Dim dfi As Decimal = 0.00
                        Dim vx As Decimal = 0.00
                        Dim r2 As Decimal = CDec(txtRadias.Text)
                        Dim s1 As String = txtSelmc.Text
                        Dim s2 As String = cbChodSel.Text
                        ' Select the cell A1
                        xlApp.Range("A1").Activate()
                        'cell address for offset
                        xlApp.Range("A1:E1").Merge()
                        ' Row 1 holds the title across merged A1:E1, row 2 holds the machine,
                        ' radius and chord choice across A2:F2, and row 3 holds the four column
                        ' headers.
                        xlApp.ActiveCell.FormulaR1C1 = ("CURVE WITHOUT TRANSITION")
                        xlApp.Range("A2").Activate()
                        xlApp.Range("A2:F2").Merge()
                        xlApp.ActiveCell.FormulaR1C1 = "SELECTED MACHINE =" & vbTab & s1 & vbTab & ", RADIUS(m) =" & vbTab & r2 & vbTab & ", SELECTED CHORD PTS.=" & vbTab & s2
                        xlApp.Range("A3").Activate()
                        xlApp.Range("A3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from SC(M)"
                        xlApp.Range("B3").Activate()
                        xlApp.Range("B3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Value(mm)in X"
                        ' Column C is left empty and narrow as a gap between the X pair (A, B) and
                        ' the W pair (D, E).
                        xlApp.Range("C3").ColumnWidth = 5
                        'Adding column with no entries
                        xlApp.Range("D3").Activate()
                        xlApp.Range("D3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from CS(M)"
                        xlApp.Range("E3").Activate()
                        xlApp.Range("E3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Value(mm)in W"
                        xlApp.Range("B3").Activate()


                        'calculation of versine X values and adding in excel file
                        xlApp.Range("A3").Activate()
                        Dim pt2 As Decimal
                        Do While df <= txtSelcd.Text
                            vx = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (df ^ 2))
                            ' Range on ActiveCell is relative to that cell: with A3 active, A2:B2
                            ' means the two cells one row down, A4:B4. Each row then moves the
                            ' active cell down one, so the X pairs fill columns A and B from row
                            ' 4.
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {df, vx.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                        Loop
                        Do While df > txtSelcd.Text And df <= txtSelbd.Text
                            vx = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (df ^ 2)) - ((500 / r2) * ((df - txtSelcd.Text) ^ 2))
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {df, vx.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                            ' The bd endpoint rule is the same as in the text listing, so the
                            ' sheet and TextBox1 hold the same X rows.
                            If df > txtSelbd.Text Then
                                dfi = txtSelbd.Text
                                pt2 = ((500 / r2) * txtSelbc.Text / txtSelbd.Text * (dfi ^ 2)) - ((500 / r2) * ((dfi - txtSelcd.Text) ^ 2))
                                If pt2 = vx Then
                                    Exit Do
                                Else
                                    xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {dfi, pt2.ToString("0.00")}
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        Loop
                    Catch ex As Exception
                        ' A failed X block still lets the W block run, but this flag makes the
                        ' save step refuse the workbook.
                        filled = False
                        MessageBox.Show("An unknown errrrr occured", "Errrr")
                    End Try

                    ' calculation of versine W values and adding in excel file
                    ' calculations for area W
                    Try
                        ' Declare variables
                        Dim vdist As Decimal
                        vdist = CDec(cbtxtVdist.Text)
                        Dim selbc As Decimal = CDec(txtSelbc.Text)
                        Dim selbd As Decimal = CDec(txtSelbd.Text)
                        Dim df As Decimal = 0.00
                        Dim dfi As Decimal = 0.00
                        Dim vx As Decimal = 0.00
                        Dim r2 As Decimal = CDec(txtRadias.Text)
                        xlApp.Range("B3").Activate()
                        ' C3 becomes the anchor, and relative to it B2 is D4 and C2 is E4. So the
                        ' W pairs start in row 4 of columns D and E, whatever row the X block
                        ' ended on.
                        xlApp.Range("C3").Activate()
                        Dim p As Decimal
                        Do While df <= txtSelcd.Text
                            vx = ((500 / r2) * (txtSelbd.Text - df) ^ 2 * (txtSelcd.Text / txtSelbd.Text)) - ((500 * (txtSelcd.Text - df) ^ 2) / r2)
                            xlApp.ActiveCell.Range("B2").Value = df
                            xlApp.ActiveCell.Range("C2").Value = vx.ToString("0.00")
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                        Loop
                        Do While df > txtSelcd.Text And df <= txtSelbd.Text
                            vx = ((500 / r2) * (txtSelbd.Text - df) ^ 2 * (txtSelcd.Text / txtSelbd.Text))
                            xlApp.ActiveCell.Range("B2").Value = df
                            xlApp.ActiveCell.Range("C2").Value = vx.ToString("0.00")
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                            If df > txtSelbd.Text Then
                                dfi = txtSelbd.Text
                                p = ((500 / r2) * (txtSelbd.Text - dfi) ^ 2 * (txtSelcd.Text / txtSelbd.Text))

                                If p = vx Then
                                    Exit Do
                                Else
                                    xlApp.ActiveCell.Range("B2").Value = dfi
                                    xlApp.ActiveCell.Range("C2").Value = p.ToString("0.00")
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        Loop
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    ' Centres every column of the sheet, including the merged header rows.
                    ssheet.Columns.HorizontalAlignment = Excel.Constants.xlCenter           'centre aligningthe values 
                    Try
                        ' Throwing here lets the Finally close Excel; the outer Catch then
                        ' restores the caption and reports the failure, and the success message
                        ' below is skipped.
                        If Not filled Then Throw New InvalidOperationException()
                        ssheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        ' False closes without saving again; when SaveAs succeeded, the workbook
                        ' was already written.
                        xlbook.Close(False)
                        xlApp.Quit()
                        ' Each COM object is released in its own call, and releaseObject swallows
                        ' errors, so a failure with one does not stop the others.
                        releaseObject(xlApp)
                        releaseObject(xlbook)
                        releaseObject(ssheet)
                    End Try
                    MsgBox("Successfully saved " & vbCrLf & "File is saved at :" & SaveFileDialog2.FileName, vbInformation, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    ' The button is disabled after a successful export, and no code in this class
                    ' enables it again.
                    btnExlFile.Enabled = False
                Else
                    btnExlFile.Text = exportText
                End If
            Catch ex As Exception
                ' This Catch is reached for dialog errors, the sheet lookup, SaveAs failures and
                ' the deliberate throw when filled is False.
                btnExlFile.Text = exportText
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If


    End Sub
    'object disposing
    Private Sub releaseObject(ByVal obj As Object)
        ' ReleaseComObject drops the runtime wrapper's COM reference; the Finally forces a garbage
        ' collection whether or not the release threw.
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' A fresh ColorDialog is shown on each click; controls that don't set their own BackColor
    ''' follow the form's.
    ''' </summary>
    Private Sub btnColChng_Click(sender As Object, e As EventArgs) Handles btnColChng.Click
        Dim colB As New ColorDialog()
        If colB.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.BackColor = colB.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as the background picker, applied to ForeColor, which controls without their own
    ''' ForeColor inherit.
    ''' </summary>
    Private Sub btnColChng2_Click(sender As Object, e As EventArgs) Handles btnColChng2.Click
        Dim colF As New ColorDialog()
        If colF.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.ForeColor = colF.Color
        End If
    End Sub

    ''' <summary>
    ''' A calculation is required first, judged by txtSelad being non-empty. The dialog's FileOk
    ''' handler does the writing, so nothing happens here after ShowDialog returns.
    ''' </summary>
    Private Sub btnTxt1_Click(sender As Object, e As EventArgs) Handles btnTxt1.Click
        If txtSelad.Text = "" Then
            MessageBox.Show(" Please Enter complete data and Click Calculate ", "Error")
        Else
            MessageBox.Show("While Saving File, Please put File Extension as .txt", "Wait!")
            SaveFileDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the user confirms a name in SaveFileDialog1; a StreamWriter built from a path
    ''' replaces any existing file with TextBox1's text, the listing built by btnAddVal_Click.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
        writer.Write(TextBox1.Text)
        writer.Close()
    End Sub

    ''' <summary>
    ''' Uses the same progress-bar gate and export as Timer1_Tick, but every formula takes ac and ad
    ''' from the Sel boxes in place of bc and bd.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        LoadingFormm.Show()
        LoadingFormm.ProgressBar1.Increment(10)
        If LoadingFormm.ProgressBar1.Value = LoadingFormm.ProgressBar1.Maximum Then
            Timer2.Stop()
            LoadingFormm.Hide()
            Dim exportText As String = btnExlFile.Text
            Try
                btnExlFile.Text = "Please Wait......"
                ' The filter limits the dialog to .xlsx names; SaveAs later writes to whatever
                ' FileName the dialog returns.
                SaveFileDialog2.Filter = "Excel Document (*.xlsx)|*.xlsx"
                If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
                    Dim xlApp As Excel.Application
                    Dim xlbook As Excel.Workbook
                    Dim ssheet As Excel.Worksheet
                    ' Declare variables
                    Dim placeav As Object = System.Reflection.Missing.Value
                    xlApp = New Excel.Application()
                    xlbook = xlApp.Workbooks.Add(placeav)
                    ssheet = xlbook.Sheets("sheet1")
                    Dim filled As Boolean = True

                    Try
                        ' Declare variables
                        Dim vdist As Decimal
                        vdist = CDec(cbtxtVdist.Text)
                        Dim selac As Decimal = CDec(txtSelac.Text)
                        Dim selad As Decimal = CDec(txtSelad.Text)
                        Dim df As Decimal = 0.00
                        Dim dfi As Decimal = 0.00
                        Dim vx As Decimal = 0.00
                        Dim r2 As Decimal = CDec(txtRadias.Text)
                        Dim s1 As String = txtSelmc.Text
                        Dim s2 As String = cbChodSel.Text

                        ' Select the cell A1
                        xlApp.Range("A1").Activate()
                        'cell address for offset
                        xlApp.Range("A1:E1").Merge()
                        xlApp.ActiveCell.FormulaR1C1 = ("CURVE WITHOUT TRANSITION")
                        xlApp.Range("A2").Activate()
                        xlApp.Range("A2:F2").Merge()
                        xlApp.ActiveCell.FormulaR1C1 = "SELECTED MACHINE =" & vbTab & s1 & vbTab & ", RADIUS(m) =" & vbTab & r2 & vbTab & ", SELECTED CHORD PTS.=" & vbTab & s2
                        xlApp.Range("A3").Activate()
                        xlApp.Range("A3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from SC(M)"
                        xlApp.Range("B3").Activate()
                        xlApp.Range("B3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Value(mm)in X"
                        xlApp.Range("C3").ColumnWidth = 5
                        'Adding column with no entries
                        xlApp.Range("D3").Activate()
                        xlApp.Range("D3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Dist.from CS(M)"
                        xlApp.Range("E3").Activate()
                        xlApp.Range("E3").ColumnWidth = 15
                        xlApp.ActiveCell.FormulaR1C1 = "Value(mm)in W"
                        xlApp.Range("B3").Activate()


                        'calculation of versine X values and adding in excel file
                        xlApp.Range("A3").Activate()
                        Dim pt2 As Decimal
                        Do While df <= txtSelcd.Text
                            ' X values here end at ad with (500/R)*ac*cd, matching the AC text
                            ' listing row for row.
                            vx = ((500 / r2) * txtSelac.Text / txtSelad.Text * (df ^ 2))
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {df, vx.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                        Loop
                        Do While df > txtSelcd.Text And df <= txtSelad.Text
                            vx = ((500 / r2) * txtSelac.Text / txtSelad.Text * (df ^ 2)) - ((500 / r2) * ((df - txtSelcd.Text) ^ 2))
                            xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {df, vx.ToString("0.00")}
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                            If df > txtSelad.Text Then
                                dfi = txtSelad.Text
                                pt2 = ((500 / r2) * txtSelac.Text / txtSelad.Text * (dfi ^ 2)) - ((500 / r2) * ((dfi - txtSelcd.Text) ^ 2))
                                If pt2 = vx Then
                                    Exit Do
                                Else
                                    xlApp.ActiveCell.Range("A2", "B2").Value = New Object() {dfi, pt2.ToString("0.00")}
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        Loop
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errrrr occured", "Errrr")
                    End Try

                    ' calculation of versine W values and adding in excel file
                    ' calculations for area W
                    Try
                        ' Declare variables
                        Dim vdist As Decimal
                        vdist = CDec(cbtxtVdist.Text)
                        Dim selac As Decimal = CDec(txtSelac.Text)
                        Dim selad As Decimal = CDec(txtSelad.Text)
                        Dim df As Decimal = 0.00
                        Dim dfi As Decimal = 0.00
                        Dim vx As Decimal = 0.00
                        Dim r2 As Decimal = CDec(txtRadias.Text)
                        xlApp.Range("B3").Activate()
                        xlApp.Range("C3").Activate()
                        Dim p As Decimal
                        Do While df <= txtSelcd.Text
                            ' W values start at H and fall to 0 at ad, the same rows the AC text
                            ' listing writes.
                            vx = ((500 / r2) * ((txtSelad.Text - df) ^ 2) * (txtSelcd.Text / txtSelad.Text)) - ((500 * ((txtSelcd.Text - df) ^ 2)) / r2)
                            xlApp.ActiveCell.Range("B2").Value = df
                            xlApp.ActiveCell.Range("C2").Value = vx.ToString("0.00")
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                        Loop
                        Do While df > txtSelcd.Text And df <= txtSelad.Text
                            vx = ((500 / r2) * ((txtSelad.Text - df) ^ 2) * (txtSelcd.Text / txtSelad.Text))
                            xlApp.ActiveCell.Range("B2").Value = df
                            xlApp.ActiveCell.Range("C2").Value = vx.ToString("0.00")
                            xlApp.ActiveCell.Offset(1, 0).Activate()
                            df = df + cbtxtVdist.Text
                            If df > txtSelad.Text Then
                                dfi = txtSelad.Text
                                p = ((500 / r2) * ((txtSelad.Text - dfi) ^ 2) * (txtSelcd.Text / txtSelad.Text))

                                If p = vx Then
                                    Exit Do
                                Else
                                    xlApp.ActiveCell.Range("B2").Value = dfi
                                    xlApp.ActiveCell.Range("C2").Value = p.ToString("0.00")
                                    xlApp.ActiveCell.Offset(1, 0).Activate()
                                End If
                            End If
                        Loop
                        Console.ReadLine()
                    Catch ex As Exception
                        filled = False
                        MessageBox.Show("An unknown errorr occured", "Error")
                    End Try

                    ssheet.Columns.HorizontalAlignment = Excel.Constants.xlCenter
                    Try
                        ' The same save rule as the BC/BD export applies: a failed data block
                        ' skips SaveAs.
                        If Not filled Then Throw New InvalidOperationException()
                        ssheet.SaveAs(SaveFileDialog2.FileName)
                    Finally
                        xlbook.Close(False)
                        xlApp.Quit()
                        releaseObject(xlApp)
                        releaseObject(xlbook)
                        releaseObject(ssheet)
                    End Try
                    MsgBox("Successfully saved " & vbCrLf & "File is saved at :" & SaveFileDialog2.FileName, vbInformation, "File Path Location")
                    btnExlFile.Text = "Exported to Excel"
                    ' Both exports disable the same button, so after either one succeeds, neither
                    ' chord choice can export again from it.
                    btnExlFile.Enabled = False
                Else
                    btnExlFile.Text = exportText
                End If
            Catch ex As Exception
                btnExlFile.Text = exportText
                MessageBox.Show("Faled to save!!!", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub
End Class
