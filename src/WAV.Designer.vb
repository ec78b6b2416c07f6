<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WAV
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
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.KODGÖSTERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KLASÖRDEĞİŞTİRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MEDIAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GÖZATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 25
        Me.ListBox1.Location = New System.Drawing.Point(0, 24)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(714, 457)
        Me.ListBox1.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KODGÖSTERToolStripMenuItem, Me.KLASÖRDEĞİŞTİRToolStripMenuItem, Me.MEDIAToolStripMenuItem, Me.GÖZATToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(714, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'KODGÖSTERToolStripMenuItem
        '
        Me.KODGÖSTERToolStripMenuItem.Name = "KODGÖSTERToolStripMenuItem"
        Me.KODGÖSTERToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.KODGÖSTERToolStripMenuItem.Text = "KOD GÖSTER"
        '
        'KLASÖRDEĞİŞTİRToolStripMenuItem
        '
        Me.KLASÖRDEĞİŞTİRToolStripMenuItem.Name = "KLASÖRDEĞİŞTİRToolStripMenuItem"
        Me.KLASÖRDEĞİŞTİRToolStripMenuItem.Size = New System.Drawing.Size(112, 20)
        Me.KLASÖRDEĞİŞTİRToolStripMenuItem.Text = "KLASÖR DEĞİŞTİR"
        '
        'MEDIAToolStripMenuItem
        '
        Me.MEDIAToolStripMenuItem.Name = "MEDIAToolStripMenuItem"
        Me.MEDIAToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.MEDIAToolStripMenuItem.Text = "MEDIA KLASÖRÜ"
        '
        'GÖZATToolStripMenuItem
        '
        Me.GÖZATToolStripMenuItem.Name = "GÖZATToolStripMenuItem"
        Me.GÖZATToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.GÖZATToolStripMenuItem.Text = "GÖZ AT"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(379, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "LABEL1"
        '
        'WAV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 481)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "WAV"
        Me.Text = "WAV SES DOSYALARINI ÇALMA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents KODGÖSTERToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KLASÖRDEĞİŞTİRToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents MEDIAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GÖZATToolStripMenuItem As ToolStripMenuItem
End Class
