<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm4pt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm4pt))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnCwTr = New System.Windows.Forms.Button()
        Me.btnCwoTr = New System.Windows.Forms.Button()
        Me.btnRevC = New System.Windows.Forms.Button()
        Me.BtnBack5 = New System.Windows.Forms.Button()
        Me.btnCcurve = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 450)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btnCwTr
        '
        Me.btnCwTr.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCwTr.BackColor = System.Drawing.Color.Yellow
        Me.btnCwTr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCwTr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCwTr.Location = New System.Drawing.Point(12, 377)
        Me.btnCwTr.Name = "btnCwTr"
        Me.btnCwTr.Size = New System.Drawing.Size(208, 39)
        Me.btnCwTr.TabIndex = 1
        Me.btnCwTr.Text = "Curve With Transition"
        Me.btnCwTr.UseVisualStyleBackColor = False
        '
        'btnCwoTr
        '
        Me.btnCwoTr.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCwoTr.BackColor = System.Drawing.Color.Yellow
        Me.btnCwoTr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCwoTr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCwoTr.Location = New System.Drawing.Point(228, 377)
        Me.btnCwoTr.Name = "btnCwoTr"
        Me.btnCwoTr.Size = New System.Drawing.Size(221, 39)
        Me.btnCwoTr.TabIndex = 2
        Me.btnCwoTr.Text = "Curve Without Transition"
        Me.btnCwoTr.UseVisualStyleBackColor = False
        '
        'btnRevC
        '
        Me.btnRevC.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRevC.BackColor = System.Drawing.Color.Yellow
        Me.btnRevC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRevC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRevC.Location = New System.Drawing.Point(457, 377)
        Me.btnRevC.Name = "btnRevC"
        Me.btnRevC.Size = New System.Drawing.Size(155, 39)
        Me.btnRevC.TabIndex = 3
        Me.btnRevC.Text = "Reverse Curve"
        Me.btnRevC.UseVisualStyleBackColor = False
        '
        'BtnBack5
        '
        Me.BtnBack5.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.BtnBack5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBack5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack5.ForeColor = System.Drawing.Color.Yellow
        Me.BtnBack5.Image = CType(resources.GetObject("BtnBack5.Image"), System.Drawing.Image)
        Me.BtnBack5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack5.Location = New System.Drawing.Point(12, 12)
        Me.BtnBack5.Name = "BtnBack5"
        Me.BtnBack5.Size = New System.Drawing.Size(220, 59)
        Me.BtnBack5.TabIndex = 44
        Me.BtnBack5.Text = "Back to Main Form"
        Me.BtnBack5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBack5.UseVisualStyleBackColor = False
        '
        'btnCcurve
        '
        Me.btnCcurve.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCcurve.BackColor = System.Drawing.Color.Yellow
        Me.btnCcurve.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCcurve.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCcurve.Location = New System.Drawing.Point(624, 377)
        Me.btnCcurve.Name = "btnCcurve"
        Me.btnCcurve.Size = New System.Drawing.Size(164, 39)
        Me.btnCcurve.TabIndex = 45
        Me.btnCcurve.Text = "Compound Curve"
        Me.btnCcurve.UseVisualStyleBackColor = False
        '
        'MainForm4pt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCcurve)
        Me.Controls.Add(Me.BtnBack5)
        Me.Controls.Add(Me.btnRevC)
        Me.Controls.Add(Me.btnCwoTr)
        Me.Controls.Add(Me.btnCwTr)
        Me.Controls.Add(Me.PictureBox1)
        Me.MaximizeBox = False
        Me.Name = "MainForm4pt"
        Me.Text = "FOUR POINT LINING"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents btnCwTr As Button
    Friend WithEvents btnCwoTr As Button
    Friend WithEvents btnRevC As Button
    Friend WithEvents BtnBack5 As Button
    Friend WithEvents btnCcurve As Button
End Class
