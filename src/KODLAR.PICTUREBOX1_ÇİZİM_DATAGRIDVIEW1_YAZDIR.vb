' Builds ready-made blocks of source text as data and does not run any of it. Each function fills
' a new Visual Basic Collection with one-element String arrays. Item 1 of that 1-based Collection
' holds a label equal to the function's own name, and every later item holds one line of source
' text in order, with empty strings as blank lines. The blocks cover a PictureBox drawing routine
' with rotated text, a ComboBox handler, mouse-wheel and focus handlers, DataGridView printing,
' and an Excel VBA grade-average macro. No function reads or changes form state, so they can be
' called in any order and return a fresh Collection each time.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the drawing block as an untyped Object holding a Collection. The text flips the y
    ''' axis so that y grows upward from the bottom edge, draws shapes, then calls a helper that
    ''' renders rotated text through a separate square bitmap.
    ''' </summary>
    Function PICTUREBOX1_ÇİZİM()

        Dim commands = New Collection()

        ' Item 1 is the label, not code; callers that treat the remaining items as source text
        ' must skip it.
        commands.Add(New String() {"PICTUREBOX1_ÇİZİM"})
        commands.Add(New String() {"Public Class Form1"})
        commands.Add(New String() {""})
        commands.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        commands.Add(New String() {"Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"})
        commands.Add(New String() {"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})

        ' The translate to the bottom edge followed by a vertical scale of -1 puts the origin at
        ' the lower-left corner. For example, y = 0 maps to the bottom row of pixels and y =
        ' Height maps to the top.
        commands.Add(New String() {"CIZ.TranslateTransform(0, PictureBox1.Height)"})
        commands.Add(New String() {"CIZ.ScaleTransform(1, -1)"})

        commands.Add(New String() {"CIZ.DrawLine(New Pen(Color.Black, 2), 0, 0, PictureBox1.Width - 20, PictureBox1.Height - 20)"})
        ' Worked call: the text is rotated by -45, placed at X 20 and Y 380 in the flipped space,
        ' left-aligned with the SOL format, and drawn at size 24 in the default font.
        commands.Add(New String() {"TEXT_ROTATED(CIZ, ""VB NET"", -45, 20, 380, ""SOL"", , 24)"})

        commands.Add(New String() {"CIZ.DrawArc(New Pen(Color.Black, 2), 400, 0, 400, 400, 180, 270)"})
        commands.Add(New String() {"CIZ.DrawEllipse(New Pen(Color.Black, 2), 100, 100, 200, 200)"})
        commands.Add(New String() {"CIZ.DrawRectangle(New Pen(Color.Black, 2), 100, 100, 200, 200)"})
        commands.Add(New String() {"CIZ.FillEllipse(Brushes.Blue, 400, 200, 200, 200)"})

        commands.Add(New String() {"PictureBox1.Image = RESIM"})
        commands.Add(New String() {"End Sub"})
        commands.Add(New String() {""})

        ' The helper's optional parameters default to an angle of 0, position (0, 0), centered
        ' ORTA format, ARIAL at size 12, and a null brush that is replaced with black inside.
        commands.Add(New String() {"Sub TEXT_ROTATED(CIZ As Graphics, Optional TXT As String = ""VBNET"","})
        commands.Add(New String() {"Optional ACI As Integer = 0, Optional X As Integer = 0, Optional Y As Integer = 0,"})
        commands.Add(New String() {"Optional FORMAT As String = ""ORTA"","})
        commands.Add(New String() {"Optional FONT_ADI As String = ""ARIAL"", Optional FONT_SIZE As Integer = 12, _"})
        commands.Add(New String() {"Optional ByVal RENK As Brush = Nothing)"})
        commands.Add(New String() {"REM ***By AHMET YILDIZ 21/01/2022***"})
        commands.Add(New String() {""})

        ' Both sides of this bitmap come from the PictureBox width, so the scratch surface is
        ' square and its center lies at half the width on both axes.
        commands.Add(New String() {"Dim RESIM1 As New Bitmap(PictureBox1.Width, PictureBox1.Width)"})
        commands.Add(New String() {"If RENK Is Nothing Then RENK = Brushes.Black"})

        commands.Add(New String() {""})
        commands.Add(New String() {"Dim CIZ1 As Graphics = Graphics.FromImage(RESIM1)"})

        commands.Add(New String() {""})
        commands.Add(New String() {"Dim YAZI_SOL As New StringFormat"})
        commands.Add(New String() {"YAZI_SOL.LineAlignment = StringAlignment.Center"})
        commands.Add(New String() {"YAZI_SOL.Alignment = StringAlignment.Near"})

        commands.Add(New String() {""})
        commands.Add(New String() {"Dim YAZI_ORTA As New StringFormat"})
        commands.Add(New String() {"YAZI_ORTA.LineAlignment = StringAlignment.Center"})
        commands.Add(New String() {"YAZI_ORTA.Alignment = StringAlignment.Center"})

        commands.Add(New String() {""})
        commands.Add(New String() {"Dim YAZI_SAG As New StringFormat"})
        commands.Add(New String() {"YAZI_SAG.LineAlignment = StringAlignment.Center"})
        commands.Add(New String() {"YAZI_SAG.Alignment = StringAlignment.Far"})

        commands.Add(New String() {""})
        ' The caller's Graphics state is saved here and restored at the end, so the translate
        ' applied for drawing the image does not leak into the caller's later drawing.
        commands.Add(New String() {"Dim GR = CIZ.Save"})

        ' The scratch transform moves the origin to the bitmap center, then rotates by ACI. The
        ' vertical flip here cancels the caller's outer flip, so the text reads upright once the
        ' image is drawn into the flipped space.
        commands.Add(New String() {"CIZ1.ResetTransform()"})
        commands.Add(New String() {"CIZ1.TranslateTransform(RESIM1.Width \ 2, RESIM1.Height \ 2)"})
        commands.Add(New String() {"CIZ1.RotateTransform(ACI)"})
        commands.Add(New String() {"CIZ1.ScaleTransform(1, -1)"})

        ' FORMAT is compared as an exact string, so only SOL, SAĞ and ORTA draw anything. Any
        ' other value, including lowercase, leaves the scratch bitmap empty.
        commands.Add(New String() {"If FORMAT = ""SOL"" Then _"})
        commands.Add(New String() {"CIZ1.DrawString(TXT, New Font(FONT_ADI, FONT_SIZE), RENK, 0, 0, YAZI_SOL)"})
        commands.Add(New String() {"If FORMAT = ""SAĞ"" Then _"})
        commands.Add(New String() {"CIZ1.DrawString(TXT, New Font(FONT_ADI, FONT_SIZE), RENK, 0, 0, YAZI_SAG)"})
        commands.Add(New String() {"If FORMAT = ""ORTA"" Then _"})
        commands.Add(New String() {"CIZ1.DrawString(TXT, New Font(""ARIAL"", FONT_SIZE), RENK, 0, 0, YAZI_ORTA)"})

        commands.Add(New String() {""})
        commands.Add(New String() {"CIZ1.ScaleTransform(1, -1)"})

        ' Shifting the caller's surface back by half the scratch size before drawing at (X, Y)
        ' places the scratch center, where the text was anchored, at (X, Y).
        commands.Add(New String() {"CIZ.TranslateTransform(-RESIM1.Width \ 2, -RESIM1.Height \ 2)"})
        commands.Add(New String() {"CIZ.DrawImage(RESIM1, X, Y)"})
        commands.Add(New String() {"CIZ1.ScaleTransform(1, -1)"})

        commands.Add(New String() {"CIZ.Restore(GR)"})
        commands.Add(New String() {"End Sub"})
        commands.Add(New String() {""})

        commands.Add(New String() {"End Class"})

        Return commands
    End Function

    ''' <summary>
    ''' Returns a handler block that reruns the calculation menu action whenever the ComboBox
    ''' selection changes. It passes the menu item as the sender and EventArgs.Empty as the event
    ''' data.
    ''' </summary>
    Function COMBOBOX_SECIMLE_PROGRAM_CALISTIRMA()


        Dim commands = New Collection()
        commands.Add(New String() {"COMBOBOX_SECIMLE_PROGRAM_CALISTIRMA"})
        commands.Add(New String() {"Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged"})
        commands.Add(New String() {""})
        commands.Add(New String() {"HESAPLAToolStripMenuItem_Click(Me.HESAPLAToolStripMenuItem, EventArgs.Empty)"})
        commands.Add(New String() {""})
        commands.Add(New String() {"End Sub"})
        Return commands

    End Function

    ''' <summary>
    ''' Returns a mouse-wheel handler block that moves focus through the tab order using the wheel
    ''' direction.
    ''' </summary>
    Function SECIM_MouseWheel()


        Dim commands = New Collection()
        commands.Add(New String() {"SECIM_MouseWheel"})
        commands.Add(New String() {"Private Sub ANAMENU_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel"})
        commands.Add(New String() {""})
        ' A negative Delta, from rolling the wheel toward the user, selects the next control; a
        ' positive Delta selects the previous one; a zero Delta does nothing. The remaining
        ' arguments make the search accept only tab stops, include nested controls, and wrap
        ' around at the ends.
        commands.Add(New String() {"If e.Delta < 0 Then _"})
        commands.Add(New String() {"ActiveForm.SelectNextControl(ActiveControl, True, True, True, True)"})
        commands.Add(New String() {"If e.Delta > 0 Then _"})
        commands.Add(New String() {"ActiveForm.SelectNextControl(ActiveControl, False, True, True, True)"})
        commands.Add(New String() {""})
        commands.Add(New String() {"End Sub"})
        Return commands

    End Function

    ''' <summary>
    ''' Returns a focus handler block that highlights whichever listed button has just received
    ''' focus.
    ''' </summary>
    Function SECIM_BUTTON_GOTFOCUS()

        Dim commands = New Collection()
        commands.Add(New String() {"SECIM_BUTTON_GOTFOCUS"})
        commands.Add(New String() {"Private Sub SECIM(ByVal sender As Object, ByVal e As System.EventArgs) Handles _"})
        commands.Add(New String() {"Button01.GotFocus, Button02.GotFocus, Button03.GotFocus, Button04.GotFocus,"})
        commands.Add(New String() {""})
        commands.Add(New String() {"On Error Resume Next"})
        commands.Add(New String() {""})
        ' Every control on every tab page is first reset to the form's BackColor, so only the
        ' newly focused control keeps the highlight. The handler text uses On Error Resume Next,
        ' so a failing assignment is skipped and the loop continues.
        commands.Add(New String() {"For T = 0 To TabControl1.TabPages.Count - 1"})
        commands.Add(New String() {"For P = 0 To TabControl1.TabPages(T).Controls.Count - 1"})
        commands.Add(New String() {"TabControl1.TabPages(T).Controls(P).BackColor = Me.BackColor"})
        commands.Add(New String() {"Next P"})
        commands.Add(New String() {"Next T"})
        commands.Add(New String() {"ActiveControl.BackColor = Color.GreenYellow"})
        commands.Add(New String() {""})
        commands.Add(New String() {"End Sub"})
        Return commands

    End Function

    ''' <summary>
    ''' Returns a print-button block. It exits early when the dialog is not confirmed with OK;
    ''' otherwise it copies the chosen printer name into the document's settings, sets portrait
    ''' layout, and prints.
    ''' </summary>
    Function DATAGRIDVIEW1_YAZDIR_BUTTON1_CLICK()

        Dim commands = New Collection()
        commands.Add(New String() {"DATAGRIDVIEW1_YAZDIR_BUTTON1_CLICK"})
        commands.Add(New String() {"SUB DATAGRIDVIEW1_YAZDIR_BUTTON1_CLICK"})
        commands.Add(New String() {"If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        commands.Add(New String() {"PrintDocument1.DefaultPageSettings.Landscape = False"})
        commands.Add(New String() {"PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = _"})
        commands.Add(New String() {"PrintDialog1.PrinterSettings.PrinterName"})
        commands.Add(New String() {"PrintDocument1.Print()"})
        commands.Add(New String() {"END SUB"})
        Return commands

    End Function

    ''' <summary>
    ''' Returns a PrintPage-style block that draws the first five DataGridView columns as a ruled
    ''' table in millimeters, with the PictureBox image below it.
    ''' </summary>
    Function DATAGRIDVIEW1_YAZDIR_DOCUMENT1()

        Dim commands = New Collection()
        commands.Add(New String() {"DATAGRIDVIEW1_YAZDIR_DOCUMENT1"})
        commands.Add(New String() {"SUB DATAGRIDVIEW1_YAZDIR_DOCUMENT1"})
        commands.Add(New String() {"REM PRINTDOCUMENT1 NESNESİNE YAZILIR"})
        ' C holds x positions in millimeters: C(0) to C(4) are the left edges of the five text
        ' columns, and C(5) = 197 is the table's right border.
        commands.Add(New String() {"Dim C = ({12, 34, 72, 107, 137, 197})"})
        commands.Add(New String() {"Dim yx = 5"})
        ' With the page unit set to millimeters, every coordinate below is in mm. The image is
        ' drawn as 140 by 140 at x 12 and y 130.
        commands.Add(New String() {"e.Graphics.PageUnit = GraphicsUnit.Millimeter"})
        commands.Add(New String() {"e.Graphics.DrawImage(PictureBox1.Image, C(0), 125 + yx, 140, 140)"})
        commands.Add(New String() {""})
        ' Row r is drawn at y = r * 8 + 30 + 5. For example, row 0 lands at 35 mm and row 1 at 43
        ' mm, so each row takes an 8 mm band.
        commands.Add(New String() {"For r = 0 To DataGridView1.Rows.Count - 1"})
        commands.Add(New String() {"e.Graphics.DrawString(DataGridView1(0, r).Value, _"})
        commands.Add(New String() {"New Font(""ARIAL"", 12, FontStyle.Bold), _"})
        commands.Add(New String() {"Brushes.Black, C(0), r * 8 + 30 + yx)"})
        commands.Add(New String() {""})
        commands.Add(New String() {"e.Graphics.DrawString(DataGridView1(1, r).Value, _"})
        commands.Add(New String() {"New Font(""ARIAL"", 12, FontStyle.Bold), _"})
        commands.Add(New String() {"Brushes.Black, C(1), r * 8 + 30 + yx)"})
        commands.Add(New String() {""})
        commands.Add(New String() {"e.Graphics.DrawString(DataGridView1(2, r).Value, _"})
        commands.Add(New String() {"New Font(""ARIAL"", 12, FontStyle.Bold), _"})
        commands.Add(New String() {"Brushes.Black, C(2), r * 8 + 30 + yx)"})
        commands.Add(New String() {""})
        commands.Add(New String() {"e.Graphics.DrawString(DataGridView1(3, r).Value, _"})
        commands.Add(New String() {"New Font(""ARIAL"", 12, FontStyle.Bold), _"})
        commands.Add(New String() {"Brushes.Black, C(3), r * 8 + 30 + yx)"})
        commands.Add(New String() {""})
        commands.Add(New String() {"e.Graphics.DrawString(DataGridView1(4, r).Value, _"})
        commands.Add(New String() {"New Font(""ARIAL"", 12, FontStyle.Bold), _"})
        commands.Add(New String() {"Brushes.Black, C(4), r * 8 + 30 + yx)"})
        commands.Add(New String() {"Next"})
        commands.Add(New String() {" REM YATAY ÇİZGİLER"})
        ' The first nine horizontal rules run from 35 to 99 mm in 8 mm steps, which frames eight
        ' row bands under the fixed layout.
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 30 + yx, C(5), 30 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 38 + yx, C(5), 38 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 46 + yx, C(5), 46 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 54 + yx, C(5), 54 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 62 + yx, C(5), 62 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 70 + yx, C(5), 70 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 78 + yx, C(5), 78 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 86 + yx, C(5), 86 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 94 + yx, C(5), 94 + yx)"})
        ' These two rules sit at 115 and 123 mm, apart from the ruled grid above them.
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 110 + yx, C(5), 110 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 118 + yx, C(5), 118 + yx)"})
        commands.Add(New String() {" REM DÜŞEY ÇİZGİLER"})
        ' The vertical rules span only 35 to 99 mm, matching the eight-band grid and not the later
        ' rules.
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(0), 30 + yx, C(0), 94 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(1), 30 + yx, C(1), 94 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(2), 30 + yx, C(2), 94 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(3), 30 + yx, C(3), 94 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(4), 30 + yx, C(4), 94 + yx)"})
        commands.Add(New String() {"e.Graphics.DrawLine(New Pen(Brushes.Black, 0.5), C(5), 30 + yx, C(5), 94 + yx)"})
        commands.Add(New String() {"END SUB"})
        commands.Add(New String() {""})
        Return commands

    End Function

    ''' <summary>
    ''' Returns an Excel VBA block that computes credit-weighted grade averages for each term and
    ''' overall on the active sheet, and reruns on every selection change.
    ''' </summary>
    Function EXCEL_GENEL_ORTALAMA_HESAPLAMA()

        Dim commands = New Collection()
        commands.Add(New String() {"EXCEL_GENEL_ORTALAMA_HESAPLAMA"})
        ' The letter-grade factor starts at 0, so FF and any unrecognised grade both weigh 0.
        commands.Add(New String() {"Function HARF_ÇARPAN(NOTU)"})
        ' Trimming and uppercasing first lets entries such as " aa" match AA.
        commands.Add(New String() {"NOTU = Trim(UCase(NOTU))"})
        commands.Add(New String() {"HARF_ÇARPAN = 0"})
        commands.Add(New String() {"If NOTU = ""AA"" Then HARF_ÇARPAN = 4"})
        commands.Add(New String() {"If NOTU = ""AB"" Then HARF_ÇARPAN = 3.7"})
        commands.Add(New String() {"If NOTU = ""BA"" Then HARF_ÇARPAN = 3.3"})
        commands.Add(New String() {"If NOTU = ""BB"" Then HARF_ÇARPAN = 3"})
        commands.Add(New String() {"If NOTU = ""BC"" Then HARF_ÇARPAN = 2.7"})
        commands.Add(New String() {"If NOTU = ""CB"" Then HARF_ÇARPAN = 2.3"})
        commands.Add(New String() {"If NOTU = ""CC"" Then HARF_ÇARPAN = 2"})
        commands.Add(New String() {"If NOTU = ""DC"" Then HARF_ÇARPAN = 1.5"})
        commands.Add(New String() {"If NOTU = ""DD"" Then HARF_ÇARPAN = 1"})
        commands.Add(New String() {"If NOTU = ""FF"" Then HARF_ÇARPAN = 0"})
        commands.Add(New String() {"End Function"})
        commands.Add(New String() {""})
        ' Each selection change rewrites the headers in row 1 and clears columns E through K
        ' before recomputing. This stops results from an earlier run lingering where the block
        ' boundaries have moved.
        commands.Add(New String() {"Private Sub Worksheet_SelectionChange(ByVal Target As Range)"})
        commands.Add(New String() {"On Error Resume Next"})
        commands.Add(New String() {"Rem ***YAZAN AHMET YILDIZ VISUAL BASIC 6.00 PROGRAMLAMA DİLİ***12/02/2013"})
        commands.Add(New String() {"Rem ***ÖĞRENCİ NOTLARININ DÖNEM VE GENEL ORTALAMALARINI BULUR ***"})
        commands.Add(New String() {""})
        commands.Add(New String() {"Cells(1, 1) = ""DERS KODU"""})
        commands.Add(New String() {"Cells(1, 2) = ""DERS ADI"""})
        commands.Add(New String() {"Cells(1, 3) = ""KREDİ"""})
        commands.Add(New String() {"Cells(1, 4) = ""HARF NOTU"""})
        commands.Add(New String() {"Range(""E:K"").ClearContents"})
        commands.Add(New String() {""})
        commands.Add(New String() {"KREDI_TOPLAM1 = 0: KREDIXCARPAN_TOPLAM1 = 0"})
        commands.Add(New String() {"KREDI_TOPLAM2 = 0: KREDIXCARPAN_TOPLAM2 = 0"})
        commands.Add(New String() {""})
        ' The loop runs one row past the used range. Since row 1 always holds headers, that extra
        ' row is empty, and this closes the final term block.
        commands.Add(New String() {"For R = 2 To Excel.ActiveSheet.UsedRange.Rows.Count + 1"})
        commands.Add(New String() {""})
        ' A row counts only when both its credit and its grade are filled. Its credit feeds the
        ' term totals (suffix 1) and the running overall totals (suffix 2).
        commands.Add(New String() {"If Cells(R, 3) <> """" And Cells(R, 4) <> """" Then"})
        commands.Add(New String() {"KREDI_TOPLAM1 = KREDI_TOPLAM1 + Cells(R, 3)"})
        commands.Add(New String() {"KREDIXCARPAN_TOPLAM1 = KREDIXCARPAN_TOPLAM1 + Cells(R, 3) * HARF_ÇARPAN(Cells(R, 4))"})
        commands.Add(New String() {"KREDI_TOPLAM2 = KREDI_TOPLAM2 + Cells(R, 3)"})
        commands.Add(New String() {"KREDIXCARPAN_TOPLAM2 = KREDIXCARPAN_TOPLAM2 + Cells(R, 3) * HARF_ÇARPAN(Cells(R, 4))"})
        commands.Add(New String() {"End If"})
        commands.Add(New String() {""})
        ' A row with both cells empty ends a term, but only after at least one credit has been
        ' counted. Results are written on the block's last data row, R - 1, and consecutive blank
        ' rows produce no extra output.
        commands.Add(New String() {"If Cells(R, 3) = """" And Cells(R, 4) = """" And KREDI_TOPLAM1 <> 0 And KREDI_TOPLAM2 <> 0 Then"})
        commands.Add(New String() {"Cells(R - 1, 6) = ""DÖNEM ORTALAMA"""})
        ' Worked example: 3 credits of AA and 2 of CC give (3 * 4 + 2 * 2) / 5 = 16 / 5 = 3.2.
        commands.Add(New String() {"Cells(R - 1, 7) = Round(KREDIXCARPAN_TOPLAM1 / KREDI_TOPLAM1, 2)"})
        ' Only the term totals are reset here; the overall totals keep accumulating across terms.
        commands.Add(New String() {"KREDI_TOPLAM1 = 0: KREDIXCARPAN_TOPLAM1 = 0"})
        commands.Add(New String() {"Cells(R - 1, 8) = ""GENEL ORTALAMA"""})
        commands.Add(New String() {"Cells(R - 1, 9) = Round(KREDIXCARPAN_TOPLAM2 / KREDI_TOPLAM2, 2)"})
        commands.Add(New String() {"Cells(R - 1, 10) = ""KREDİ TOPLAM"""})
        commands.Add(New String() {"Cells(R - 1, 11) = KREDI_TOPLAM2"})
        commands.Add(New String() {"End If"})
        commands.Add(New String() {""})
        commands.Add(New String() {"Next"})
        commands.Add(New String() {""})
        commands.Add(New String() {"Columns.AutoFit"})
        commands.Add(New String() {"End Sub"})
        commands.Add(New String() {""})
        commands.Add(New String() {""})

        Return commands

    End Function

End Class
