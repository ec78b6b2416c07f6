<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VOLUME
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
        Me.ARTTIR = New System.Windows.Forms.Button
        Me.AZALT = New System.Windows.Forms.Button
        Me.AÇ_KAPA = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.KODUGÖSERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ARTTIR
        '
        Me.ARTTIR.Location = New System.Drawing.Point(47, 41)
        Me.ARTTIR.Name = "ARTTIR"
        Me.ARTTIR.Size = New System.Drawing.Size(75, 23)
        Me.ARTTIR.TabIndex = 0
        Me.ARTTIR.Text = "ARTTIR"
        Me.ARTTIR.UseVisualStyleBackColor = True
        '
        'AZALT
        '
        Me.AZALT.Location = New System.Drawing.Point(155, 41)
        Me.AZALT.Name = "AZALT"
        Me.AZALT.Size = New System.Drawing.Size(75, 23)
        Me.AZALT.TabIndex = 1
        Me.AZALT.Text = "AZALT"
        Me.AZALT.UseVisualStyleBackColor = True
        '
        'AÇ_KAPA
        '
        Me.AÇ_KAPA.Location = New System.Drawing.Point(254, 41)
        Me.AÇ_KAPA.Name = "AÇ_KAPA"
        Me.AÇ_KAPA.Size = New System.Drawing.Size(75, 23)
        Me.AÇ_KAPA.TabIndex = 2
        Me.AÇ_KAPA.Text = "AÇ/KAPA"
        Me.AÇ_KAPA.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KODUGÖSERToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(415, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'KODUGÖSERToolStripMenuItem
        '
        Me.KODUGÖSERToolStripMenuItem.Name = "KODUGÖSERToolStripMenuItem"
        Me.KODUGÖSERToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.KODUGÖSERToolStripMenuItem.Text = "KODU GÖSER"
        '
        'VOLUME
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 137)
        Me.Controls.Add(Me.AÇ_KAPA)
        Me.Controls.Add(Me.AZALT)
        Me.Controls.Add(Me.ARTTIR)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "VOLUME"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WİNDOWS SES KONTROL"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ARTTIR As System.Windows.Forms.Button
    Friend WithEvents AZALT As System.Windows.Forms.Button
    Friend WithEvents AÇ_KAPA As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KODUGÖSERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
