<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewCCurve3Pt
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

    Friend WithEvents txtHformula1 As TextBox
    Friend WithEvents txtHanswer1 As TextBox
    Friend WithEvents cbChodSel As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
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
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTes1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents txtRadias2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRadias1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHformula2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHanswer2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents SaveFileDialog2 As SaveFileDialog
End Class
