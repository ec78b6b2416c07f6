<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ANAMENU
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TB01_USER01_NAME = New System.Windows.Forms.TextBox()
        Me.TB02_USER01_PASS = New System.Windows.Forms.TextBox()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TB01_USER01_NAME
        '
        Me.TB01_USER01_NAME.Location = New System.Drawing.Point(12, 12)
        Me.TB01_USER01_NAME.Name = "TB01_USER01_NAME"
        Me.TB01_USER01_NAME.Size = New System.Drawing.Size(150, 20)
        '
        'TB02_USER01_PASS
        '
        Me.TB02_USER01_PASS.Location = New System.Drawing.Point(168, 12)
        Me.TB02_USER01_PASS.Name = "TB02_USER01_PASS"
        Me.TB02_USER01_PASS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TB02_USER01_PASS.Size = New System.Drawing.Size(150, 20)
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(324, 10)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(100, 24)
        Me.Button26.Text = "AÇ"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Location = New System.Drawing.Point(12, 40)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(412, 500)
        '
        'ANAMENU
        '
        Me.AcceptButton = Me.Button26
        Me.ClientSize = New System.Drawing.Size(436, 552)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TB01_USER01_NAME)
        Me.Controls.Add(Me.TB02_USER01_PASS)
        Me.Controls.Add(Me.Button26)
        Me.Name = "ANAMENU"
        Me.Text = "ANA MENÜ"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TB01_USER01_NAME As System.Windows.Forms.TextBox
    Friend WithEvents TB02_USER01_PASS As System.Windows.Forms.TextBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
End Class
