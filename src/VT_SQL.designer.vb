<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VT_SQL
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.TB03_TABLO_ADI = New System.Windows.Forms.TextBox()
        Me.TABLO = New System.Windows.Forms.Label()
        Me.TB02_Veri_Tabanı = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB01_SERVER_ADI = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(165, 64)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(353, 31)
        Me.TextBox1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 31)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Label1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(165, 95)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(353, 31)
        Me.TextBox2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(14, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 31)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Label1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(165, 126)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(353, 31)
        Me.TextBox3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 31)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Label1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(165, 157)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(353, 31)
        Me.TextBox4.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(14, 187)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 31)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Label1"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(165, 188)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(353, 31)
        Me.TextBox5.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(14, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 31)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Label1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(165, 219)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(353, 31)
        Me.TextBox6.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(113, 288)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 25)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Label1"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(269, 288)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(353, 31)
        Me.TextBox7.TabIndex = 6
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(533, 204)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(168, 39)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(707, 204)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(168, 39)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(533, 243)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(168, 39)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(707, 243)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(168, 39)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(33, 325)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(900, 85)
        Me.DataGridView1.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(533, 85)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(342, 39)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(952, 48)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(117, 60)
        Me.Button99.TabIndex = 99
        Me.Button99.Text = "KOD GÖSTER"
        Me.Button99.UseVisualStyleBackColor = True
        '
        'TB03_TABLO_ADI
        '
        Me.TB03_TABLO_ADI.Location = New System.Drawing.Point(755, 9)
        Me.TB03_TABLO_ADI.Name = "TB03_TABLO_ADI"
        Me.TB03_TABLO_ADI.ReadOnly = True
        Me.TB03_TABLO_ADI.Size = New System.Drawing.Size(204, 31)
        Me.TB03_TABLO_ADI.TabIndex = 16
        Me.TB03_TABLO_ADI.Text = "PERSONEL"
        '
        'TABLO
        '
        Me.TABLO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TABLO.Location = New System.Drawing.Point(659, 9)
        Me.TABLO.Name = "TABLO"
        Me.TABLO.Size = New System.Drawing.Size(96, 31)
        Me.TABLO.TabIndex = 14
        Me.TABLO.Text = "TABLO"
        Me.TABLO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB02_Veri_Tabanı
        '
        Me.TB02_Veri_Tabanı.Location = New System.Drawing.Point(477, 9)
        Me.TB02_Veri_Tabanı.Name = "TB02_Veri_Tabanı"
        Me.TB02_Veri_Tabanı.Size = New System.Drawing.Size(182, 31)
        Me.TB02_Veri_Tabanı.TabIndex = 17
        Me.TB02_Veri_Tabanı.Text = "sample_db"
        '
        'Label8
        '
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Location = New System.Drawing.Point(343, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 31)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Veri tabanı"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB01_SERVER_ADI
        '
        Me.TB01_SERVER_ADI.Location = New System.Drawing.Point(153, 9)
        Me.TB01_SERVER_ADI.Name = "TB01_SERVER_ADI"
        Me.TB01_SERVER_ADI.Size = New System.Drawing.Size(190, 31)
        Me.TB01_SERVER_ADI.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Location = New System.Drawing.Point(28, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 31)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Server adı"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(533, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(342, 39)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(533, 126)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(342, 39)
        Me.Button3.TabIndex = 100
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'VT_SQL
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1176, 523)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TB01_SERVER_ADI)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TB03_TABLO_ADI)
        Me.Controls.Add(Me.TABLO)
        Me.Controls.Add(Me.TB02_Veri_Tabanı)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button99)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "VT_SQL"
        Me.Text = "Form1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button2 As Button
    Friend WithEvents Button99 As Button
    Friend WithEvents TB03_TABLO_ADI As TextBox
    Friend WithEvents TABLO As Label
    Friend WithEvents TB02_Veri_Tabanı As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TB01_SERVER_ADI As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
End Class
