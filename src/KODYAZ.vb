Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Media
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    Dim LSP_SIFRE As String
    Public F1_LB01_FILE As Form
    ''' <summary>
    ''' Field initializers run before the constructor body, so this ListBox and the grid, dialog
    ''' form and list box below already exist when InitializeComponent runs.
    ''' </summary>
    Dim LSTBX1_LB01_FILE As New ListBox
    ''' <summary>
    ''' This Form is not added to components, so the Dispose override below does not release it.
    ''' </summary>
    Dim FRM_BULDEĞİŞTİR_FRM As New Form
    Dim FRM_BULDEĞİŞTİR_DGV As New DataGridView
    Dim FRM_BULDEĞİŞTİR_CEVAP As String
    ''' <summary>
    ''' Both buttons and the two Public forms stay Nothing until assigned.
    ''' </summary>
    Dim FRM_BULDEĞİŞTİR_BTN_ENTER As Button
    Dim FRM_BULDEĞİŞTİR_BTN_CANCEL As Button
    Public F1_LB01 As Form
    Dim LSTBX1_LB01 As New ListBox

    ''' <summary>
    ''' Every designer field is Nothing until InitializeComponent runs, so no code may use a control
    ''' before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            ' components stays Nothing until InitializeComponent runs.
            If disposing AndAlso components IsNot Nothing Then
                ' This releases ContextMenuStrip1, ToolTip1 and Timer1, the only components built
                ' with Me.components in InitializeComponent.
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its handle and child controls
            ' even if a component throws while disposing.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KODYAZ))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.RTB02_KOD = New System.Windows.Forms.RichTextBox()
        Me.RTB01_KAYNAK = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(29, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "C1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(675, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(103, 26)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Clipboard {}"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(613, 12)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(62, 26)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "File"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(448, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(61, 26)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "DGV1"
        Me.ToolTip1.SetToolTip(Me.Button2, "SATIRLARI DOĞRUDAN EKLE")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(778, 12)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(47, 26)
        Me.Button9.TabIndex = 7
        Me.Button9.Text = "Lb1"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(825, 12)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(50, 26)
        Me.Button18.TabIndex = 7
        Me.Button18.Text = "Cb1"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(509, 12)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(52, 26)
        Me.Button22.TabIndex = 7
        Me.Button22.Text = "DT1"
        Me.ToolTip1.SetToolTip(Me.Button22, "DİZİDEN YÜKLE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SÜTÜN BAŞLIKLARI VAR")
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(389, 12)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(59, 26)
        Me.Button29.TabIndex = 6
        Me.Button29.Text = "TB1"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'RTB02_KOD
        '
        Me.RTB02_KOD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTB02_KOD.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RTB02_KOD.Location = New System.Drawing.Point(0, 0)
        Me.RTB02_KOD.Name = "RTB02_KOD"
        Me.RTB02_KOD.Size = New System.Drawing.Size(997, 292)
        Me.RTB02_KOD.TabIndex = 14
        Me.RTB02_KOD.Text = ""
        '
        'RTB01_KAYNAK
        '
        Me.RTB01_KAYNAK.AcceptsTab = True
        Me.RTB01_KAYNAK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTB01_KAYNAK.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RTB01_KAYNAK.Location = New System.Drawing.Point(0, 0)
        Me.RTB01_KAYNAK.Name = "RTB01_KAYNAK"
        Me.RTB01_KAYNAK.Size = New System.Drawing.Size(997, 103)
        Me.RTB01_KAYNAK.TabIndex = 14
        Me.RTB01_KAYNAK.Text = resources.GetString("RTB01_KAYNAK.Text")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(88, 12)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(60, 26)
        Me.Button32.TabIndex = 2
        Me.Button32.Text = "A1"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(195, 12)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(83, 26)
        Me.Button33.TabIndex = 7
        Me.Button33.Text = "List(Of)"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(875, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 26)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "RTB1"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(278, 12)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(59, 26)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "SB"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(337, 12)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(52, 26)
        Me.Button8.TabIndex = 16
        Me.Button8.Text = "RW"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(561, 12)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(52, 26)
        Me.Button10.TabIndex = 7
        Me.Button10.Text = "LV"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(942, 12)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(103, 26)
        Me.Button11.TabIndex = 15
        Me.Button11.Text = "FARE SAĞ"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1158, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(15, 24)
        Me.DataGridView1.TabIndex = 17
        Me.DataGridView1.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(29, 44)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.RTB01_KAYNAK)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.RTB02_KOD)
        Me.SplitContainer1.Size = New System.Drawing.Size(997, 400)
        Me.SplitContainer1.SplitterDistance = 103
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 18
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(148, 12)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(47, 26)
        Me.Button5.TabIndex = 19
        Me.Button5.Text = "Dizi"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'KODYAZ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1278, 621)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button29)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KeyPreview = True
        Me.Name = "KODYAZ"
        Me.Text = "KOD OLUŞTRMA SİSTEMİ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' WithEvents fields attach any Handles clauses whenever a new control is assigned, so
    ''' InitializeComponent's assignments wire the button events.
    ''' </summary>
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button9 As Button
    ''' <summary>
    ''' FileName is preset to "OpenFileDialog1", so the dialog shows that text in its name box
    ''' unless code clears it first.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents Button18 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button29 As Button
End Class
