<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LOGIN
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TB01_USER = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB02_SIFRE = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(109, 117)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(173, 37)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "GİRİŞ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TB01_USER
        '
        Me.TB01_USER.Location = New System.Drawing.Point(265, 27)
        Me.TB01_USER.Name = "TB01_USER"
        Me.TB01_USER.Size = New System.Drawing.Size(208, 32)
        Me.TB01_USER.TabIndex = 1
        Me.TB01_USER.Text = "OGRENCI"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(105, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "KULLANICI ADI"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB02_SIFRE
        '
        Me.TB02_SIFRE.Location = New System.Drawing.Point(265, 65)
        Me.TB02_SIFRE.Name = "TB02_SIFRE"
        Me.TB02_SIFRE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TB02_SIFRE.Size = New System.Drawing.Size(208, 32)
        Me.TB02_SIFRE.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(105, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ŞİFRE"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(322, 117)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(173, 37)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "İPTAL"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'LOGIN
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(620, 183)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB02_SIFRE)
        Me.Controls.Add(Me.TB01_USER)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "LOGIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOGIN"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents TB01_USER As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TB02_SIFRE As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button2 As Button
End Class
