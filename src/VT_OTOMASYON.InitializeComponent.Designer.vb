Partial Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_DB = New System.Windows.Forms.TabPage()
        Me.RT1_DB = New System.Windows.Forms.RichTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB03_METNİ = New System.Windows.Forms.ComboBox()
        Me.CB02_SQL_DİLİ = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB4_PRIMARY_KEY = New System.Windows.Forms.TextBox()
        Me.CB01_TABLOLAR = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB1_SERVER = New System.Windows.Forms.TextBox()
        Me.TB2_DATABASE = New System.Windows.Forms.TextBox()
        Me.TB5_PWD = New System.Windows.Forms.TextBox()
        Me.TB4_USER = New System.Windows.Forms.TextBox()
        Me.TB3_TABLOADI = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.DG1_ALANLAR = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TP_MYSQL = New System.Windows.Forms.TabPage()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.BT2_MYSQLSERVER_TABLOEKLE = New System.Windows.Forms.Button()
        Me.CB1_MYSQL = New System.Windows.Forms.ComboBox()
        Me.RT1_MYSQL = New System.Windows.Forms.RichTextBox()
        Me.TP_VBMYSQL = New System.Windows.Forms.TabPage()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BT1_MYSQLSERVER_TABLOEKLE = New System.Windows.Forms.Button()
        Me.CB1_VBMYSQL = New System.Windows.Forms.ComboBox()
        Me.RT1_VBMYSQL = New System.Windows.Forms.RichTextBox()
        Me.TP_ASPMDB = New System.Windows.Forms.TabPage()
        Me.CB2_ASPMDB_PROVIDER = New System.Windows.Forms.ComboBox()
        Me.CB1_ASPMDB = New System.Windows.Forms.ComboBox()
        Me.RT1_ASPMDB = New System.Windows.Forms.RichTextBox()
        Me.TP_ASPMSSQL = New System.Windows.Forms.TabPage()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.CB1_ASPMSSQL = New System.Windows.Forms.ComboBox()
        Me.RT1_ASPMSSQL = New System.Windows.Forms.RichTextBox()
        Me.TP_ASPX = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CB1_ASPX = New System.Windows.Forms.ComboBox()
        Me.RT1_ASPX = New System.Windows.Forms.RichTextBox()
        Me.TP_VBMSSQL = New System.Windows.Forms.TabPage()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.BT2_SQLTABLE_KAYDET = New System.Windows.Forms.Button()
        Me.CB1_VBMSSQL = New System.Windows.Forms.ComboBox()
        Me.RT1_VBMSSQL = New System.Windows.Forms.RichTextBox()
        Me.TP_VBPOST = New System.Windows.Forms.TabPage()
        Me.CB1_VBPOST = New System.Windows.Forms.ComboBox()
        Me.RT1_VBNETPOST = New System.Windows.Forms.RichTextBox()
        Me.TP_VBACCDB = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BT2_MDB_KAYDET = New System.Windows.Forms.Button()
        Me.CB2_VBACCDB_PRIMARY = New System.Windows.Forms.ComboBox()
        Me.CB1_VBACCDB = New System.Windows.Forms.ComboBox()
        Me.RT1_VBACCDB = New System.Windows.Forms.RichTextBox()
        Me.TP_SQLEKLE = New System.Windows.Forms.TabPage()
        Me.DG2_SQL_EKLE = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TP_DB.SuspendLayout()
        CType(Me.DG1_ALANLAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_MYSQL.SuspendLayout()
        Me.TP_VBMYSQL.SuspendLayout()
        Me.TP_ASPMDB.SuspendLayout()
        Me.TP_ASPMSSQL.SuspendLayout()
        Me.TP_ASPX.SuspendLayout()
        Me.TP_VBMSSQL.SuspendLayout()
        Me.TP_VBPOST.SuspendLayout()
        Me.TP_VBACCDB.SuspendLayout()
        Me.TP_SQLEKLE.SuspendLayout()
        CType(Me.DG2_SQL_EKLE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_DB)
        Me.TabControl1.Controls.Add(Me.TP_MYSQL)
        Me.TabControl1.Controls.Add(Me.TP_VBMYSQL)
        Me.TabControl1.Controls.Add(Me.TP_ASPMDB)
        Me.TabControl1.Controls.Add(Me.TP_ASPMSSQL)
        Me.TabControl1.Controls.Add(Me.TP_ASPX)
        Me.TabControl1.Controls.Add(Me.TP_VBMSSQL)
        Me.TabControl1.Controls.Add(Me.TP_VBPOST)
        Me.TabControl1.Controls.Add(Me.TP_VBACCDB)
        Me.TabControl1.Controls.Add(Me.TP_SQLEKLE)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1280, 578)
        Me.TabControl1.TabIndex = 0
        '
        'TP_DB
        '
        Me.TP_DB.Controls.Add(Me.RT1_DB)
        Me.TP_DB.Controls.Add(Me.Label11)
        Me.TP_DB.Controls.Add(Me.Label10)
        Me.TP_DB.Controls.Add(Me.CB03_METNİ)
        Me.TP_DB.Controls.Add(Me.CB02_SQL_DİLİ)
        Me.TP_DB.Controls.Add(Me.Label9)
        Me.TP_DB.Controls.Add(Me.TB4_PRIMARY_KEY)
        Me.TP_DB.Controls.Add(Me.CB01_TABLOLAR)
        Me.TP_DB.Controls.Add(Me.Label8)
        Me.TP_DB.Controls.Add(Me.Label4)
        Me.TP_DB.Controls.Add(Me.Label3)
        Me.TP_DB.Controls.Add(Me.Label2)
        Me.TP_DB.Controls.Add(Me.Label1)
        Me.TP_DB.Controls.Add(Me.TB1_SERVER)
        Me.TP_DB.Controls.Add(Me.TB2_DATABASE)
        Me.TP_DB.Controls.Add(Me.TB5_PWD)
        Me.TP_DB.Controls.Add(Me.TB4_USER)
        Me.TP_DB.Controls.Add(Me.TB3_TABLOADI)
        Me.TP_DB.Controls.Add(Me.Button6)
        Me.TP_DB.Controls.Add(Me.Button5)
        Me.TP_DB.Controls.Add(Me.DG1_ALANLAR)
        Me.TP_DB.Location = New System.Drawing.Point(4, 34)
        Me.TP_DB.Name = "TP_DB"
        Me.TP_DB.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_DB.Size = New System.Drawing.Size(1272, 540)
        Me.TP_DB.TabIndex = 0
        Me.TP_DB.Text = "DB"
        Me.TP_DB.UseVisualStyleBackColor = True
        '
        'RT1_DB
        '
        Me.RT1_DB.Location = New System.Drawing.Point(15, 323)
        Me.RT1_DB.Name = "RT1_DB"
        Me.RT1_DB.Size = New System.Drawing.Size(746, 163)
        Me.RT1_DB.TabIndex = 8
        Me.RT1_DB.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(18, 280)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 32)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "SQL METNİ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(66, 241)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 32)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "SQL DİLİ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB03_METNİ
        '
        Me.CB03_METNİ.FormattingEnabled = True
        Me.CB03_METNİ.Location = New System.Drawing.Point(179, 280)
        Me.CB03_METNİ.Name = "CB03_METNİ"
        Me.CB03_METNİ.Size = New System.Drawing.Size(442, 33)
        Me.CB03_METNİ.TabIndex = 7
        '
        'CB02_SQL_DİLİ
        '
        Me.CB02_SQL_DİLİ.FormattingEnabled = True
        Me.CB02_SQL_DİLİ.Location = New System.Drawing.Point(179, 241)
        Me.CB02_SQL_DİLİ.Name = "CB02_SQL_DİLİ"
        Me.CB02_SQL_DİLİ.Size = New System.Drawing.Size(442, 33)
        Me.CB02_SQL_DİLİ.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(11, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(223, 32)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "PRIMARY KEY"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB4_PRIMARY_KEY
        '
        Me.TB4_PRIMARY_KEY.Location = New System.Drawing.Point(242, 185)
        Me.TB4_PRIMARY_KEY.Name = "TB4_PRIMARY_KEY"
        Me.TB4_PRIMARY_KEY.Size = New System.Drawing.Size(428, 31)
        Me.TB4_PRIMARY_KEY.TabIndex = 5
        '
        'CB01_TABLOLAR
        '
        Me.CB01_TABLOLAR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB01_TABLOLAR.FormattingEnabled = True
        Me.CB01_TABLOLAR.Location = New System.Drawing.Point(767, 18)
        Me.CB01_TABLOLAR.Name = "CB01_TABLOLAR"
        Me.CB01_TABLOLAR.Size = New System.Drawing.Size(441, 33)
        Me.CB01_TABLOLAR.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(11, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(223, 32)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "SERVER ADI"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(223, 32)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "VERİ TABANI ADI"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(223, 32)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "KULLANICI ŞİFRESİ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(11, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 32)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "KULLANICI ADI"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 32)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "TABLO ADI"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB1_SERVER
        '
        Me.TB1_SERVER.Location = New System.Drawing.Point(242, 10)
        Me.TB1_SERVER.Name = "TB1_SERVER"
        Me.TB1_SERVER.Size = New System.Drawing.Size(428, 31)
        Me.TB1_SERVER.TabIndex = 0
        Me.TB1_SERVER.Text = "localhost"
        '
        'TB2_DATABASE
        '
        Me.TB2_DATABASE.Location = New System.Drawing.Point(242, 47)
        Me.TB2_DATABASE.Name = "TB2_DATABASE"
        Me.TB2_DATABASE.Size = New System.Drawing.Size(428, 31)
        Me.TB2_DATABASE.TabIndex = 1
        Me.TB2_DATABASE.Text = "sample_db"
        '
        'TB5_PWD
        '
        Me.TB5_PWD.Location = New System.Drawing.Point(242, 148)
        Me.TB5_PWD.Name = "TB5_PWD"
        Me.TB5_PWD.Size = New System.Drawing.Size(428, 31)
        Me.TB5_PWD.TabIndex = 4
        Me.TB5_PWD.Text = "YOUR_PASSWORD"
        '
        'TB4_USER
        '
        Me.TB4_USER.Location = New System.Drawing.Point(242, 116)
        Me.TB4_USER.Name = "TB4_USER"
        Me.TB4_USER.Size = New System.Drawing.Size(428, 31)
        Me.TB4_USER.TabIndex = 3
        Me.TB4_USER.Text = "sample_user"
        '
        'TB3_TABLOADI
        '
        Me.TB3_TABLOADI.Location = New System.Drawing.Point(242, 84)
        Me.TB3_TABLOADI.Name = "TB3_TABLOADI"
        Me.TB3_TABLOADI.Size = New System.Drawing.Size(428, 31)
        Me.TB3_TABLOADI.TabIndex = 2
        Me.TB3_TABLOADI.Text = "MESAJLAR"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Wingdings", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button6.Location = New System.Drawing.Point(714, 85)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(47, 29)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "ê"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Wingdings", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button5.Location = New System.Drawing.Point(714, 56)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(47, 29)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "é"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DG1_ALANLAR
        '
        Me.DG1_ALANLAR.AllowUserToAddRows = False
        Me.DG1_ALANLAR.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DG1_ALANLAR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1_ALANLAR.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DG1_ALANLAR.Location = New System.Drawing.Point(767, 56)
        Me.DG1_ALANLAR.Name = "DG1_ALANLAR"
        Me.DG1_ALANLAR.RowHeadersVisible = False
        Me.DG1_ALANLAR.Size = New System.Drawing.Size(282, 185)
        Me.DG1_ALANLAR.TabIndex = 12
        '
        'Column1
        '
        Me.Column1.HeaderText = "ALANLAR"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 200
        '
        'TP_MYSQL
        '
        Me.TP_MYSQL.Controls.Add(Me.Button8)
        Me.TP_MYSQL.Controls.Add(Me.Button3)
        Me.TP_MYSQL.Controls.Add(Me.BT2_MYSQLSERVER_TABLOEKLE)
        Me.TP_MYSQL.Controls.Add(Me.CB1_MYSQL)
        Me.TP_MYSQL.Controls.Add(Me.RT1_MYSQL)
        Me.TP_MYSQL.Location = New System.Drawing.Point(4, 34)
        Me.TP_MYSQL.Name = "TP_MYSQL"
        Me.TP_MYSQL.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_MYSQL.Size = New System.Drawing.Size(1272, 540)
        Me.TP_MYSQL.TabIndex = 1
        Me.TP_MYSQL.Text = "MYSQL"
        Me.TP_MYSQL.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(664, 6)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(255, 58)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Diğer Bilgisayarlardan Erişim"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(486, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(172, 59)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = " XAMP YARDIM"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'BT2_MYSQLSERVER_TABLOEKLE
        '
        Me.BT2_MYSQLSERVER_TABLOEKLE.Location = New System.Drawing.Point(925, 6)
        Me.BT2_MYSQLSERVER_TABLOEKLE.Name = "BT2_MYSQLSERVER_TABLOEKLE"
        Me.BT2_MYSQLSERVER_TABLOEKLE.Size = New System.Drawing.Size(286, 59)
        Me.BT2_MYSQLSERVER_TABLOEKLE.TabIndex = 2
        Me.BT2_MYSQLSERVER_TABLOEKLE.Text = "EKLE>>MYSQLSERVER>>VERİTABANI>>TABLO"
        Me.BT2_MYSQLSERVER_TABLOEKLE.UseVisualStyleBackColor = True
        '
        'CB1_MYSQL
        '
        Me.CB1_MYSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_MYSQL.FormattingEnabled = True
        Me.CB1_MYSQL.Location = New System.Drawing.Point(6, 31)
        Me.CB1_MYSQL.Name = "CB1_MYSQL"
        Me.CB1_MYSQL.Size = New System.Drawing.Size(462, 33)
        Me.CB1_MYSQL.TabIndex = 1
        '
        'RT1_MYSQL
        '
        Me.RT1_MYSQL.Location = New System.Drawing.Point(6, 70)
        Me.RT1_MYSQL.Name = "RT1_MYSQL"
        Me.RT1_MYSQL.Size = New System.Drawing.Size(961, 282)
        Me.RT1_MYSQL.TabIndex = 0
        Me.RT1_MYSQL.Text = ""
        '
        'TP_VBMYSQL
        '
        Me.TP_VBMYSQL.Controls.Add(Me.Button9)
        Me.TP_VBMYSQL.Controls.Add(Me.Button4)
        Me.TP_VBMYSQL.Controls.Add(Me.BT1_MYSQLSERVER_TABLOEKLE)
        Me.TP_VBMYSQL.Controls.Add(Me.CB1_VBMYSQL)
        Me.TP_VBMYSQL.Controls.Add(Me.RT1_VBMYSQL)
        Me.TP_VBMYSQL.Location = New System.Drawing.Point(4, 22)
        Me.TP_VBMYSQL.Name = "TP_VBMYSQL"
        Me.TP_VBMYSQL.Size = New System.Drawing.Size(1272, 552)
        Me.TP_VBMYSQL.TabIndex = 8
        Me.TP_VBMYSQL.Text = "VBMYSQL"
        Me.TP_VBMYSQL.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(665, 13)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(255, 58)
        Me.Button9.TabIndex = 15
        Me.Button9.Text = "Diğer Bilgisayarlardan Erişim"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(487, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(172, 59)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = " XAMP YARDIM"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'BT1_MYSQLSERVER_TABLOEKLE
        '
        Me.BT1_MYSQLSERVER_TABLOEKLE.Location = New System.Drawing.Point(926, 12)
        Me.BT1_MYSQLSERVER_TABLOEKLE.Name = "BT1_MYSQLSERVER_TABLOEKLE"
        Me.BT1_MYSQLSERVER_TABLOEKLE.Size = New System.Drawing.Size(374, 59)
        Me.BT1_MYSQLSERVER_TABLOEKLE.TabIndex = 13
        Me.BT1_MYSQLSERVER_TABLOEKLE.Text = "MYSQL SERVER'A VERİTABANI VE TABLO KAYDET"
        Me.BT1_MYSQLSERVER_TABLOEKLE.UseVisualStyleBackColor = True
        '
        'CB1_VBMYSQL
        '
        Me.CB1_VBMYSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_VBMYSQL.FormattingEnabled = True
        Me.CB1_VBMYSQL.Location = New System.Drawing.Point(14, 39)
        Me.CB1_VBMYSQL.Name = "CB1_VBMYSQL"
        Me.CB1_VBMYSQL.Size = New System.Drawing.Size(467, 33)
        Me.CB1_VBMYSQL.TabIndex = 12
        '
        'RT1_VBMYSQL
        '
        Me.RT1_VBMYSQL.Location = New System.Drawing.Point(14, 78)
        Me.RT1_VBMYSQL.Name = "RT1_VBMYSQL"
        Me.RT1_VBMYSQL.Size = New System.Drawing.Size(342, 207)
        Me.RT1_VBMYSQL.TabIndex = 0
        Me.RT1_VBMYSQL.Text = ""
        '
        'TP_ASPMDB
        '
        Me.TP_ASPMDB.Controls.Add(Me.CB2_ASPMDB_PROVIDER)
        Me.TP_ASPMDB.Controls.Add(Me.CB1_ASPMDB)
        Me.TP_ASPMDB.Controls.Add(Me.RT1_ASPMDB)
        Me.TP_ASPMDB.Location = New System.Drawing.Point(4, 22)
        Me.TP_ASPMDB.Name = "TP_ASPMDB"
        Me.TP_ASPMDB.Size = New System.Drawing.Size(1272, 552)
        Me.TP_ASPMDB.TabIndex = 5
        Me.TP_ASPMDB.Text = "ASPMDB"
        Me.TP_ASPMDB.UseVisualStyleBackColor = True
        '
        'CB2_ASPMDB_PROVIDER
        '
        Me.CB2_ASPMDB_PROVIDER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB2_ASPMDB_PROVIDER.FormattingEnabled = True
        Me.CB2_ASPMDB_PROVIDER.Location = New System.Drawing.Point(475, 5)
        Me.CB2_ASPMDB_PROVIDER.Name = "CB2_ASPMDB_PROVIDER"
        Me.CB2_ASPMDB_PROVIDER.Size = New System.Drawing.Size(462, 33)
        Me.CB2_ASPMDB_PROVIDER.TabIndex = 5
        '
        'CB1_ASPMDB
        '
        Me.CB1_ASPMDB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_ASPMDB.FormattingEnabled = True
        Me.CB1_ASPMDB.Location = New System.Drawing.Point(7, 5)
        Me.CB1_ASPMDB.Name = "CB1_ASPMDB"
        Me.CB1_ASPMDB.Size = New System.Drawing.Size(462, 33)
        Me.CB1_ASPMDB.TabIndex = 4
        '
        'RT1_ASPMDB
        '
        Me.RT1_ASPMDB.Location = New System.Drawing.Point(7, 44)
        Me.RT1_ASPMDB.Name = "RT1_ASPMDB"
        Me.RT1_ASPMDB.Size = New System.Drawing.Size(961, 282)
        Me.RT1_ASPMDB.TabIndex = 3
        Me.RT1_ASPMDB.Text = ""
        '
        'TP_ASPMSSQL
        '
        Me.TP_ASPMSSQL.Controls.Add(Me.Button11)
        Me.TP_ASPMSSQL.Controls.Add(Me.CB1_ASPMSSQL)
        Me.TP_ASPMSSQL.Controls.Add(Me.RT1_ASPMSSQL)
        Me.TP_ASPMSSQL.Location = New System.Drawing.Point(4, 22)
        Me.TP_ASPMSSQL.Name = "TP_ASPMSSQL"
        Me.TP_ASPMSSQL.Size = New System.Drawing.Size(1272, 552)
        Me.TP_ASPMSSQL.TabIndex = 9
        Me.TP_ASPMSSQL.Text = "ASPMSSQL"
        Me.TP_ASPMSSQL.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(485, 12)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(615, 33)
        Me.Button11.TabIndex = 13
        Me.Button11.Text = "MSSQL SERVER'A VERİTABANI VE TABLO KAYDET"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'CB1_ASPMSSQL
        '
        Me.CB1_ASPMSSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_ASPMSSQL.FormattingEnabled = True
        Me.CB1_ASPMSSQL.Location = New System.Drawing.Point(15, 12)
        Me.CB1_ASPMSSQL.Name = "CB1_ASPMSSQL"
        Me.CB1_ASPMSSQL.Size = New System.Drawing.Size(462, 33)
        Me.CB1_ASPMSSQL.TabIndex = 7
        '
        'RT1_ASPMSSQL
        '
        Me.RT1_ASPMSSQL.Location = New System.Drawing.Point(19, 51)
        Me.RT1_ASPMSSQL.Name = "RT1_ASPMSSQL"
        Me.RT1_ASPMSSQL.Size = New System.Drawing.Size(961, 282)
        Me.RT1_ASPMSSQL.TabIndex = 6
        Me.RT1_ASPMSSQL.Text = ""
        '
        'TP_ASPX
        '
        Me.TP_ASPX.Controls.Add(Me.Button1)
        Me.TP_ASPX.Controls.Add(Me.Button7)
        Me.TP_ASPX.Controls.Add(Me.Button2)
        Me.TP_ASPX.Controls.Add(Me.CB1_ASPX)
        Me.TP_ASPX.Controls.Add(Me.RT1_ASPX)
        Me.TP_ASPX.Location = New System.Drawing.Point(4, 22)
        Me.TP_ASPX.Name = "TP_ASPX"
        Me.TP_ASPX.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_ASPX.Size = New System.Drawing.Size(1272, 552)
        Me.TP_ASPX.TabIndex = 7
        Me.TP_ASPX.Text = "ASPX"
        Me.TP_ASPX.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1096, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(165, 59)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "SQL SERVER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2014"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(802, 10)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(286, 59)
        Me.Button7.TabIndex = 12
        Me.Button7.Text = "MSSQL SERVER'A VERİTABANI VE TABLO KAYDET"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(479, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(315, 59)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "KODLARIN VISUAL STUDIODA HAZIRLANMASI"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CB1_ASPX
        '
        Me.CB1_ASPX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_ASPX.FormattingEnabled = True
        Me.CB1_ASPX.Location = New System.Drawing.Point(9, 23)
        Me.CB1_ASPX.Name = "CB1_ASPX"
        Me.CB1_ASPX.Size = New System.Drawing.Size(462, 33)
        Me.CB1_ASPX.TabIndex = 6
        '
        'RT1_ASPX
        '
        Me.RT1_ASPX.Location = New System.Drawing.Point(9, 75)
        Me.RT1_ASPX.Name = "RT1_ASPX"
        Me.RT1_ASPX.Size = New System.Drawing.Size(961, 282)
        Me.RT1_ASPX.TabIndex = 5
        Me.RT1_ASPX.Text = ""
        '
        'TP_VBMSSQL
        '
        Me.TP_VBMSSQL.Controls.Add(Me.Button10)
        Me.TP_VBMSSQL.Controls.Add(Me.BT2_SQLTABLE_KAYDET)
        Me.TP_VBMSSQL.Controls.Add(Me.CB1_VBMSSQL)
        Me.TP_VBMSSQL.Controls.Add(Me.RT1_VBMSSQL)
        Me.TP_VBMSSQL.Location = New System.Drawing.Point(4, 22)
        Me.TP_VBMSSQL.Name = "TP_VBMSSQL"
        Me.TP_VBMSSQL.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_VBMSSQL.Size = New System.Drawing.Size(1272, 552)
        Me.TP_VBMSSQL.TabIndex = 4
        Me.TP_VBMSSQL.Text = "VBMSSQL"
        Me.TP_VBMSSQL.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(976, 13)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(165, 59)
        Me.Button10.TabIndex = 13
        Me.Button10.Text = "SQL SERVER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2014"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'BT2_SQLTABLE_KAYDET
        '
        Me.BT2_SQLTABLE_KAYDET.Location = New System.Drawing.Point(639, 13)
        Me.BT2_SQLTABLE_KAYDET.Name = "BT2_SQLTABLE_KAYDET"
        Me.BT2_SQLTABLE_KAYDET.Size = New System.Drawing.Size(329, 59)
        Me.BT2_SQLTABLE_KAYDET.TabIndex = 11
        Me.BT2_SQLTABLE_KAYDET.Text = "MSSQL SERVER'A VERİTABANI VE TABLO KAYDET"
        Me.BT2_SQLTABLE_KAYDET.UseVisualStyleBackColor = True
        '
        'CB1_VBMSSQL
        '
        Me.CB1_VBMSSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_VBMSSQL.FormattingEnabled = True
        Me.CB1_VBMSSQL.Location = New System.Drawing.Point(18, 39)
        Me.CB1_VBMSSQL.Name = "CB1_VBMSSQL"
        Me.CB1_VBMSSQL.Size = New System.Drawing.Size(613, 33)
        Me.CB1_VBMSSQL.TabIndex = 10
        '
        'RT1_VBMSSQL
        '
        Me.RT1_VBMSSQL.Location = New System.Drawing.Point(6, 78)
        Me.RT1_VBMSSQL.Name = "RT1_VBMSSQL"
        Me.RT1_VBMSSQL.Size = New System.Drawing.Size(961, 282)
        Me.RT1_VBMSSQL.TabIndex = 9
        Me.RT1_VBMSSQL.Text = ""
        '
        'TP_VBPOST
        '
        Me.TP_VBPOST.Controls.Add(Me.CB1_VBPOST)
        Me.TP_VBPOST.Controls.Add(Me.RT1_VBNETPOST)
        Me.TP_VBPOST.Location = New System.Drawing.Point(4, 22)
        Me.TP_VBPOST.Name = "TP_VBPOST"
        Me.TP_VBPOST.Size = New System.Drawing.Size(1272, 552)
        Me.TP_VBPOST.TabIndex = 2
        Me.TP_VBPOST.Text = "VBPOST"
        Me.TP_VBPOST.UseVisualStyleBackColor = True
        '
        'CB1_VBPOST
        '
        Me.CB1_VBPOST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_VBPOST.FormattingEnabled = True
        Me.CB1_VBPOST.Location = New System.Drawing.Point(3, 3)
        Me.CB1_VBPOST.Name = "CB1_VBPOST"
        Me.CB1_VBPOST.Size = New System.Drawing.Size(462, 33)
        Me.CB1_VBPOST.TabIndex = 4
        '
        'RT1_VBNETPOST
        '
        Me.RT1_VBNETPOST.Location = New System.Drawing.Point(3, 42)
        Me.RT1_VBNETPOST.Name = "RT1_VBNETPOST"
        Me.RT1_VBNETPOST.Size = New System.Drawing.Size(961, 282)
        Me.RT1_VBNETPOST.TabIndex = 3
        Me.RT1_VBNETPOST.Text = ""
        '
        'TP_VBACCDB
        '
        Me.TP_VBACCDB.Controls.Add(Me.Label7)
        Me.TP_VBACCDB.Controls.Add(Me.Label6)
        Me.TP_VBACCDB.Controls.Add(Me.Label5)
        Me.TP_VBACCDB.Controls.Add(Me.BT2_MDB_KAYDET)
        Me.TP_VBACCDB.Controls.Add(Me.CB2_VBACCDB_PRIMARY)
        Me.TP_VBACCDB.Controls.Add(Me.CB1_VBACCDB)
        Me.TP_VBACCDB.Controls.Add(Me.RT1_VBACCDB)
        Me.TP_VBACCDB.Location = New System.Drawing.Point(4, 22)
        Me.TP_VBACCDB.Name = "TP_VBACCDB"
        Me.TP_VBACCDB.Size = New System.Drawing.Size(1272, 552)
        Me.TP_VBACCDB.TabIndex = 3
        Me.TP_VBACCDB.Text = "VBACCDB"
        Me.TP_VBACCDB.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(850, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(307, 32)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "PRIMARY KEY"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(537, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(307, 32)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "VERİ TABANI OLUŞTUR"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(528, 32)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "KODLAR"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT2_MDB_KAYDET
        '
        Me.BT2_MDB_KAYDET.Location = New System.Drawing.Point(539, 47)
        Me.BT2_MDB_KAYDET.Name = "BT2_MDB_KAYDET"
        Me.BT2_MDB_KAYDET.Size = New System.Drawing.Size(305, 33)
        Me.BT2_MDB_KAYDET.TabIndex = 8
        Me.BT2_MDB_KAYDET.Text = "MDB KAYDET"
        Me.BT2_MDB_KAYDET.UseVisualStyleBackColor = True
        '
        'CB2_VBACCDB_PRIMARY
        '
        Me.CB2_VBACCDB_PRIMARY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB2_VBACCDB_PRIMARY.FormattingEnabled = True
        Me.CB2_VBACCDB_PRIMARY.Location = New System.Drawing.Point(852, 47)
        Me.CB2_VBACCDB_PRIMARY.Name = "CB2_VBACCDB_PRIMARY"
        Me.CB2_VBACCDB_PRIMARY.Size = New System.Drawing.Size(320, 33)
        Me.CB2_VBACCDB_PRIMARY.TabIndex = 7
        '
        'CB1_VBACCDB
        '
        Me.CB1_VBACCDB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_VBACCDB.FormattingEnabled = True
        Me.CB1_VBACCDB.Location = New System.Drawing.Point(-5, 47)
        Me.CB1_VBACCDB.Name = "CB1_VBACCDB"
        Me.CB1_VBACCDB.Size = New System.Drawing.Size(536, 33)
        Me.CB1_VBACCDB.TabIndex = 7
        '
        'RT1_VBACCDB
        '
        Me.RT1_VBACCDB.Location = New System.Drawing.Point(3, 86)
        Me.RT1_VBACCDB.Name = "RT1_VBACCDB"
        Me.RT1_VBACCDB.Size = New System.Drawing.Size(961, 282)
        Me.RT1_VBACCDB.TabIndex = 6
        Me.RT1_VBACCDB.Text = ""
        '
        'TP_SQLEKLE
        '
        Me.TP_SQLEKLE.Controls.Add(Me.DG2_SQL_EKLE)
        Me.TP_SQLEKLE.Location = New System.Drawing.Point(4, 22)
        Me.TP_SQLEKLE.Name = "TP_SQLEKLE"
        Me.TP_SQLEKLE.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_SQLEKLE.Size = New System.Drawing.Size(1272, 552)
        Me.TP_SQLEKLE.TabIndex = 6
        Me.TP_SQLEKLE.Text = "SQL_EKLE"
        Me.TP_SQLEKLE.UseVisualStyleBackColor = True
        '
        'DG2_SQL_EKLE
        '
        Me.DG2_SQL_EKLE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG2_SQL_EKLE.Location = New System.Drawing.Point(6, 6)
        Me.DG2_SQL_EKLE.Name = "DG2_SQL_EKLE"
        Me.DG2_SQL_EKLE.Size = New System.Drawing.Size(699, 281)
        Me.DG2_SQL_EKLE.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'VT_OTOMASYON
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1284, 621)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "VT_OTOMASYON"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TP_DB.ResumeLayout(False)
        Me.TP_DB.PerformLayout()
        CType(Me.DG1_ALANLAR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_MYSQL.ResumeLayout(False)
        Me.TP_VBMYSQL.ResumeLayout(False)
        Me.TP_ASPMDB.ResumeLayout(False)
        Me.TP_ASPMSSQL.ResumeLayout(False)
        Me.TP_ASPX.ResumeLayout(False)
        Me.TP_VBMSSQL.ResumeLayout(False)
        Me.TP_VBPOST.ResumeLayout(False)
        Me.TP_VBACCDB.ResumeLayout(False)
        Me.TP_SQLEKLE.ResumeLayout(False)
        CType(Me.DG2_SQL_EKLE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
