<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BAŞARI_DT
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DOSYAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AÇToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KAYDETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KAYDETHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 95)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(780, 284)
        Me.DataGridView1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 44)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(498, 45)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(510, 44)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(498, 45)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DOSYAToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1268, 32)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DOSYAToolStripMenuItem
        '
        Me.DOSYAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AÇToolStripMenuItem, Me.KAYDETToolStripMenuItem, Me.KAYDETHTMLToolStripMenuItem})
        Me.DOSYAToolStripMenuItem.Name = "DOSYAToolStripMenuItem"
        Me.DOSYAToolStripMenuItem.Size = New System.Drawing.Size(92, 28)
        Me.DOSYAToolStripMenuItem.Text = "DOSYA"
        '
        'AÇToolStripMenuItem
        '
        Me.AÇToolStripMenuItem.Name = "AÇToolStripMenuItem"
        Me.AÇToolStripMenuItem.Size = New System.Drawing.Size(235, 28)
        Me.AÇToolStripMenuItem.Text = "AÇ"
        '
        'KAYDETToolStripMenuItem
        '
        Me.KAYDETToolStripMenuItem.Name = "KAYDETToolStripMenuItem"
        Me.KAYDETToolStripMenuItem.Size = New System.Drawing.Size(235, 28)
        Me.KAYDETToolStripMenuItem.Text = "KAYDET"
        '
        'KAYDETHTMLToolStripMenuItem
        '
        Me.KAYDETHTMLToolStripMenuItem.Name = "KAYDETHTMLToolStripMenuItem"
        Me.KAYDETHTMLToolStripMenuItem.Size = New System.Drawing.Size(235, 28)
        Me.KAYDETHTMLToolStripMenuItem.Text = "KAYDET (HTML)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1008, 44)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(214, 45)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "KOD GÖSTER"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'BAŞARI_DT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1268, 497)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "BAŞARI_DT"
        Me.Text = "Form1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Button2 As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents DOSYAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AÇToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KAYDETToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Button3 As Button
    Friend WithEvents KAYDETHTMLToolStripMenuItem As ToolStripMenuItem
End Class
