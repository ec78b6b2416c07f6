Partial Class MYSQL
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.BT1_MYSQLSERVER_TABLOEKLE = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB4_PRIMARY_KEY = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TB1_VERI_TABANI_ADI = New System.Windows.Forms.TextBox()
        Me.TB4_SIFRE = New System.Windows.Forms.TextBox()
        Me.TB3_KULLANICI_ADI = New System.Windows.Forms.TextBox()
        Me.TB2_TABLO_ADI = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DG1_ALANLAR = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RT1_SQL = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RT2_INDEX_HTML = New System.Windows.Forms.RichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RT3_EKLEFORM_PHP = New System.Windows.Forms.RichTextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RT4_OKU_PHP = New System.Windows.Forms.RichTextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.RT5_UPMY_PHP = New System.Windows.Forms.RichTextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.RT6_TABLOEKLE_PHP = New System.Windows.Forms.RichTextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.RT7_TABLOSİL_PHP = New System.Windows.Forms.RichTextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.RT8_htaccess = New System.Windows.Forms.RichTextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.RT9_VBNET = New System.Windows.Forms.RichTextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DG1_ALANLAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(-5, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(212, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "KAYDET (MYSQL)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Location = New System.Drawing.Point(-5, 46)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1151, 415)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.BT1_MYSQLSERVER_TABLOEKLE)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TB4_PRIMARY_KEY)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.TB1_VERI_TABANI_ADI)
        Me.TabPage1.Controls.Add(Me.TB4_SIFRE)
        Me.TabPage1.Controls.Add(Me.TB3_KULLANICI_ADI)
        Me.TabPage1.Controls.Add(Me.TB2_TABLO_ADI)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.DG1_ALANLAR)
        Me.TabPage1.Location = New System.Drawing.Point(4, 33)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1143, 378)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TABLE"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(30, 272)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(115, 69)
        Me.Button7.TabIndex = 15
        Me.Button7.Text = "XAMP YARDIM"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'BT1_MYSQLSERVER_TABLOEKLE
        '
        Me.BT1_MYSQLSERVER_TABLOEKLE.Location = New System.Drawing.Point(157, 272)
        Me.BT1_MYSQLSERVER_TABLOEKLE.Name = "BT1_MYSQLSERVER_TABLOEKLE"
        Me.BT1_MYSQLSERVER_TABLOEKLE.Size = New System.Drawing.Size(352, 70)
        Me.BT1_MYSQLSERVER_TABLOEKLE.TabIndex = 14
        Me.BT1_MYSQLSERVER_TABLOEKLE.Text = "XAMP (MYSQL SERVER) 'A VERİTABANI VE TABLO KAYDET"
        Me.BT1_MYSQLSERVER_TABLOEKLE.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 223)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 32)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "PRIMARY KEY"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB4_PRIMARY_KEY
        '
        Me.TB4_PRIMARY_KEY.Location = New System.Drawing.Point(267, 222)
        Me.TB4_PRIMARY_KEY.Name = "TB4_PRIMARY_KEY"
        Me.TB4_PRIMARY_KEY.Size = New System.Drawing.Size(242, 32)
        Me.TB4_PRIMARY_KEY.TabIndex = 8
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(614, 51)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(441, 32)
        Me.ComboBox1.TabIndex = 7
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Wingdings", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button6.Location = New System.Drawing.Point(561, 118)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(47, 29)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "ê"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Wingdings", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button5.Location = New System.Drawing.Point(561, 89)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(47, 29)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "é"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(9, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 32)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "VERİ TABANI ADI"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(9, 182)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 32)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "KULLANICI ŞİFRESİ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 32)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "KULLANICI ADI"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 32)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "TABLO ADI"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(856, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(199, 34)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "ADLARI DÜZELT"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TB1_VERI_TABANI_ADI
        '
        Me.TB1_VERI_TABANI_ADI.Location = New System.Drawing.Point(267, 61)
        Me.TB1_VERI_TABANI_ADI.Name = "TB1_VERI_TABANI_ADI"
        Me.TB1_VERI_TABANI_ADI.Size = New System.Drawing.Size(242, 32)
        Me.TB1_VERI_TABANI_ADI.TabIndex = 0
        Me.TB1_VERI_TABANI_ADI.Text = "demo_vt2_mysql"
        '
        'TB4_SIFRE
        '
        Me.TB4_SIFRE.Location = New System.Drawing.Point(267, 181)
        Me.TB4_SIFRE.Name = "TB4_SIFRE"
        Me.TB4_SIFRE.Size = New System.Drawing.Size(242, 32)
        Me.TB4_SIFRE.TabIndex = 3
        Me.TB4_SIFRE.Text = "YOUR_PASSWORD"
        '
        'TB3_KULLANICI_ADI
        '
        Me.TB3_KULLANICI_ADI.Location = New System.Drawing.Point(267, 141)
        Me.TB3_KULLANICI_ADI.Name = "TB3_KULLANICI_ADI"
        Me.TB3_KULLANICI_ADI.Size = New System.Drawing.Size(242, 32)
        Me.TB3_KULLANICI_ADI.TabIndex = 2
        Me.TB3_KULLANICI_ADI.Text = "demo_user11"
        '
        'TB2_TABLO_ADI
        '
        Me.TB2_TABLO_ADI.Location = New System.Drawing.Point(267, 101)
        Me.TB2_TABLO_ADI.Name = "TB2_TABLO_ADI"
        Me.TB2_TABLO_ADI.Size = New System.Drawing.Size(242, 32)
        Me.TB2_TABLO_ADI.TabIndex = 1
        Me.TB2_TABLO_ADI.Text = "MESAJ"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(706, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(144, 40)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "KAYDET"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(614, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 40)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "AÇ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DG1_ALANLAR
        '
        Me.DG1_ALANLAR.AllowUserToAddRows = False
        Me.DG1_ALANLAR.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DG1_ALANLAR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1_ALANLAR.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DG1_ALANLAR.Location = New System.Drawing.Point(614, 89)
        Me.DG1_ALANLAR.Name = "DG1_ALANLAR"
        Me.DG1_ALANLAR.RowHeadersVisible = False
        Me.DG1_ALANLAR.Size = New System.Drawing.Size(282, 185)
        Me.DG1_ALANLAR.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "ALANLAR"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 200
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RT1_SQL)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "SQL"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RT1_SQL
        '
        Me.RT1_SQL.Location = New System.Drawing.Point(13, 15)
        Me.RT1_SQL.Name = "RT1_SQL"
        Me.RT1_SQL.Size = New System.Drawing.Size(1091, 246)
        Me.RT1_SQL.TabIndex = 0
        Me.RT1_SQL.Text = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RT2_INDEX_HTML)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "INDEX.HTML"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RT2_INDEX_HTML
        '
        Me.RT2_INDEX_HTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT2_INDEX_HTML.Location = New System.Drawing.Point(0, 0)
        Me.RT2_INDEX_HTML.Name = "RT2_INDEX_HTML"
        Me.RT2_INDEX_HTML.Size = New System.Drawing.Size(1143, 389)
        Me.RT2_INDEX_HTML.TabIndex = 1
        Me.RT2_INDEX_HTML.Text = ""
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.RT3_EKLEFORM_PHP)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "EKLEFORM.PHP"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'RT3_EKLEFORM_PHP
        '
        Me.RT3_EKLEFORM_PHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT3_EKLEFORM_PHP.Location = New System.Drawing.Point(0, 0)
        Me.RT3_EKLEFORM_PHP.Name = "RT3_EKLEFORM_PHP"
        Me.RT3_EKLEFORM_PHP.Size = New System.Drawing.Size(1143, 389)
        Me.RT3_EKLEFORM_PHP.TabIndex = 2
        Me.RT3_EKLEFORM_PHP.Text = ""
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RT4_OKU_PHP)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "OKU.PHP"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'RT4_OKU_PHP
        '
        Me.RT4_OKU_PHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT4_OKU_PHP.Location = New System.Drawing.Point(0, 0)
        Me.RT4_OKU_PHP.Name = "RT4_OKU_PHP"
        Me.RT4_OKU_PHP.Size = New System.Drawing.Size(1143, 389)
        Me.RT4_OKU_PHP.TabIndex = 3
        Me.RT4_OKU_PHP.Text = ""
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.RT5_UPMY_PHP)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "UPMY.PHP"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'RT5_UPMY_PHP
        '
        Me.RT5_UPMY_PHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT5_UPMY_PHP.Location = New System.Drawing.Point(3, 3)
        Me.RT5_UPMY_PHP.Name = "RT5_UPMY_PHP"
        Me.RT5_UPMY_PHP.Size = New System.Drawing.Size(1137, 383)
        Me.RT5_UPMY_PHP.TabIndex = 4
        Me.RT5_UPMY_PHP.Text = ""
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.RT6_TABLOEKLE_PHP)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "TABLOEKLE.PHP"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'RT6_TABLOEKLE_PHP
        '
        Me.RT6_TABLOEKLE_PHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT6_TABLOEKLE_PHP.Location = New System.Drawing.Point(3, 3)
        Me.RT6_TABLOEKLE_PHP.Name = "RT6_TABLOEKLE_PHP"
        Me.RT6_TABLOEKLE_PHP.Size = New System.Drawing.Size(1137, 383)
        Me.RT6_TABLOEKLE_PHP.TabIndex = 5
        Me.RT6_TABLOEKLE_PHP.Text = ""
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.RT7_TABLOSİL_PHP)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "TABLOSİL.PHP"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'RT7_TABLOSİL_PHP
        '
        Me.RT7_TABLOSİL_PHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT7_TABLOSİL_PHP.Location = New System.Drawing.Point(3, 3)
        Me.RT7_TABLOSİL_PHP.Name = "RT7_TABLOSİL_PHP"
        Me.RT7_TABLOSİL_PHP.Size = New System.Drawing.Size(1137, 383)
        Me.RT7_TABLOSİL_PHP.TabIndex = 0
        Me.RT7_TABLOSİL_PHP.Text = ""
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.RT8_htaccess)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = ".htaccess"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'RT8_htaccess
        '
        Me.RT8_htaccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT8_htaccess.Location = New System.Drawing.Point(3, 3)
        Me.RT8_htaccess.Name = "RT8_htaccess"
        Me.RT8_htaccess.Size = New System.Drawing.Size(1137, 383)
        Me.RT8_htaccess.TabIndex = 0
        Me.RT8_htaccess.Text = ""
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.RT9_VBNET)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1143, 389)
        Me.TabPage10.TabIndex = 5
        Me.TabPage10.Text = "VBNET"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'RT9_VBNET
        '
        Me.RT9_VBNET.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RT9_VBNET.Location = New System.Drawing.Point(3, 3)
        Me.RT9_VBNET.Name = "RT9_VBNET"
        Me.RT9_VBNET.Size = New System.Drawing.Size(1137, 383)
        Me.RT9_VBNET.TabIndex = 4
        Me.RT9_VBNET.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'MYSQL
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1175, 501)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "MYSQL"
        Me.Text = "MY SQL YAZILIM OTOMASYONU ( DEMO YAZAR - 30/12/2018 )"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DG1_ALANLAR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
