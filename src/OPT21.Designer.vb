<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OPT21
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.KODGÖSTERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.ListBox7 = New System.Windows.Forms.ListBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ListBox8 = New System.Windows.Forms.ListBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ListBox9 = New System.Windows.Forms.ListBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.ListBox10 = New System.Windows.Forms.ListBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ListBox11 = New System.Windows.Forms.ListBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.ListBox12 = New System.Windows.Forms.ListBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.ListBox13 = New System.Windows.Forms.ListBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KODGÖSTERToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'KODGÖSTERToolStripMenuItem
        '
        Me.KODGÖSTERToolStripMenuItem.Name = "KODGÖSTERToolStripMenuItem"
        Me.KODGÖSTERToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.KODGÖSTERToolStripMenuItem.Text = "KOD GÖSTER"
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
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(900, 476)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(892, 443)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "SAYI OKUMA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListBox4)
        Me.TabPage2.Controls.Add(Me.ListBox3)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.ListBox2)
        Me.TabPage2.Controls.Add(Me.ListBox1)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(892, 443)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ASAL / TAM KARE"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListBox7)
        Me.TabPage3.Controls.Add(Me.ListBox6)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.TextBox3)
        Me.TabPage3.Controls.Add(Me.ListBox5)
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(892, 443)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ORTALAMA / FAKTÖRİYEL"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ListBox9)
        Me.TabPage4.Controls.Add(Me.Button7)
        Me.TabPage4.Controls.Add(Me.ListBox8)
        Me.TabPage4.Controls.Add(Me.Button6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(892, 443)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "SIRALAMA"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBox4)
        Me.TabPage5.Controls.Add(Me.Button9)
        Me.TabPage5.Controls.Add(Me.ListBox10)
        Me.TabPage5.Controls.Add(Me.Button8)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(892, 443)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "SERİ / ORTALAMA"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.PictureBox1)
        Me.TabPage6.Controls.Add(Me.Button11)
        Me.TabPage6.Controls.Add(Me.Button10)
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(892, 443)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "ÇİZİM"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TextBox6)
        Me.TabPage7.Controls.Add(Me.TextBox5)
        Me.TabPage7.Controls.Add(Me.Button13)
        Me.TabPage7.Controls.Add(Me.ListBox11)
        Me.TabPage7.Controls.Add(Me.Button12)
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(892, 443)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TARİH / SAAT"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TextBox15)
        Me.TabPage8.Controls.Add(Me.TextBox14)
        Me.TabPage8.Controls.Add(Me.TextBox13)
        Me.TabPage8.Controls.Add(Me.Button19)
        Me.TabPage8.Controls.Add(Me.Button18)
        Me.TabPage8.Controls.Add(Me.TextBox12)
        Me.TabPage8.Controls.Add(Me.TextBox11)
        Me.TabPage8.Controls.Add(Me.TextBox10)
        Me.TabPage8.Controls.Add(Me.Label23)
        Me.TabPage8.Controls.Add(Me.ListBox13)
        Me.TabPage8.Controls.Add(Me.Button17)
        Me.TabPage8.Controls.Add(Me.TextBox9)
        Me.TabPage8.Controls.Add(Me.Button15)
        Me.TabPage8.Controls.Add(Me.TextBox8)
        Me.TabPage8.Controls.Add(Me.ListBox12)
        Me.TabPage8.Controls.Add(Me.TextBox7)
        Me.TabPage8.Location = New System.Drawing.Point(4, 29)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(892, 443)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "TOPLAM / AYIR / DOSYA"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.TextBox19)
        Me.TabPage9.Controls.Add(Me.Label28)
        Me.TabPage9.Controls.Add(Me.Button20)
        Me.TabPage9.Controls.Add(Me.TextBox18)
        Me.TabPage9.Controls.Add(Me.Label27)
        Me.TabPage9.Controls.Add(Me.TextBox17)
        Me.TabPage9.Controls.Add(Me.Label26)
        Me.TabPage9.Controls.Add(Me.TextBox16)
        Me.TabPage9.Controls.Add(Me.Label25)
        Me.TabPage9.Controls.Add(Me.Label24)
        Me.TabPage9.Location = New System.Drawing.Point(4, 29)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(892, 443)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "ONLUK -> TABAN"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label36)
        Me.TabPage10.Controls.Add(Me.TextBox33)
        Me.TabPage10.Controls.Add(Me.Label33)
        Me.TabPage10.Controls.Add(Me.Button21)
        Me.TabPage10.Controls.Add(Me.TextBox32)
        Me.TabPage10.Controls.Add(Me.Label32)
        Me.TabPage10.Controls.Add(Me.TextBox31)
        Me.TabPage10.Controls.Add(Me.Label31)
        Me.TabPage10.Controls.Add(Me.Label35)
        Me.TabPage10.Controls.Add(Me.TextBox30)
        Me.TabPage10.Controls.Add(Me.Label30)
        Me.TabPage10.Controls.Add(Me.Label29)
        Me.TabPage10.Location = New System.Drawing.Point(4, 29)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(892, 443)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "TABAN -> ONLUK"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.TextBox21)
        Me.TabPage11.Controls.Add(Me.Label38)
        Me.TabPage11.Controls.Add(Me.Button23)
        Me.TabPage11.Controls.Add(Me.Button22)
        Me.TabPage11.Controls.Add(Me.TextBox20)
        Me.TabPage11.Controls.Add(Me.Label37)
        Me.TabPage11.Controls.Add(Me.Label34)
        Me.TabPage11.Location = New System.Drawing.Point(4, 29)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(892, 443)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "FAKTÖRİYEL"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(20, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 26)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(20, 60)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(500, 26)
        Me.TextBox2.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(20, 20)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(300, 30)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "2-100 ARASI ASAL SAYILAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(20, 60)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(140, 300)
        Me.ListBox1.TabIndex = 1
        Me.ListBox1.FormattingEnabled = True
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(180, 60)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(140, 300)
        Me.ListBox2.TabIndex = 2
        Me.ListBox2.FormattingEnabled = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(360, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(300, 30)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "1-100 ARASI TAM KARELER"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ListBox3
        '
        Me.ListBox3.Location = New System.Drawing.Point(360, 60)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(140, 300)
        Me.ListBox3.TabIndex = 4
        Me.ListBox3.FormattingEnabled = True
        '
        'ListBox4
        '
        Me.ListBox4.Location = New System.Drawing.Point(520, 60)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(140, 300)
        Me.ListBox4.TabIndex = 5
        Me.ListBox4.FormattingEnabled = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(20, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(300, 30)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "ÇİFT SAYILARIN GEOMETRİK ORTALAMASI"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ListBox5
        '
        Me.ListBox5.Location = New System.Drawing.Point(20, 60)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(140, 300)
        Me.ListBox5.TabIndex = 1
        Me.ListBox5.FormattingEnabled = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(180, 60)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(140, 26)
        Me.TextBox3.TabIndex = 2
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(360, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(300, 30)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "TEK SAYILARIN FAKTÖRİYELİ"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ListBox6
        '
        Me.ListBox6.Location = New System.Drawing.Point(360, 60)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(100, 300)
        Me.ListBox6.TabIndex = 4
        Me.ListBox6.FormattingEnabled = True
        '
        'ListBox7
        '
        Me.ListBox7.Location = New System.Drawing.Point(480, 60)
        Me.ListBox7.Name = "ListBox7"
        Me.ListBox7.Size = New System.Drawing.Size(200, 300)
        Me.ListBox7.TabIndex = 5
        Me.ListBox7.FormattingEnabled = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(20, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(300, 30)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "DİZİ SIRALAMA"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ListBox8
        '
        Me.ListBox8.Location = New System.Drawing.Point(20, 60)
        Me.ListBox8.Name = "ListBox8"
        Me.ListBox8.Size = New System.Drawing.Size(140, 300)
        Me.ListBox8.TabIndex = 1
        Me.ListBox8.FormattingEnabled = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(360, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(300, 30)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "COLLECTION SIRALAMA"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ListBox9
        '
        Me.ListBox9.Location = New System.Drawing.Point(360, 60)
        Me.ListBox9.Name = "ListBox9"
        Me.ListBox9.Size = New System.Drawing.Size(140, 300)
        Me.ListBox9.TabIndex = 3
        Me.ListBox9.FormattingEnabled = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(20, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(300, 30)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "2^n+1 (500 DEN KÜÇÜK)"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'ListBox10
        '
        Me.ListBox10.Location = New System.Drawing.Point(20, 60)
        Me.ListBox10.Name = "ListBox10"
        Me.ListBox10.Size = New System.Drawing.Size(140, 300)
        Me.ListBox10.TabIndex = 1
        Me.ListBox10.FormattingEnabled = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(360, 20)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(300, 30)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "1-100 ÇİFT SAYILARIN ORTALAMASI"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(360, 60)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(140, 26)
        Me.TextBox4.TabIndex = 3
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(20, 20)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(140, 30)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "ÇİZ"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(180, 20)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(140, 30)
        Me.Button11.TabIndex = 1
        Me.Button11.Text = "TEMİZLE"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(20, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(240, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 26)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "X/Y"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(20, 20)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(300, 30)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "İKİ TARİH ARASINDAKİ PAZAR GÜNLERİ"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'ListBox11
        '
        Me.ListBox11.Location = New System.Drawing.Point(20, 60)
        Me.ListBox11.Name = "ListBox11"
        Me.ListBox11.Size = New System.Drawing.Size(300, 300)
        Me.ListBox11.TabIndex = 1
        Me.ListBox11.FormattingEnabled = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(360, 20)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(300, 30)
        Me.Button13.TabIndex = 2
        Me.Button13.Text = "SAAT BAŞLAT / DURDUR"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(360, 60)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(300, 26)
        Me.TextBox5.TabIndex = 3
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(360, 100)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(300, 26)
        Me.TextBox6.TabIndex = 4
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(20, 20)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(140, 26)
        Me.TextBox7.TabIndex = 0
        '
        'ListBox12
        '
        Me.ListBox12.Location = New System.Drawing.Point(20, 60)
        Me.ListBox12.Name = "ListBox12"
        Me.ListBox12.Size = New System.Drawing.Size(140, 200)
        Me.ListBox12.TabIndex = 1
        Me.ListBox12.FormattingEnabled = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(20, 270)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(140, 26)
        Me.TextBox8.TabIndex = 2
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(20, 310)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(140, 30)
        Me.Button15.TabIndex = 3
        Me.Button15.Text = "TEMİZLE"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(200, 20)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(200, 26)
        Me.TextBox9.TabIndex = 4
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(200, 60)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(200, 30)
        Me.Button17.TabIndex = 5
        Me.Button17.Text = "BOŞLUKLARDAN AYIR"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'ListBox13
        '
        Me.ListBox13.Location = New System.Drawing.Point(200, 100)
        Me.ListBox13.Name = "ListBox13"
        Me.ListBox13.Size = New System.Drawing.Size(200, 200)
        Me.ListBox13.TabIndex = 6
        Me.ListBox13.FormattingEnabled = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(440, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(400, 26)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "BİLGİ.TXT (AD - SOYAD - ŞEHİR)"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(440, 60)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(120, 26)
        Me.TextBox10.TabIndex = 8
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(570, 60)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(120, 26)
        Me.TextBox11.TabIndex = 9
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(700, 60)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(120, 26)
        Me.TextBox12.TabIndex = 10
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(440, 100)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(180, 30)
        Me.Button18.TabIndex = 11
        Me.Button18.Text = "DOSYAYA EKLE"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(640, 100)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(180, 30)
        Me.Button19.TabIndex = 12
        Me.Button19.Text = "DOSYADAN OKU"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(440, 140)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 26)
        Me.TextBox13.TabIndex = 13
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(570, 140)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(120, 26)
        Me.TextBox14.TabIndex = 14
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(700, 140)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(120, 26)
        Me.TextBox15.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(600, 26)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "ONLUK SAYIYI İSTENEN TABANA ÇEVİRME (2-200)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 26)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "SAYI"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(200, 60)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(200, 26)
        Me.TextBox16.TabIndex = 2
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 100)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 26)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "ONDALIK KISIM"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(200, 100)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(200, 26)
        Me.TextBox17.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 140)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 26)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "TABAN"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(200, 140)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(200, 26)
        Me.TextBox18.TabIndex = 6
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(200, 180)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(200, 30)
        Me.Button20.TabIndex = 7
        Me.Button20.Text = "ÇEVİR"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 220)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 26)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "SONUÇ"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(200, 220)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(400, 26)
        Me.TextBox19.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(600, 26)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "İSTENEN TABANDAKİ SAYIYI ONLUK TABANA ÇEVİRME"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 60)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 26)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "SAYI"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(200, 60)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(200, 26)
        Me.TextBox30.TabIndex = 2
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(410, 60)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(20, 26)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = ","
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 26)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "ONDALIK KISIM"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(200, 100)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(200, 26)
        Me.TextBox31.TabIndex = 5
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 140)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 26)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "TABAN"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(200, 140)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(200, 26)
        Me.TextBox32.TabIndex = 7
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(200, 180)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(200, 30)
        Me.Button21.TabIndex = 8
        Me.Button21.Text = "ÇEVİR"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(20, 220)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(160, 26)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "SONUÇ"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(200, 220)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(400, 26)
        Me.TextBox33.TabIndex = 10
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(20, 260)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(600, 26)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "RAKAMLAR: 0-9, A=10, B=11 ... Z=35"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(20, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(600, 26)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "FAKTÖRİYEL HESAPLAMA"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(20, 60)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 26)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "SAYI"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(200, 60)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(200, 26)
        Me.TextBox20.TabIndex = 2
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(200, 100)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(200, 30)
        Me.Button22.TabIndex = 3
        Me.Button22.Text = "DÖNGÜ İLE"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(420, 100)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(200, 30)
        Me.Button23.TabIndex = 4
        Me.Button23.Text = "ÖZYİNELEMELİ"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(20, 140)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(160, 26)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "SONUÇ"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(200, 140)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(400, 26)
        Me.TextBox21.TabIndex = 6
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'OPT21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "OPT21"
        Me.Text = "ÖRNEKLER"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents Button3 As Button
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents Button4 As Button
    Friend WithEvents ListBox5 As ListBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents ListBox6 As ListBox
    Friend WithEvents ListBox7 As ListBox
    Friend WithEvents Button6 As Button
    Friend WithEvents ListBox8 As ListBox
    Friend WithEvents Button7 As Button
    Friend WithEvents ListBox9 As ListBox
    Friend WithEvents Button8 As Button
    Friend WithEvents ListBox10 As ListBox
    Friend WithEvents Button9 As Button
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Button12 As Button
    Friend WithEvents ListBox11 As ListBox
    Friend WithEvents Button13 As Button
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents ListBox12 As ListBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Button15 As Button
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button17 As Button
    Friend WithEvents ListBox13 As ListBox
    Friend WithEvents Timer1 As Timer
End Class
