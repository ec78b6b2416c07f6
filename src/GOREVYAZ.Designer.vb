<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GOREVYAZ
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
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.TARIHLERI_HAZIRLA = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DOSYAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KAYDETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AÇToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GÖREVLERİKAYDETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GÖREVLERİAÇToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖĞRENCİLERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GÖREVLERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SIRAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KOPYALAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GÖZATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.İSİMLERİKISALTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KODUGÖSTERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GÖREVLERİ_HAZIRLA = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(613, 35)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(350, 31)
        Me.DateTimePicker1.TabIndex = 1
        Me.DateTimePicker1.Value = New Date(2015, 9, 29, 21, 12, 35, 0)
        '
        'TARIHLERI_HAZIRLA
        '
        Me.TARIHLERI_HAZIRLA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TARIHLERI_HAZIRLA.Location = New System.Drawing.Point(21, 82)
        Me.TARIHLERI_HAZIRLA.Name = "TARIHLERI_HAZIRLA"
        Me.TARIHLERI_HAZIRLA.Size = New System.Drawing.Size(230, 33)
        Me.TARIHLERI_HAZIRLA.TabIndex = 2
        Me.TARIHLERI_HAZIRLA.Text = "TARİHLERİ EKLE"
        Me.TARIHLERI_HAZIRLA.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "HAFTA SAYISI"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DOSYAToolStripMenuItem, Me.ÖĞRENCİLERToolStripMenuItem, Me.GÖREVLERToolStripMenuItem, Me.SIRAToolStripMenuItem, Me.KOPYALAToolStripMenuItem, Me.GÖZATToolStripMenuItem, Me.İSİMLERİKISALTToolStripMenuItem, Me.KODUGÖSTERToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1097, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DOSYAToolStripMenuItem
        '
        Me.DOSYAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KAYDETToolStripMenuItem, Me.AÇToolStripMenuItem, Me.GÖREVLERİKAYDETToolStripMenuItem, Me.GÖREVLERİAÇToolStripMenuItem})
        Me.DOSYAToolStripMenuItem.Name = "DOSYAToolStripMenuItem"
        Me.DOSYAToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.DOSYAToolStripMenuItem.Text = "DOSYA"
        '
        'KAYDETToolStripMenuItem
        '
        Me.KAYDETToolStripMenuItem.Name = "KAYDETToolStripMenuItem"
        Me.KAYDETToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.KAYDETToolStripMenuItem.Text = "İSİMLERİ KAYDET"
        '
        'AÇToolStripMenuItem
        '
        Me.AÇToolStripMenuItem.Name = "AÇToolStripMenuItem"
        Me.AÇToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AÇToolStripMenuItem.Text = "İSİMLERİ AÇ"
        '
        'GÖREVLERİKAYDETToolStripMenuItem
        '
        Me.GÖREVLERİKAYDETToolStripMenuItem.Name = "GÖREVLERİKAYDETToolStripMenuItem"
        Me.GÖREVLERİKAYDETToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.GÖREVLERİKAYDETToolStripMenuItem.Text = "GÖREVLERİ KAYDET"
        '
        'GÖREVLERİAÇToolStripMenuItem
        '
        Me.GÖREVLERİAÇToolStripMenuItem.Name = "GÖREVLERİAÇToolStripMenuItem"
        Me.GÖREVLERİAÇToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.GÖREVLERİAÇToolStripMenuItem.Text = "GÖREVLERİ AÇ"
        '
        'ÖĞRENCİLERToolStripMenuItem
        '
        Me.ÖĞRENCİLERToolStripMenuItem.Name = "ÖĞRENCİLERToolStripMenuItem"
        Me.ÖĞRENCİLERToolStripMenuItem.Size = New System.Drawing.Size(150, 20)
        Me.ÖĞRENCİLERToolStripMenuItem.Text = "STANDARD ÖĞRENCİLER"
        '
        'GÖREVLERToolStripMenuItem
        '
        Me.GÖREVLERToolStripMenuItem.Name = "GÖREVLERToolStripMenuItem"
        Me.GÖREVLERToolStripMenuItem.Size = New System.Drawing.Size(137, 20)
        Me.GÖREVLERToolStripMenuItem.Text = "STANDARD GÖREVLER"
        '
        'SIRAToolStripMenuItem
        '
        Me.SIRAToolStripMenuItem.Name = "SIRAToolStripMenuItem"
        Me.SIRAToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.SIRAToolStripMenuItem.Text = "SIRA"
        '
        'KOPYALAToolStripMenuItem
        '
        Me.KOPYALAToolStripMenuItem.Name = "KOPYALAToolStripMenuItem"
        Me.KOPYALAToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.KOPYALAToolStripMenuItem.Text = "KOPYALA"
        '
        'GÖZATToolStripMenuItem
        '
        Me.GÖZATToolStripMenuItem.Name = "GÖZATToolStripMenuItem"
        Me.GÖZATToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.GÖZATToolStripMenuItem.Text = "GÖZAT"
        '
        'İSİMLERİKISALTToolStripMenuItem
        '
        Me.İSİMLERİKISALTToolStripMenuItem.Name = "İSİMLERİKISALTToolStripMenuItem"
        Me.İSİMLERİKISALTToolStripMenuItem.Size = New System.Drawing.Size(102, 20)
        Me.İSİMLERİKISALTToolStripMenuItem.Text = "İSİMLERİ KISALT"
        '
        'KODUGÖSTERToolStripMenuItem
        '
        Me.KODUGÖSTERToolStripMenuItem.Name = "KODUGÖSTERToolStripMenuItem"
        Me.KODUGÖSTERToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.KODUGÖSTERToolStripMenuItem.Text = "KODU GÖSTER"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(6, 125)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1058, 363)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1050, 325)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ÖĞRENCİLER"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(1044, 319)
        Me.DataGridView1.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "S"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "İSİM"
        Me.Column2.Name = "Column2"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1050, 325)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "GÖREVLER"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column3})
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(1044, 319)
        Me.DataGridView2.TabIndex = 7
        '
        'Column4
        '
        Me.Column4.HeaderText = "S"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 52
        '
        'Column3
        '
        Me.Column3.HeaderText = "GÖREVLER"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 161
        '
        'GÖREVLERİ_HAZIRLA
        '
        Me.GÖREVLERİ_HAZIRLA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GÖREVLERİ_HAZIRLA.Location = New System.Drawing.Point(257, 82)
        Me.GÖREVLERİ_HAZIRLA.Name = "GÖREVLERİ_HAZIRLA"
        Me.GÖREVLERİ_HAZIRLA.Size = New System.Drawing.Size(305, 33)
        Me.GÖREVLERİ_HAZIRLA.TabIndex = 2
        Me.GÖREVLERİ_HAZIRLA.Text = "GÖREVLERİ HAZIRLA"
        Me.GÖREVLERİ_HAZIRLA.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(235, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(195, 25)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ÖĞRENCİ SAYISI"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(486, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "İLK HAFTA"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(568, 82)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(147, 33)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "KAYDET"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(185, 35)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(46, 31)
        Me.NumericUpDown1.TabIndex = 8
        Me.NumericUpDown1.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(434, 32)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(46, 31)
        Me.NumericUpDown2.TabIndex = 8
        Me.NumericUpDown2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'GOREVYAZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1097, 614)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GÖREVLERİ_HAZIRLA)
        Me.Controls.Add(Me.TARIHLERI_HAZIRLA)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "GOREVYAZ"
        Me.Text = "İMALAT ATÖLYESİ OTOMATİK GÖREVLENDİRME YAZILIMI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TARIHLERI_HAZIRLA As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents SIRAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOPYALAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GÖREVLERİ_HAZIRLA As System.Windows.Forms.Button
    Friend WithEvents GÖZATToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GÖREVLERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖĞRENCİLERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents İSİMLERİKISALTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DOSYAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KAYDETToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AÇToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GÖREVLERİKAYDETToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GÖREVLERİAÇToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents KODUGÖSTERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown

End Class
