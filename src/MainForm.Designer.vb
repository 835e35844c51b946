<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn3Pt = New System.Windows.Forms.Button()
        Me.btn4Pt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn3Pt
        '
        Me.btn3Pt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn3Pt.BackColor = System.Drawing.Color.Yellow
        Me.btn3Pt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn3Pt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Pt.Location = New System.Drawing.Point(150, 377)
        Me.btn3Pt.Name = "btn3Pt"
        Me.btn3Pt.Size = New System.Drawing.Size(221, 39)
        Me.btn3Pt.TabIndex = 0
        Me.btn3Pt.Text = "Three Point Lining"
        Me.btn3Pt.UseVisualStyleBackColor = False
        '
        'btn4Pt
        '
        Me.btn4Pt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn4Pt.BackColor = System.Drawing.Color.Yellow
        Me.btn4Pt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn4Pt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Pt.Location = New System.Drawing.Point(429, 377)
        Me.btn4Pt.Name = "btn4Pt"
        Me.btn4Pt.Size = New System.Drawing.Size(221, 39)
        Me.btn4Pt.TabIndex = 1
        Me.btn4Pt.Text = "Four Point Lining"
        Me.btn4Pt.UseVisualStyleBackColor = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.btn4Pt)
        Me.Controls.Add(Me.btn3Pt)
        Me.Name = "MainForm"
        Me.Text = "TRACK LINING"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn3Pt As Button
    Friend WithEvents btn4Pt As Button
End Class
