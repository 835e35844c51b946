<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewRCurve3Pt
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

    Friend WithEvents cbChodSel As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnColChng2 As System.Windows.Forms.Button
    Friend WithEvents btnColChng As System.Windows.Forms.Button
    Friend WithEvents txtSelad As System.Windows.Forms.TextBox
    Friend WithEvents txtSelac As System.Windows.Forms.TextBox
    Friend WithEvents txtSelab As System.Windows.Forms.TextBox
    Friend WithEvents txtUniac As System.Windows.Forms.TextBox
    Friend WithEvents txtDuoac As System.Windows.Forms.TextBox
    Friend WithEvents txtCsmac As System.Windows.Forms.TextBox
    Friend WithEvents txtUniad As System.Windows.Forms.TextBox
    Friend WithEvents txtDuoad As System.Windows.Forms.TextBox
    Friend WithEvents txtCsmad As System.Windows.Forms.TextBox
    Friend WithEvents txtUniab As System.Windows.Forms.TextBox
    Friend WithEvents txtDuoab As System.Windows.Forms.TextBox
    Friend WithEvents txtCsmab As System.Windows.Forms.TextBox
    Friend WithEvents txtNewad As System.Windows.Forms.TextBox
    Friend WithEvents txtNewac As System.Windows.Forms.TextBox
    Friend WithEvents txtNewab As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnExlFile As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cbtxtVdist As System.Windows.Forms.ComboBox
    Friend WithEvents btnTxt1 As System.Windows.Forms.Button
    Friend WithEvents txtSelmc As System.Windows.Forms.TextBox
    Friend WithEvents txtSelbc As System.Windows.Forms.TextBox
    Friend WithEvents txtSelcd As System.Windows.Forms.TextBox
    Friend WithEvents txtSelbd As System.Windows.Forms.TextBox
    Friend WithEvents txtUnicd As System.Windows.Forms.TextBox
    Friend WithEvents txtDuocd As System.Windows.Forms.TextBox
    Friend WithEvents txtCsmcd As System.Windows.Forms.TextBox
    Friend WithEvents txtUnibc As System.Windows.Forms.TextBox
    Friend WithEvents btnAddVal As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtDuobc As System.Windows.Forms.TextBox
    Friend WithEvents txtCsmbc As System.Windows.Forms.TextBox
    Friend WithEvents txtUnibd As System.Windows.Forms.TextBox
    Friend WithEvents txtDuobd As System.Windows.Forms.TextBox
    Friend WithEvents txtCsmbd As System.Windows.Forms.TextBox
    Friend WithEvents lblUni As System.Windows.Forms.Label
    Friend WithEvents lblDuo As System.Windows.Forms.Label
    Friend WithEvents lblNewmc As System.Windows.Forms.Label
    Friend WithEvents txtNewbd As System.Windows.Forms.TextBox
    Friend WithEvents txtNewcd As System.Windows.Forms.TextBox
    Friend WithEvents txtNewbc As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTes1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtTran22 As System.Windows.Forms.TextBox
    Friend WithEvents txtTran21 As System.Windows.Forms.TextBox
    Friend WithEvents txtRadias2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtTran12 As System.Windows.Forms.TextBox
    Friend WithEvents txtTran11 As System.Windows.Forms.TextBox
    Friend WithEvents txtRadias1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtHanswer1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHv12 As System.Windows.Forms.TextBox
    Friend WithEvents txtHv11 As System.Windows.Forms.TextBox
    Friend WithEvents txtHanswer2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtHv22 As System.Windows.Forms.TextBox
    Friend WithEvents txtHv21 As System.Windows.Forms.TextBox
    Friend WithEvents txtHformula1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHformula2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
End Class
