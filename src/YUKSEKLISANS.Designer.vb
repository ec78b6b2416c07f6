<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class YUKSEKLISANS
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DOSYAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AÇToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KAYDETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BAŞVURULARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HESAPLAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SIRALAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KOPYALAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SATIRLARISİLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KODGÖSTERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 30)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1138, 443)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "AD VE SOYAD"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "YABANCI DİL"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "YÜZDE"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.HeaderText = "LİSANS"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "YÜZDE"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "ALES"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "YÜZDE"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "BAŞARI"
        Me.Column8.Name = "Column8"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DOSYAToolStripMenuItem, Me.BAŞVURULARToolStripMenuItem, Me.HESAPLAToolStripMenuItem, Me.SIRALAToolStripMenuItem, Me.KOPYALAToolStripMenuItem, Me.SATIRLARISİLToolStripMenuItem, Me.KODGÖSTERToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1138, 30)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DOSYAToolStripMenuItem
        '
        Me.DOSYAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AÇToolStripMenuItem, Me.KAYDETToolStripMenuItem})
        Me.DOSYAToolStripMenuItem.Name = "DOSYAToolStripMenuItem"
        Me.DOSYAToolStripMenuItem.Size = New System.Drawing.Size(88, 26)
        Me.DOSYAToolStripMenuItem.Text = "DOSYA"
        '
        'AÇToolStripMenuItem
        '
        Me.AÇToolStripMenuItem.Name = "AÇToolStripMenuItem"
        Me.AÇToolStripMenuItem.Size = New System.Drawing.Size(156, 26)
        Me.AÇToolStripMenuItem.Text = "AÇ"
        '
        'KAYDETToolStripMenuItem
        '
        Me.KAYDETToolStripMenuItem.Name = "KAYDETToolStripMenuItem"
        Me.KAYDETToolStripMenuItem.Size = New System.Drawing.Size(156, 26)
        Me.KAYDETToolStripMenuItem.Text = "KAYDET"
        '
        'BAŞVURULARToolStripMenuItem
        '
        Me.BAŞVURULARToolStripMenuItem.Name = "BAŞVURULARToolStripMenuItem"
        Me.BAŞVURULARToolStripMenuItem.Size = New System.Drawing.Size(152, 26)
        Me.BAŞVURULARToolStripMenuItem.Text = "BAŞVURULAR"
        '
        'HESAPLAToolStripMenuItem
        '
        Me.HESAPLAToolStripMenuItem.Name = "HESAPLAToolStripMenuItem"
        Me.HESAPLAToolStripMenuItem.Size = New System.Drawing.Size(111, 26)
        Me.HESAPLAToolStripMenuItem.Text = "HESAPLA"
        '
        'SIRALAToolStripMenuItem
        '
        Me.SIRALAToolStripMenuItem.Name = "SIRALAToolStripMenuItem"
        Me.SIRALAToolStripMenuItem.Size = New System.Drawing.Size(92, 26)
        Me.SIRALAToolStripMenuItem.Text = "SIRALA"
        '
        'KOPYALAToolStripMenuItem
        '
        Me.KOPYALAToolStripMenuItem.Name = "KOPYALAToolStripMenuItem"
        Me.KOPYALAToolStripMenuItem.Size = New System.Drawing.Size(111, 26)
        Me.KOPYALAToolStripMenuItem.Text = "KOPYALA"
        '
        'SATIRLARISİLToolStripMenuItem
        '
        Me.SATIRLARISİLToolStripMenuItem.Name = "SATIRLARISİLToolStripMenuItem"
        Me.SATIRLARISİLToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.SATIRLARISİLToolStripMenuItem.Text = "SATIRLARI SİL"
        '
        'KODGÖSTERToolStripMenuItem
        '
        Me.KODGÖSTERToolStripMenuItem.Name = "KODGÖSTERToolStripMenuItem"
        Me.KODGÖSTERToolStripMenuItem.Size = New System.Drawing.Size(151, 26)
        Me.KODGÖSTERToolStripMenuItem.Text = "KOD GÖSTER"
        '
        'YUKSEKLISANS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1138, 473)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "YUKSEKLISANS"
        Me.Text = "YÜKSEK LİSANS BAŞVURU SIRALAMA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents DOSYAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AÇToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KAYDETToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HESAPLAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SIRALAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SATIRLARISİLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents BAŞVURULARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KOPYALAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KODGÖSTERToolStripMenuItem As ToolStripMenuItem
End Class
