Partial Public Class OPT21
    Inherits System.Windows.Forms.Form

    Private Sub KODGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODGÖSTERToolStripMenuItem.Click
        ' Setting Rtf throws unless KONU01 returns valid RTF markup.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.3
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "ÖRNEKLER.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Filled before Show, so the viewer opens ready.
        KOD_GÖSTER_RTF.Show()
    End Sub


End Class
