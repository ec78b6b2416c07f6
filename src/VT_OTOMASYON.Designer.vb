<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VT_OTOMASYON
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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_DB As System.Windows.Forms.TabPage
    Friend WithEvents TP_MYSQL As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB2_DATABASE As System.Windows.Forms.TextBox
    Friend WithEvents TB5_PWD As System.Windows.Forms.TextBox
    Friend WithEvents TB4_USER As System.Windows.Forms.TextBox
    Friend WithEvents TB3_TABLOADI As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents DG1_ALANLAR As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CB01_TABLOLAR As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_MYSQL As System.Windows.Forms.RichTextBox
    Friend WithEvents CB1_MYSQL As System.Windows.Forms.ComboBox
    Friend WithEvents TP_VBPOST As System.Windows.Forms.TabPage
    Friend WithEvents CB1_VBPOST As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_VBNETPOST As System.Windows.Forms.RichTextBox
    Friend WithEvents TP_VBACCDB As System.Windows.Forms.TabPage
    Friend WithEvents BT2_MDB_KAYDET As System.Windows.Forms.Button
    Friend WithEvents CB1_VBACCDB As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_VBACCDB As System.Windows.Forms.RichTextBox
    Friend WithEvents TP_VBMSSQL As System.Windows.Forms.TabPage
    Friend WithEvents BT2_SQLTABLE_KAYDET As System.Windows.Forms.Button
    Friend WithEvents CB1_VBMSSQL As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_VBMSSQL As System.Windows.Forms.RichTextBox
    Friend WithEvents TP_ASPMDB As System.Windows.Forms.TabPage
    Friend WithEvents CB1_ASPMDB As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_ASPMDB As System.Windows.Forms.RichTextBox
    Friend WithEvents TP_SQLEKLE As System.Windows.Forms.TabPage
    Friend WithEvents DG2_SQL_EKLE As System.Windows.Forms.DataGridView
    Friend WithEvents TP_ASPX As System.Windows.Forms.TabPage
    Friend WithEvents CB1_ASPX As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_ASPX As System.Windows.Forms.RichTextBox
    Friend WithEvents CB2_VBACCDB_PRIMARY As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TP_VBMYSQL As System.Windows.Forms.TabPage
    Friend WithEvents RT1_VBMYSQL As System.Windows.Forms.RichTextBox
    Friend WithEvents BT1_MYSQLSERVER_TABLOEKLE As System.Windows.Forms.Button
    Friend WithEvents CB1_VBMYSQL As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB1_SERVER As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB4_PRIMARY_KEY As System.Windows.Forms.TextBox
    Friend WithEvents BT2_MYSQLSERVER_TABLOEKLE As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB02_SQL_DİLİ As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CB03_METNİ As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_DB As System.Windows.Forms.RichTextBox
    Friend WithEvents CB2_ASPMDB_PROVIDER As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Public F1_LB_DG1 As System.Windows.Forms.Form
    Private LSTBX1_LB_DG1 As New System.Windows.Forms.ListBox
    Friend WithEvents TP_ASPMSSQL As System.Windows.Forms.TabPage
    Friend WithEvents CB1_ASPMSSQL As System.Windows.Forms.ComboBox
    Friend WithEvents RT1_ASPMSSQL As System.Windows.Forms.RichTextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
End Class
