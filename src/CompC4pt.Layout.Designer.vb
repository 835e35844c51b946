Partial Class CompC4pt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompC4pt))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtHanswer2 = New System.Windows.Forms.TextBox()
        Me.txtRadias2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnTxt1 = New System.Windows.Forms.Button()
        Me.btnExl1 = New System.Windows.Forms.Button()
        Me.btnAddVal = New System.Windows.Forms.Button()
        Me.cbtxtVdist = New System.Windows.Forms.ComboBox()
        Me.cbTes1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtHanswer1 = New System.Windows.Forms.TextBox()
        Me.txtRadias1 = New System.Windows.Forms.TextBox()
        Me.BtnBack4 = New System.Windows.Forms.Button()
        Me.txtSelbd = New System.Windows.Forms.TextBox()
        Me.txtSelac = New System.Windows.Forms.TextBox()
        Me.txtSelad = New System.Windows.Forms.TextBox()
        Me.txtUnibd = New System.Windows.Forms.TextBox()
        Me.txtUniac = New System.Windows.Forms.TextBox()
        Me.txtUniad = New System.Windows.Forms.TextBox()
        Me.txtDuobd = New System.Windows.Forms.TextBox()
        Me.txtDuoac = New System.Windows.Forms.TextBox()
        Me.txtDuoad = New System.Windows.Forms.TextBox()
        Me.txtCsmbd = New System.Windows.Forms.TextBox()
        Me.txtCsmac = New System.Windows.Forms.TextBox()
        Me.txtCsmad = New System.Windows.Forms.TextBox()
        Me.txtNewbd = New System.Windows.Forms.TextBox()
        Me.txtNewac = New System.Windows.Forms.TextBox()
        Me.txtNewad = New System.Windows.Forms.TextBox()
        Me.txtSelmc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSelcd = New System.Windows.Forms.TextBox()
        Me.txtSelbc = New System.Windows.Forms.TextBox()
        Me.txtSelab = New System.Windows.Forms.TextBox()
        Me.txtUnicd = New System.Windows.Forms.TextBox()
        Me.txtUnibc = New System.Windows.Forms.TextBox()
        Me.txtUniab = New System.Windows.Forms.TextBox()
        Me.txtDuocd = New System.Windows.Forms.TextBox()
        Me.txtDuobc = New System.Windows.Forms.TextBox()
        Me.txtDuoab = New System.Windows.Forms.TextBox()
        Me.txtCsmcd = New System.Windows.Forms.TextBox()
        Me.txtCsmbc = New System.Windows.Forms.TextBox()
        Me.txtCsmab = New System.Windows.Forms.TextBox()
        Me.txtNewcd = New System.Windows.Forms.TextBox()
        Me.txtNewbc = New System.Windows.Forms.TextBox()
        Me.txtNewab = New System.Windows.Forms.TextBox()
        Me.btnColChng = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnColChng2 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.btnCreateTmpFile = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 299)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(976, 367)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(264, 246)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 16)
        Me.Label24.TabIndex = 190
        Me.Label24.Text = "Fm2 ="
        '
        'txtHanswer2
        '
        Me.txtHanswer2.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHanswer2.Enabled = False
        Me.txtHanswer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHanswer2.ForeColor = System.Drawing.Color.Black
        Me.txtHanswer2.Location = New System.Drawing.Point(316, 243)
        Me.txtHanswer2.Name = "txtHanswer2"
        Me.txtHanswer2.Size = New System.Drawing.Size(60, 20)
        Me.txtHanswer2.TabIndex = 189
        Me.txtHanswer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRadias2
        '
        Me.txtRadias2.BackColor = System.Drawing.Color.Aqua
        Me.txtRadias2.Location = New System.Drawing.Point(873, 93)
        Me.txtRadias2.Name = "txtRadias2"
        Me.txtRadias2.Size = New System.Drawing.Size(119, 20)
        Me.txtRadias2.TabIndex = 188
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(657, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 13)
        Me.Label19.TabIndex = 187
        Me.Label19.Text = "Enter Radius (R2 ) in M"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox1.Location = New System.Drawing.Point(1004, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(233, 678)
        Me.TextBox1.TabIndex = 186
        '
        'btnTxt1
        '
        Me.btnTxt1.BackColor = System.Drawing.Color.Green
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnTxt1.Location = New System.Drawing.Point(565, 178)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(164, 49)
        Me.btnTxt1.TabIndex = 183
        Me.btnTxt1.Text = "Save Text File as "
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'btnExl1
        '
        Me.btnExl1.BackColor = System.Drawing.Color.Green
        Me.btnExl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExl1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExl1.Location = New System.Drawing.Point(565, 229)
        Me.btnExl1.Name = "btnExl1"
        Me.btnExl1.Size = New System.Drawing.Size(164, 49)
        Me.btnExl1.TabIndex = 182
        Me.btnExl1.Text = "Create Excel File"
        Me.btnExl1.UseVisualStyleBackColor = False
        '
        'btnAddVal
        '
        Me.btnAddVal.BackColor = System.Drawing.Color.Green
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAddVal.Location = New System.Drawing.Point(735, 173)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(259, 105)
        Me.btnAddVal.TabIndex = 181
        Me.btnAddVal.Text = "CLICK TO CALCULATE"
        Me.btnAddVal.UseVisualStyleBackColor = False
        '
        'cbtxtVdist
        '
        Me.cbtxtVdist.BackColor = System.Drawing.Color.Aqua
        Me.cbtxtVdist.DropDownHeight = 100
        Me.cbtxtVdist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtxtVdist.FormattingEnabled = True
        Me.cbtxtVdist.IntegralHeight = False
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00", "5.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(872, 132)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(121, 21)
        Me.cbtxtVdist.TabIndex = 180
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.Aqua
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(873, 16)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(121, 21)
        Me.cbTes1.TabIndex = 179
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(264, 199)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 16)
        Me.Label15.TabIndex = 178
        Me.Label15.Text = "Fm1 ="
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(657, 135)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(217, 13)
        Me.Label14.TabIndex = 177
        Me.Label14.Text = "Select Versine V at every(0.6 - 2.0M)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(657, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 13)
        Me.Label9.TabIndex = 176
        Me.Label9.Text = "Enter Radius (R1 ) in M"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(657, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 13)
        Me.Label10.TabIndex = 175
        Me.Label10.Text = "Select Machine Type"
        '
        'txtHanswer1
        '
        Me.txtHanswer1.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHanswer1.Enabled = False
        Me.txtHanswer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHanswer1.ForeColor = System.Drawing.Color.Black
        Me.txtHanswer1.Location = New System.Drawing.Point(316, 195)
        Me.txtHanswer1.Name = "txtHanswer1"
        Me.txtHanswer1.Size = New System.Drawing.Size(60, 20)
        Me.txtHanswer1.TabIndex = 166
        Me.txtHanswer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRadias1
        '
        Me.txtRadias1.BackColor = System.Drawing.Color.Aqua
        Me.txtRadias1.Location = New System.Drawing.Point(873, 56)
        Me.txtRadias1.Name = "txtRadias1"
        Me.txtRadias1.Size = New System.Drawing.Size(119, 20)
        Me.txtRadias1.TabIndex = 150
        '
        'BtnBack4
        '
        Me.BtnBack4.BackColor = System.Drawing.Color.Green
        Me.BtnBack4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack4.ForeColor = System.Drawing.Color.White
        Me.BtnBack4.Image = CType(resources.GetObject("BtnBack4.Image"), System.Drawing.Image)
        Me.BtnBack4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack4.Location = New System.Drawing.Point(16, 190)
        Me.BtnBack4.Name = "BtnBack4"
        Me.BtnBack4.Size = New System.Drawing.Size(242, 88)
        Me.BtnBack4.TabIndex = 149
        Me.BtnBack4.Text = "BACK TO MAIN FORM"
        Me.BtnBack4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBack4.UseVisualStyleBackColor = False
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.ForeColor = System.Drawing.Color.Black
        Me.txtSelbd.Location = New System.Drawing.Point(565, 154)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.Size = New System.Drawing.Size(60, 20)
        Me.txtSelbd.TabIndex = 251
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelac
        '
        Me.txtSelac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelac.ForeColor = System.Drawing.Color.Black
        Me.txtSelac.Location = New System.Drawing.Point(482, 154)
        Me.txtSelac.Name = "txtSelac"
        Me.txtSelac.Size = New System.Drawing.Size(60, 20)
        Me.txtSelac.TabIndex = 250
        Me.txtSelac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelad
        '
        Me.txtSelad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelad.ForeColor = System.Drawing.Color.Black
        Me.txtSelad.Location = New System.Drawing.Point(399, 154)
        Me.txtSelad.Name = "txtSelad"
        Me.txtSelad.Size = New System.Drawing.Size(60, 20)
        Me.txtSelad.TabIndex = 249
        Me.txtSelad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibd.ForeColor = System.Drawing.Color.Black
        Me.txtUnibd.Location = New System.Drawing.Point(565, 129)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.ReadOnly = True
        Me.txtUnibd.Size = New System.Drawing.Size(60, 20)
        Me.txtUnibd.TabIndex = 248
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniac
        '
        Me.txtUniac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniac.Enabled = False
        Me.txtUniac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniac.ForeColor = System.Drawing.Color.Black
        Me.txtUniac.Location = New System.Drawing.Point(482, 129)
        Me.txtUniac.Name = "txtUniac"
        Me.txtUniac.ReadOnly = True
        Me.txtUniac.Size = New System.Drawing.Size(60, 20)
        Me.txtUniac.TabIndex = 247
        Me.txtUniac.Text = "9.78"
        Me.txtUniac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniad
        '
        Me.txtUniad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniad.Enabled = False
        Me.txtUniad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniad.ForeColor = System.Drawing.Color.Black
        Me.txtUniad.Location = New System.Drawing.Point(399, 129)
        Me.txtUniad.Name = "txtUniad"
        Me.txtUniad.ReadOnly = True
        Me.txtUniad.Size = New System.Drawing.Size(60, 20)
        Me.txtUniad.TabIndex = 246
        Me.txtUniad.Text = "22.60"
        Me.txtUniad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobd.ForeColor = System.Drawing.Color.Black
        Me.txtDuobd.Location = New System.Drawing.Point(565, 103)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.ReadOnly = True
        Me.txtDuobd.Size = New System.Drawing.Size(60, 20)
        Me.txtDuobd.TabIndex = 245
        Me.txtDuobd.Text = "14.65"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoac
        '
        Me.txtDuoac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoac.Enabled = False
        Me.txtDuoac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoac.ForeColor = System.Drawing.Color.Black
        Me.txtDuoac.Location = New System.Drawing.Point(482, 103)
        Me.txtDuoac.Name = "txtDuoac"
        Me.txtDuoac.ReadOnly = True
        Me.txtDuoac.Size = New System.Drawing.Size(60, 20)
        Me.txtDuoac.TabIndex = 244
        Me.txtDuoac.Text = "10.30"
        Me.txtDuoac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoad
        '
        Me.txtDuoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoad.Enabled = False
        Me.txtDuoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoad.ForeColor = System.Drawing.Color.Black
        Me.txtDuoad.Location = New System.Drawing.Point(399, 103)
        Me.txtDuoad.Name = "txtDuoad"
        Me.txtDuoad.ReadOnly = True
        Me.txtDuoad.Size = New System.Drawing.Size(60, 20)
        Me.txtDuoad.TabIndex = 243
        Me.txtDuoad.Text = "19.65"
        Me.txtDuoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbd.ForeColor = System.Drawing.Color.Black
        Me.txtCsmbd.Location = New System.Drawing.Point(565, 77)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.ReadOnly = True
        Me.txtCsmbd.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmbd.TabIndex = 242
        Me.txtCsmbd.Text = "17.25"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmac
        '
        Me.txtCsmac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmac.Enabled = False
        Me.txtCsmac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmac.ForeColor = System.Drawing.Color.Black
        Me.txtCsmac.Location = New System.Drawing.Point(482, 77)
        Me.txtCsmac.Name = "txtCsmac"
        Me.txtCsmac.ReadOnly = True
        Me.txtCsmac.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmac.TabIndex = 241
        Me.txtCsmac.Text = "11.05"
        Me.txtCsmac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmad
        '
        Me.txtCsmad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmad.Enabled = False
        Me.txtCsmad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmad.ForeColor = System.Drawing.Color.Black
        Me.txtCsmad.Location = New System.Drawing.Point(399, 77)
        Me.txtCsmad.Name = "txtCsmad"
        Me.txtCsmad.ReadOnly = True
        Me.txtCsmad.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmad.TabIndex = 240
        Me.txtCsmad.Text = "22.25"
        Me.txtCsmad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewbd.ForeColor = System.Drawing.Color.Black
        Me.txtNewbd.Location = New System.Drawing.Point(565, 51)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.ReadOnly = True
        Me.txtNewbd.Size = New System.Drawing.Size(60, 20)
        Me.txtNewbd.TabIndex = 239
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewac
        '
        Me.txtNewac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewac.Enabled = False
        Me.txtNewac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewac.ForeColor = System.Drawing.Color.Black
        Me.txtNewac.Location = New System.Drawing.Point(482, 51)
        Me.txtNewac.Name = "txtNewac"
        Me.txtNewac.ReadOnly = True
        Me.txtNewac.Size = New System.Drawing.Size(60, 20)
        Me.txtNewac.TabIndex = 238
        Me.txtNewac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewad
        '
        Me.txtNewad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewad.Enabled = False
        Me.txtNewad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewad.ForeColor = System.Drawing.Color.Black
        Me.txtNewad.Location = New System.Drawing.Point(399, 51)
        Me.txtNewad.Name = "txtNewad"
        Me.txtNewad.ReadOnly = True
        Me.txtNewad.Size = New System.Drawing.Size(60, 20)
        Me.txtNewad.TabIndex = 237
        Me.txtNewad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.ForeColor = System.Drawing.Color.Black
        Me.txtSelmc.Location = New System.Drawing.Point(27, 154)
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.Size = New System.Drawing.Size(100, 20)
        Me.txtSelmc.TabIndex = 236
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "UNIMAT"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 234
        Me.Label8.Text = "DUOMATIC"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 233
        Me.Label5.Text = "CSM"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 232
        Me.Label6.Text = "NEW MACHINE"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 231
        Me.Label1.Text = "MACHINE TYPE"
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.ForeColor = System.Drawing.Color.Black
        Me.txtSelcd.Location = New System.Drawing.Point(316, 154)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.Size = New System.Drawing.Size(60, 20)
        Me.txtSelcd.TabIndex = 230
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.ForeColor = System.Drawing.Color.Black
        Me.txtSelbc.Location = New System.Drawing.Point(233, 154)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.Size = New System.Drawing.Size(60, 20)
        Me.txtSelbc.TabIndex = 229
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelab
        '
        Me.txtSelab.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelab.ForeColor = System.Drawing.Color.Black
        Me.txtSelab.Location = New System.Drawing.Point(150, 154)
        Me.txtSelab.Name = "txtSelab"
        Me.txtSelab.Size = New System.Drawing.Size(60, 20)
        Me.txtSelab.TabIndex = 228
        Me.txtSelab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnicd.ForeColor = System.Drawing.Color.Black
        Me.txtUnicd.Location = New System.Drawing.Point(316, 129)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.ReadOnly = True
        Me.txtUnicd.Size = New System.Drawing.Size(60, 20)
        Me.txtUnicd.TabIndex = 227
        Me.txtUnicd.Text = "12.82"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibc.ForeColor = System.Drawing.Color.Black
        Me.txtUnibc.Location = New System.Drawing.Point(233, 129)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.ReadOnly = True
        Me.txtUnibc.Size = New System.Drawing.Size(60, 20)
        Me.txtUnibc.TabIndex = 226
        Me.txtUnibc.Text = "5.58"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniab
        '
        Me.txtUniab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniab.Enabled = False
        Me.txtUniab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniab.ForeColor = System.Drawing.Color.Black
        Me.txtUniab.Location = New System.Drawing.Point(150, 129)
        Me.txtUniab.Name = "txtUniab"
        Me.txtUniab.ReadOnly = True
        Me.txtUniab.Size = New System.Drawing.Size(60, 20)
        Me.txtUniab.TabIndex = 225
        Me.txtUniab.Text = "4.20"
        Me.txtUniab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuocd.ForeColor = System.Drawing.Color.Black
        Me.txtDuocd.Location = New System.Drawing.Point(316, 103)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.ReadOnly = True
        Me.txtDuocd.Size = New System.Drawing.Size(60, 20)
        Me.txtDuocd.TabIndex = 224
        Me.txtDuocd.Text = "9.35"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobc.ForeColor = System.Drawing.Color.Black
        Me.txtDuobc.Location = New System.Drawing.Point(233, 103)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.ReadOnly = True
        Me.txtDuobc.Size = New System.Drawing.Size(60, 20)
        Me.txtDuobc.TabIndex = 223
        Me.txtDuobc.Text = "5.30"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoab
        '
        Me.txtDuoab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoab.Enabled = False
        Me.txtDuoab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoab.ForeColor = System.Drawing.Color.Black
        Me.txtDuoab.Location = New System.Drawing.Point(150, 103)
        Me.txtDuoab.Name = "txtDuoab"
        Me.txtDuoab.ReadOnly = True
        Me.txtDuoab.Size = New System.Drawing.Size(60, 20)
        Me.txtDuoab.TabIndex = 222
        Me.txtDuoab.Text = "5.00"
        Me.txtDuoab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmcd.ForeColor = System.Drawing.Color.Black
        Me.txtCsmcd.Location = New System.Drawing.Point(316, 77)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.ReadOnly = True
        Me.txtCsmcd.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmcd.TabIndex = 221
        Me.txtCsmcd.Text = "11.20"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbc.ForeColor = System.Drawing.Color.Black
        Me.txtCsmbc.Location = New System.Drawing.Point(233, 77)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.ReadOnly = True
        Me.txtCsmbc.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmbc.TabIndex = 220
        Me.txtCsmbc.Text = "6.05"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmab
        '
        Me.txtCsmab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmab.Enabled = False
        Me.txtCsmab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmab.ForeColor = System.Drawing.Color.Black
        Me.txtCsmab.Location = New System.Drawing.Point(150, 77)
        Me.txtCsmab.Name = "txtCsmab"
        Me.txtCsmab.ReadOnly = True
        Me.txtCsmab.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmab.TabIndex = 219
        Me.txtCsmab.Text = "5.00"
        Me.txtCsmab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.Aqua
        Me.txtNewcd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNewcd.Location = New System.Drawing.Point(316, 51)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(60, 20)
        Me.txtNewcd.TabIndex = 218
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.Aqua
        Me.txtNewbc.Location = New System.Drawing.Point(233, 51)
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(60, 20)
        Me.txtNewbc.TabIndex = 217
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewab
        '
        Me.txtNewab.BackColor = System.Drawing.Color.Aqua
        Me.txtNewab.Location = New System.Drawing.Point(150, 51)
        Me.txtNewab.Name = "txtNewab"
        Me.txtNewab.Size = New System.Drawing.Size(60, 20)
        Me.txtNewab.TabIndex = 216
        Me.txtNewab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.Color.Green
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnColChng.Location = New System.Drawing.Point(399, 178)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(143, 49)
        Me.btnColChng.TabIndex = 258
        Me.btnColChng.Text = "Change Background Color "
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        '
        'btnColChng2
        '
        Me.btnColChng2.BackColor = System.Drawing.Color.Green
        Me.btnColChng2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng2.ForeColor = System.Drawing.Color.White
        Me.btnColChng2.Location = New System.Drawing.Point(399, 229)
        Me.btnColChng2.Name = "btnColChng2"
        Me.btnColChng2.Size = New System.Drawing.Size(143, 49)
        Me.btnColChng2.TabIndex = 259
        Me.btnColChng2.Text = "Change Font Color "
        Me.btnColChng2.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(348, 281)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(318, 22)
        Me.TextBox2.TabIndex = 260
        Me.TextBox2.Text = "COMPOUND CURVE ( FOUR POINT LINING )"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(160, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 13)
        Me.Label22.TabIndex = 266
        Me.Label22.Text = "AB(M)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(574, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 13)
        Me.Label21.TabIndex = 265
        Me.Label21.Text = "BD(M)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(489, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 264
        Me.Label20.Text = "AC(M)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(410, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 263
        Me.Label2.Text = "AD(M)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(324, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 13)
        Me.Label18.TabIndex = 262
        Me.Label18.Text = "CD(M)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(241, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 13)
        Me.Label17.TabIndex = 261
        Me.Label17.Text = "BC(M)"
        '
        'btnCreateTmpFile
        '
        Me.btnCreateTmpFile.BackColor = System.Drawing.Color.Green
        Me.btnCreateTmpFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateTmpFile.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnCreateTmpFile.Location = New System.Drawing.Point(565, 309)
        Me.btnCreateTmpFile.Name = "btnCreateTmpFile"
        Me.btnCreateTmpFile.Size = New System.Drawing.Size(164, 49)
        Me.btnCreateTmpFile.TabIndex = 267
        Me.btnCreateTmpFile.Text = "Create Temp File"
        Me.btnCreateTmpFile.UseVisualStyleBackColor = False
        Me.btnCreateTmpFile.Visible = False
        '
        'CompC4pt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(1237, 678)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCreateTmpFile)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.btnColChng2)
        Me.Controls.Add(Me.btnColChng)
        Me.Controls.Add(Me.txtSelbd)
        Me.Controls.Add(Me.txtSelac)
        Me.Controls.Add(Me.txtSelad)
        Me.Controls.Add(Me.txtUnibd)
        Me.Controls.Add(Me.txtUniac)
        Me.Controls.Add(Me.txtUniad)
        Me.Controls.Add(Me.txtDuobd)
        Me.Controls.Add(Me.txtDuoac)
        Me.Controls.Add(Me.txtDuoad)
        Me.Controls.Add(Me.txtCsmbd)
        Me.Controls.Add(Me.txtCsmac)
        Me.Controls.Add(Me.txtCsmad)
        Me.Controls.Add(Me.txtNewbd)
        Me.Controls.Add(Me.txtNewac)
        Me.Controls.Add(Me.txtNewad)
        Me.Controls.Add(Me.txtSelmc)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSelcd)
        Me.Controls.Add(Me.txtSelbc)
        Me.Controls.Add(Me.txtSelab)
        Me.Controls.Add(Me.txtUnicd)
        Me.Controls.Add(Me.txtUnibc)
        Me.Controls.Add(Me.txtUniab)
        Me.Controls.Add(Me.txtDuocd)
        Me.Controls.Add(Me.txtDuobc)
        Me.Controls.Add(Me.txtDuoab)
        Me.Controls.Add(Me.txtCsmcd)
        Me.Controls.Add(Me.txtCsmbc)
        Me.Controls.Add(Me.txtCsmab)
        Me.Controls.Add(Me.txtNewcd)
        Me.Controls.Add(Me.txtNewbc)
        Me.Controls.Add(Me.txtNewab)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtHanswer2)
        Me.Controls.Add(Me.txtRadias2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnTxt1)
        Me.Controls.Add(Me.btnExl1)
        Me.Controls.Add(Me.btnAddVal)
        Me.Controls.Add(Me.cbtxtVdist)
        Me.Controls.Add(Me.cbTes1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtHanswer1)
        Me.Controls.Add(Me.txtRadias1)
        Me.Controls.Add(Me.BtnBack4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "CompC4pt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COMPOUND CURVE ( FOUR POINT LINING )"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
