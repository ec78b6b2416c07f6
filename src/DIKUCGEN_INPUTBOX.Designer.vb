<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DIKUCGEN_INPUTBOX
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
        Button1 = New Button()
        MenuStrip1 = New MenuStrip()
        KODUGÖSTERToolStripMenuItem = New ToolStripMenuItem()
        MenuStrip1.SuspendLayout()
        SuspendLayout()
        ' 
        ' Button1
        ' 
        Button1.Font = New Font("Microsoft Sans Serif", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        Button1.Location = New Point(158, 63)
        Button1.Name = "Button1"
        Button1.Size = New Size(317, 64)
        Button1.TabIndex = 0
        Button1.Text = "DİK ÜÇGEN HESAPLAMA"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.Items.AddRange(New ToolStripItem() {KODUGÖSTERToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New Size(648, 24)
        MenuStrip1.TabIndex = 1
        MenuStrip1.Text = "MenuStrip1"
        ' 
        ' KODUGÖSTERToolStripMenuItem
        ' 
        KODUGÖSTERToolStripMenuItem.Name = "KODUGÖSTERToolStripMenuItem"
        KODUGÖSTERToolStripMenuItem.Size = New Size(95, 20)
        KODUGÖSTERToolStripMenuItem.Text = "KODU GÖSTER"
        ' 
        ' DIKUCGEN_INPUTBOX
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(648, 238)
        Controls.Add(Button1)
        Controls.Add(MenuStrip1)
        MainMenuStrip = MenuStrip1
        Name = "DIKUCGEN_INPUTBOX"
        StartPosition = FormStartPosition.CenterScreen
        Text = "DİK ÜÇGEN İNPUTBOX UYGULAMASI"
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents KODUGÖSTERToolStripMenuItem As ToolStripMenuItem
End Class
