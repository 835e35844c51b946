<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form21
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form21))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.cbTes1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRadias = New System.Windows.Forms.TextBox()
        Me.txtTran1 = New System.Windows.Forms.TextBox()
        Me.txtTran2 = New System.Windows.Forms.TextBox()
        Me.txtHanswer = New System.Windows.Forms.TextBox()
        Me.txtHv1 = New System.Windows.Forms.TextBox()
        Me.txtHv2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNewbc = New System.Windows.Forms.TextBox()
        Me.txtNewcd = New System.Windows.Forms.TextBox()
        Me.txtNewbd = New System.Windows.Forms.TextBox()
        Me.btnAddVal = New System.Windows.Forms.Button()
        Me.lblNewmc = New System.Windows.Forms.Label()
        Me.lblDuo = New System.Windows.Forms.Label()
        Me.lblUni = New System.Windows.Forms.Label()
        Me.txtCsmbd = New System.Windows.Forms.TextBox()
        Me.txtDuobd = New System.Windows.Forms.TextBox()
        Me.txtUnibd = New System.Windows.Forms.TextBox()
        Me.txtUnibc = New System.Windows.Forms.TextBox()
        Me.txtDuobc = New System.Windows.Forms.TextBox()
        Me.txtCsmbc = New System.Windows.Forms.TextBox()
        Me.txtUnicd = New System.Windows.Forms.TextBox()
        Me.txtDuocd = New System.Windows.Forms.TextBox()
        Me.txtCsmcd = New System.Windows.Forms.TextBox()
        Me.txtSelbd = New System.Windows.Forms.TextBox()
        Me.txtSelcd = New System.Windows.Forms.TextBox()
        Me.txtSelbc = New System.Windows.Forms.TextBox()
        Me.txtSelmc = New System.Windows.Forms.TextBox()
        Me.txtKval1 = New System.Windows.Forms.TextBox()
        Me.txtKval2 = New System.Windows.Forms.TextBox()
        Me.lblK1 = New System.Windows.Forms.Label()
        Me.lblK2 = New System.Windows.Forms.Label()
        Me.btnTxt1 = New System.Windows.Forms.Button()
        Me.cbtxtVdist = New System.Windows.Forms.ComboBox()
        Me.BtnBack6 = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnDummy = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnColChng = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.Aqua
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(571, 12)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(121, 21)
        Me.cbTes1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(336, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enter Machine Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(336, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Enter Radius (R ) in M"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(336, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Enter Transition Length (L1) in M"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(336, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Enter Transition Length (L2) in M"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(109, 233)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Hv2 = H/L2 in mm/M"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(109, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Hv1 = H/L1 in mm/M"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 260)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(189, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "H = ((BC*CD)/(2*R))*1000 in mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(336, 160)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(234, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Calculate Versine V at every(0.6 - 2.0M)"
        '
        'txtRadias
        '
        Me.txtRadias.BackColor = System.Drawing.Color.Aqua
        Me.txtRadias.Location = New System.Drawing.Point(571, 45)
        Me.txtRadias.Name = "txtRadias"
        Me.txtRadias.Size = New System.Drawing.Size(122, 20)
        Me.txtRadias.TabIndex = 4
        '
        'txtTran1
        '
        Me.txtTran1.BackColor = System.Drawing.Color.Aqua
        Me.txtTran1.Location = New System.Drawing.Point(571, 87)
        Me.txtTran1.Name = "txtTran1"
        Me.txtTran1.Size = New System.Drawing.Size(122, 20)
        Me.txtTran1.TabIndex = 5
        '
        'txtTran2
        '
        Me.txtTran2.BackColor = System.Drawing.Color.Aqua
        Me.txtTran2.Location = New System.Drawing.Point(571, 123)
        Me.txtTran2.Name = "txtTran2"
        Me.txtTran2.Size = New System.Drawing.Size(122, 20)
        Me.txtTran2.TabIndex = 6
        '
        'txtHanswer
        '
        Me.txtHanswer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHanswer.Enabled = False
        Me.txtHanswer.Location = New System.Drawing.Point(235, 257)
        Me.txtHanswer.Name = "txtHanswer"
        Me.txtHanswer.ReadOnly = True
        Me.txtHanswer.Size = New System.Drawing.Size(94, 20)
        Me.txtHanswer.TabIndex = 14
        Me.txtHanswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHv1
        '
        Me.txtHv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHv1.Enabled = False
        Me.txtHv1.Location = New System.Drawing.Point(235, 200)
        Me.txtHv1.Name = "txtHv1"
        Me.txtHv1.ReadOnly = True
        Me.txtHv1.Size = New System.Drawing.Size(94, 20)
        Me.txtHv1.TabIndex = 15
        Me.txtHv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHv2
        '
        Me.txtHv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHv2.Enabled = False
        Me.txtHv2.Location = New System.Drawing.Point(235, 228)
        Me.txtHv2.Name = "txtHv2"
        Me.txtHv2.ReadOnly = True
        Me.txtHv2.Size = New System.Drawing.Size(94, 20)
        Me.txtHv2.TabIndex = 16
        Me.txtHv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "M/c Type/Chord"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "CSM"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(124, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "BC(M)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(194, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "CD(M)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(279, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "BD(M)"
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.Aqua
        Me.txtNewbc.Location = New System.Drawing.Point(113, 45)
        Me.txtNewbc.Multiline = True
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbc.TabIndex = 1
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.Aqua
        Me.txtNewcd.Location = New System.Drawing.Point(186, 45)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewcd.TabIndex = 2
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Location = New System.Drawing.Point(271, 45)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.ReadOnly = True
        Me.txtNewbd.Size = New System.Drawing.Size(57, 20)
        Me.txtNewbd.TabIndex = 24
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnAddVal
        '
        Me.btnAddVal.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.Control
        Me.btnAddVal.Location = New System.Drawing.Point(339, 191)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(354, 82)
        Me.btnAddVal.TabIndex = 8
        Me.btnAddVal.Text = "CLICK HERE TO CALCULATE"
        Me.btnAddVal.UseVisualStyleBackColor = False
        '
        'lblNewmc
        '
        Me.lblNewmc.AutoSize = True
        Me.lblNewmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewmc.Location = New System.Drawing.Point(12, 45)
        Me.lblNewmc.Name = "lblNewmc"
        Me.lblNewmc.Size = New System.Drawing.Size(96, 13)
        Me.lblNewmc.TabIndex = 27
        Me.lblNewmc.Text = "NEW MACHINE"
        '
        'lblDuo
        '
        Me.lblDuo.AutoSize = True
        Me.lblDuo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuo.Location = New System.Drawing.Point(12, 107)
        Me.lblDuo.Name = "lblDuo"
        Me.lblDuo.Size = New System.Drawing.Size(72, 13)
        Me.lblDuo.TabIndex = 28
        Me.lblDuo.Text = "DUOMATIC"
        '
        'lblUni
        '
        Me.lblUni.AutoSize = True
        Me.lblUni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUni.Location = New System.Drawing.Point(12, 135)
        Me.lblUni.Name = "lblUni"
        Me.lblUni.Size = New System.Drawing.Size(55, 13)
        Me.lblUni.TabIndex = 29
        Me.lblUni.Text = "UNIMAT"
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Location = New System.Drawing.Point(271, 71)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.ReadOnly = True
        Me.txtCsmbd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbd.TabIndex = 30
        Me.txtCsmbd.Text = "14.75"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Location = New System.Drawing.Point(271, 100)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.ReadOnly = True
        Me.txtDuobd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobd.TabIndex = 31
        Me.txtDuobd.Text = "14.92"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Location = New System.Drawing.Point(271, 130)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.ReadOnly = True
        Me.txtUnibd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibd.TabIndex = 32
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Location = New System.Drawing.Point(113, 130)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.ReadOnly = True
        Me.txtUnibc.Size = New System.Drawing.Size(57, 20)
        Me.txtUnibc.TabIndex = 35
        Me.txtUnibc.Text = "5.69"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Location = New System.Drawing.Point(113, 100)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.ReadOnly = True
        Me.txtDuobc.Size = New System.Drawing.Size(57, 20)
        Me.txtDuobc.TabIndex = 34
        Me.txtDuobc.Text = "5.12"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Location = New System.Drawing.Point(113, 71)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.ReadOnly = True
        Me.txtCsmbc.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmbc.TabIndex = 33
        Me.txtCsmbc.Text = "3.78"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Location = New System.Drawing.Point(186, 130)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.ReadOnly = True
        Me.txtUnicd.Size = New System.Drawing.Size(57, 20)
        Me.txtUnicd.TabIndex = 38
        Me.txtUnicd.Text = "12.71"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Location = New System.Drawing.Point(186, 100)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.ReadOnly = True
        Me.txtDuocd.Size = New System.Drawing.Size(57, 20)
        Me.txtDuocd.TabIndex = 37
        Me.txtDuocd.Text = "9.80"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Location = New System.Drawing.Point(186, 71)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.ReadOnly = True
        Me.txtCsmcd.Size = New System.Drawing.Size(57, 20)
        Me.txtCsmcd.TabIndex = 36
        Me.txtCsmcd.Text = "10.97"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.ForeColor = System.Drawing.Color.Black
        Me.txtSelbd.Location = New System.Drawing.Point(271, 160)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.ReadOnly = True
        Me.txtSelbd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbd.TabIndex = 39
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.ForeColor = System.Drawing.Color.Black
        Me.txtSelcd.Location = New System.Drawing.Point(186, 160)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.ReadOnly = True
        Me.txtSelcd.Size = New System.Drawing.Size(57, 20)
        Me.txtSelcd.TabIndex = 40
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.ForeColor = System.Drawing.Color.Black
        Me.txtSelbc.Location = New System.Drawing.Point(113, 160)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.ReadOnly = True
        Me.txtSelbc.Size = New System.Drawing.Size(57, 20)
        Me.txtSelbc.TabIndex = 41
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.ForeColor = System.Drawing.Color.Black
        Me.txtSelmc.Location = New System.Drawing.Point(12, 160)
        Me.txtSelmc.Multiline = True
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.ReadOnly = True
        Me.txtSelmc.Size = New System.Drawing.Size(98, 20)
        Me.txtSelmc.TabIndex = 42
        '
        'txtKval1
        '
        Me.txtKval1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval1.Enabled = False
        Me.txtKval1.Location = New System.Drawing.Point(37, 201)
        Me.txtKval1.Name = "txtKval1"
        Me.txtKval1.ReadOnly = True
        Me.txtKval1.Size = New System.Drawing.Size(67, 20)
        Me.txtKval1.TabIndex = 43
        Me.txtKval1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKval2
        '
        Me.txtKval2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKval2.Enabled = False
        Me.txtKval2.Location = New System.Drawing.Point(37, 231)
        Me.txtKval2.Name = "txtKval2"
        Me.txtKval2.ReadOnly = True
        Me.txtKval2.Size = New System.Drawing.Size(67, 20)
        Me.txtKval2.TabIndex = 44
        Me.txtKval2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblK1
        '
        Me.lblK1.AutoSize = True
        Me.lblK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK1.Location = New System.Drawing.Point(12, 205)
        Me.lblK1.Name = "lblK1"
        Me.lblK1.Size = New System.Drawing.Size(22, 13)
        Me.lblK1.TabIndex = 45
        Me.lblK1.Text = "K1"
        '
        'lblK2
        '
        Me.lblK2.AutoSize = True
        Me.lblK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK2.Location = New System.Drawing.Point(12, 234)
        Me.lblK2.Name = "lblK2"
        Me.lblK2.Size = New System.Drawing.Size(22, 13)
        Me.lblK2.TabIndex = 46
        Me.lblK2.Text = "K2"
        '
        'btnTxt1
        '
        Me.btnTxt1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnTxt1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTxt1.Location = New System.Drawing.Point(543, 284)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(150, 33)
        Me.btnTxt1.TabIndex = 10
        Me.btnTxt1.Text = "Save Text File as"
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'cbtxtVdist
        '
        Me.cbtxtVdist.BackColor = System.Drawing.Color.Aqua
        Me.cbtxtVdist.DropDownHeight = 100
        Me.cbtxtVdist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtxtVdist.FormattingEnabled = True
        Me.cbtxtVdist.IntegralHeight = False
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(571, 156)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(122, 21)
        Me.cbtxtVdist.TabIndex = 7
        '
        'BtnBack6
        '
        Me.BtnBack6.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.BtnBack6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack6.ForeColor = System.Drawing.Color.Yellow
        Me.BtnBack6.Image = CType(resources.GetObject("BtnBack6.Image"), System.Drawing.Image)
        Me.BtnBack6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack6.Location = New System.Drawing.Point(12, 284)
        Me.BtnBack6.Name = "BtnBack6"
        Me.BtnBack6.Size = New System.Drawing.Size(196, 33)
        Me.BtnBack6.TabIndex = 47
        Me.BtnBack6.Text = "Back to Main Form"
        Me.BtnBack6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBack6.UseVisualStyleBackColor = False
        '
        'Chart1
        '
        Me.Chart1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Chart1.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderSkin.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.Minimum = 0R
        ChartArea1.AxisX.Title = "Distance from ST"
        ChartArea1.AxisY.Title = "Versine"
        ChartArea1.BackColor = System.Drawing.Color.Black
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(714, 12)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 3
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Name = "Versine"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(364, 302)
        Me.Chart1.TabIndex = 49
        Me.Chart1.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.ForeColor = System.Drawing.Color.DarkRed
        Title1.Name = "Title1"
        Title1.Text = "Region X, P, Y "
        Me.Chart1.Titles.Add(Title1)
        '
        'Chart2
        '
        Me.Chart2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Chart2.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart2.BorderlineColor = System.Drawing.Color.Black
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.Minimum = 0R
        ChartArea2.AxisX.Title = "Distance from CT"
        ChartArea2.AxisY.Title = "Versine"
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Location = New System.Drawing.Point(714, 351)
        Me.Chart2.Name = "Chart2"
        Series2.BorderWidth = 3
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Color = System.Drawing.Color.Yellow
        Series2.Name = "Versine"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Size = New System.Drawing.Size(364, 302)
        Me.Chart2.TabIndex = 50
        Me.Chart2.Text = "Chart2"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.ForeColor = System.Drawing.Color.DarkRed
        Title2.Name = "Title1"
        Title2.Text = "Region Z, R, W"
        Me.Chart2.Titles.Add(Title2)
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 333)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(681, 320)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(1095, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(251, 638)
        Me.TextBox1.TabIndex = 53
        '
        'btnDummy
        '
        Me.btnDummy.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnDummy.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDummy.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDummy.Location = New System.Drawing.Point(392, 284)
        Me.btnDummy.Name = "btnDummy"
        Me.btnDummy.Size = New System.Drawing.Size(147, 33)
        Me.btnDummy.TabIndex = 54
        Me.btnDummy.Text = "Create Excel File"
        Me.btnDummy.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnColChng.Location = New System.Drawing.Point(215, 284)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(169, 33)
        Me.btnColChng.TabIndex = 55
        Me.btnColChng.Text = "Change Back Color "
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        '
        'Form21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1354, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnColChng)
        Me.Controls.Add(Me.btnDummy)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.BtnBack6)
        Me.Controls.Add(Me.cbtxtVdist)
        Me.Controls.Add(Me.btnTxt1)
        Me.Controls.Add(Me.lblK2)
        Me.Controls.Add(Me.lblK1)
        Me.Controls.Add(Me.txtKval2)
        Me.Controls.Add(Me.txtKval1)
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
        Me.Controls.Add(Me.txtHv2)
        Me.Controls.Add(Me.txtHv1)
        Me.Controls.Add(Me.txtHanswer)
        Me.Controls.Add(Me.txtTran2)
        Me.Controls.Add(Me.txtTran1)
        Me.Controls.Add(Me.txtRadias)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbTes1)
        Me.MaximizeBox = False
        Me.Name = "Form21"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "THREE POINT LINING ( CIRCULAR CURVE WITH TRANSITION )"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cbTes1 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtRadias As TextBox
    Friend WithEvents txtTran1 As TextBox
    Friend WithEvents txtTran2 As TextBox
    Friend WithEvents txtHanswer As TextBox
    Friend WithEvents txtHv1 As TextBox
    Friend WithEvents txtHv2 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txtNewbc As TextBox
    Friend WithEvents txtNewcd As TextBox
    Friend WithEvents txtNewbd As TextBox
    Friend WithEvents btnAddVal As Button
    Friend WithEvents lblNewmc As Label
    Friend WithEvents lblDuo As Label
    Friend WithEvents lblUni As Label
    Friend WithEvents txtCsmbd As TextBox
    Friend WithEvents txtDuobd As TextBox
    Friend WithEvents txtUnibd As TextBox
    Friend WithEvents txtUnibc As TextBox
    Friend WithEvents txtDuobc As TextBox
    Friend WithEvents txtCsmbc As TextBox
    Friend WithEvents txtUnicd As TextBox
    Friend WithEvents txtDuocd As TextBox
    Friend WithEvents txtCsmcd As TextBox
    Friend WithEvents txtSelbd As TextBox
    Friend WithEvents txtSelcd As TextBox
    Friend WithEvents txtSelbc As TextBox
    Friend WithEvents txtSelmc As TextBox
    Friend WithEvents txtKval1 As TextBox
    Friend WithEvents txtKval2 As TextBox
    Friend WithEvents lblK1 As Label
    Friend WithEvents lblK2 As Label
    Friend WithEvents btnTxt1 As Button
    Friend WithEvents cbtxtVdist As ComboBox
    Friend WithEvents BtnBack6 As Button
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents btnDummy As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnColChng As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
