<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ÖLÇÜLER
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.B01_YATAY = New System.Windows.Forms.Button()
        Me.PB01_YATAY = New System.Windows.Forms.PictureBox()
        Me.DG01_DEGER = New System.Windows.Forms.DataGridView()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TB01_BOY = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TB02_BOY = New System.Windows.Forms.TextBox()
        Me.DG02_DEGER = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PB02_YATAY = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TB03_BOY = New System.Windows.Forms.TextBox()
        Me.DG03_DEGER = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B02_DIKEY = New System.Windows.Forms.Button()
        Me.PB03_DIKEY = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TB04_BOY = New System.Windows.Forms.TextBox()
        Me.DG04_DEGER = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PG04_DIKEY = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FONTAYARIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENLERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BOYLARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PB01_YATAY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG01_DEGER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.DG02_DEGER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB02_YATAY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DG03_DEGER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB03_DIKEY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DG04_DEGER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PG04_DIKEY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FontDialog1
        '
        '
        'B01_YATAY
        '
        Me.B01_YATAY.Location = New System.Drawing.Point(8, 8)
        Me.B01_YATAY.Name = "B01_YATAY"
        Me.B01_YATAY.Size = New System.Drawing.Size(137, 34)
        Me.B01_YATAY.TabIndex = 2
        Me.B01_YATAY.Text = "KOPYALA"
        Me.B01_YATAY.UseVisualStyleBackColor = True
        '
        'PB01_YATAY
        '
        Me.PB01_YATAY.Location = New System.Drawing.Point(8, 42)
        Me.PB01_YATAY.Name = "PB01_YATAY"
        Me.PB01_YATAY.Size = New System.Drawing.Size(265, 94)
        Me.PB01_YATAY.TabIndex = 3
        Me.PB01_YATAY.TabStop = False
        '
        'DG01_DEGER
        '
        Me.DG01_DEGER.AllowUserToAddRows = False
        Me.DG01_DEGER.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG01_DEGER.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DG01_DEGER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG01_DEGER.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DG01_DEGER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG01_DEGER.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DG01_DEGER.Location = New System.Drawing.Point(8, 136)
        Me.DG01_DEGER.Name = "DG01_DEGER"
        Me.DG01_DEGER.Size = New System.Drawing.Size(413, 129)
        Me.DG01_DEGER.TabIndex = 4
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 68)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1243, 476)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.TB01_BOY)
        Me.TabPage1.Controls.Add(Me.DG01_DEGER)
        Me.TabPage1.Controls.Add(Me.B01_YATAY)
        Me.TabPage1.Controls.Add(Me.PB01_YATAY)
        Me.TabPage1.Location = New System.Drawing.Point(4, 33)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1235, 439)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ALTTAN YATAY ÖLÇÜLENDİRME"
        '
        'TB01_BOY
        '
        Me.TB01_BOY.Location = New System.Drawing.Point(151, 10)
        Me.TB01_BOY.Name = "TB01_BOY"
        Me.TB01_BOY.Size = New System.Drawing.Size(177, 29)
        Me.TB01_BOY.TabIndex = 12
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage4.Controls.Add(Me.TB02_BOY)
        Me.TabPage4.Controls.Add(Me.DG02_DEGER)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.PB02_YATAY)
        Me.TabPage4.Location = New System.Drawing.Point(4, 33)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1235, 439)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ÜSTTEN YATAY ÖLÇÜLENDİRME"
        '
        'TB02_BOY
        '
        Me.TB02_BOY.Location = New System.Drawing.Point(151, 13)
        Me.TB02_BOY.Name = "TB02_BOY"
        Me.TB02_BOY.Size = New System.Drawing.Size(177, 29)
        Me.TB02_BOY.TabIndex = 12
        '
        'DG02_DEGER
        '
        Me.DG02_DEGER.AllowUserToAddRows = False
        Me.DG02_DEGER.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG02_DEGER.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DG02_DEGER.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DG02_DEGER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG02_DEGER.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DG02_DEGER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG02_DEGER.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DG02_DEGER.Location = New System.Drawing.Point(8, 139)
        Me.DG02_DEGER.Name = "DG02_DEGER"
        Me.DG02_DEGER.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DG02_DEGER.Size = New System.Drawing.Size(413, 129)
        Me.DG02_DEGER.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(137, 34)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "KOPYALA"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PB02_YATAY
        '
        Me.PB02_YATAY.Location = New System.Drawing.Point(8, 45)
        Me.PB02_YATAY.Name = "PB02_YATAY"
        Me.PB02_YATAY.Size = New System.Drawing.Size(265, 94)
        Me.PB02_YATAY.TabIndex = 6
        Me.PB02_YATAY.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.TB03_BOY)
        Me.TabPage2.Controls.Add(Me.DG03_DEGER)
        Me.TabPage2.Controls.Add(Me.B02_DIKEY)
        Me.TabPage2.Controls.Add(Me.PB03_DIKEY)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1235, 450)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "SOLDAN DİKEY ÖLÇÜLENDİRME"
        '
        'TB03_BOY
        '
        Me.TB03_BOY.Location = New System.Drawing.Point(186, 26)
        Me.TB03_BOY.Name = "TB03_BOY"
        Me.TB03_BOY.Size = New System.Drawing.Size(177, 29)
        Me.TB03_BOY.TabIndex = 12
        '
        'DG03_DEGER
        '
        Me.DG03_DEGER.AllowUserToAddRows = False
        Me.DG03_DEGER.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG03_DEGER.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DG03_DEGER.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DG03_DEGER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG03_DEGER.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DG03_DEGER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG03_DEGER.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.DG03_DEGER.Location = New System.Drawing.Point(8, 73)
        Me.DG03_DEGER.Name = "DG03_DEGER"
        Me.DG03_DEGER.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DG03_DEGER.Size = New System.Drawing.Size(413, 129)
        Me.DG03_DEGER.TabIndex = 7
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "AÇIKLAMA"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 129
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "DEĞER"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 101
        '
        'B02_DIKEY
        '
        Me.B02_DIKEY.Location = New System.Drawing.Point(43, 24)
        Me.B02_DIKEY.Name = "B02_DIKEY"
        Me.B02_DIKEY.Size = New System.Drawing.Size(137, 34)
        Me.B02_DIKEY.TabIndex = 5
        Me.B02_DIKEY.Text = "KOPYALA"
        Me.B02_DIKEY.UseVisualStyleBackColor = True
        '
        'PB03_DIKEY
        '
        Me.PB03_DIKEY.Location = New System.Drawing.Point(434, 6)
        Me.PB03_DIKEY.Name = "PB03_DIKEY"
        Me.PB03_DIKEY.Size = New System.Drawing.Size(265, 344)
        Me.PB03_DIKEY.TabIndex = 6
        Me.PB03_DIKEY.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.TB04_BOY)
        Me.TabPage3.Controls.Add(Me.DG04_DEGER)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.PG04_DIKEY)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1235, 450)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "SAĞDAN DİKEY ÖLÇÜLENDİRME"
        '
        'TB04_BOY
        '
        Me.TB04_BOY.Location = New System.Drawing.Point(184, 25)
        Me.TB04_BOY.Name = "TB04_BOY"
        Me.TB04_BOY.Size = New System.Drawing.Size(177, 29)
        Me.TB04_BOY.TabIndex = 11
        '
        'DG04_DEGER
        '
        Me.DG04_DEGER.AllowUserToAddRows = False
        Me.DG04_DEGER.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG04_DEGER.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DG04_DEGER.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DG04_DEGER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG04_DEGER.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DG04_DEGER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG04_DEGER.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.DG04_DEGER.Location = New System.Drawing.Point(6, 72)
        Me.DG04_DEGER.Name = "DG04_DEGER"
        Me.DG04_DEGER.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DG04_DEGER.Size = New System.Drawing.Size(413, 129)
        Me.DG04_DEGER.TabIndex = 10
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "AÇIKLAMA"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 129
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "DEĞER"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 101
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(41, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(137, 34)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "KOPYALA"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PG04_DIKEY
        '
        Me.PG04_DIKEY.Location = New System.Drawing.Point(434, 6)
        Me.PG04_DIKEY.Name = "PG04_DIKEY"
        Me.PG04_DIKEY.Size = New System.Drawing.Size(265, 344)
        Me.PG04_DIKEY.TabIndex = 9
        Me.PG04_DIKEY.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FONTAYARIToolStripMenuItem, Me.ENLERToolStripMenuItem, Me.BOYLARToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1243, 26)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FONTAYARIToolStripMenuItem
        '
        Me.FONTAYARIToolStripMenuItem.Name = "FONTAYARIToolStripMenuItem"
        Me.FONTAYARIToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.FONTAYARIToolStripMenuItem.Text = "TÜM FONTLAR"
        '
        'ENLERToolStripMenuItem
        '
        Me.ENLERToolStripMenuItem.Name = "ENLERToolStripMenuItem"
        Me.ENLERToolStripMenuItem.Size = New System.Drawing.Size(73, 22)
        Me.ENLERToolStripMenuItem.Text = "ENLER"
        '
        'BOYLARToolStripMenuItem
        '
        Me.BOYLARToolStripMenuItem.Name = "BOYLARToolStripMenuItem"
        Me.BOYLARToolStripMenuItem.Size = New System.Drawing.Size(83, 22)
        Me.BOYLARToolStripMenuItem.Text = "BOYLAR"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(89, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 33)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "+ EN"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(16, 34)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(73, 33)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "- EN"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(235, 34)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(73, 33)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "+ BOY"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(162, 34)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(73, 33)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "- BOY"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(405, 34)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(103, 33)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "+ ARALIK"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(308, 34)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(97, 33)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "- ARALIK"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "AÇIKLAMA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 110
        '
        'Column2
        '
        Me.Column2.HeaderText = "DEĞER"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 82
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "AÇIKLAMA"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "DEĞER"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 101
        '
        'ÖLÇÜLER
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1243, 476)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ÖLÇÜLER"
        Me.Text = "ÖLÇÜLENDİRME YAZILIMI (AHMET ÖRNEK-11/05/2019)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PB01_YATAY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG01_DEGER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.DG02_DEGER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB02_YATAY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DG03_DEGER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB03_DIKEY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DG04_DEGER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PG04_DIKEY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents B01_YATAY As Button
    Friend WithEvents PB01_YATAY As PictureBox
    Friend WithEvents DG01_DEGER As DataGridView
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents B02_DIKEY As Button
    Friend WithEvents PB03_DIKEY As PictureBox
    Friend WithEvents DG03_DEGER As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents DG04_DEGER As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents PG04_DIKEY As PictureBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents DG02_DEGER As DataGridView
    Friend WithEvents Button2 As Button
    Friend WithEvents PB02_YATAY As PictureBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents TB04_BOY As TextBox
    Friend WithEvents TB01_BOY As TextBox
    Friend WithEvents TB02_BOY As TextBox
    Friend WithEvents TB03_BOY As TextBox
    Friend WithEvents FONTAYARIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ENLERToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BOYLARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
End Class
