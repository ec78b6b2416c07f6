<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TABAN_ARİTMATİĞİ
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
        Me.TB01_SAYI = New System.Windows.Forms.TextBox()
        Me.TB02_TABAN = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TB03_SONUÇ = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(34, 141)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(747, 179)
        Me.DataGridView1.TabIndex = 0
        '
        'TB01_SAYI
        '
        Me.TB01_SAYI.Location = New System.Drawing.Point(34, 59)
        Me.TB01_SAYI.Name = "TB01_SAYI"
        Me.TB01_SAYI.Size = New System.Drawing.Size(265, 31)
        Me.TB01_SAYI.TabIndex = 1
        Me.TB01_SAYI.Text = "15"
        '
        'TB02_TABAN
        '
        Me.TB02_TABAN.Location = New System.Drawing.Point(325, 59)
        Me.TB02_TABAN.Name = "TB02_TABAN"
        Me.TB02_TABAN.Size = New System.Drawing.Size(93, 31)
        Me.TB02_TABAN.TabIndex = 1
        Me.TB02_TABAN.Text = "2"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(424, 59)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(356, 31)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "ÇEVİR"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TB03_SONUÇ
        '
        Me.TB03_SONUÇ.Location = New System.Drawing.Point(34, 100)
        Me.TB03_SONUÇ.Name = "TB03_SONUÇ"
        Me.TB03_SONUÇ.Size = New System.Drawing.Size(747, 31)
        Me.TB03_SONUÇ.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(112, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "SAYI"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(325, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 37)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "TABAN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(565, 12)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(215, 37)
        Me.Button66.TabIndex = 4
        Me.Button66.Text = "KOD GÖSTER"
        Me.Button66.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(787, 59)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(223, 175)
        Me.DataGridView2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(782, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 37)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "DOĞRULAMA"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(73, 29)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(39, 24)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "*"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(34, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 24)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "\"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(260, 29)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 24)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "*"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(221, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 24)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "\"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TABAN_ARİTMATİĞİ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1238, 347)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Button66)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.TB03_SONUÇ)
        Me.Controls.Add(Me.TB02_TABAN)
        Me.Controls.Add(Me.TB01_SAYI)
        Me.Controls.Add(Me.DataGridView1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "TABAN_ARİTMATİĞİ"
        Me.Text = "TABAN ARİTMATİĞİ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TB01_SAYI As TextBox
    Friend WithEvents TB02_TABAN As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents TB03_SONUÇ As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button66 As Button
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
End Class
