Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class SCREEN_SAVE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TB01_X1 = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TB02_Y1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TB03_X2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB04_Y2 = New System.Windows.Forms.TextBox()
        Me.TB05_ADIM = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TB_KLASÖR = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TB07_SEÇ = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Button8 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(402, 89)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(258, 32)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "KAYDET (TAM EKRAN)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TB01_X1
        '
        Me.TB01_X1.Location = New System.Drawing.Point(146, 11)
        Me.TB01_X1.Name = "TB01_X1"
        Me.TB01_X1.Size = New System.Drawing.Size(95, 32)
        Me.TB01_X1.TabIndex = 3
        Me.TB01_X1.Text = "0"
        '
        'Timer2
        '
        '
        'TB02_Y1
        '
        Me.TB02_Y1.Location = New System.Drawing.Point(284, 11)
        Me.TB02_Y1.Name = "TB02_Y1"
        Me.TB02_Y1.Size = New System.Drawing.Size(95, 32)
        Me.TB02_Y1.TabIndex = 3
        Me.TB02_Y1.Text = "0"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(98, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 33)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "X1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(241, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 33)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Y1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(8, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 33)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Sol üst"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TB03_X2
        '
        Me.TB03_X2.Location = New System.Drawing.Point(444, 11)
        Me.TB03_X2.Name = "TB03_X2"
        Me.TB03_X2.Size = New System.Drawing.Size(95, 32)
        Me.TB03_X2.TabIndex = 3
        Me.TB03_X2.Text = "1366"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(772, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 33)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ADIM"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB04_Y2
        '
        Me.TB04_Y2.Location = New System.Drawing.Point(582, 11)
        Me.TB04_Y2.Name = "TB04_Y2"
        Me.TB04_Y2.Size = New System.Drawing.Size(95, 32)
        Me.TB04_Y2.TabIndex = 3
        Me.TB04_Y2.Text = "768"
        '
        'TB05_ADIM
        '
        Me.TB05_ADIM.Location = New System.Drawing.Point(841, 11)
        Me.TB05_ADIM.Name = "TB05_ADIM"
        Me.TB05_ADIM.Size = New System.Drawing.Size(95, 32)
        Me.TB05_ADIM.TabIndex = 3
        Me.TB05_ADIM.Text = "10"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(379, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 33)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "X2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(539, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 33)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Y2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(677, 11)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(95, 33)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Sağ alt"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 33)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "KLASÖR SEÇİMİ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TB_KLASÖR
        '
        Me.TB_KLASÖR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TB_KLASÖR.Location = New System.Drawing.Point(220, 49)
        Me.TB_KLASÖR.Name = "TB_KLASÖR"
        Me.TB_KLASÖR.Size = New System.Drawing.Size(818, 32)
        Me.TB_KLASÖR.TabIndex = 3
        Me.TB_KLASÖR.Text = "..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "yyyyMMdd"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(104, 87)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(281, 32)
        Me.DateTimePicker1.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(27, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 33)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "GÜN"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(666, 89)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(320, 32)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "KAYDET (BÖLGE)"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TB07_SEÇ
        '
        Me.TB07_SEÇ.Location = New System.Drawing.Point(1092, 11)
        Me.TB07_SEÇ.Name = "TB07_SEÇ"
        Me.TB07_SEÇ.Size = New System.Drawing.Size(95, 32)
        Me.TB07_SEÇ.TabIndex = 3
        Me.TB07_SEÇ.Text = "300"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(1003, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 33)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Y (ORT)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(936, 10)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 33)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "SEÇ"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(228, 141)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(659, 90)
        Me.DataGridView1.TabIndex = 7
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(43, 141)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(181, 33)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "TABLO HAZIRLA"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(967, 166)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(157, 37)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "KOD GÖSTER"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'SCREEN_SAVE
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1226, 243)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB07_SEÇ)
        Me.Controls.Add(Me.TB03_X2)
        Me.Controls.Add(Me.TB05_ADIM)
        Me.Controls.Add(Me.TB02_Y1)
        Me.Controls.Add(Me.TB_KLASÖR)
        Me.Controls.Add(Me.TB04_Y2)
        Me.Controls.Add(Me.TB01_X1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KeyPreview = True
        Me.Name = "SCREEN_SAVE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YAZAN KEMAL SARI (9/2/2021)"
        Me.TopMost = True
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Button2 As Button
    Friend WithEvents TB01_X1 As TextBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents TB02_Y1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents TB03_X2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TB04_Y2 As TextBox
    Friend WithEvents TB05_ADIM As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents TB_KLASÖR As TextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents TB07_SEÇ As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Timer3 As Timer
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button7 As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Button8 As Button
End Class
