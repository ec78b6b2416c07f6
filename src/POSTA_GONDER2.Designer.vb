<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSTA_GONDER2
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TB05_mail_From = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB02_Sifre = New System.Windows.Forms.TextBox()
        Me.TB04_SmtpServer_Port = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB03_SmtpServer_Host = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB01_SmtpServer_Credentials = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB08_GÖNDERİM_LİMİTİ = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB06_txtsubject = New System.Windows.Forms.ComboBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TB07_txtbody = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1247, 715)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.TB05_mail_From)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TB02_Sifre)
        Me.TabPage1.Controls.Add(Me.TB04_SmtpServer_Port)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TB03_SmtpServer_Host)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TB01_SmtpServer_Credentials)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1239, 677)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "AYARLAR"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(23, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(159, 36)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "RESET"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TB05_mail_From
        '
        Me.TB05_mail_From.Location = New System.Drawing.Point(18, 362)
        Me.TB05_mail_From.Name = "TB05_mail_From"
        Me.TB05_mail_From.Size = New System.Drawing.Size(766, 31)
        Me.TB05_mail_From.TabIndex = 13
        Me.TB05_mail_From.Text = "12345@student.school.example"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(18, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 25)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Şifre"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(18, 329)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 25)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "From"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB02_Sifre
        '
        Me.TB02_Sifre.Location = New System.Drawing.Point(18, 146)
        Me.TB02_Sifre.Name = "TB02_Sifre"
        Me.TB02_Sifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TB02_Sifre.Size = New System.Drawing.Size(766, 31)
        Me.TB02_Sifre.TabIndex = 1
        '
        'TB04_SmtpServer_Port
        '
        Me.TB04_SmtpServer_Port.Location = New System.Drawing.Point(18, 290)
        Me.TB04_SmtpServer_Port.Name = "TB04_SmtpServer_Port"
        Me.TB04_SmtpServer_Port.Size = New System.Drawing.Size(766, 31)
        Me.TB04_SmtpServer_Port.TabIndex = 1
        Me.TB04_SmtpServer_Port.Text = "587"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(18, 257)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 25)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "SmtpServer.Port"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB03_SmtpServer_Host
        '
        Me.TB03_SmtpServer_Host.Location = New System.Drawing.Point(18, 218)
        Me.TB03_SmtpServer_Host.Name = "TB03_SmtpServer_Host"
        Me.TB03_SmtpServer_Host.Size = New System.Drawing.Size(766, 31)
        Me.TB03_SmtpServer_Host.TabIndex = 1
        Me.TB03_SmtpServer_Host.Text = "mail.school.example"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(18, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 25)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "SmtpServer.Host"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB01_SmtpServer_Credentials
        '
        Me.TB01_SmtpServer_Credentials.Location = New System.Drawing.Point(18, 74)
        Me.TB01_SmtpServer_Credentials.Name = "TB01_SmtpServer_Credentials"
        Me.TB01_SmtpServer_Credentials.Size = New System.Drawing.Size(766, 31)
        Me.TB01_SmtpServer_Credentials.TabIndex = 1
        Me.TB01_SmtpServer_Credentials.Text = "12345@student.school.example"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(18, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SmtpServer.Credentials"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TB08_GÖNDERİM_LİMİTİ)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.TB06_txtsubject)
        Me.TabPage2.Controls.Add(Me.ListBox1)
        Me.TabPage2.Controls.Add(Me.TB07_txtbody)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1239, 677)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "DOSYA-MAIL"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(853, 366)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(205, 25)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "GÖNDERİM LİMİTİ"
        '
        'TB08_GÖNDERİM_LİMİTİ
        '
        Me.TB08_GÖNDERİM_LİMİTİ.Location = New System.Drawing.Point(1058, 363)
        Me.TB08_GÖNDERİM_LİMİTİ.Name = "TB08_GÖNDERİM_LİMİTİ"
        Me.TB08_GÖNDERİM_LİMİTİ.Size = New System.Drawing.Size(104, 31)
        Me.TB08_GÖNDERİM_LİMİTİ.TabIndex = 12
        Me.TB08_GÖNDERİM_LİMİTİ.Text = "40"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(15, 362)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 33)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Konu"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB06_txtsubject
        '
        Me.TB06_txtsubject.FormattingEnabled = True
        Me.TB06_txtsubject.Location = New System.Drawing.Point(110, 362)
        Me.TB06_txtsubject.Name = "TB06_txtsubject"
        Me.TB06_txtsubject.Size = New System.Drawing.Size(709, 33)
        Me.TB06_txtsubject.TabIndex = 10
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 25
        Me.ListBox1.Location = New System.Drawing.Point(843, 481)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(388, 179)
        Me.ListBox1.TabIndex = 9
        '
        'TB07_txtbody
        '
        Me.TB07_txtbody.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TB07_txtbody.Location = New System.Drawing.Point(20, 406)
        Me.TB07_txtbody.Multiline = True
        Me.TB07_txtbody.Name = "TB07_txtbody"
        Me.TB07_txtbody.Size = New System.Drawing.Size(799, 211)
        Me.TB07_txtbody.TabIndex = 8
        Me.TB07_txtbody.Text = "2021/2022 Bahar Yarıyılı Yarıyıl İçi Sınav Görevleri Görevleri ekdedir." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bilginiz" &
    "i ve gereğini rica ederim."
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(842, 405)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(389, 70)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "GÖREVLERİ GÖNDER"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 6)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.RowHeadersWidth = 60
        Me.DataGridView1.Size = New System.Drawing.Size(816, 330)
        Me.DataGridView1.TabIndex = 3
        '
        'Column1
        '
        Me.Column1.HeaderText = "DIZIN"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "DOSYA"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "E-MAIL"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.HeaderText = "KONTROL"
        Me.Column4.Name = "Column4"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'POSTA_GONDER2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1247, 715)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "POSTA_GONDER2"
        Me.Text = "TOPLU MESAJ GÖNDERME SİSTEMİ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TB01_SmtpServer_Credentials As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB02_Sifre As System.Windows.Forms.TextBox
    Friend WithEvents TB03_SmtpServer_Host As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB04_SmtpServer_Port As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TB07_txtbody As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TB05_mail_From As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB06_txtsubject As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB08_GÖNDERİM_LİMİTİ As System.Windows.Forms.TextBox
End Class
