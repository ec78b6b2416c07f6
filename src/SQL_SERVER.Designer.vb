<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SQL_SERVER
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB1_SERVER = New System.Windows.Forms.TextBox()
        Me.TB2_DATABASE = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB3_TABLOADI = New System.Windows.Forms.TextBox()
        Me.TB4_USER = New System.Windows.Forms.TextBox()
        Me.TB5_PWD = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(11, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(223, 26)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB1_SERVER
        '
        Me.TB1_SERVER.Location = New System.Drawing.Point(242, 10)
        Me.TB1_SERVER.Name = "TB1_SERVER"
        Me.TB1_SERVER.Size = New System.Drawing.Size(428, 26)
        Me.TB1_SERVER.TabIndex = 1
        '
        'TB2_DATABASE
        '
        Me.TB2_DATABASE.Location = New System.Drawing.Point(242, 42)
        Me.TB2_DATABASE.Name = "TB2_DATABASE"
        Me.TB2_DATABASE.Size = New System.Drawing.Size(428, 26)
        Me.TB2_DATABASE.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(11, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(223, 26)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "TABLO ADI"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB3_TABLOADI
        '
        Me.TB3_TABLOADI.Location = New System.Drawing.Point(242, 74)
        Me.TB3_TABLOADI.Name = "TB3_TABLOADI"
        Me.TB3_TABLOADI.Size = New System.Drawing.Size(428, 26)
        Me.TB3_TABLOADI.TabIndex = 4
        Me.TB3_TABLOADI.Text = "ELEMANLAR"
        '
        'TB4_USER
        '
        Me.TB4_USER.Location = New System.Drawing.Point(242, 106)
        Me.TB4_USER.Name = "TB4_USER"
        Me.TB4_USER.Size = New System.Drawing.Size(428, 26)
        Me.TB4_USER.TabIndex = 5
        '
        'TB5_PWD
        '
        Me.TB5_PWD.Location = New System.Drawing.Point(242, 138)
        Me.TB5_PWD.Name = "TB5_PWD"
        Me.TB5_PWD.Size = New System.Drawing.Size(428, 26)
        Me.TB5_PWD.TabIndex = 6
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(690, 10)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(342, 34)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(690, 50)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(342, 34)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(690, 90)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(342, 34)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "SQL SERVER 2014"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(690, 130)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(342, 34)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "KOD GÖSTER"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(11, 180)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(1021, 28)
        Me.ComboBox1.TabIndex = 11
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(11, 214)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1021, 60)
        Me.RichTextBox1.TabIndex = 12
        Me.RichTextBox1.Text = ""
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(11, 280)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(342, 34)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(370, 284)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 26)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(11, 330)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(1021, 28)
        Me.ComboBox2.TabIndex = 15
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(11, 364)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(1021, 60)
        Me.RichTextBox2.TabIndex = 16
        Me.RichTextBox2.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(11, 430)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(342, 34)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(11, 474)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1021, 260)
        Me.DataGridView1.TabIndex = 18
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'SQL_SERVER
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1100, 750)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TB5_PWD)
        Me.Controls.Add(Me.TB4_USER)
        Me.Controls.Add(Me.TB3_TABLOADI)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TB2_DATABASE)
        Me.Controls.Add(Me.TB1_SERVER)
        Me.Controls.Add(Me.Label6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "SQL_SERVER"
        Me.Text = "SQL_SERVER"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
