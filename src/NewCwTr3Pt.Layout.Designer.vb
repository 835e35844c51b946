Partial Class NewCwTr3Pt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewCwTr3Pt))
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.txtHanswer = New System.Windows.Forms.TextBox()
        Me.cbChodSel = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.txtRadias = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTes1 = New System.Windows.Forms.ComboBox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.txtKval1 = New System.Windows.Forms.TextBox()
        Me.txtHv1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKval2 = New System.Windows.Forms.TextBox()
        Me.txtHv2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTran2 = New System.Windows.Forms.TextBox()
        Me.txtTran1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtHformula = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtHanswer
        '
        Me.txtHanswer.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHanswer.Enabled = False
        Me.txtHanswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHanswer.Location = New System.Drawing.Point(50, 221)
        Me.txtHanswer.Name = "txtHanswer"
        Me.txtHanswer.ReadOnly = True
        Me.txtHanswer.Size = New System.Drawing.Size(185, 20)
        Me.txtHanswer.TabIndex = 374
        Me.txtHanswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbChodSel
        '
        Me.cbChodSel.BackColor = System.Drawing.Color.Aqua
        Me.cbChodSel.DropDownHeight = 100
        Me.cbChodSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChodSel.FormattingEnabled = True
        Me.cbChodSel.IntegralHeight = False
        Me.cbChodSel.Items.AddRange(New Object() {"B,C,D", "A,C,D"})
        Me.cbChodSel.Location = New System.Drawing.Point(493, 237)
        Me.cbChodSel.Name = "cbChodSel"
        Me.cbChodSel.Size = New System.Drawing.Size(194, 21)
        Me.cbChodSel.TabIndex = 372
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(493, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 371
        Me.Label3.Text = "Select Chord Points"
        '
        'btnColChng2
        '
        Me.btnColChng2.BackColor = System.Drawing.Color.Green
        Me.btnColChng2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng2.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng2.Location = New System.Drawing.Point(243, 289)
        Me.btnColChng2.Name = "btnColChng2"
        Me.btnColChng2.Size = New System.Drawing.Size(122, 50)
        Me.btnColChng2.TabIndex = 366
        Me.btnColChng2.Text = "Change Font Color"
        Me.btnColChng2.UseVisualStyleBackColor = False
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.Color.Green
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng.Location = New System.Drawing.Point(243, 237)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(122, 50)
        Me.btnColChng.TabIndex = 365
        Me.btnColChng.Text = "Change Background Color"
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'txtSelad
        '
        Me.txtSelad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelad.ForeColor = System.Drawing.Color.Black
        Me.txtSelad.Location = New System.Drawing.Point(305, 159)
        Me.txtSelad.Name = "txtSelad"
        Me.txtSelad.ReadOnly = True
        Me.txtSelad.Size = New System.Drawing.Size(57, 20)
        Me.txtSelad.TabIndex = 364
        Me.txtSelad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelac
        '
        Me.txtSelac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelac.ForeColor = System.Drawing.Color.Black
        Me.txtSelac.Location = New System.Drawing.Point(368, 159)
        Me.txtSelac.Name = "txtSelac"
        Me.txtSelac.ReadOnly = True
        Me.txtSelac.Size = New System.Drawing.Size(57, 20)
        Me.txtSelac.TabIndex = 363
        Me.txtSelac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelab
        '
        Me.txtSelab.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelab.ForeColor = System.Drawing.Color.Black
        Me.txtSelab.Location = New System.Drawing.Point(116, 159)
        Me.txtSelab.Name = "txtSelab"
        Me.txtSelab.ReadOnly = True
        Me.txtSelab.Size = New System.Drawing.Size(57, 20)
        Me.txtSelab.TabIndex = 362
        Me.txtSelab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniac
        '
        Me.txtUniac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniac.Enabled = False
        Me.txtUniac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniac.Location = New System.Drawing.Point(368, 127)
        Me.txtUniac.Name = "txtUniac"
        Me.txtUniac.ReadOnly = True
        Me.txtUniac.Size = New System.Drawing.Size(57, 20)
        Me.txtUniac.TabIndex = 361
        Me.txtUniac.Text = "9.78"
        Me.txtUniac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoac
        '
        Me.txtDuoac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoac.Enabled = False
        Me.txtDuoac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoac.Location = New System.Drawing.Point(368, 99)
        Me.txtDuoac.Name = "txtDuoac"
        Me.txtDuoac.ReadOnly = True
        Me.txtDuoac.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoac.TabIndex = 360
        Me.txtDuoac.Text = "10.30"
        Me.txtDuoac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmac
        '
        Me.txtCsmac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmac.Enabled = False
        Me.txtCsmac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmac.Location = New System.Drawing.Point(368, 70)
        Me.txtCsmac.Name = "txtCsmac"
        Me.txtCsmac.ReadOnly = True
        Me.txtCsmac.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmac.TabIndex = 359
        Me.txtCsmac.Text = "11.05"
        Me.txtCsmac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniad
        '
        Me.txtUniad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniad.Enabled = False
        Me.txtUniad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniad.Location = New System.Drawing.Point(305, 127)
        Me.txtUniad.Name = "txtUniad"
        Me.txtUniad.ReadOnly = True
        Me.txtUniad.Size = New System.Drawing.Size(57, 20)
        Me.txtUniad.TabIndex = 358
        Me.txtUniad.Text = "22.60"
        Me.txtUniad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoad
        '
        Me.txtDuoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoad.Enabled = False
        Me.txtDuoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoad.Location = New System.Drawing.Point(305, 99)
        Me.txtDuoad.Name = "txtDuoad"
        Me.txtDuoad.ReadOnly = True
        Me.txtDuoad.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoad.TabIndex = 357
        Me.txtDuoad.Text = "19.65"
        Me.txtDuoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmad
        '
        Me.txtCsmad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmad.Enabled = False
        Me.txtCsmad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmad.Location = New System.Drawing.Point(305, 70)
        Me.txtCsmad.Name = "txtCsmad"
        Me.txtCsmad.ReadOnly = True
        Me.txtCsmad.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmad.TabIndex = 356
        Me.txtCsmad.Text = "22.25"
        Me.txtCsmad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniab
        '
        Me.txtUniab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniab.Enabled = False
        Me.txtUniab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniab.Location = New System.Drawing.Point(116, 127)
        Me.txtUniab.Name = "txtUniab"
        Me.txtUniab.ReadOnly = True
        Me.txtUniab.Size = New System.Drawing.Size(57, 20)
        Me.txtUniab.TabIndex = 355
        Me.txtUniab.Text = "4.20"
        Me.txtUniab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoab
        '
        Me.txtDuoab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoab.Enabled = False
        Me.txtDuoab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoab.Location = New System.Drawing.Point(116, 99)
        Me.txtDuoab.Name = "txtDuoab"
        Me.txtDuoab.ReadOnly = True
        Me.txtDuoab.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoab.TabIndex = 354
        Me.txtDuoab.Text = "5.00"
        Me.txtDuoab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmab
        '
        Me.txtCsmab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmab.Enabled = False
        Me.txtCsmab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmab.Location = New System.Drawing.Point(116, 70)
        Me.txtCsmab.Name = "txtCsmab"
        Me.txtCsmab.ReadOnly = True
        Me.txtCsmab.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmab.TabIndex = 353
        Me.txtCsmab.Text = "5.00"
        Me.txtCsmab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewad
        '
        Me.txtNewad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNewad.Enabled = False
        Me.txtNewad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewad.Location = New System.Drawing.Point(305, 40)
        Me.txtNewad.Name = "txtNewad"
        Me.txtNewad.ReadOnly = True
        Me.txtNewad.Size = New System.Drawing.Size(57, 20)
        Me.txtNewad.TabIndex = 352
        Me.txtNewad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewac
        '
        Me.txtNewac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNewac.Enabled = False
        Me.txtNewac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewac.Location = New System.Drawing.Point(368, 40)
        Me.txtNewac.Name = "txtNewac"
        Me.txtNewac.Size = New System.Drawing.Size(57, 20)
        Me.txtNewac.TabIndex = 348
        Me.txtNewac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewab
        '
        Me.txtNewab.BackColor = System.Drawing.Color.Aqua
        Me.txtNewab.Location = New System.Drawing.Point(116, 40)
        Me.txtNewab.Multiline = True
        Me.txtNewab.Name = "txtNewab"
        Me.txtNewab.Size = New System.Drawing.Size(57, 20)
        Me.txtNewab.TabIndex = 347
        Me.txtNewab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(438, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 351
        Me.Label14.Text = "BD(M)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(376, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 350
        Me.Label15.Text = "AC(M)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(313, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 349
        Me.Label16.Text = "AD(M)"
        '
        'btnExlFile
        '
        Me.btnExlFile.BackColor = System.Drawing.Color.Green
        Me.btnExlFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExlFile.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExlFile.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExlFile.Location = New System.Drawing.Point(369, 289)
        Me.btnExlFile.Name = "btnExlFile"
        Me.btnExlFile.Size = New System.Drawing.Size(120, 52)
        Me.btnExlFile.TabIndex = 346
        Me.btnExlFile.Text = "Create Excel File"
        Me.btnExlFile.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox1.Location = New System.Drawing.Point(1029, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(255, 709)
        Me.TextBox1.TabIndex = 345
        '
        'cbtxtVdist
        '
        Me.cbtxtVdist.BackColor = System.Drawing.Color.Aqua
        Me.cbtxtVdist.DropDownHeight = 100
        Me.cbtxtVdist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtxtVdist.FormattingEnabled = True
        Me.cbtxtVdist.IntegralHeight = False
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00", "5.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(493, 196)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(194, 21)
        Me.cbtxtVdist.TabIndex = 320
        '
        'btnTxt1
        '
        Me.btnTxt1.BackColor = System.Drawing.Color.Green
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTxt1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTxt1.Location = New System.Drawing.Point(369, 237)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(120, 50)
        Me.btnTxt1.TabIndex = 322
        Me.btnTxt1.Text = "Save Text File as "
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.ForeColor = System.Drawing.Color.Black
        Me.txtSelmc.Location = New System.Drawing.Point(12, 159)
        Me.txtSelmc.Multiline = True
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.ReadOnly = True
        Me.txtSelmc.Size = New System.Drawing.Size(98, 20)
        Me.txtSelmc.TabIndex = 344
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.ForeColor = System.Drawing.Color.Black
        Me.txtSelbc.Location = New System.Drawing.Point(178, 159)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.ReadOnly = True
        Me.txtSelbc.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbc.TabIndex = 343
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.ForeColor = System.Drawing.Color.Black
        Me.txtSelcd.Location = New System.Drawing.Point(242, 159)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.ReadOnly = True
        Me.txtSelcd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelcd.TabIndex = 342
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.ForeColor = System.Drawing.Color.Black
        Me.txtSelbd.Location = New System.Drawing.Point(431, 159)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.ReadOnly = True
        Me.txtSelbd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbd.TabIndex = 341
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnicd.Location = New System.Drawing.Point(242, 127)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.ReadOnly = True
        Me.txtUnicd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnicd.TabIndex = 340
        Me.txtUnicd.Text = "12.82"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuocd.Location = New System.Drawing.Point(242, 99)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.ReadOnly = True
        Me.txtDuocd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuocd.TabIndex = 339
        Me.txtDuocd.Text = "9.35"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmcd.Location = New System.Drawing.Point(242, 70)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.ReadOnly = True
        Me.txtCsmcd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmcd.TabIndex = 338
        Me.txtCsmcd.Text = "11.20"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibc.Location = New System.Drawing.Point(178, 127)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.ReadOnly = True
        Me.txtUnibc.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibc.TabIndex = 337
        Me.txtUnibc.Text = "5.58"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobc.Location = New System.Drawing.Point(178, 99)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.ReadOnly = True
        Me.txtDuobc.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobc.TabIndex = 336
        Me.txtDuobc.Text = "5.30"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbc.Location = New System.Drawing.Point(178, 70)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.ReadOnly = True
        Me.txtCsmbc.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbc.TabIndex = 335
        Me.txtCsmbc.Text = "6.05"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibd.Location = New System.Drawing.Point(431, 127)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.ReadOnly = True
        Me.txtUnibd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibd.TabIndex = 334
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobd.Location = New System.Drawing.Point(431, 99)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.ReadOnly = True
        Me.txtDuobd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobd.TabIndex = 333
        Me.txtDuobd.Text = "14.65"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbd.Location = New System.Drawing.Point(431, 70)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.ReadOnly = True
        Me.txtCsmbd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbd.TabIndex = 332
        Me.txtCsmbd.Text = "17.25"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUni
        '
        Me.lblUni.AutoSize = True
        Me.lblUni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUni.Location = New System.Drawing.Point(12, 134)
        Me.lblUni.Name = "lblUni"
        Me.lblUni.Size = New System.Drawing.Size(55, 13)
        Me.lblUni.TabIndex = 331
        Me.lblUni.Text = "UNIMAT"
        '
        'lblDuo
        '
        Me.lblDuo.AutoSize = True
        Me.lblDuo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuo.Location = New System.Drawing.Point(12, 106)
        Me.lblDuo.Name = "lblDuo"
        Me.lblDuo.Size = New System.Drawing.Size(72, 13)
        Me.lblDuo.TabIndex = 330
        Me.lblDuo.Text = "DUOMATIC"
        '
        'lblNewmc
        '
        Me.lblNewmc.AutoSize = True
        Me.lblNewmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewmc.Location = New System.Drawing.Point(12, 44)
        Me.lblNewmc.Name = "lblNewmc"
        Me.lblNewmc.Size = New System.Drawing.Size(96, 13)
        Me.lblNewmc.TabIndex = 329
        Me.lblNewmc.Text = "NEW MACHINE"
        '
        'btnAddVal
        '
        Me.btnAddVal.BackColor = System.Drawing.Color.Green
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.Control
        Me.btnAddVal.Location = New System.Drawing.Point(493, 261)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(194, 78)
        Me.btnAddVal.TabIndex = 321
        Me.btnAddVal.Text = "CLICK HERE TO CALCULATE"
        Me.btnAddVal.UseVisualStyleBackColor = False
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewbd.Location = New System.Drawing.Point(431, 40)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.ReadOnly = True
        Me.txtNewbd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbd.TabIndex = 328
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.Aqua
        Me.txtNewcd.Location = New System.Drawing.Point(242, 40)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewcd.TabIndex = 315
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.Aqua
        Me.txtNewbc.Location = New System.Drawing.Point(178, 40)
        Me.txtNewbc.Multiline = True
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbc.TabIndex = 313
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(249, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 327
        Me.Label13.Text = "CD(M)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(188, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 326
        Me.Label12.Text = "BC(M)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(130, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 325
        Me.Label11.Text = "AB(M)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 324
        Me.Label10.Text = "CSM"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 323
        Me.Label9.Text = "M/c Type/Chord"
        '
        'txtRadias
        '
        Me.txtRadias.BackColor = System.Drawing.Color.Aqua
        Me.txtRadias.Location = New System.Drawing.Point(493, 76)
        Me.txtRadias.Name = "txtRadias"
        Me.txtRadias.Size = New System.Drawing.Size(194, 20)
        Me.txtRadias.TabIndex = 318
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(493, 181)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 13)
        Me.Label8.TabIndex = 319
        Me.Label8.Text = "Interval @ every (0.6 to 2.0 M)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(493, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 317
        Me.Label2.Text = "Enter Radius (R ) in M"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(493, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 314
        Me.Label1.Text = "Enter Machine Type"
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.Aqua
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(493, 31)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(194, 21)
        Me.cbTes1.TabIndex = 316
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Green
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(17, 261)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(218, 78)
        Me.btnBack.TabIndex = 312
        Me.btnBack.Text = "Back to Main Form"
        Me.btnBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 367)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(671, 342)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 375
        Me.PictureBox2.TabStop = False
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart2.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart2.BorderlineColor = System.Drawing.Color.Black
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea3.AxisX.Minimum = 0.0R
        ChartArea3.AxisX.Title = "Distance from CT"
        ChartArea3.AxisY.Title = "Versine"
        ChartArea3.BackColor = System.Drawing.Color.Black
        ChartArea3.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea3)
        Me.Chart2.Location = New System.Drawing.Point(689, 266)
        Me.Chart2.Name = "Chart2"
        Series3.BorderWidth = 3
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Color = System.Drawing.Color.Yellow
        Series3.Name = "Versine"
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Size = New System.Drawing.Size(334, 260)
        Me.Chart2.TabIndex = 377
        Me.Chart2.Text = "Chart2"
        Title3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.ForeColor = System.Drawing.Color.DarkRed
        Title3.Name = "Title1"
        Title3.Text = "Region Z, R, W"
        Me.Chart2.Titles.Add(Title3)
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderSkin.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea4.AxisX.Minimum = 0.0R
        ChartArea4.AxisX.Title = "Distance from ST"
        ChartArea4.AxisY.Title = "Versine"
        ChartArea4.BackColor = System.Drawing.Color.Black
        ChartArea4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea4.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea4)
        Me.Chart1.Location = New System.Drawing.Point(689, 0)
        Me.Chart1.Name = "Chart1"
        Series4.BorderWidth = 3
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Name = "Versine"
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Size = New System.Drawing.Size(334, 260)
        Me.Chart1.TabIndex = 376
        Me.Chart1.Text = "Chart1"
        Title4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.ForeColor = System.Drawing.Color.DarkRed
        Title4.Name = "Title1"
        Title4.Text = "Region X, P, Y "
        Me.Chart1.Titles.Add(Title4)
        '
        'txtKval1
        '
        Me.txtKval1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKval1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKval1.Enabled = False
        Me.txtKval1.Location = New System.Drawing.Point(17, 532)
        Me.txtKval1.Name = "txtKval1"
        Me.txtKval1.ReadOnly = True
        Me.txtKval1.Size = New System.Drawing.Size(96, 13)
        Me.txtKval1.TabIndex = 380
        Me.txtKval1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtKval1.Visible = False
        '
        'txtHv1
        '
        Me.txtHv1.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHv1.Enabled = False
        Me.txtHv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHv1.Location = New System.Drawing.Point(305, 189)
        Me.txtHv1.Name = "txtHv1"
        Me.txtHv1.ReadOnly = True
        Me.txtHv1.Size = New System.Drawing.Size(183, 20)
        Me.txtHv1.TabIndex = 379
        Me.txtHv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(255, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 378
        Me.Label6.Text = "Hv1 ="
        '
        'txtKval2
        '
        Me.txtKval2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKval2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKval2.Enabled = False
        Me.txtKval2.Location = New System.Drawing.Point(584, 532)
        Me.txtKval2.Name = "txtKval2"
        Me.txtKval2.ReadOnly = True
        Me.txtKval2.Size = New System.Drawing.Size(91, 13)
        Me.txtKval2.TabIndex = 384
        Me.txtKval2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtKval2.Visible = False
        '
        'txtHv2
        '
        Me.txtHv2.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHv2.Enabled = False
        Me.txtHv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHv2.Location = New System.Drawing.Point(305, 214)
        Me.txtHv2.Name = "txtHv2"
        Me.txtHv2.ReadOnly = True
        Me.txtHv2.Size = New System.Drawing.Size(183, 20)
        Me.txtHv2.TabIndex = 383
        Me.txtHv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(255, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 382
        Me.Label5.Text = "Hv2 ="
        '
        'txtTran2
        '
        Me.txtTran2.BackColor = System.Drawing.Color.Aqua
        Me.txtTran2.Location = New System.Drawing.Point(493, 156)
        Me.txtTran2.Name = "txtTran2"
        Me.txtTran2.Size = New System.Drawing.Size(194, 20)
        Me.txtTran2.TabIndex = 389
        '
        'txtTran1
        '
        Me.txtTran1.BackColor = System.Drawing.Color.Aqua
        Me.txtTran1.Location = New System.Drawing.Point(493, 116)
        Me.txtTran1.Name = "txtTran1"
        Me.txtTran1.Size = New System.Drawing.Size(194, 20)
        Me.txtTran1.TabIndex = 387
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(493, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 13)
        Me.Label4.TabIndex = 388
        Me.Label4.Text = "Enter Transition Length (L2) in M"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(493, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(194, 13)
        Me.Label17.TabIndex = 386
        Me.Label17.Text = "Enter Transition Length (L1) in M"
        '
        'txtHformula
        '
        Me.txtHformula.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHformula.Enabled = False
        Me.txtHformula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHformula.Location = New System.Drawing.Point(12, 189)
        Me.txtHformula.Name = "txtHformula"
        Me.txtHformula.ReadOnly = True
        Me.txtHformula.Size = New System.Drawing.Size(223, 20)
        Me.txtHformula.TabIndex = 390
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 391
        Me.Label7.Text = "H  ="
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(108, 345)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(455, 22)
        Me.TextBox2.TabIndex = 392
        Me.TextBox2.Text = "CIRCULAR CURVE WITH TRANSITION ( THREE POINT LINING ) "
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(689, 532)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(334, 177)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 393
        Me.PictureBox1.TabStop = False
        '
        'NewCwTr3Pt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1284, 709)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtHformula)
        Me.Controls.Add(Me.txtTran2)
        Me.Controls.Add(Me.txtTran1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtHv2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtHv1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.txtHanswer)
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
        Me.Controls.Add(Me.txtRadias)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbTes1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtKval1)
        Me.Controls.Add(Me.txtKval2)
        Me.Name = "NewCwTr3Pt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CIRCULAR CURVE WITH TRANSITION ( THREE POINT LINING ) "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
