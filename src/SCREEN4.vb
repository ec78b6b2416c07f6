''' <summary>
''' After each key release, this copies its box's RTF and zoom into SCREEN1.RichTextBox3, then sends
''' F8 and F7 to SCREEN1's next and previous line routines. A mouse release selects tab 2, so
''' SCREEN1's routines act on that box, and a right click passes A1() to the list display.
''' </summary>
Public Class SCREEN4

    Private Sub RichTextBox3_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox3.KeyUp
        SCREEN1.RichTextBox3.Rtf = RichTextBox3.Rtf
        SCREEN1.RichTextBox3.ZoomFactor = RichTextBox3.ZoomFactor
        If e.KeyCode = Keys.F8 Then SCREEN1.RTB1_ARKAPLAN_SONRAKİ_SATIR_RENK_BELİRLE()
        If e.KeyCode = Keys.F7 Then SCREEN1.RTB1_ARKAPLAN_ÖNCEKİ_SATIR_RENK_BELİRLE()
    End Sub

    Private Sub RichTextBox3_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox3.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SCREEN1.FARESAĞ_FORM_LİSTBOX_GÖSTER(SCREEN1.A1())
        End If
        SCREEN1.TabControl1.SelectedIndex = 2
    End Sub
End Class
