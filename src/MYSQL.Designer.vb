<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MYSQL
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    'Windows Form Designer tarafından gerekli.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Button1 As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents DG1_ALANLAR As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents TB2_TABLO_ADI As TextBox
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Button4 As Button
    Friend WithEvents RT1_SQL As RichTextBox
    Friend WithEvents RT2_INDEX_HTML As RichTextBox
    Friend WithEvents RT3_EKLEFORM_PHP As RichTextBox
    Friend WithEvents RT4_OKU_PHP As RichTextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TB1_VERI_TABANI_ADI As TextBox
    Friend WithEvents TB4_SIFRE As TextBox
    Friend WithEvents TB3_KULLANICI_ADI As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents RT9_VBNET As RichTextBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents RT5_UPMY_PHP As RichTextBox
    Friend WithEvents RT6_TABLOEKLE_PHP As RichTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TB4_PRIMARY_KEY As TextBox
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents RT7_TABLOSİL_PHP As RichTextBox
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents RT8_htaccess As RichTextBox
    Friend WithEvents BT1_MYSQLSERVER_TABLOEKLE As Button
    Friend WithEvents Button7 As Button
End Class
