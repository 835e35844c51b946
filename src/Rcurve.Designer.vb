<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rcurve
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents BtnBack4 As Button
    Friend WithEvents txtRadias1 As TextBox
    Friend WithEvents txtTran11 As TextBox
    Friend WithEvents txtTran12 As TextBox
    Friend WithEvents txtNewbc As TextBox
    Friend WithEvents txtNewcd As TextBox
    Friend WithEvents txtNewbd As TextBox
    Friend WithEvents txtCsmbd As TextBox
    Friend WithEvents txtCsmcd As TextBox
    Friend WithEvents txtCsmbc As TextBox
    Friend WithEvents txtUnibd As TextBox
    Friend WithEvents txtUnicd As TextBox
    Friend WithEvents txtUnibc As TextBox
    Friend WithEvents txtDuobd As TextBox
    Friend WithEvents txtDuocd As TextBox
    Friend WithEvents txtDuobc As TextBox
    Friend WithEvents txtSelbd As TextBox
    Friend WithEvents txtSelcd As TextBox
    Friend WithEvents txtSelbc As TextBox
    Friend WithEvents txtHv12 As TextBox
    Friend WithEvents txtHv11 As TextBox
    Friend WithEvents txtHanswer1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents cbTes1 As ComboBox
    Friend WithEvents cbtxtVdist As ComboBox
    Friend WithEvents btnAddVal As Button
    Friend WithEvents btnExl1 As Button
    Friend WithEvents btnTxt1 As Button
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtRadias2 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtHv22 As TextBox
    Friend WithEvents txtHv21 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtHanswer2 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtTran22 As TextBox
    Friend WithEvents txtTran21 As TextBox
    Friend WithEvents txtSelmc As TextBox
    Friend WithEvents Chart3 As DataVisualization.Charting.Chart
    Friend WithEvents Chart4 As DataVisualization.Charting.Chart
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtKval22 As TextBox
    Friend WithEvents txtKval21 As TextBox
    Friend WithEvents txtKval12 As TextBox
    Friend WithEvents txtKval11 As TextBox
    Friend WithEvents btnColChng As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
