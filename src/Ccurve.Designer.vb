<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ccurve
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ccurve))
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.txtSelmc = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtHanswer2 = New System.Windows.Forms.TextBox()
        Me.txtRadias2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnTxt1 = New System.Windows.Forms.Button()
        Me.btnExl1 = New System.Windows.Forms.Button()
        Me.btnAddVal = New System.Windows.Forms.Button()
        Me.cbtxtVdist = New System.Windows.Forms.ComboBox()
        Me.cbTes1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHanswer1 = New System.Windows.Forms.TextBox()
        Me.txtSelbd = New System.Windows.Forms.TextBox()
        Me.txtSelcd = New System.Windows.Forms.TextBox()
        Me.txtSelbc = New System.Windows.Forms.TextBox()
        Me.txtUnibd = New System.Windows.Forms.TextBox()
        Me.txtUnicd = New System.Windows.Forms.TextBox()
        Me.txtUnibc = New System.Windows.Forms.TextBox()
        Me.txtDuobd = New System.Windows.Forms.TextBox()
        Me.txtDuocd = New System.Windows.Forms.TextBox()
        Me.txtDuobc = New System.Windows.Forms.TextBox()
        Me.txtCsmbd = New System.Windows.Forms.TextBox()
        Me.txtCsmcd = New System.Windows.Forms.TextBox()
        Me.txtCsmbc = New System.Windows.Forms.TextBox()
        Me.txtNewbd = New System.Windows.Forms.TextBox()
        Me.txtNewcd = New System.Windows.Forms.TextBox()
        Me.txtNewbc = New System.Windows.Forms.TextBox()
        Me.txtRadias1 = New System.Windows.Forms.TextBox()
        Me.BtnBack4 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnColChng = New System.Windows.Forms.Button()
        Me.btnColChng2 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 318)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(698, 369)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 148
        Me.PictureBox1.TabStop = False
        '
        'Chart3
        '
        Me.Chart3.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart3.BorderlineColor = System.Drawing.Color.Black
        Me.Chart3.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea5.AxisX.Minimum = 0R
        ChartArea5.AxisX.Title = "Distance from CS2"
        ChartArea5.AxisY.Title = "Versine"
        ChartArea5.BackColor = System.Drawing.Color.Black
        ChartArea5.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea5)
        Me.Chart3.Location = New System.Drawing.Point(714, 481)
        Me.Chart3.Name = "Chart3"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Name = "Versine"
        Me.Chart3.Series.Add(Series5)
        Me.Chart3.Size = New System.Drawing.Size(392, 207)
        Me.Chart3.TabIndex = 146
        Me.Chart3.Text = "Chart3"
        Title1.Name = "Title1"
        Title1.Text = "Region W2"
        Me.Chart3.Titles.Add(Title1)
        '
        'txtSelmc
        '
        Me.txtSelmc.BackColor = System.Drawing.Color.Cyan
        Me.txtSelmc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelmc.Location = New System.Drawing.Point(10, 150)
        Me.txtSelmc.Name = "txtSelmc"
        Me.txtSelmc.Size = New System.Drawing.Size(100, 20)
        Me.txtSelmc.TabIndex = 141
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 220)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(171, 13)
        Me.Label24.TabIndex = 136
        Me.Label24.Text = "H2 = ((BC*CD)/(2*R2))*1000 in mm"
        '
        'txtHanswer2
        '
        Me.txtHanswer2.BackColor = System.Drawing.Color.PaleGreen
        Me.txtHanswer2.Enabled = False
        Me.txtHanswer2.Location = New System.Drawing.Point(196, 220)
        Me.txtHanswer2.Name = "txtHanswer2"
        Me.txtHanswer2.Size = New System.Drawing.Size(60, 20)
        Me.txtHanswer2.TabIndex = 135
        Me.txtHanswer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRadias2
        '
        Me.txtRadias2.BackColor = System.Drawing.Color.PeachPuff
        Me.txtRadias2.Location = New System.Drawing.Point(608, 97)
        Me.txtRadias2.Name = "txtRadias2"
        Me.txtRadias2.Size = New System.Drawing.Size(100, 20)
        Me.txtRadias2.TabIndex = 128
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(373, 97)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 13)
        Me.Label19.TabIndex = 127
        Me.Label19.Text = "Enter Radius (R2 ) in M"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(1112, 17)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(233, 670)
        Me.TextBox1.TabIndex = 126
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart2.BorderlineColor = System.Drawing.Color.Black
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea3.AxisX.Minimum = 0R
        ChartArea3.AxisX.Title = "Distance from O"
        ChartArea3.AxisY.Title = "Versine"
        ChartArea3.BackColor = System.Drawing.Color.Black
        ChartArea3.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea3)
        Me.Chart2.Location = New System.Drawing.Point(715, 250)
        Me.Chart2.Name = "Chart2"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Name = "Versine"
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Size = New System.Drawing.Size(392, 207)
        Me.Chart2.TabIndex = 125
        Me.Chart2.Text = "Chart2"
        Title3.Name = "Title1"
        Title3.Text = "Region OO'"
        Me.Chart2.Titles.Add(Title3)
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.Gainsboro
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.Minimum = 0R
        ChartArea2.AxisX.Title = "Distance from SC1"
        ChartArea2.AxisY.Title = "Versine"
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Location = New System.Drawing.Point(715, 18)
        Me.Chart1.Name = "Chart1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Name = "Versine"
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(392, 207)
        Me.Chart1.TabIndex = 124
        Me.Chart1.Text = "Chart1"
        Title2.Name = "Title1"
        Title2.Text = "Region X1"
        Me.Chart1.Titles.Add(Title2)
        '
        'btnTxt1
        '
        Me.btnTxt1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnTxt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxt1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnTxt1.Location = New System.Drawing.Point(262, 276)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(149, 32)
        Me.btnTxt1.TabIndex = 121
        Me.btnTxt1.Text = "Save Text File as"
        Me.btnTxt1.UseVisualStyleBackColor = False
        '
        'btnExl1
        '
        Me.btnExl1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnExl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExl1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExl1.Location = New System.Drawing.Point(262, 241)
        Me.btnExl1.Name = "btnExl1"
        Me.btnExl1.Size = New System.Drawing.Size(149, 32)
        Me.btnExl1.TabIndex = 120
        Me.btnExl1.Text = "Create Excel File for Versine"
        Me.btnExl1.UseVisualStyleBackColor = False
        '
        'btnAddVal
        '
        Me.btnAddVal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddVal.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVal.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAddVal.Location = New System.Drawing.Point(417, 173)
        Me.btnAddVal.Name = "btnAddVal"
        Me.btnAddVal.Size = New System.Drawing.Size(291, 135)
        Me.btnAddVal.TabIndex = 119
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
        Me.cbtxtVdist.Items.AddRange(New Object() {"0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "1.05", "1.10", "1.15", "1.20", "1.25", "1.30", "1.35", "1.40", "1.45", "1.50", "1.55", "1.60", "1.65", "1.70", "1.75", "1.80", "1.85", "1.90", "1.95", "2.00"})
        Me.cbtxtVdist.Location = New System.Drawing.Point(588, 137)
        Me.cbtxtVdist.Name = "cbtxtVdist"
        Me.cbtxtVdist.Size = New System.Drawing.Size(121, 21)
        Me.cbtxtVdist.TabIndex = 118
        '
        'cbTes1
        '
        Me.cbTes1.BackColor = System.Drawing.Color.Aqua
        Me.cbTes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTes1.FormattingEnabled = True
        Me.cbTes1.Items.AddRange(New Object() {"CSM", "DUOMATIC", "UNIMAT", "NEW MACHINE"})
        Me.cbTes1.Location = New System.Drawing.Point(589, 20)
        Me.cbTes1.Name = "cbTes1"
        Me.cbTes1.Size = New System.Drawing.Size(121, 21)
        Me.cbTes1.TabIndex = 117
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 188)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(171, 13)
        Me.Label15.TabIndex = 116
        Me.Label15.Text = "H1 = ((BC*CD)/(2*R1))*1000 in mm"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(373, 137)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(217, 13)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Select Versine V at every(0.6 - 2.0M)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(373, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 13)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "Enter Radius (R1 ) in M"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(373, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 13)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "Select Machine Type"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 108
        Me.Label7.Text = "UNIMAT"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "DUOMATIC"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 106
        Me.Label5.Text = "CSM"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "NEW MACHINE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(296, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "BD(M)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(202, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "CD(M)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(127, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "BC(M)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "MACHINE TYPE"
        '
        'txtHanswer1
        '
        Me.txtHanswer1.BackColor = System.Drawing.Color.PaleGreen
        Me.txtHanswer1.Enabled = False
        Me.txtHanswer1.Location = New System.Drawing.Point(196, 188)
        Me.txtHanswer1.Name = "txtHanswer1"
        Me.txtHanswer1.Size = New System.Drawing.Size(60, 20)
        Me.txtHanswer1.TabIndex = 100
        Me.txtHanswer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbd
        '
        Me.txtSelbd.BackColor = System.Drawing.Color.Cyan
        Me.txtSelbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbd.Location = New System.Drawing.Point(287, 150)
        Me.txtSelbd.Name = "txtSelbd"
        Me.txtSelbd.Size = New System.Drawing.Size(60, 20)
        Me.txtSelbd.TabIndex = 95
        Me.txtSelbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelcd
        '
        Me.txtSelcd.BackColor = System.Drawing.Color.Cyan
        Me.txtSelcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelcd.Location = New System.Drawing.Point(196, 150)
        Me.txtSelcd.Name = "txtSelcd"
        Me.txtSelcd.Size = New System.Drawing.Size(60, 20)
        Me.txtSelcd.TabIndex = 94
        Me.txtSelcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelbc
        '
        Me.txtSelbc.BackColor = System.Drawing.Color.Cyan
        Me.txtSelbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelbc.Location = New System.Drawing.Point(115, 150)
        Me.txtSelbc.Name = "txtSelbc"
        Me.txtSelbc.Size = New System.Drawing.Size(60, 20)
        Me.txtSelbc.TabIndex = 93
        Me.txtSelbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibd
        '
        Me.txtUnibd.BackColor = System.Drawing.Color.PaleGreen
        Me.txtUnibd.Enabled = False
        Me.txtUnibd.Location = New System.Drawing.Point(287, 124)
        Me.txtUnibd.Name = "txtUnibd"
        Me.txtUnibd.Size = New System.Drawing.Size(60, 20)
        Me.txtUnibd.TabIndex = 92
        Me.txtUnibd.Text = "18.40"
        Me.txtUnibd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnicd
        '
        Me.txtUnicd.BackColor = System.Drawing.Color.PaleGreen
        Me.txtUnicd.Enabled = False
        Me.txtUnicd.Location = New System.Drawing.Point(196, 124)
        Me.txtUnicd.Name = "txtUnicd"
        Me.txtUnicd.Size = New System.Drawing.Size(60, 20)
        Me.txtUnicd.TabIndex = 91
        Me.txtUnicd.Text = "12.71"
        Me.txtUnicd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnibc
        '
        Me.txtUnibc.BackColor = System.Drawing.Color.PaleGreen
        Me.txtUnibc.Enabled = False
        Me.txtUnibc.Location = New System.Drawing.Point(115, 124)
        Me.txtUnibc.Name = "txtUnibc"
        Me.txtUnibc.Size = New System.Drawing.Size(60, 20)
        Me.txtUnibc.TabIndex = 90
        Me.txtUnibc.Text = "5.69"
        Me.txtUnibc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobd
        '
        Me.txtDuobd.BackColor = System.Drawing.Color.PaleGreen
        Me.txtDuobd.Enabled = False
        Me.txtDuobd.Location = New System.Drawing.Point(287, 98)
        Me.txtDuobd.Name = "txtDuobd"
        Me.txtDuobd.Size = New System.Drawing.Size(60, 20)
        Me.txtDuobd.TabIndex = 89
        Me.txtDuobd.Text = "14.92"
        Me.txtDuobd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuocd
        '
        Me.txtDuocd.BackColor = System.Drawing.Color.PaleGreen
        Me.txtDuocd.Enabled = False
        Me.txtDuocd.Location = New System.Drawing.Point(196, 98)
        Me.txtDuocd.Name = "txtDuocd"
        Me.txtDuocd.Size = New System.Drawing.Size(60, 20)
        Me.txtDuocd.TabIndex = 88
        Me.txtDuocd.Text = "9.80"
        Me.txtDuocd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDuobc
        '
        Me.txtDuobc.BackColor = System.Drawing.Color.PaleGreen
        Me.txtDuobc.Enabled = False
        Me.txtDuobc.Location = New System.Drawing.Point(115, 98)
        Me.txtDuobc.Name = "txtDuobc"
        Me.txtDuobc.Size = New System.Drawing.Size(60, 20)
        Me.txtDuobc.TabIndex = 87
        Me.txtDuobc.Text = "5.12"
        Me.txtDuobc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbd
        '
        Me.txtCsmbd.BackColor = System.Drawing.Color.PaleGreen
        Me.txtCsmbd.Enabled = False
        Me.txtCsmbd.Location = New System.Drawing.Point(287, 72)
        Me.txtCsmbd.Name = "txtCsmbd"
        Me.txtCsmbd.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmbd.TabIndex = 86
        Me.txtCsmbd.Text = "14.75"
        Me.txtCsmbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmcd
        '
        Me.txtCsmcd.BackColor = System.Drawing.Color.PaleGreen
        Me.txtCsmcd.Enabled = False
        Me.txtCsmcd.Location = New System.Drawing.Point(196, 72)
        Me.txtCsmcd.Name = "txtCsmcd"
        Me.txtCsmcd.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmcd.TabIndex = 85
        Me.txtCsmcd.Text = "10.97"
        Me.txtCsmcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCsmbc
        '
        Me.txtCsmbc.BackColor = System.Drawing.Color.PaleGreen
        Me.txtCsmbc.Enabled = False
        Me.txtCsmbc.Location = New System.Drawing.Point(115, 72)
        Me.txtCsmbc.Name = "txtCsmbc"
        Me.txtCsmbc.Size = New System.Drawing.Size(60, 20)
        Me.txtCsmbc.TabIndex = 84
        Me.txtCsmbc.Text = "3.78"
        Me.txtCsmbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbd
        '
        Me.txtNewbd.BackColor = System.Drawing.Color.PaleGreen
        Me.txtNewbd.Enabled = False
        Me.txtNewbd.Location = New System.Drawing.Point(287, 46)
        Me.txtNewbd.Name = "txtNewbd"
        Me.txtNewbd.Size = New System.Drawing.Size(60, 20)
        Me.txtNewbd.TabIndex = 83
        Me.txtNewbd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewcd
        '
        Me.txtNewcd.BackColor = System.Drawing.Color.PeachPuff
        Me.txtNewcd.Location = New System.Drawing.Point(196, 46)
        Me.txtNewcd.Name = "txtNewcd"
        Me.txtNewcd.Size = New System.Drawing.Size(60, 20)
        Me.txtNewcd.TabIndex = 82
        Me.txtNewcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNewbc
        '
        Me.txtNewbc.BackColor = System.Drawing.Color.PeachPuff
        Me.txtNewbc.Location = New System.Drawing.Point(115, 46)
        Me.txtNewbc.Name = "txtNewbc"
        Me.txtNewbc.Size = New System.Drawing.Size(60, 20)
        Me.txtNewbc.TabIndex = 81
        Me.txtNewbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRadias1
        '
        Me.txtRadias1.BackColor = System.Drawing.Color.PeachPuff
        Me.txtRadias1.Location = New System.Drawing.Point(608, 62)
        Me.txtRadias1.Name = "txtRadias1"
        Me.txtRadias1.Size = New System.Drawing.Size(100, 20)
        Me.txtRadias1.TabIndex = 78
        '
        'BtnBack4
        '
        Me.BtnBack4.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.BtnBack4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack4.ForeColor = System.Drawing.Color.Yellow
        Me.BtnBack4.Image = CType(resources.GetObject("BtnBack4.Image"), System.Drawing.Image)
        Me.BtnBack4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack4.Location = New System.Drawing.Point(10, 250)
        Me.BtnBack4.Name = "BtnBack4"
        Me.BtnBack4.Size = New System.Drawing.Size(249, 58)
        Me.BtnBack4.TabIndex = 77
        Me.BtnBack4.Text = "BACK TO MAIN FORM"
        Me.BtnBack4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBack4.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'btnColChng
        '
        Me.btnColChng.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnColChng.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnColChng.Location = New System.Drawing.Point(262, 173)
        Me.btnColChng.Name = "btnColChng"
        Me.btnColChng.Size = New System.Drawing.Size(149, 33)
        Me.btnColChng.TabIndex = 149
        Me.btnColChng.Text = "Change Back Color "
        Me.btnColChng.UseVisualStyleBackColor = False
        '
        'btnColChng2
        '
        Me.btnColChng2.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnColChng2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColChng2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.btnColChng2.Location = New System.Drawing.Point(262, 207)
        Me.btnColChng2.Name = "btnColChng2"
        Me.btnColChng2.Size = New System.Drawing.Size(149, 33)
        Me.btnColChng2.TabIndex = 150
        Me.btnColChng2.Text = "Change Fore Color "
        Me.btnColChng2.UseVisualStyleBackColor = False
        '
        'Ccurve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Plum
        Me.ClientSize = New System.Drawing.Size(1354, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnColChng2)
        Me.Controls.Add(Me.btnColChng)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.txtSelmc)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtHanswer2)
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
        Me.Controls.Add(Me.txtRadias1)
        Me.Controls.Add(Me.BtnBack4)
        Me.MaximizeBox = False
        Me.Name = "Ccurve"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "THREE POINT LINING (COMPOUND CURVE)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Chart3 As DataVisualization.Charting.Chart
    Friend WithEvents txtSelmc As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtHanswer2 As TextBox
    Friend WithEvents txtRadias2 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents btnTxt1 As Button
    Friend WithEvents btnExl1 As Button
    Friend WithEvents btnAddVal As Button
    Friend WithEvents cbtxtVdist As ComboBox
    Friend WithEvents cbTes1 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtHanswer1 As TextBox
    Friend WithEvents txtSelbd As TextBox
    Friend WithEvents txtSelcd As TextBox
    Friend WithEvents txtSelbc As TextBox
    Friend WithEvents txtUnibd As TextBox
    Friend WithEvents txtUnicd As TextBox
    Friend WithEvents txtUnibc As TextBox
    Friend WithEvents txtDuobd As TextBox
    Friend WithEvents txtDuocd As TextBox
    Friend WithEvents txtDuobc As TextBox
    Friend WithEvents txtCsmbd As TextBox
    Friend WithEvents txtCsmcd As TextBox
    Friend WithEvents txtCsmbc As TextBox
    Friend WithEvents txtNewbd As TextBox
    Friend WithEvents txtNewcd As TextBox
    Friend WithEvents txtNewbc As TextBox
    Friend WithEvents txtRadias1 As TextBox
    Friend WithEvents BtnBack4 As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnColChng As Button
    Friend WithEvents btnColChng2 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
