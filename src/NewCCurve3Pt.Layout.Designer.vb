Partial Class NewCCurve3Pt
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewCCurve3Pt))
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title5 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.txtHformula1 = New System.Windows.Forms.TextBox()
        Me.txtHanswer1 = New System.Windows.Forms.TextBox()
        Me.cbChodSel = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnColChng2 = New System.Windows.Forms.Button()
        Me.btnColChng = New System.Windows.Forms.Button()
        Me.txtSelad = New System.Windows.Forms.TextBox()
        Me.txtSelac = New System.Windows.Forms.TextBox()
        Me.txtSelab = New System.Windows.Forms.TextBox()
        Me.txtUniac = New System.Windows.Forms.TextBox()
        Me.txtDuoac = New System.Windows.Forms.TextBox()
        Me.txtCsmac = New System.Windows.Forms.TextBox()
        Me.txtUniad = New System.Windows.Forms.TextBox()
        Me.txtDuoad = New System.Windows.Forms.TextBox()
        Me.txtCsmad = New System.Windows.Forms.TextBox()
        Me.txtUniab = New System.Windows.Forms.TextBox()
        Me.txtDuoab = New System.Windows.Forms.TextBox()
        Me.txtCsmab = New System.Windows.Forms.TextBox()
        Me.txtNewad = New System.Windows.Forms.TextBox()
        Me.txtNewac = New System.Windows.Forms.TextBox()
        Me.txtNewab = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnExlFile = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cbtxtVdist = New System.Windows.Forms.ComboBox()
        Me.btnTxt1 = New System.Windows.Forms.Button()
        Me.txtSelmc = New System.Windows.Forms.TextBox()
        Me.txtSelbc = New System.Windows.Forms.TextBox()
        Me.txtSelcd = New System.Windows.Forms.TextBox()
        Me.txtSelbd = New System.Windows.Forms.TextBox()
        Me.txtUnicd = New System.Windows.Forms.TextBox()
        Me.txtDuocd = New System.Windows.Forms.TextBox()
        Me.txtCsmcd = New System.Windows.Forms.TextBox()
        Me.txtUnibc = New System.Windows.Forms.TextBox()
        Me.txtDuobc = New System.Windows.Forms.TextBox()
        Me.txtCsmbc = New System.Windows.Forms.TextBox()
        Me.txtUnibd = New System.Windows.Forms.TextBox()
        Me.txtDuobd = New System.Windows.Forms.TextBox()
        Me.txtCsmbd = New System.Windows.Forms.TextBox()
        Me.lblUni = New System.Windows.Forms.Label()
        Me.lblDuo = New System.Windows.Forms.Label()
        Me.lblNewmc = New System.Windows.Forms.Label()
        Me.btnAddVal = New System.Windows.Forms.Button()
        Me.txtNewbd = New System.Windows.Forms.TextBox()
        Me.txtNewcd = New System.Windows.Forms.TextBox()
        Me.txtNewbc = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTes1 = New System.Windows.Forms.ComboBox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.txtRadias2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRadias1 = New System.Windows.Forms.TextBox()
        Me.txtHformula2 = New System.Windows.Forms.TextBox()
        Me.txtHanswer2 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtHformula1
        '
        Me.txtHformula1.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHformula1.Enabled = False
        Me.txtHformula1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHformula1.ForeColor = System.Drawing.Color.Black
        Me.txtHformula1.Location = New System.Drawing.Point(6, 174)
        Me.txtHformula1.Name = "txtHformula1"
        Me.txtHformula1.ReadOnly = True
        Me.txtHformula1.Size = New System.Drawing.Size(222, 26)
        Me.txtHformula1.TabIndex = 454
        '
        'txtHanswer1
        '
        Me.txtHanswer1.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHanswer1.Enabled = False
        Me.txtHanswer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHanswer1.ForeColor = System.Drawing.Color.Black
        Me.txtHanswer1.Location = New System.Drawing.Point(6, 202)
        Me.txtHanswer1.Name = "txtHanswer1"
        Me.txtHanswer1.ReadOnly = True
        Me.txtHanswer1.Size = New System.Drawing.Size(222, 26)
        Me.txtHanswer1.TabIndex = 453
        Me.txtHanswer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbChodSel
        '
        Me.cbChodSel.BackColor = System.Drawing.Color.Aqua
        Me.cbChodSel.DropDownHeight = 100
        Me.cbChodSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChodSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbChodSel.FormattingEnabled = True
        Me.cbChodSel.IntegralHeight = False
        Me.cbChodSel.Items.AddRange(New Object() {"B,C,D", "A,C,D"})
        Me.cbChodSel.Location = New System.Drawing.Point(496, 197)
        Me.cbChodSel.Name = "cbChodSel"
        Me.cbChodSel.Size = New System.Drawing.Size(182, 21)
        Me.cbChodSel.TabIndex = 452
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(493, 183)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 451
        Me.Label3.Text = "Select Chord Points"
        '
        'btnColChng2
        '
        Me.btnColChng2.BackColor = System.Drawing.Color.Green
        Me.btnColChng2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng2.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng2.Location = New System.Drawing.Point(236, 274)
        Me.btnColChng2.Name = "btnColChng2"
        Me.btnColChng2.Size = New System.Drawing.Size(122, 46)
        Me.btnColChng2.TabIndex = 446
        Me.btnColChng2.Text = "Change Fore Color"
        Me.btnColChng2.UseVisualStyleBackColor = False
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.Color.Green
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng.Location = New System.Drawing.Point(236, 229)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(122, 46)
        Me.btnColChng.TabIndex = 445
        Me.btnColChng.Text = "Change Background Color"
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'txtSelad
        '
        Me.txtSelad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelad.ForeColor = System.Drawing.Color.Black
        Me.txtSelad.Location = New System.Drawing.Point(299, 149)
        Me.txtSelad.Name = "txtSelad"
        Me.txtSelad.ReadOnly = True
        Me.txtSelad.Size = New System.Drawing.Size(57, 20)
        Me.txtSelad.TabIndex = 444
        Me.txtSelad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelac
        '
        Me.txtSelac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelac.ForeColor = System.Drawing.Color.Black
        Me.txtSelac.Location = New System.Drawing.Point(362, 149)
        Me.txtSelac.Name = "txtSelac"
        Me.txtSelac.ReadOnly = True
        Me.txtSelac.Size = New System.Drawing.Size(57, 20)
        Me.txtSelac.TabIndex = 443
        Me.txtSelac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelab
        '
        Me.txtSelab.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelab.ForeColor = System.Drawing.Color.Black
        Me.txtSelab.Location = New System.Drawing.Point(110, 149)
        Me.txtSelab.Name = "txtSelab"
        Me.txtSelab.ReadOnly = True
        Me.txtSelab.Size = New System.Drawing.Size(57, 20)
        Me.txtSelab.TabIndex = 442
        Me.txtSelab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniac
        '
        Me.txtUniac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniac.Enabled = False
        Me.txtUniac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniac.Location = New System.Drawing.Point(362, 122)
        Me.txtUniac.Name = "txtUniac"
        Me.txtUniac.ReadOnly = True
        Me.txtUniac.Size = New System.Drawing.Size(57, 20)
        Me.txtUniac.TabIndex = 441
        Me.txtUniac.Text = "9.78"
        Me.txtUniac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoac
        '
        Me.txtDuoac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoac.Enabled = False
        Me.txtDuoac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoac.Location = New System.Drawing.Point(362, 94)
        Me.txtDuoac.Name = "txtDuoac"
        Me.txtDuoac.ReadOnly = True
        Me.txtDuoac.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoac.TabIndex = 440
        Me.txtDuoac.Text = "10.30"
        Me.txtDuoac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmac
        '
        Me.txtCsmac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmac.Enabled = False
        Me.txtCsmac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmac.Location = New System.Drawing.Point(362, 65)
        Me.txtCsmac.Name = "txtCsmac"
        Me.txtCsmac.ReadOnly = True
        Me.txtCsmac.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmac.TabIndex = 439
        Me.txtCsmac.Text = "11.05"
        Me.txtCsmac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniad
        '
        Me.txtUniad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniad.Enabled = False
        Me.txtUniad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniad.Location = New System.Drawing.Point(299, 122)
        Me.txtUniad.Name = "txtUniad"
        Me.txtUniad.ReadOnly = True
        Me.txtUniad.Size = New System.Drawing.Size(57, 20)
        Me.txtUniad.TabIndex = 438
        Me.txtUniad.Text = "22.60"
        Me.txtUniad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoad
        '
        Me.txtDuoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoad.Enabled = False
        Me.txtDuoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoad.Location = New System.Drawing.Point(299, 94)
        Me.txtDuoad.Name = "txtDuoad"
        Me.txtDuoad.ReadOnly = True
        Me.txtDuoad.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoad.TabIndex = 437
        Me.txtDuoad.Text = "19.65"
        Me.txtDuoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmad
        '
        Me.txtCsmad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmad.Enabled = False
        Me.txtCsmad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmad.Location = New System.Drawing.Point(299, 65)
        Me.txtCsmad.Name = "txtCsmad"
        Me.txtCsmad.ReadOnly = True
        Me.txtCsmad.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmad.TabIndex = 436
        Me.txtCsmad.Text = "22.25"
        Me.txtCsmad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniab
        '
        Me.txtUniab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniab.Enabled = False
        Me.txtUniab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniab.Location = New System.Drawing.Point(110, 122)
        Me.txtUniab.Name = "txtUniab"
        Me.txtUniab.ReadOnly = True
        Me.txtUniab.Size = New System.Drawing.Size(57, 20)
        Me.txtUniab.TabIndex = 435
        Me.txtUniab.Text = "4.20"
        Me.txtUniab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoab
        '
        Me.txtDuoab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoab.Enabled = False
        Me.txtDuoab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoab.Location = New System.Drawing.Point(110, 94)
        Me.txtDuoab.Name = "txtDuoab"
        Me.txtDuoab.ReadOnly = True
        Me.txtDuoab.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoab.TabIndex = 434
        Me.txtDuoab.Text = "5.00"
        Me.txtDuoab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmab
        '
        Me.txtCsmab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmab.Enabled = False
        Me.txtCsmab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmab.Location = New System.Drawing.Point(110, 65)
        Me.txtCsmab.Name = "txtCsmab"
        Me.txtCsmab.ReadOnly = True
        Me.txtCsmab.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmab.TabIndex = 433
        Me.txtCsmab.Text = "5.00"
        Me.txtCsmab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewad
        '
        Me.txtNewad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNewad.Enabled = False
        Me.txtNewad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewad.Location = New System.Drawing.Point(299, 35)
        Me.txtNewad.Name = "txtNewad"
        Me.txtNewad.ReadOnly = True
        Me.txtNewad.Size = New System.Drawing.Size(57, 20)
        Me.txtNewad.TabIndex = 432
        Me.txtNewad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewac
        '
        Me.txtNewac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNewac.Enabled = False
        Me.txtNewac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewac.Location = New System.Drawing.Point(362, 35)
        Me.txtNewac.Name = "txtNewac"
        Me.txtNewac.Size = New System.Drawing.Size(57, 20)
        Me.txtNewac.TabIndex = 428
        Me.txtNewac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewab
        '
        Me.txtNewab.BackColor = System.Drawing.Color.Aqua
        Me.txtNewab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNewab.Location = New System.Drawing.Point(110, 35)
        Me.txtNewab.Multiline = True
        Me.txtNewab.Name = "txtNewab"
        Me.txtNewab.Size = New System.Drawing.Size(57, 20)
        Me.txtNewab.TabIndex = 427
        Me.txtNewab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(437, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 431
        Me.Label14.Text = "BD(M)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(377, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 430
        Me.Label15.Text = "AC(M)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(316, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 429
        Me.Label16.Text = "AD(M)"
        '
        'btnExlFile
        '
        Me.btnExlFile.BackColor = System.Drawing.Color.Green
        Me.btnExlFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExlFile.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExlFile.Location = New System.Drawing.Point(362, 274)
        Me.btnExlFile.Name = "btnExlFile"
        Me.btnExlFile.Size = New System.Drawing.Size(120, 46)
        Me.btnExlFile.TabIndex = 426
        Me.btnExlFile.Text = "Create Excel File"
        Me.btnExlFile.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox1.Location = New System.Drawing.Point(1103, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(251, 700)
        Me.TextBox1.TabIndex = 425
        '
        'cbtxtVdist
        '
        Me.cbtxtVdist.BackColor = System.Drawing.Color.Aqua
        Me.cbtxtVdist.DropDownHeight = 100
        Me.cbtxtVdist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtxtVdist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbtxtVdist.FormattingEnabled = True
        Me.cbtxtVdist.IntegralHeight = False
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00", "5.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(496, 157)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(182, 21)
        Me.cbtxtVdist.TabIndex = 400
        '
        'btnTxt1
        '
        Me.btnTxt1.BackColor = System.Drawing.Color.Green
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTxt1.Location = New System.Drawing.Point(362, 229)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(120, 46)
        Me.btnTxt1.TabIndex = 402
        Me.btnTxt1.Text = "Save Text File as "
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.ForeColor = System.Drawing.Color.Black
        Me.txtSelmc.Location = New System.Drawing.Point(6, 149)
        Me.txtSelmc.Multiline = True
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.ReadOnly = True
        Me.txtSelmc.Size = New System.Drawing.Size(98, 20)
        Me.txtSelmc.TabIndex = 424
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.ForeColor = System.Drawing.Color.Black
        Me.txtSelbc.Location = New System.Drawing.Point(172, 149)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.ReadOnly = True
        Me.txtSelbc.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbc.TabIndex = 423
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.ForeColor = System.Drawing.Color.Black
        Me.txtSelcd.Location = New System.Drawing.Point(236, 149)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.ReadOnly = True
        Me.txtSelcd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelcd.TabIndex = 422
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.ForeColor = System.Drawing.Color.Black
        Me.txtSelbd.Location = New System.Drawing.Point(425, 149)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.ReadOnly = True
        Me.txtSelbd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbd.TabIndex = 421
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnicd.Location = New System.Drawing.Point(236, 122)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.ReadOnly = True
        Me.txtUnicd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnicd.TabIndex = 420
        Me.txtUnicd.Text = "12.82"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuocd.Location = New System.Drawing.Point(236, 94)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.ReadOnly = True
        Me.txtDuocd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuocd.TabIndex = 419
        Me.txtDuocd.Text = "9.35"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmcd.Location = New System.Drawing.Point(236, 65)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.ReadOnly = True
        Me.txtCsmcd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmcd.TabIndex = 418
        Me.txtCsmcd.Text = "11.20"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibc.Location = New System.Drawing.Point(172, 122)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.ReadOnly = True
        Me.txtUnibc.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibc.TabIndex = 417
        Me.txtUnibc.Text = "5.58"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobc.Location = New System.Drawing.Point(172, 94)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.ReadOnly = True
        Me.txtDuobc.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobc.TabIndex = 416
        Me.txtDuobc.Text = "5.30"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbc.Location = New System.Drawing.Point(172, 65)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.ReadOnly = True
        Me.txtCsmbc.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbc.TabIndex = 415
        Me.txtCsmbc.Text = "6.05"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibd.Location = New System.Drawing.Point(425, 122)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.ReadOnly = True
        Me.txtUnibd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibd.TabIndex = 414
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobd.Location = New System.Drawing.Point(425, 94)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.ReadOnly = True
        Me.txtDuobd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobd.TabIndex = 413
        Me.txtDuobd.Text = "14.65"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbd.Location = New System.Drawing.Point(425, 65)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.ReadOnly = True
        Me.txtCsmbd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbd.TabIndex = 412
        Me.txtCsmbd.Text = "17.25"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUni
        '
        Me.lblUni.AutoSize = True
        Me.lblUni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUni.Location = New System.Drawing.Point(6, 129)
        Me.lblUni.Name = "lblUni"
        Me.lblUni.Size = New System.Drawing.Size(55, 13)
        Me.lblUni.TabIndex = 411
        Me.lblUni.Text = "UNIMAT"
        '
        'lblDuo
        '
        Me.lblDuo.AutoSize = True
        Me.lblDuo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuo.Location = New System.Drawing.Point(6, 101)
        Me.lblDuo.Name = "lblDuo"
        Me.lblDuo.Size = New System.Drawing.Size(72, 13)
        Me.lblDuo.TabIndex = 410
        Me.lblDuo.Text = "DUOMATIC"
        '
        'lblNewmc
        '
        Me.lblNewmc.AutoSize = True
        Me.lblNewmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewmc.Location = New System.Drawing.Point(6, 39)
        Me.lblNewmc.Name = "lblNewmc"
        Me.lblNewmc.Size = New System.Drawing.Size(96, 13)
        Me.lblNewmc.TabIndex = 409
        Me.lblNewmc.Text = "NEW MACHINE"
        '
        'btnAddVal
        '
        Me.btnAddVal.BackColor = System.Drawing.Color.Green
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.Control
        Me.btnAddVal.Location = New System.Drawing.Point(496, 224)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(182, 96)
        Me.btnAddVal.TabIndex = 401
        Me.btnAddVal.Text = "CLICK HERE TO CALCULATE"
        Me.btnAddVal.UseVisualStyleBackColor = False
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewbd.Location = New System.Drawing.Point(425, 35)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.ReadOnly = True
        Me.txtNewbd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbd.TabIndex = 408
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.Aqua
        Me.txtNewcd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNewcd.Location = New System.Drawing.Point(236, 35)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewcd.TabIndex = 395
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.Aqua
        Me.txtNewbc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNewbc.Location = New System.Drawing.Point(172, 35)
        Me.txtNewbc.Multiline = True
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbc.TabIndex = 393
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(247, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 407
        Me.Label13.Text = "CD(M)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(187, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 406
        Me.Label12.Text = "BC(M)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(124, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 405
        Me.Label11.Text = "AB(M)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 404
        Me.Label10.Text = "CSM"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 403
        Me.Label9.Text = "M/c Type/Chord"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(493, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 13)
        Me.Label8.TabIndex = 399
        Me.Label8.Text = "Interval @ every (0.6 to 2.0 M)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(493, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "Enter Machine Type"
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.Aqua
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(496, 24)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(182, 21)
        Me.cbTes1.TabIndex = 396
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Green
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(6, 229)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(224, 91)
        Me.btnBack.TabIndex = 392
        Me.btnBack.Text = "Back to Main Form"
        Me.btnBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 345)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(669, 353)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 455
        Me.PictureBox2.TabStop = False
        '
        'Chart3
        '
        Me.Chart3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart3.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart3.BorderlineColor = System.Drawing.Color.Black
        Me.Chart3.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea5.AxisX.Minimum = 0R
        ChartArea5.AxisX.Title = "Distance from CS2"
        ChartArea5.AxisY.Title = "Versine"
        ChartArea5.BackColor = System.Drawing.Color.Black
        ChartArea5.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea5)
        Me.Chart3.Location = New System.Drawing.Point(683, 491)
        Me.Chart3.Name = "Chart3"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Name = "Versine"
        Me.Chart3.Series.Add(Series5)
        Me.Chart3.Size = New System.Drawing.Size(414, 207)
        Me.Chart3.TabIndex = 458
        Me.Chart3.Text = "Chart3"
        Title5.Name = "Title1"
        Title5.Text = "Region W2"
        Me.Chart3.Titles.Add(Title5)
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart2.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart2.BorderlineColor = System.Drawing.Color.Black
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.Minimum = 0R
        ChartArea1.AxisX.Title = "Distance from O"
        ChartArea1.AxisY.Title = "Versine"
        ChartArea1.BackColor = System.Drawing.Color.Black
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Me.Chart2.Location = New System.Drawing.Point(684, 247)
        Me.Chart2.Name = "Chart2"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Name = "Versine"
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Size = New System.Drawing.Size(413, 207)
        Me.Chart2.TabIndex = 457
        Me.Chart2.Text = "Chart2"
        Title1.Name = "Title1"
        Title1.Text = "Region OO'"
        Me.Chart2.Titles.Add(Title1)
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.Minimum = 0R
        ChartArea2.AxisX.Title = "Distance from SC1"
        ChartArea2.AxisY.Title = "Versine"
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Location = New System.Drawing.Point(684, 0)
        Me.Chart1.Name = "Chart1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Name = "Versine"
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(413, 207)
        Me.Chart1.TabIndex = 456
        Me.Chart1.Text = "Chart1"
        Title2.Name = "Title1"
        Title2.Text = "Region X1"
        Me.Chart1.Titles.Add(Title2)
        '
        'txtRadias2
        '
        Me.txtRadias2.BackColor = System.Drawing.Color.Aqua
        Me.txtRadias2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRadias2.Location = New System.Drawing.Point(496, 117)
        Me.txtRadias2.Name = "txtRadias2"
        Me.txtRadias2.Size = New System.Drawing.Size(182, 20)
        Me.txtRadias2.TabIndex = 462
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(493, 101)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 13)
        Me.Label19.TabIndex = 461
        Me.Label19.Text = "Enter Radius (R2 ) in M"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(493, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 13)
        Me.Label2.TabIndex = 460
        Me.Label2.Text = "Enter Radius (R1 ) in M"
        '
        'txtRadias1
        '
        Me.txtRadias1.BackColor = System.Drawing.Color.Aqua
        Me.txtRadias1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRadias1.Location = New System.Drawing.Point(496, 67)
        Me.txtRadias1.Name = "txtRadias1"
        Me.txtRadias1.Size = New System.Drawing.Size(182, 20)
        Me.txtRadias1.TabIndex = 459
        '
        'txtHformula2
        '
        Me.txtHformula2.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHformula2.Enabled = False
        Me.txtHformula2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHformula2.ForeColor = System.Drawing.Color.Black
        Me.txtHformula2.Location = New System.Drawing.Point(236, 174)
        Me.txtHformula2.Name = "txtHformula2"
        Me.txtHformula2.ReadOnly = True
        Me.txtHformula2.Size = New System.Drawing.Size(246, 26)
        Me.txtHformula2.TabIndex = 464
        '
        'txtHanswer2
        '
        Me.txtHanswer2.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHanswer2.Enabled = False
        Me.txtHanswer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHanswer2.ForeColor = System.Drawing.Color.Black
        Me.txtHanswer2.Location = New System.Drawing.Point(237, 202)
        Me.txtHanswer2.Name = "txtHanswer2"
        Me.txtHanswer2.ReadOnly = True
        Me.txtHanswer2.Size = New System.Drawing.Size(245, 26)
        Me.txtHanswer2.TabIndex = 463
        Me.txtHanswer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(190, 323)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(329, 22)
        Me.TextBox2.TabIndex = 504
        Me.TextBox2.Text = "COMPOUND CURVE ( THREE POINT LINING ) "
        '
        'NewCCurve3Pt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1354, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.txtHformula2)
        Me.Controls.Add(Me.txtHanswer2)
        Me.Controls.Add(Me.txtRadias2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtRadias1)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.txtHformula1)
        Me.Controls.Add(Me.txtHanswer1)
        Me.Controls.Add(Me.cbChodSel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnColChng2)
        Me.Controls.Add(Me.btnColChng)
        Me.Controls.Add(Me.txtSelad)
        Me.Controls.Add(Me.txtSelac)
        Me.Controls.Add(Me.txtSelab)
        Me.Controls.Add(Me.txtUniac)
        Me.Controls.Add(Me.txtDuoac)
        Me.Controls.Add(Me.txtCsmac)
        Me.Controls.Add(Me.txtUniad)
        Me.Controls.Add(Me.txtDuoad)
        Me.Controls.Add(Me.txtCsmad)
        Me.Controls.Add(Me.txtUniab)
        Me.Controls.Add(Me.txtDuoab)
        Me.Controls.Add(Me.txtCsmab)
        Me.Controls.Add(Me.txtNewad)
        Me.Controls.Add(Me.txtNewac)
        Me.Controls.Add(Me.txtNewab)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btnExlFile)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.cbtxtVdist)
        Me.Controls.Add(Me.btnTxt1)
        Me.Controls.Add(Me.txtSelmc)
        Me.Controls.Add(Me.txtSelbc)
        Me.Controls.Add(Me.txtSelcd)
        Me.Controls.Add(Me.txtSelbd)
        Me.Controls.Add(Me.txtUnicd)
        Me.Controls.Add(Me.txtDuocd)
        Me.Controls.Add(Me.txtCsmcd)
        Me.Controls.Add(Me.txtUnibc)
        Me.Controls.Add(Me.txtDuobc)
        Me.Controls.Add(Me.txtCsmbc)
        Me.Controls.Add(Me.txtUnibd)
        Me.Controls.Add(Me.txtDuobd)
        Me.Controls.Add(Me.txtCsmbd)
        Me.Controls.Add(Me.lblUni)
        Me.Controls.Add(Me.lblDuo)
        Me.Controls.Add(Me.lblNewmc)
        Me.Controls.Add(Me.btnAddVal)
        Me.Controls.Add(Me.txtNewbd)
        Me.Controls.Add(Me.txtNewcd)
        Me.Controls.Add(Me.txtNewbc)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbTes1)
        Me.Controls.Add(Me.btnBack)
        Me.Name = "NewCCurve3Pt"
        Me.Text = "COMPOUND CURVE ( THREE POINT LINING ) "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub

End Class
