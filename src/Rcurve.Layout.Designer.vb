Partial Class Rcurve
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rcurve))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.BtnBack4 = New System.Windows.Forms.Button()
        Me.txtRadias1 = New System.Windows.Forms.TextBox()
        Me.txtTran11 = New System.Windows.Forms.TextBox()
        Me.txtTran12 = New System.Windows.Forms.TextBox()
        Me.txtNewbc = New System.Windows.Forms.TextBox()
        Me.txtNewcd = New System.Windows.Forms.TextBox()
        Me.txtNewbd = New System.Windows.Forms.TextBox()
        Me.txtCsmbd = New System.Windows.Forms.TextBox()
        Me.txtCsmcd = New System.Windows.Forms.TextBox()
        Me.txtCsmbc = New System.Windows.Forms.TextBox()
        Me.txtUnibd = New System.Windows.Forms.TextBox()
        Me.txtUnicd = New System.Windows.Forms.TextBox()
        Me.txtUnibc = New System.Windows.Forms.TextBox()
        Me.txtDuobd = New System.Windows.Forms.TextBox()
        Me.txtDuocd = New System.Windows.Forms.TextBox()
        Me.txtDuobc = New System.Windows.Forms.TextBox()
        Me.txtSelbd = New System.Windows.Forms.TextBox()
        Me.txtSelcd = New System.Windows.Forms.TextBox()
        Me.txtSelbc = New System.Windows.Forms.TextBox()
        Me.txtHv12 = New System.Windows.Forms.TextBox()
        Me.txtHv11 = New System.Windows.Forms.TextBox()
        Me.txtHanswer1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbTes1 = New System.Windows.Forms.ComboBox()
        Me.cbtxtVdist = New System.Windows.Forms.ComboBox()
        Me.btnAddVal = New System.Windows.Forms.Button()
        Me.btnExl1 = New System.Windows.Forms.Button()
        Me.btnTxt1 = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtRadias2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtHv22 = New System.Windows.Forms.TextBox()
        Me.txtHv21 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtHanswer2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTran22 = New System.Windows.Forms.TextBox()
        Me.txtTran21 = New System.Windows.Forms.TextBox()
        Me.txtSelmc = New System.Windows.Forms.TextBox()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtKval22 = New System.Windows.Forms.TextBox()
        Me.txtKval21 = New System.Windows.Forms.TextBox()
        Me.txtKval12 = New System.Windows.Forms.TextBox()
        Me.txtKval11 = New System.Windows.Forms.TextBox()
        Me.btnColChng = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnBack4
        '
        Me.BtnBack4.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.BtnBack4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack4.ForeColor = System.Drawing.Color.Yellow
        Me.BtnBack4.Image = CType(resources.GetObject("BtnBack4.Image"), System.Drawing.Image)
        Me.BtnBack4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack4.Location = New System.Drawing.Point(7, 342)
        Me.BtnBack4.Name = "BtnBack4"
        Me.BtnBack4.Size = New System.Drawing.Size(196, 46)
        Me.BtnBack4.TabIndex = 0
        Me.BtnBack4.Text = "Back to Main form"
        Me.BtnBack4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBack4.UseVisualStyleBackColor = False
        '
        'txtRadias1
        '
        Me.txtRadias1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtRadias1.Location = New System.Drawing.Point(605, 39)
        Me.txtRadias1.Name = "txtRadias1"
        Me.txtRadias1.Size = New System.Drawing.Size(100, 20)
        Me.txtRadias1.TabIndex = 3
        Me.txtRadias1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTran11
        '
        Me.txtTran11.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtTran11.Location = New System.Drawing.Point(605, 66)
        Me.txtTran11.Name = "txtTran11"
        Me.txtTran11.Size = New System.Drawing.Size(100, 20)
        Me.txtTran11.TabIndex = 4
        Me.txtTran11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTran12
        '
        Me.txtTran12.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtTran12.Location = New System.Drawing.Point(605, 92)
        Me.txtTran12.Name = "txtTran12"
        Me.txtTran12.Size = New System.Drawing.Size(100, 20)
        Me.txtTran12.TabIndex = 5
        Me.txtTran12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtNewbc.Location = New System.Drawing.Point(114, 39)
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(60, 20)
        Me.txtNewbc.TabIndex = 6
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtNewcd.Location = New System.Drawing.Point(203, 40)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(60, 20)
        Me.txtNewcd.TabIndex = 7
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.Violet
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Location = New System.Drawing.Point(293, 39)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.Size = New System.Drawing.Size(60, 20)
        Me.txtNewbd.TabIndex = 8
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.Violet
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Location = New System.Drawing.Point(293, 70)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmbd.TabIndex = 11
        Me.txtCsmbd.Text = "14.75"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.Violet
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Location = New System.Drawing.Point(203, 68)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmcd.TabIndex = 10
        Me.txtCsmcd.Text = "10.97"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.Violet
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Location = New System.Drawing.Point(114, 70)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmbc.TabIndex = 9
        Me.txtCsmbc.Text = "3.78"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.Violet
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Location = New System.Drawing.Point(293, 126)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.Size = New System.Drawing.Size(60, 20)
        Me.txtUnibd.TabIndex = 17
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.Violet
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Location = New System.Drawing.Point(203, 124)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.Size = New System.Drawing.Size(60, 20)
        Me.txtUnicd.TabIndex = 16
        Me.txtUnicd.Text = "12.71"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.Violet
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Location = New System.Drawing.Point(114, 126)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.Size = New System.Drawing.Size(60, 20)
        Me.txtUnibc.TabIndex = 15
        Me.txtUnibc.Text = "5.69"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.Violet
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Location = New System.Drawing.Point(293, 98)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.Size = New System.Drawing.Size(60, 20)
        Me.txtDuobd.TabIndex = 14
        Me.txtDuobd.Text = "14.92"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.Violet
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Location = New System.Drawing.Point(203, 96)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.Size = New System.Drawing.Size(60, 20)
        Me.txtDuocd.TabIndex = 13
        Me.txtDuocd.Text = "9.80"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.Violet
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Location = New System.Drawing.Point(114, 98)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.Size = New System.Drawing.Size(60, 20)
        Me.txtDuobc.TabIndex = 12
        Me.txtDuobc.Text = "5.12"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.Fuchsia
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.Location = New System.Drawing.Point(293, 156)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.Size = New System.Drawing.Size(60, 20)
        Me.txtSelbd.TabIndex = 20
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.Fuchsia
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.Location = New System.Drawing.Point(203, 154)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.Size = New System.Drawing.Size(60, 20)
        Me.txtSelcd.TabIndex = 19
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.Fuchsia
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.Location = New System.Drawing.Point(114, 154)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.Size = New System.Drawing.Size(60, 20)
        Me.txtSelbc.TabIndex = 18
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHv12
        '
        Me.txtHv12.BackColor = System.Drawing.Color.Violet
        Me.txtHv12.Enabled = False
        Me.txtHv12.Location = New System.Drawing.Point(293, 237)
        Me.txtHv12.Name = "txtHv12"
        Me.txtHv12.Size = New System.Drawing.Size(60, 20)
        Me.txtHv12.TabIndex = 22
        Me.txtHv12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHv11
        '
        Me.txtHv11.BackColor = System.Drawing.Color.Violet
        Me.txtHv11.Enabled = False
        Me.txtHv11.Location = New System.Drawing.Point(114, 238)
        Me.txtHv11.Name = "txtHv11"
        Me.txtHv11.Size = New System.Drawing.Size(60, 20)
        Me.txtHv11.TabIndex = 21
        Me.txtHv11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHanswer1
        '
        Me.txtHanswer1.BackColor = System.Drawing.Color.Violet
        Me.txtHanswer1.Enabled = False
        Me.txtHanswer1.Location = New System.Drawing.Point(203, 205)
        Me.txtHanswer1.Name = "txtHanswer1"
        Me.txtHanswer1.Size = New System.Drawing.Size(60, 20)
        Me.txtHanswer1.TabIndex = 26
        Me.txtHanswer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "MACHINE TYPE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(126, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "BC(M)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(294, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "BD(M)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(214, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "CD(M)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "CSM"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "NEW MACHINE"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "UNIMAT"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "DUOMATIC"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(370, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Enter Radius (R1 ) in M"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(370, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 13)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "Select Machine Type"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(370, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(201, 13)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Enter Transition Length (L12) in M"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(370, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(201, 13)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "Enter Transition Length (L11) in M"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(370, 208)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(217, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Select Versine V at every(0.6 - 2.0M)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 205)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(171, 13)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "H1 = ((BC*CD)/(2*R1))*1000 in mm"
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(585, 13)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(121, 21)
        Me.cbTes1.TabIndex = 45
        '
        'cbtxtVdist
        '
        Me.cbtxtVdist.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cbtxtVdist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtxtVdist.FormattingEnabled = True
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(585, 205)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(121, 21)
        Me.cbtxtVdist.TabIndex = 46
        '
        'btnAddVal
        '
        Me.btnAddVal.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAddVal.Location = New System.Drawing.Point(368, 230)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(340, 109)
        Me.btnAddVal.TabIndex = 47
        Me.btnAddVal.Text = "CLICK TO CALCULATE"
        Me.btnAddVal.UseVisualStyleBackColor = False
        '
        'btnExl1
        '
        Me.btnExl1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnExl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExl1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExl1.Location = New System.Drawing.Point(393, 342)
        Me.btnExl1.Name = "btnExl1"
        Me.btnExl1.Size = New System.Drawing.Size(150, 46)
        Me.btnExl1.TabIndex = 48
        Me.btnExl1.Text = "Create Excel File"
        Me.btnExl1.UseVisualStyleBackColor = False
        '
        'btnTxt1
        '
        Me.btnTxt1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnTxt1.Location = New System.Drawing.Point(557, 342)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(148, 46)
        Me.btnTxt1.TabIndex = 49
        Me.btnTxt1.Text = "Save Text File as"
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.Minimum = 0R
        ChartArea1.AxisX.Title = "Distance from ST1"
        ChartArea1.AxisY.Title = "Versine"
        ChartArea1.BackColor = System.Drawing.Color.Black
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(726, 6)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Name = "Versine"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(317, 160)
        Me.Chart1.TabIndex = 52
        Me.Chart1.Text = "Chart1"
        Title1.Name = "Title1"
        Title1.Text = "Region X1, P1, Y1"
        Me.Chart1.Titles.Add(Title1)
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chart2.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart2.BorderlineColor = System.Drawing.Color.Black
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.Minimum = 0R
        ChartArea2.AxisX.Title = "Distance from CT1"
        ChartArea2.AxisY.Title = "Versine"
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Location = New System.Drawing.Point(726, 179)
        Me.Chart2.Name = "Chart2"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Name = "Versine"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Size = New System.Drawing.Size(317, 160)
        Me.Chart2.TabIndex = 53
        Me.Chart2.Text = "Chart2"
        Title2.Name = "Title1"
        Title2.Text = "Region Z1, R1"
        Me.Chart2.Titles.Add(Title2)
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(1049, 6)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(293, 688)
        Me.TextBox1.TabIndex = 54
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(370, 124)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 13)
        Me.Label19.TabIndex = 55
        Me.Label19.Text = "Enter Radius (R2 ) in M"
        '
        'txtRadias2
        '
        Me.txtRadias2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtRadias2.Location = New System.Drawing.Point(605, 122)
        Me.txtRadias2.Name = "txtRadias2"
        Me.txtRadias2.Size = New System.Drawing.Size(100, 20)
        Me.txtRadias2.TabIndex = 56
        Me.txtRadias2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 241)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 12)
        Me.Label20.TabIndex = 57
        Me.Label20.Text = "Hv11 = H1/L11 in mm/M"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(184, 241)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 12)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Hv12 = H1/L12 in mm/M"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(188, 316)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 12)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Hv22 = H2/L22 in mm/M"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 315)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 12)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "Hv21 = H2/L21 in mm/M"
        '
        'txtHv22
        '
        Me.txtHv22.BackColor = System.Drawing.Color.Violet
        Me.txtHv22.Enabled = False
        Me.txtHv22.Location = New System.Drawing.Point(298, 311)
        Me.txtHv22.Name = "txtHv22"
        Me.txtHv22.Size = New System.Drawing.Size(60, 20)
        Me.txtHv22.TabIndex = 60
        Me.txtHv22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHv21
        '
        Me.txtHv21.BackColor = System.Drawing.Color.Violet
        Me.txtHv21.Enabled = False
        Me.txtHv21.Location = New System.Drawing.Point(119, 311)
        Me.txtHv21.Name = "txtHv21"
        Me.txtHv21.Size = New System.Drawing.Size(60, 20)
        Me.txtHv21.TabIndex = 59
        Me.txtHv21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 274)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(171, 13)
        Me.Label24.TabIndex = 64
        Me.Label24.Text = "H2 = ((BC*CD)/(2*R2))*1000 in mm"
        '
        'txtHanswer2
        '
        Me.txtHanswer2.BackColor = System.Drawing.Color.Violet
        Me.txtHanswer2.Enabled = False
        Me.txtHanswer2.Location = New System.Drawing.Point(203, 274)
        Me.txtHanswer2.Name = "txtHanswer2"
        Me.txtHanswer2.Size = New System.Drawing.Size(60, 20)
        Me.txtHanswer2.TabIndex = 63
        Me.txtHanswer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(370, 179)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(201, 13)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "Enter Transition Length (L22) in M"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(370, 153)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(201, 13)
        Me.Label26.TabIndex = 67
        Me.Label26.Text = "Enter Transition Length (L21) in M"
        '
        'txtTran22
        '
        Me.txtTran22.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtTran22.Location = New System.Drawing.Point(605, 175)
        Me.txtTran22.Name = "txtTran22"
        Me.txtTran22.Size = New System.Drawing.Size(100, 20)
        Me.txtTran22.TabIndex = 66
        Me.txtTran22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTran21
        '
        Me.txtTran21.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtTran21.Location = New System.Drawing.Point(605, 149)
        Me.txtTran21.Name = "txtTran21"
        Me.txtTran21.Size = New System.Drawing.Size(100, 20)
        Me.txtTran21.TabIndex = 65
        Me.txtTran21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.Fuchsia
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.Location = New System.Drawing.Point(7, 153)
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.Size = New System.Drawing.Size(100, 20)
        Me.txtSelmc.TabIndex = 69
        '
        'Chart3
        '
        Me.Chart3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chart3.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart3.BorderlineColor = System.Drawing.Color.Black
        Me.Chart3.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea3.AxisX.Minimum = 0R
        ChartArea3.AxisX.Title = "Distance from O"
        ChartArea3.AxisY.Title = "Versine"
        ChartArea3.BackColor = System.Drawing.Color.Black
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Me.Chart3.Location = New System.Drawing.Point(726, 355)
        Me.Chart3.Name = "Chart3"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Name = "Versine"
        Me.Chart3.Series.Add(Series3)
        Me.Chart3.Size = New System.Drawing.Size(317, 160)
        Me.Chart3.TabIndex = 74
        Me.Chart3.Text = "Chart3"
        Title3.Name = "Title1"
        Title3.Text = "Region  O-O',P2, Y2"
        Me.Chart3.Titles.Add(Title3)
        '
        'Chart4
        '
        Me.Chart4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chart4.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart4.BorderlineColor = System.Drawing.Color.Black
        Me.Chart4.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea4.AxisX.Minimum = 0R
        ChartArea4.AxisX.Title = "Distance from CT2"
        ChartArea4.AxisY.Title = "Versine"
        ChartArea4.BackColor = System.Drawing.Color.Black
        ChartArea4.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea4)
        Me.Chart4.Location = New System.Drawing.Point(726, 534)
        Me.Chart4.Name = "Chart4"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Name = "Versine"
        Me.Chart4.Series.Add(Series4)
        Me.Chart4.Size = New System.Drawing.Size(317, 160)
        Me.Chart4.TabIndex = 75
        Me.Chart4.Text = "Chart4"
        Title4.Name = "Title1"
        Title4.Text = "Region Z2, R2, W2"
        Me.Chart4.Titles.Add(Title4)
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 394)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(696, 300)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 76
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        '
        'txtKval22
        '
        Me.txtKval22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKval22.Enabled = False
        Me.txtKval22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval22.Location = New System.Drawing.Point(218, 188)
        Me.txtKval22.Name = "txtKval22"
        Me.txtKval22.Size = New System.Drawing.Size(60, 13)
        Me.txtKval22.TabIndex = 71
        Me.txtKval22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKval21
        '
        Me.txtKval21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKval21.Enabled = False
        Me.txtKval21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval21.Location = New System.Drawing.Point(152, 188)
        Me.txtKval21.Name = "txtKval21"
        Me.txtKval21.Size = New System.Drawing.Size(60, 13)
        Me.txtKval21.TabIndex = 70
        Me.txtKval21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKval12
        '
        Me.txtKval12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKval12.Enabled = False
        Me.txtKval12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval12.Location = New System.Drawing.Point(76, 187)
        Me.txtKval12.Name = "txtKval12"
        Me.txtKval12.Size = New System.Drawing.Size(60, 13)
        Me.txtKval12.TabIndex = 25
        Me.txtKval12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKval11
        '
        Me.txtKval11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKval11.Enabled = False
        Me.txtKval11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval11.Location = New System.Drawing.Point(10, 187)
        Me.txtKval11.Name = "txtKval11"
        Me.txtKval11.Size = New System.Drawing.Size(60, 13)
        Me.txtKval11.TabIndex = 24
        Me.txtKval11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnColChng.Location = New System.Drawing.Point(209, 342)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(169, 46)
        Me.btnColChng.TabIndex = 77
        Me.btnColChng.Text = "Change Back Color "
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        '
        'Rcurve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1354, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnColChng)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Chart4)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.txtKval22)
        Me.Controls.Add(Me.txtKval21)
        Me.Controls.Add(Me.txtSelmc)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtTran22)
        Me.Controls.Add(Me.txtTran21)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtHanswer2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtHv22)
        Me.Controls.Add(Me.txtHv21)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtRadias2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.btnTxt1)
        Me.Controls.Add(Me.btnExl1)
        Me.Controls.Add(Me.btnAddVal)
        Me.Controls.Add(Me.cbtxtVdist)
        Me.Controls.Add(Me.cbTes1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtHanswer1)
        Me.Controls.Add(Me.txtHv12)
        Me.Controls.Add(Me.txtHv11)
        Me.Controls.Add(Me.txtSelbd)
        Me.Controls.Add(Me.txtSelcd)
        Me.Controls.Add(Me.txtSelbc)
        Me.Controls.Add(Me.txtUnibd)
        Me.Controls.Add(Me.txtUnicd)
        Me.Controls.Add(Me.txtUnibc)
        Me.Controls.Add(Me.txtDuobd)
        Me.Controls.Add(Me.txtDuocd)
        Me.Controls.Add(Me.txtDuobc)
        Me.Controls.Add(Me.txtCsmbd)
        Me.Controls.Add(Me.txtCsmcd)
        Me.Controls.Add(Me.txtCsmbc)
        Me.Controls.Add(Me.txtNewbd)
        Me.Controls.Add(Me.txtNewcd)
        Me.Controls.Add(Me.txtNewbc)
        Me.Controls.Add(Me.txtTran12)
        Me.Controls.Add(Me.txtTran11)
        Me.Controls.Add(Me.txtRadias1)
        Me.Controls.Add(Me.BtnBack4)
        Me.Controls.Add(Me.txtKval11)
        Me.Controls.Add(Me.txtKval12)
        Me.MaximizeBox = False
        Me.Name = "Rcurve"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "THREE POINT LINING (REVERSE CURVE)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
