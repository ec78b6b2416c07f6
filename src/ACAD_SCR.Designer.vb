<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ACAD_SCR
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.CB1_A4_A3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB2_P_L = New System.Windows.Forms.ComboBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.CB4_E_F = New System.Windows.Forms.ComboBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.CB3_D_E = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 12)
        Me.Button1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(308, 55)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "DWG SCR OPEN SAVE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(324, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(248, 55)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "DWG HEPSINI AÇ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(572, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(380, 55)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "DWG BUL AÇ 1 SN BEKLE"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(16, 76)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(308, 36)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "DWG  WMF KAYDET"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(324, 76)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(248, 36)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "DWG  PNG KAYDET"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(580, 583)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(187, 73)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "PLOT-P.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A4"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(580, 504)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(187, 73)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "PLOT-L.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A4"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(988, 504)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(187, 73)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "PLOT-L.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1920x1080"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(19, 504)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(187, 73)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "PLOT-L.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A8"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(988, 583)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(187, 73)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "PLOT-P.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1920x1080"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(19, 583)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(187, 73)
        Me.Button11.TabIndex = 5
        Me.Button11.Text = "PLOT-P.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A8"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(393, 504)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(187, 73)
        Me.Button12.TabIndex = 5
        Me.Button12.Text = "PLOT-L.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A5"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(393, 583)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(187, 73)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "PLOT-P.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A5"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(206, 504)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(187, 73)
        Me.Button14.TabIndex = 5
        Me.Button14.Text = "PLOT-L.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A7"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(206, 583)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(187, 73)
        Me.Button15.TabIndex = 5
        Me.Button15.Text = "PLOT-P.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A7"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'CB1_A4_A3
        '
        Me.CB1_A4_A3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1_A4_A3.FormattingEnabled = True
        Me.CB1_A4_A3.Location = New System.Drawing.Point(21, 156)
        Me.CB1_A4_A3.Name = "CB1_A4_A3"
        Me.CB1_A4_A3.Size = New System.Drawing.Size(357, 30)
        Me.CB1_A4_A3.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(791, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 22)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "SAYFA BOYUTLARI"
        '
        'CB2_P_L
        '
        Me.CB2_P_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB2_P_L.FormattingEnabled = True
        Me.CB2_P_L.Location = New System.Drawing.Point(378, 156)
        Me.CB2_P_L.Name = "CB2_P_L"
        Me.CB2_P_L.Size = New System.Drawing.Size(94, 30)
        Me.CB2_P_L.TabIndex = 9
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(717, 156)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(234, 32)
        Me.Button16.TabIndex = 11
        Me.Button16.Text = "OPSİYONEL YAZDIR"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(578, 76)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(207, 36)
        Me.Button17.TabIndex = 12
        Me.Button17.Text = "YAZICI SEÇİMİ"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(594, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 22)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Yazıcı seçiniz..."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 472)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 22)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Yazıcı: PDFCREATOR"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(19, 198)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1017, 271)
        Me.RichTextBox1.TabIndex = 16
        Me.RichTextBox1.Text = ""
        '
        'CB4_E_F
        '
        Me.CB4_E_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB4_E_F.FormattingEnabled = True
        Me.CB4_E_F.Location = New System.Drawing.Point(580, 157)
        Me.CB4_E_F.Name = "CB4_E_F"
        Me.CB4_E_F.Size = New System.Drawing.Size(94, 30)
        Me.CB4_E_F.TabIndex = 9
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(773, 583)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(187, 73)
        Me.Button18.TabIndex = 8
        Me.Button18.Text = "PLOT-P.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A3"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(773, 504)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(187, 73)
        Me.Button19.TabIndex = 7
        Me.Button19.Text = "PLOT-L.SCR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A3"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'CB3_D_E
        '
        Me.CB3_D_E.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB3_D_E.FormattingEnabled = True
        Me.CB3_D_E.Location = New System.Drawing.Point(478, 156)
        Me.CB3_D_E.Name = "CB3_D_E"
        Me.CB3_D_E.Size = New System.Drawing.Size(94, 30)
        Me.CB3_D_E.TabIndex = 9
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'ACAD_SCR
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB3_D_E)
        Me.Controls.Add(Me.CB4_E_F)
        Me.Controls.Add(Me.CB2_P_L)
        Me.Controls.Add(Me.CB1_A4_A3)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "ACAD_SCR"
        Me.Text = "AUTOCAD SCR"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents CB1_A4_A3 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB2_P_L As ComboBox
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents CB4_E_F As ComboBox
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents CB3_D_E As ComboBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
End Class
