<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MESAJ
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
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(MESAJ))
        RichTextBox1 = New RichTextBox()
        ContextMenuStrip1 = New ContextMenuStrip(components)
        D1ToolStripMenuItem = New ToolStripMenuItem()
        ColorDialog1 = New ColorDialog()
        FontDialog1 = New FontDialog()
        NotifyIcon1 = New NotifyIcon(components)
        OpenFileDialog1 = New OpenFileDialog()
        SaveFileDialog1 = New SaveFileDialog()
        Timer1 = New Timer(components)
        Timer2 = New Timer(components)
        ContextMenuStrip1.SuspendLayout()
        SuspendLayout()
        ' 
        ' RichTextBox1
        ' 
        RichTextBox1.BackColor = Color.White
        RichTextBox1.BorderStyle = BorderStyle.None
        RichTextBox1.Cursor = Cursors.IBeam
        RichTextBox1.Dock = DockStyle.Fill
        RichTextBox1.Font = New Font("Microsoft Sans Serif", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        RichTextBox1.ForeColor = Color.Red
        RichTextBox1.Location = New Point(0, 0)
        RichTextBox1.Name = "RichTextBox1"
        RichTextBox1.ScrollBars = RichTextBoxScrollBars.None
        RichTextBox1.Size = New Size(1370, 749)
        RichTextBox1.TabIndex = 0
        RichTextBox1.Text = ""
        ' 
        ' ContextMenuStrip1
        ' 
        ContextMenuStrip1.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        ContextMenuStrip1.Items.AddRange(New ToolStripItem() {D1ToolStripMenuItem})
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New Size(104, 30)
        ' 
        ' D1ToolStripMenuItem
        ' 
        D1ToolStripMenuItem.Name = "D1ToolStripMenuItem"
        D1ToolStripMenuItem.Size = New Size(103, 26)
        D1ToolStripMenuItem.Text = "d1"
        ' 
        ' FontDialog1
        ' 
        FontDialog1.Color = SystemColors.ControlText
        ' 
        ' NotifyIcon1
        ' 
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
        NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), Icon)
        NotifyIcon1.Text = "MESAJ"
        NotifyIcon1.Visible = True
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.FileName = "OpenFileDialog1"
        ' 
        ' Timer1
        ' 
        ' 
        ' Timer2
        ' 
        ' 
        ' MESAJ
        ' 
        AutoScaleMode = AutoScaleMode.None
        BackColor = Color.White
        ClientSize = New Size(1370, 749)
        Controls.Add(RichTextBox1)
        Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ForeColor = Color.White
        FormBorderStyle = FormBorderStyle.None
        KeyPreview = True
        Location = New Point(100, 0)
        Name = "MESAJ"
        TopMost = True
        TransparencyKey = Color.White
        ContextMenuStrip1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents D1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer

End Class
