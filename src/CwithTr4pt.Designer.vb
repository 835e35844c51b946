<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CwithTr4pt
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.txtVRatio = New System.Windows.Forms.TextBox()
        Me.txtRadias = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTes1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnColChng = New System.Windows.Forms.Button()
        Me.btnColChng2 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtTran1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTran2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtVm1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtVm2 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtSelad
        '
        Me.txtSelad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelad.ForeColor = System.Drawing.Color.Black
        Me.txtSelad.Location = New System.Drawing.Point(373, 176)
        Me.txtSelad.Name = "txtSelad"
        Me.txtSelad.ReadOnly = True
        Me.txtSelad.Size = New System.Drawing.Size(57, 20)
        Me.txtSelad.TabIndex = 242
        Me.txtSelad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelac
        '
        Me.txtSelac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelac.ForeColor = System.Drawing.Color.Black
        Me.txtSelac.Location = New System.Drawing.Point(446, 176)
        Me.txtSelac.Name = "txtSelac"
        Me.txtSelac.ReadOnly = True
        Me.txtSelac.Size = New System.Drawing.Size(57, 20)
        Me.txtSelac.TabIndex = 241
        Me.txtSelac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelab
        '
        Me.txtSelab.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelab.ForeColor = System.Drawing.Color.Black
        Me.txtSelab.Location = New System.Drawing.Point(142, 176)
        Me.txtSelab.Name = "txtSelab"
        Me.txtSelab.ReadOnly = True
        Me.txtSelab.Size = New System.Drawing.Size(57, 20)
        Me.txtSelab.TabIndex = 240
        Me.txtSelab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniac
        '
        Me.txtUniac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniac.Enabled = False
        Me.txtUniac.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniac.ForeColor = System.Drawing.Color.Black
        Me.txtUniac.Location = New System.Drawing.Point(446, 144)
        Me.txtUniac.Name = "txtUniac"
        Me.txtUniac.ReadOnly = True
        Me.txtUniac.Size = New System.Drawing.Size(57, 22)
        Me.txtUniac.TabIndex = 239
        Me.txtUniac.Text = "9.78"
        Me.txtUniac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoac
        '
        Me.txtDuoac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoac.Enabled = False
        Me.txtDuoac.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoac.ForeColor = System.Drawing.Color.Black
        Me.txtDuoac.Location = New System.Drawing.Point(446, 116)
        Me.txtDuoac.Name = "txtDuoac"
        Me.txtDuoac.ReadOnly = True
        Me.txtDuoac.Size = New System.Drawing.Size(57, 22)
        Me.txtDuoac.TabIndex = 238
        Me.txtDuoac.Text = "10.30"
        Me.txtDuoac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmac
        '
        Me.txtCsmac.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmac.Enabled = False
        Me.txtCsmac.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmac.ForeColor = System.Drawing.Color.Black
        Me.txtCsmac.Location = New System.Drawing.Point(446, 87)
        Me.txtCsmac.Name = "txtCsmac"
        Me.txtCsmac.ReadOnly = True
        Me.txtCsmac.Size = New System.Drawing.Size(57, 22)
        Me.txtCsmac.TabIndex = 237
        Me.txtCsmac.Text = "11.05"
        Me.txtCsmac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniad
        '
        Me.txtUniad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniad.Enabled = False
        Me.txtUniad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniad.ForeColor = System.Drawing.Color.Black
        Me.txtUniad.Location = New System.Drawing.Point(373, 144)
        Me.txtUniad.Name = "txtUniad"
        Me.txtUniad.ReadOnly = True
        Me.txtUniad.Size = New System.Drawing.Size(57, 22)
        Me.txtUniad.TabIndex = 236
        Me.txtUniad.Text = "22.60"
        Me.txtUniad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoad
        '
        Me.txtDuoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoad.Enabled = False
        Me.txtDuoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoad.ForeColor = System.Drawing.Color.Black
        Me.txtDuoad.Location = New System.Drawing.Point(373, 116)
        Me.txtDuoad.Name = "txtDuoad"
        Me.txtDuoad.ReadOnly = True
        Me.txtDuoad.Size = New System.Drawing.Size(57, 22)
        Me.txtDuoad.TabIndex = 235
        Me.txtDuoad.Text = "19.65"
        Me.txtDuoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmad
        '
        Me.txtCsmad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmad.Enabled = False
        Me.txtCsmad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmad.ForeColor = System.Drawing.Color.Black
        Me.txtCsmad.Location = New System.Drawing.Point(373, 87)
        Me.txtCsmad.Name = "txtCsmad"
        Me.txtCsmad.ReadOnly = True
        Me.txtCsmad.Size = New System.Drawing.Size(57, 22)
        Me.txtCsmad.TabIndex = 234
        Me.txtCsmad.Text = "22.25"
        Me.txtCsmad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUniab
        '
        Me.txtUniab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUniab.Enabled = False
        Me.txtUniab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniab.ForeColor = System.Drawing.Color.Black
        Me.txtUniab.Location = New System.Drawing.Point(142, 144)
        Me.txtUniab.Name = "txtUniab"
        Me.txtUniab.ReadOnly = True
        Me.txtUniab.Size = New System.Drawing.Size(57, 22)
        Me.txtUniab.TabIndex = 233
        Me.txtUniab.Text = "4.20"
        Me.txtUniab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuoab
        '
        Me.txtDuoab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuoab.Enabled = False
        Me.txtDuoab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuoab.ForeColor = System.Drawing.Color.Black
        Me.txtDuoab.Location = New System.Drawing.Point(142, 116)
        Me.txtDuoab.Name = "txtDuoab"
        Me.txtDuoab.ReadOnly = True
        Me.txtDuoab.Size = New System.Drawing.Size(57, 22)
        Me.txtDuoab.TabIndex = 232
        Me.txtDuoab.Text = "5.00"
        Me.txtDuoab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmab
        '
        Me.txtCsmab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmab.Enabled = False
        Me.txtCsmab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmab.ForeColor = System.Drawing.Color.Black
        Me.txtCsmab.Location = New System.Drawing.Point(142, 87)
        Me.txtCsmab.Name = "txtCsmab"
        Me.txtCsmab.ReadOnly = True
        Me.txtCsmab.Size = New System.Drawing.Size(57, 22)
        Me.txtCsmab.TabIndex = 231
        Me.txtCsmab.Text = "5.00"
        Me.txtCsmab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewad
        '
        Me.txtNewad.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewad.Enabled = False
        Me.txtNewad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewad.ForeColor = System.Drawing.Color.Black
        Me.txtNewad.Location = New System.Drawing.Point(373, 57)
        Me.txtNewad.Name = "txtNewad"
        Me.txtNewad.ReadOnly = True
        Me.txtNewad.Size = New System.Drawing.Size(57, 22)
        Me.txtNewad.TabIndex = 230
        Me.txtNewad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewac
        '
        Me.txtNewac.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewac.Enabled = False
        Me.txtNewac.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewac.ForeColor = System.Drawing.Color.Black
        Me.txtNewac.Location = New System.Drawing.Point(446, 57)
        Me.txtNewac.Name = "txtNewac"
        Me.txtNewac.Size = New System.Drawing.Size(57, 22)
        Me.txtNewac.TabIndex = 226
        Me.txtNewac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewab
        '
        Me.txtNewab.BackColor = System.Drawing.Color.Aqua
        Me.txtNewab.Location = New System.Drawing.Point(142, 57)
        Me.txtNewab.Multiline = True
        Me.txtNewab.Name = "txtNewab"
        Me.txtNewab.Size = New System.Drawing.Size(57, 20)
        Me.txtNewab.TabIndex = 225
        Me.txtNewab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(533, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 229
        Me.Label14.Text = "BD(M)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(461, 31)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 228
        Me.Label15.Text = "AC(M)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(390, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 227
        Me.Label16.Text = "AD(M)"
        '
        'btnExlFile
        '
        Me.btnExlFile.BackColor = System.Drawing.Color.Green
        Me.btnExlFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExlFile.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExlFile.Location = New System.Drawing.Point(430, 258)
        Me.btnExlFile.Name = "btnExlFile"
        Me.btnExlFile.Size = New System.Drawing.Size(148, 52)
        Me.btnExlFile.TabIndex = 224
        Me.btnExlFile.Text = "Create Excel File"
        Me.btnExlFile.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox1.Location = New System.Drawing.Point(986, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(251, 678)
        Me.TextBox1.TabIndex = 223
        '
        'cbtxtVdist
        '
        Me.cbtxtVdist.BackColor = System.Drawing.Color.Aqua
        Me.cbtxtVdist.DropDownHeight = 100
        Me.cbtxtVdist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtxtVdist.FormattingEnabled = True
        Me.cbtxtVdist.IntegralHeight = False
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00", "5.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(842, 101)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(122, 21)
        Me.cbtxtVdist.TabIndex = 195
        '
        'btnTxt1
        '
        Me.btnTxt1.BackColor = System.Drawing.Color.Green
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTxt1.Location = New System.Drawing.Point(430, 202)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(148, 50)
        Me.btnTxt1.TabIndex = 197
        Me.btnTxt1.Text = "Save Text File as "
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.ForeColor = System.Drawing.Color.Black
        Me.txtSelmc.Location = New System.Drawing.Point(38, 176)
        Me.txtSelmc.Multiline = True
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.ReadOnly = True
        Me.txtSelmc.Size = New System.Drawing.Size(98, 20)
        Me.txtSelmc.TabIndex = 220
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.ForeColor = System.Drawing.Color.Black
        Me.txtSelbc.Location = New System.Drawing.Point(212, 176)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.ReadOnly = True
        Me.txtSelbc.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbc.TabIndex = 219
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.ForeColor = System.Drawing.Color.Black
        Me.txtSelcd.Location = New System.Drawing.Point(291, 176)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.ReadOnly = True
        Me.txtSelcd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelcd.TabIndex = 218
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.ForeColor = System.Drawing.Color.Black
        Me.txtSelbd.Location = New System.Drawing.Point(521, 176)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.ReadOnly = True
        Me.txtSelbd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbd.TabIndex = 217
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnicd.ForeColor = System.Drawing.Color.Black
        Me.txtUnicd.Location = New System.Drawing.Point(291, 144)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.ReadOnly = True
        Me.txtUnicd.Size = New System.Drawing.Size(57, 22)
        Me.txtUnicd.TabIndex = 216
        Me.txtUnicd.Text = "12.82"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuocd.ForeColor = System.Drawing.Color.Black
        Me.txtDuocd.Location = New System.Drawing.Point(291, 116)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.ReadOnly = True
        Me.txtDuocd.Size = New System.Drawing.Size(57, 22)
        Me.txtDuocd.TabIndex = 215
        Me.txtDuocd.Text = "9.35"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmcd.ForeColor = System.Drawing.Color.Black
        Me.txtCsmcd.Location = New System.Drawing.Point(291, 87)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.ReadOnly = True
        Me.txtCsmcd.Size = New System.Drawing.Size(57, 22)
        Me.txtCsmcd.TabIndex = 214
        Me.txtCsmcd.Text = "11.20"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibc.ForeColor = System.Drawing.Color.Black
        Me.txtUnibc.Location = New System.Drawing.Point(212, 144)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.ReadOnly = True
        Me.txtUnibc.Size = New System.Drawing.Size(57, 22)
        Me.txtUnibc.TabIndex = 213
        Me.txtUnibc.Text = "5.58"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobc.ForeColor = System.Drawing.Color.Black
        Me.txtDuobc.Location = New System.Drawing.Point(212, 116)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.ReadOnly = True
        Me.txtDuobc.Size = New System.Drawing.Size(57, 22)
        Me.txtDuobc.TabIndex = 212
        Me.txtDuobc.Text = "5.30"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbc.ForeColor = System.Drawing.Color.Black
        Me.txtCsmbc.Location = New System.Drawing.Point(212, 87)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.ReadOnly = True
        Me.txtCsmbc.Size = New System.Drawing.Size(57, 22)
        Me.txtCsmbc.TabIndex = 211
        Me.txtCsmbc.Text = "6.05"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnibd.ForeColor = System.Drawing.Color.Black
        Me.txtUnibd.Location = New System.Drawing.Point(521, 144)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.ReadOnly = True
        Me.txtUnibd.Size = New System.Drawing.Size(57, 22)
        Me.txtUnibd.TabIndex = 210
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuobd.ForeColor = System.Drawing.Color.Black
        Me.txtDuobd.Location = New System.Drawing.Point(521, 116)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.ReadOnly = True
        Me.txtDuobd.Size = New System.Drawing.Size(57, 22)
        Me.txtDuobd.TabIndex = 209
        Me.txtDuobd.Text = "14.65"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCsmbd.ForeColor = System.Drawing.Color.Black
        Me.txtCsmbd.Location = New System.Drawing.Point(521, 87)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.ReadOnly = True
        Me.txtCsmbd.Size = New System.Drawing.Size(57, 22)
        Me.txtCsmbd.TabIndex = 208
        Me.txtCsmbd.Text = "17.25"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUni
        '
        Me.lblUni.AutoSize = True
        Me.lblUni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUni.Location = New System.Drawing.Point(38, 151)
        Me.lblUni.Name = "lblUni"
        Me.lblUni.Size = New System.Drawing.Size(55, 13)
        Me.lblUni.TabIndex = 207
        Me.lblUni.Text = "UNIMAT"
        '
        'lblDuo
        '
        Me.lblDuo.AutoSize = True
        Me.lblDuo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuo.Location = New System.Drawing.Point(38, 123)
        Me.lblDuo.Name = "lblDuo"
        Me.lblDuo.Size = New System.Drawing.Size(72, 13)
        Me.lblDuo.TabIndex = 206
        Me.lblDuo.Text = "DUOMATIC"
        '
        'lblNewmc
        '
        Me.lblNewmc.AutoSize = True
        Me.lblNewmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewmc.Location = New System.Drawing.Point(38, 61)
        Me.lblNewmc.Name = "lblNewmc"
        Me.lblNewmc.Size = New System.Drawing.Size(96, 13)
        Me.lblNewmc.TabIndex = 205
        Me.lblNewmc.Text = "NEW MACHINE"
        '
        'btnAddVal
        '
        Me.btnAddVal.BackColor = System.Drawing.Color.Green
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.Control
        Me.btnAddVal.Location = New System.Drawing.Point(610, 210)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(354, 100)
        Me.btnAddVal.TabIndex = 196
        Me.btnAddVal.Text = "CLICK HERE TO CALCULATE"
        Me.btnAddVal.UseVisualStyleBackColor = False
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.Chartreuse
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewbd.ForeColor = System.Drawing.Color.Black
        Me.txtNewbd.Location = New System.Drawing.Point(521, 57)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.ReadOnly = True
        Me.txtNewbd.Size = New System.Drawing.Size(57, 22)
        Me.txtNewbd.TabIndex = 204
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.Aqua
        Me.txtNewcd.Location = New System.Drawing.Point(291, 57)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewcd.TabIndex = 189
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.Aqua
        Me.txtNewbc.Location = New System.Drawing.Point(212, 57)
        Me.txtNewbc.Multiline = True
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbc.TabIndex = 187
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(302, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 203
        Me.Label13.Text = "CD(M)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(227, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 202
        Me.Label12.Text = "BC(M)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(156, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 201
        Me.Label11.Text = "AB(M)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(38, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 200
        Me.Label10.Text = "CSM"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(38, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 199
        Me.Label9.Text = "M/c Type/Chord"
        '
        'txtVRatio
        '
        Me.txtVRatio.BackColor = System.Drawing.Color.Chartreuse
        Me.txtVRatio.Enabled = False
        Me.txtVRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVRatio.Location = New System.Drawing.Point(142, 210)
        Me.txtVRatio.Name = "txtVRatio"
        Me.txtVRatio.ReadOnly = True
        Me.txtVRatio.Size = New System.Drawing.Size(126, 20)
        Me.txtVRatio.TabIndex = 198
        Me.txtVRatio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRadias
        '
        Me.txtRadias.BackColor = System.Drawing.Color.Aqua
        Me.txtRadias.Location = New System.Drawing.Point(842, 64)
        Me.txtRadias.Name = "txtRadias"
        Me.txtRadias.Size = New System.Drawing.Size(122, 20)
        Me.txtRadias.TabIndex = 192
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 213)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 194
        Me.Label7.Text = "VERSINE RATIO"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(607, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(234, 13)
        Me.Label8.TabIndex = 193
        Me.Label8.Text = "Calculate Versine V at every(0.6 - 2.0M)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(607, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 191
        Me.Label2.Text = "Enter Radius (R ) in M"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(607, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 188
        Me.Label1.Text = "Enter Machine Type"
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.Aqua
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(842, 28)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(122, 21)
        Me.cbTes1.TabIndex = 190
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Green
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(42, 250)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(226, 60)
        Me.Button1.TabIndex = 186
        Me.Button1.Text = "Back to Main Form"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.Color.Green
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng.Location = New System.Drawing.Point(276, 203)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(148, 50)
        Me.btnColChng.TabIndex = 243
        Me.btnColChng.Text = "Change Background Color"
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'btnColChng2
        '
        Me.btnColChng2.BackColor = System.Drawing.Color.Green
        Me.btnColChng2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng2.ForeColor = System.Drawing.SystemColors.Control
        Me.btnColChng2.Location = New System.Drawing.Point(276, 260)
        Me.btnColChng2.Name = "btnColChng2"
        Me.btnColChng2.Size = New System.Drawing.Size(148, 50)
        Me.btnColChng2.TabIndex = 244
        Me.btnColChng2.Text = "Change Font Color"
        Me.btnColChng2.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(290, 324)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(396, 22)
        Me.TextBox2.TabIndex = 245
        Me.TextBox2.Text = "CURVE WITH TRANSITION ( FOUR POINT LINING )"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(607, 141)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(194, 13)
        Me.Label17.TabIndex = 246
        Me.Label17.Text = "Enter Transition Length (L1) in M"
        '
        'txtTran1
        '
        Me.txtTran1.BackColor = System.Drawing.Color.Aqua
        Me.txtTran1.Location = New System.Drawing.Point(842, 137)
        Me.txtTran1.Name = "txtTran1"
        Me.txtTran1.Size = New System.Drawing.Size(122, 20)
        Me.txtTran1.TabIndex = 247
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(607, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 13)
        Me.Label4.TabIndex = 248
        Me.Label4.Text = "Enter Transition Length (L2) in M"
        '
        'txtTran2
        '
        Me.txtTran2.BackColor = System.Drawing.Color.Aqua
        Me.txtTran2.Location = New System.Drawing.Point(842, 173)
        Me.txtTran2.Name = "txtTran2"
        Me.txtTran2.Size = New System.Drawing.Size(122, 20)
        Me.txtTran2.TabIndex = 249
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(38, 363)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 13)
        Me.Label20.TabIndex = 250
        Me.Label20.Text = "Vm1 in mm"
        '
        'txtVm1
        '
        Me.txtVm1.BackColor = System.Drawing.Color.Chartreuse
        Me.txtVm1.Enabled = False
        Me.txtVm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVm1.ForeColor = System.Drawing.Color.Black
        Me.txtVm1.Location = New System.Drawing.Point(142, 360)
        Me.txtVm1.Name = "txtVm1"
        Me.txtVm1.ReadOnly = True
        Me.txtVm1.Size = New System.Drawing.Size(126, 20)
        Me.txtVm1.TabIndex = 251
        Me.txtVm1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(38, 393)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 13)
        Me.Label21.TabIndex = 252
        Me.Label21.Text = "Vm2 in mm"
        '
        'txtVm2
        '
        Me.txtVm2.BackColor = System.Drawing.Color.Chartreuse
        Me.txtVm2.Enabled = False
        Me.txtVm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVm2.ForeColor = System.Drawing.Color.Black
        Me.txtVm2.Location = New System.Drawing.Point(142, 390)
        Me.txtVm2.Name = "txtVm2"
        Me.txtVm2.ReadOnly = True
        Me.txtVm2.Size = New System.Drawing.Size(126, 20)
        Me.txtVm2.TabIndex = 253
        Me.txtVm2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CwithTr4pt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(1237, 678)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtTran1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTran2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtVm1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtVm2)
        Me.Controls.Add(Me.TextBox2)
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
        Me.Controls.Add(Me.txtVRatio)
        Me.Controls.Add(Me.txtRadias)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbTes1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "CwithTr4pt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CURVE WITH TRANSITION ( FOUR POINT LINING )"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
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
    Friend WithEvents txtDuocd As TextBox
    Friend WithEvents txtCsmcd As TextBox
    Friend WithEvents txtUnibc As TextBox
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
    Friend WithEvents txtVRatio As TextBox
    Friend WithEvents txtRadias As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cbTes1 As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents btnColChng As Button
    Friend WithEvents btnColChng2 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents SaveFileDialog2 As SaveFileDialog
    Friend WithEvents Label17 As Label
    Friend WithEvents txtTran1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtTran2 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtVm1 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtVm2 As TextBox
End Class
