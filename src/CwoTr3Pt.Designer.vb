<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CwoTr3Pt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CwoTr3Pt))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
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
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.txtDuocd = New System.Windows.Forms.TextBox()
        Me.txtCsmcd = New System.Windows.Forms.TextBox()
        Me.txtUnibc = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbChodSel = New System.Windows.Forms.ComboBox()
        Me.txtHanswer = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.txtHformula = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnColChng2
        '
        Me.btnColChng2.BackColor = System.Drawing.Color.Green
        Me.btnColChng2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng2.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng2.Location = New System.Drawing.Point(242, 246)
        Me.btnColChng2.Name = "btnColChng2"
        Me.btnColChng2.Size = New System.Drawing.Size(122, 50)
        Me.btnColChng2.TabIndex = 303
        Me.btnColChng2.Text = "Change Font Color"
        Me.btnColChng2.UseVisualStyleBackColor = False
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.Color.Green
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng.Location = New System.Drawing.Point(242, 190)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(122, 50)
        Me.btnColChng.TabIndex = 302
        Me.btnColChng.Text = "Change Background Color"
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'txtSelad
        '
        Me.txtSelad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelad.ForeColor = System.Drawing.Color.Black
        Me.txtSelad.Location = New System.Drawing.Point(305, 161)
        Me.txtSelad.Name = "txtSelad"
        Me.txtSelad.ReadOnly = True
        Me.txtSelad.Size = New System.Drawing.Size(57, 20)
        Me.txtSelad.TabIndex = 301
        Me.txtSelad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelac
        '
        Me.txtSelac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelac.ForeColor = System.Drawing.Color.Black
        Me.txtSelac.Location = New System.Drawing.Point(368, 161)
        Me.txtSelac.Name = "txtSelac"
        Me.txtSelac.ReadOnly = True
        Me.txtSelac.Size = New System.Drawing.Size(57, 20)
        Me.txtSelac.TabIndex = 300
        Me.txtSelac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelab
        '
        Me.txtSelab.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelab.ForeColor = System.Drawing.Color.Black
        Me.txtSelab.Location = New System.Drawing.Point(116, 161)
        Me.txtSelab.Name = "txtSelab"
        Me.txtSelab.ReadOnly = True
        Me.txtSelab.Size = New System.Drawing.Size(57, 20)
        Me.txtSelab.TabIndex = 299
        Me.txtSelab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniac
        '
        Me.txtUniac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniac.Enabled = False
        Me.txtUniac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniac.Location = New System.Drawing.Point(368, 122)
        Me.txtUniac.Name = "txtUniac"
        Me.txtUniac.ReadOnly = True
        Me.txtUniac.Size = New System.Drawing.Size(57, 20)
        Me.txtUniac.TabIndex = 298
        Me.txtUniac.Text = "9.78"
        Me.txtUniac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoac
        '
        Me.txtDuoac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoac.Enabled = False
        Me.txtDuoac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoac.Location = New System.Drawing.Point(368, 94)
        Me.txtDuoac.Name = "txtDuoac"
        Me.txtDuoac.ReadOnly = True
        Me.txtDuoac.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoac.TabIndex = 297
        Me.txtDuoac.Text = "10.30"
        Me.txtDuoac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmac
        '
        Me.txtCsmac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmac.Enabled = False
        Me.txtCsmac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmac.Location = New System.Drawing.Point(368, 65)
        Me.txtCsmac.Name = "txtCsmac"
        Me.txtCsmac.ReadOnly = True
        Me.txtCsmac.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmac.TabIndex = 296
        Me.txtCsmac.Text = "11.05"
        Me.txtCsmac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniad
        '
        Me.txtUniad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniad.Enabled = False
        Me.txtUniad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniad.Location = New System.Drawing.Point(305, 122)
        Me.txtUniad.Name = "txtUniad"
        Me.txtUniad.ReadOnly = True
        Me.txtUniad.Size = New System.Drawing.Size(57, 20)
        Me.txtUniad.TabIndex = 295
        Me.txtUniad.Text = "22.60"
        Me.txtUniad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoad
        '
        Me.txtDuoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoad.Enabled = False
        Me.txtDuoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoad.Location = New System.Drawing.Point(305, 94)
        Me.txtDuoad.Name = "txtDuoad"
        Me.txtDuoad.ReadOnly = True
        Me.txtDuoad.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoad.TabIndex = 294
        Me.txtDuoad.Text = "19.65"
        Me.txtDuoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmad
        '
        Me.txtCsmad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmad.Enabled = False
        Me.txtCsmad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmad.Location = New System.Drawing.Point(305, 65)
        Me.txtCsmad.Name = "txtCsmad"
        Me.txtCsmad.ReadOnly = True
        Me.txtCsmad.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmad.TabIndex = 293
        Me.txtCsmad.Text = "22.25"
        Me.txtCsmad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniab
        '
        Me.txtUniab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniab.Enabled = False
        Me.txtUniab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniab.Location = New System.Drawing.Point(116, 122)
        Me.txtUniab.Name = "txtUniab"
        Me.txtUniab.ReadOnly = True
        Me.txtUniab.Size = New System.Drawing.Size(57, 20)
        Me.txtUniab.TabIndex = 292
        Me.txtUniab.Text = "4.20"
        Me.txtUniab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoab
        '
        Me.txtDuoab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoab.Enabled = False
        Me.txtDuoab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoab.Location = New System.Drawing.Point(116, 94)
        Me.txtDuoab.Name = "txtDuoab"
        Me.txtDuoab.ReadOnly = True
        Me.txtDuoab.Size = New System.Drawing.Size(57, 20)
        Me.txtDuoab.TabIndex = 291
        Me.txtDuoab.Text = "5.00"
        Me.txtDuoab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmab
        '
        Me.txtCsmab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmab.Enabled = False
        Me.txtCsmab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmab.Location = New System.Drawing.Point(116, 65)
        Me.txtCsmab.Name = "txtCsmab"
        Me.txtCsmab.ReadOnly = True
        Me.txtCsmab.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmab.TabIndex = 290
        Me.txtCsmab.Text = "5.00"
        Me.txtCsmab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewad
        '
        Me.txtNewad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewad.Enabled = False
        Me.txtNewad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewad.Location = New System.Drawing.Point(305, 35)
        Me.txtNewad.Name = "txtNewad"
        Me.txtNewad.ReadOnly = True
        Me.txtNewad.Size = New System.Drawing.Size(57, 20)
        Me.txtNewad.TabIndex = 289
        Me.txtNewad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewac
        '
        Me.txtNewac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewac.Enabled = False
        Me.txtNewac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewac.Location = New System.Drawing.Point(368, 35)
        Me.txtNewac.Name = "txtNewac"
        Me.txtNewac.Size = New System.Drawing.Size(57, 20)
        Me.txtNewac.TabIndex = 285
        Me.txtNewac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewab
        '
        Me.txtNewab.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.txtNewab.Location = New System.Drawing.Point(116, 35)
        Me.txtNewab.Multiline = True
        Me.txtNewab.Name = "txtNewab"
        Me.txtNewab.Size = New System.Drawing.Size(57, 20)
        Me.txtNewab.TabIndex = 284
        Me.txtNewab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(443, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 288
        Me.Label14.Text = "BD(M)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(383, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 287
        Me.Label15.Text = "AC(M)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(322, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 286
        Me.Label16.Text = "AD(M)"
        '
        'btnExlFile
        '
        Me.btnExlFile.BackColor = System.Drawing.Color.Green
        Me.btnExlFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExlFile.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExlFile.Location = New System.Drawing.Point(368, 246)
        Me.btnExlFile.Name = "btnExlFile"
        Me.btnExlFile.Size = New System.Drawing.Size(120, 52)
        Me.btnExlFile.TabIndex = 283
        Me.btnExlFile.Text = "Create Excel File"
        Me.btnExlFile.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox1.Location = New System.Drawing.Point(977, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(251, 712)
        Me.TextBox1.TabIndex = 282
        '
        'cbtxtVdist
        '
        Me.cbtxtVdist.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.cbtxtVdist.DropDownHeight = 100
        Me.cbtxtVdist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtxtVdist.FormattingEnabled = True
        Me.cbtxtVdist.IntegralHeight = False
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00", "5.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(502, 114)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(182, 21)
        Me.cbtxtVdist.TabIndex = 254
        '
        'btnTxt1
        '
        Me.btnTxt1.BackColor = System.Drawing.Color.Green
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTxt1.Location = New System.Drawing.Point(368, 190)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(120, 50)
        Me.btnTxt1.TabIndex = 256
        Me.btnTxt1.Text = "Save Text File as "
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.ForeColor = System.Drawing.Color.Black
        Me.txtSelmc.Location = New System.Drawing.Point(12, 161)
        Me.txtSelmc.Multiline = True
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.ReadOnly = True
        Me.txtSelmc.Size = New System.Drawing.Size(98, 20)
        Me.txtSelmc.TabIndex = 279
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.ForeColor = System.Drawing.Color.Black
        Me.txtSelbc.Location = New System.Drawing.Point(178, 161)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.ReadOnly = True
        Me.txtSelbc.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbc.TabIndex = 278
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.ForeColor = System.Drawing.Color.Black
        Me.txtSelcd.Location = New System.Drawing.Point(242, 161)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.ReadOnly = True
        Me.txtSelcd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelcd.TabIndex = 277
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.ForeColor = System.Drawing.Color.Black
        Me.txtSelbd.Location = New System.Drawing.Point(431, 161)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.ReadOnly = True
        Me.txtSelbd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbd.TabIndex = 276
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnicd.Location = New System.Drawing.Point(242, 122)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.ReadOnly = True
        Me.txtUnicd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnicd.TabIndex = 275
        Me.txtUnicd.Text = "12.82"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuocd.Location = New System.Drawing.Point(242, 94)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.ReadOnly = True
        Me.txtDuocd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuocd.TabIndex = 274
        Me.txtDuocd.Text = "9.35"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmcd.Location = New System.Drawing.Point(242, 65)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.ReadOnly = True
        Me.txtCsmcd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmcd.TabIndex = 273
        Me.txtCsmcd.Text = "11.20"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibc.Location = New System.Drawing.Point(178, 122)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.ReadOnly = True
        Me.txtUnibc.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibc.TabIndex = 272
        Me.txtUnibc.Text = "5.58"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobc.Location = New System.Drawing.Point(178, 94)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.ReadOnly = True
        Me.txtDuobc.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobc.TabIndex = 271
        Me.txtDuobc.Text = "5.30"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbc.Location = New System.Drawing.Point(178, 65)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.ReadOnly = True
        Me.txtCsmbc.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbc.TabIndex = 270
        Me.txtCsmbc.Text = "6.05"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibd.Location = New System.Drawing.Point(431, 122)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.ReadOnly = True
        Me.txtUnibd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibd.TabIndex = 269
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobd.Location = New System.Drawing.Point(431, 94)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.ReadOnly = True
        Me.txtDuobd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobd.TabIndex = 268
        Me.txtDuobd.Text = "14.65"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbd.Location = New System.Drawing.Point(431, 65)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.ReadOnly = True
        Me.txtCsmbd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbd.TabIndex = 267
        Me.txtCsmbd.Text = "17.25"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUni
        '
        Me.lblUni.AutoSize = True
        Me.lblUni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUni.Location = New System.Drawing.Point(12, 129)
        Me.lblUni.Name = "lblUni"
        Me.lblUni.Size = New System.Drawing.Size(55, 13)
        Me.lblUni.TabIndex = 266
        Me.lblUni.Text = "UNIMAT"
        '
        'lblDuo
        '
        Me.lblDuo.AutoSize = True
        Me.lblDuo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuo.Location = New System.Drawing.Point(12, 101)
        Me.lblDuo.Name = "lblDuo"
        Me.lblDuo.Size = New System.Drawing.Size(72, 13)
        Me.lblDuo.TabIndex = 265
        Me.lblDuo.Text = "DUOMATIC"
        '
        'lblNewmc
        '
        Me.lblNewmc.AutoSize = True
        Me.lblNewmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewmc.Location = New System.Drawing.Point(12, 39)
        Me.lblNewmc.Name = "lblNewmc"
        Me.lblNewmc.Size = New System.Drawing.Size(96, 13)
        Me.lblNewmc.TabIndex = 264
        Me.lblNewmc.Text = "NEW MACHINE"
        '
        'btnAddVal
        '
        Me.btnAddVal.BackColor = System.Drawing.Color.Green
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.Control
        Me.btnAddVal.Location = New System.Drawing.Point(502, 190)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(182, 107)
        Me.btnAddVal.TabIndex = 255
        Me.btnAddVal.Text = "CLICK HERE TO CALCULATE"
        Me.btnAddVal.UseVisualStyleBackColor = False
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewbd.Location = New System.Drawing.Point(431, 35)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.ReadOnly = True
        Me.txtNewbd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbd.TabIndex = 263
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.txtNewcd.Location = New System.Drawing.Point(242, 35)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewcd.TabIndex = 248
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.txtNewbc.Location = New System.Drawing.Point(178, 35)
        Me.txtNewbc.Multiline = True
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbc.TabIndex = 246
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(253, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 262
        Me.Label13.Text = "CD(M)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(193, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 261
        Me.Label12.Text = "BC(M)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(130, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 260
        Me.Label11.Text = "AB(M)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 259
        Me.Label10.Text = "CSM"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 258
        Me.Label9.Text = "M/c Type/Chord"
        '
        'txtRadias
        '
        Me.txtRadias.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.txtRadias.Location = New System.Drawing.Point(502, 70)
        Me.txtRadias.Name = "txtRadias"
        Me.txtRadias.Size = New System.Drawing.Size(182, 20)
        Me.txtRadias.TabIndex = 251
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(502, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 13)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = "Interval @ every (0.6 to 2.0 M)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(499, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 250
        Me.Label2.Text = "Enter Radius (R ) in M"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(499, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 247
        Me.Label1.Text = "Enter Machine Type"
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(502, 24)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(182, 21)
        Me.cbTes1.TabIndex = 249
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Green
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(16, 236)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(218, 60)
        Me.Button1.TabIndex = 245
        Me.Button1.Text = "Back to Main Form"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 321)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(671, 377)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 304
        Me.PictureBox2.TabStop = False
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart2.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart2.BorderlineColor = System.Drawing.Color.Black
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.Minimum = 0.0R
        ChartArea1.AxisX.Title = "Distance from CS"
        ChartArea1.AxisY.Title = "Versine"
        ChartArea1.BackColor = System.Drawing.Color.Black
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Me.Chart2.Location = New System.Drawing.Point(693, 240)
        Me.Chart2.Name = "Chart2"
        Series1.BorderWidth = 3
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Color = System.Drawing.Color.Yellow
        Series1.MarkerColor = System.Drawing.Color.White
        Series1.MarkerSize = 1
        Series1.Name = "Versine"
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Size = New System.Drawing.Size(263, 220)
        Me.Chart2.TabIndex = 306
        Me.Chart2.Text = "Chart2"
        Title1.Alignment = System.Drawing.ContentAlignment.TopCenter
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.ForeColor = System.Drawing.Color.Red
        Title1.Name = "Title1"
        Title1.Text = "Region W"
        Me.Chart2.Titles.Add(Title1)
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea2.AxisX.Minimum = 0.0R
        ChartArea2.AxisX.Title = "Distance from SC"
        ChartArea2.AxisX2.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.Title = "Versine"
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.BorderColor = System.Drawing.Color.White
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(693, 9)
        Me.Chart1.Name = "Chart1"
        Series2.BorderWidth = 3
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "Versine"
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(263, 220)
        Me.Chart1.TabIndex = 305
        Me.Chart1.Text = "Chart1"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.ForeColor = System.Drawing.Color.Red
        Title2.Name = "Title1"
        Title2.Text = "Region X"
        Me.Chart1.Titles.Add(Title2)
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(693, 478)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(263, 220)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 307
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(502, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 308
        Me.Label3.Text = "Select Chord Points"
        '
        'cbChodSel
        '
        Me.cbChodSel.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.cbChodSel.DropDownHeight = 100
        Me.cbChodSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChodSel.FormattingEnabled = True
        Me.cbChodSel.IntegralHeight = False
        Me.cbChodSel.Items.AddRange(New Object() {"B,C,D", "A,C,D"})
        Me.cbChodSel.Location = New System.Drawing.Point(502, 161)
        Me.cbChodSel.Name = "cbChodSel"
        Me.cbChodSel.Size = New System.Drawing.Size(182, 21)
        Me.cbChodSel.TabIndex = 309
        '
        'txtHanswer
        '
        Me.txtHanswer.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHanswer.Enabled = False
        Me.txtHanswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHanswer.Location = New System.Drawing.Point(12, 212)
        Me.txtHanswer.Name = "txtHanswer"
        Me.txtHanswer.ReadOnly = True
        Me.txtHanswer.Size = New System.Drawing.Size(222, 20)
        Me.txtHanswer.TabIndex = 311
        Me.txtHanswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer2
        '
        '
        'txtHformula
        '
        Me.txtHformula.BackColor = System.Drawing.Color.Chartreuse
        Me.txtHformula.Enabled = False
        Me.txtHformula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHformula.Location = New System.Drawing.Point(12, 188)
        Me.txtHformula.Name = "txtHformula"
        Me.txtHformula.ReadOnly = True
        Me.txtHformula.Size = New System.Drawing.Size(222, 20)
        Me.txtHformula.TabIndex = 391
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(105, 302)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(491, 22)
        Me.TextBox2.TabIndex = 393
        Me.TextBox2.Text = "CIRCULAR CURVE WITHOUT TRANSITION ( THREE POINT LINING ) "
        '
        'SaveFileDialog2
        '
        '
        'CwoTr3Pt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1228, 712)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.txtHformula)
        Me.Controls.Add(Me.txtHanswer)
        Me.Controls.Add(Me.cbChodSel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.PictureBox2)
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
        Me.Controls.Add(Me.Button1)
        Me.Name = "CwoTr3Pt"
        Me.Text = "CIRCULAR CURVE WITHOUT TRANSITION ( THREE POINT LINING ) "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnColChng2 As Button
    Friend WithEvents btnColChng As Button
    Friend WithEvents txtSelad As TextBox
    Friend WithEvents txtSelac As TextBox
    Friend WithEvents txtSelab As TextBox
    Friend WithEvents txtUniac As TextBox
    Friend WithEvents txtDuoac As TextBox
    Friend WithEvents txtCsmac As TextBox
    Friend WithEvents txtUniad As TextBox
    Friend WithEvents txtDuoad As TextBox
    Friend WithEvents txtCsmad As TextBox
    Friend WithEvents txtUniab As TextBox
    Friend WithEvents txtDuoab As TextBox
    Friend WithEvents txtCsmab As TextBox
    Friend WithEvents txtNewad As TextBox
    Friend WithEvents txtNewac As TextBox
    Friend WithEvents txtNewab As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents btnExlFile As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents cbtxtVdist As ComboBox
    Friend WithEvents btnTxt1 As Button
    Friend WithEvents txtSelmc As TextBox
    Friend WithEvents txtSelbc As TextBox
    Friend WithEvents txtSelcd As TextBox
    Friend WithEvents txtSelbd As TextBox
    Friend WithEvents txtUnicd As TextBox
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents txtDuocd As TextBox
    Friend WithEvents txtCsmcd As TextBox
    Friend WithEvents txtUnibc As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtDuobc As TextBox
    Friend WithEvents txtCsmbc As TextBox
    Friend WithEvents txtUnibd As TextBox
    Friend WithEvents txtDuobd As TextBox
    Friend WithEvents txtCsmbd As TextBox
    Friend WithEvents lblUni As Label
    Friend WithEvents lblDuo As Label
    Friend WithEvents lblNewmc As Label
    Friend WithEvents btnAddVal As Button
    Friend WithEvents txtNewbd As TextBox
    Friend WithEvents txtNewcd As TextBox
    Friend WithEvents txtNewbc As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtRadias As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cbTes1 As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cbChodSel As ComboBox
    Friend WithEvents txtHanswer As TextBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents txtHformula As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents SaveFileDialog2 As SaveFileDialog
End Class
