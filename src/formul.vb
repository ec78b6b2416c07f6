' Turns a typed formula into an image. FORMUL walks RichTextBox2 one character at a time and draws
' each character in that character's own font onto a 600-dpi bitmap. A caret (^) starts raised,
' smaller text, an underscore (_) starts lowered, smaller text, and a space returns to normal
' text; the current mode is held in the shared fields of FM. The drawn area is cropped, put on the
' clipboard and shown in PictureBox1. The event handlers copy text into the box and re-render, the
' right-click menu changes fonts and copies or pastes RTF, and Button5 shows a colour-coded RTF
' listing in the KOD_GÖSTER_RTF form.
Imports System.Drawing.Text
Imports System.Text

''' <summary>
''' FM has only Shared fields and constants, so it works as one global state, not as a value that
''' gets copied; FORMUL resets SECIM and Y1 at the start of each call.
''' </summary>
Structure FM
    Shared Y1 As Double = 0
    ''' <summary>
    ''' SECIM holds the current drawing mode and is only ever set to, and compared with, the three
    ''' String constants below. Modes are therefore told apart by exact string equality, which
    ''' includes the trailing space inside ÜSTSIMGE's value.
    ''' </summary>
    Shared SECIM As String = "NORMAL"
    Const NORMAL As String = "NORMAL"
    Const NORMAL_Y1 As Double = 0
    Const ALTSIMGE As String = "ALTSIMGE"
    ''' <summary>
    ''' These offsets are pixels from the bitmap's middle row after the origin is moved there:
    ''' subscripts are centred 40 below it and superscripts 40 above it. With a 150-pixel-high
    ''' bitmap, the middle is 75, a subscript is centred at 115 and a superscript at 35.
    ''' </summary>
    Const ALTSIMGE_Y1 As Double = 40
    Const ÜSTSIMGE As String = "ÜSTSIMGE "
    Const ÜSTSIMGE_Y1 As Double = -40
End Structure


Public Class formul

    ''' <summary>
    ''' The drawn text is read from RichTextBox2, not from TEXT1, so a caller must put its string
    ''' into the box first, as the handlers below do. Returns the full 3000-pixel RESIM, while
    ''' PictureBox1 and the clipboard are given the cropped RESIM2.
    ''' </summary>
    Function FORMUL(Optional TEXT1 As String = "X^2 +Y^3 +X_2 +Z_3")

        ' The loop below moves the selection across every character, so the caret is saved here
        ' and put back at the end. Only its position survives; any selection length the user had
        ' is reset to 0.
        Dim S1 = RichTextBox2.SelectionStart + 1
        Dim FONT As Font
        Dim FONT_NORMAL = New Font("Arial", 14, FontStyle.Regular)
        Dim FONT_SUB = New Font("Arial", 6, FontStyle.Regular)

        Dim YAZI_ORTA As New StringFormat
        ' Center line alignment makes the y passed to DrawString the middle of the glyph box
        ' rather than its top, and Near keeps x as the left edge.
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Near

        ' At 600 dpi the bitmap is 3000 by 150 pixels, and any glyph drawn past x = 3000 falls
        ' outside it.
        Dim RESIM As New Bitmap(3000, 150)
        RESIM.SetResolution(600, 600)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        CIZ.Clear(Color.White)
        ' Moves the origin down to row 75 (150 \ 2), so a y of 0 in DrawString means the middle
        ' line, and the FM offsets are measured from there.
        CIZ.TranslateTransform(0, RESIM.Height \ 2)
        ' X1 is the pen position in pixels; because it is Int16, each advance added to it is
        ' rounded to a whole number.
        Dim X1 As Int16 = 0, Y1 As Int16 = 0

        Dim H As Char
        ' Reset so that a mode left over from the previous render, such as text that ended in
        ' superscript, does not carry into this one.
        FM.SECIM = FM.NORMAL
        FM.Y1 = 0
        ' Trace for "X^2 +Y": X is drawn normal, ^ switches to superscript without drawing, 2 is
        ' drawn raised, the space switches back, and + and Y are drawn normal. A mode lasts until
        ' the next space, so "X^23" draws both 2 and 3 raised.
        For L = 0 To RichTextBox2.Text.Length - 1
            RichTextBox2.SelectionStart = L
            RichTextBox2.SelectionLength = 1
            ' With late-bound conversion, assigning the one-character SelectedText string to the
            ' Char H keeps its first character.
            H = RichTextBox2.SelectedText
            ' The Font(name, size) constructor gives a regular style, so bold or italic in the box
            ' is not carried into the image.
            ' The point size is turned into pixels at the bitmap's resolution here, because
            ' libgdiplus (Mono) ignores SetResolution for point-size fonts; Windows gives the same.
            FONT = New Font(RichTextBox2.SelectionFont.Name, RichTextBox2.SelectionFont.Size * RESIM.HorizontalResolution / 72, GraphicsUnit.Pixel)
            ' Example: a 14.5 pt selection font gives 14.5 * 600 / 72 ≈ 120.8 pixels for normal
            ' text and (14.5 - 6) * 600 / 72 ≈ 70.8 pixels for the sub font. A selection font of 6
            ' pt or less gives a size of zero or below, which the Font constructor rejects with
            ' ArgumentException. Both fonts are built before the marker checks, so this also holds
            ' for ^, _ and spaces.
            FONT_SUB = New Font(RichTextBox2.SelectionFont.Name, (RichTextBox2.SelectionFont.Size - 6) * RESIM.HorizontalResolution / 72, GraphicsUnit.Pixel)
            H = RichTextBox2.SelectedText

            ' Markers and spaces only change the mode; they are never drawn or measured, so a
            ' space adds no horizontal gap between glyphs.
            If H = "^" Then
                FM.SECIM = FM.ÜSTSIMGE
                Continue For
            End If

            If H = "_" Then
                FM.SECIM = FM.ALTSIMGE
                Continue For
            End If

            If H = " " Then
                FM.SECIM = FM.NORMAL
                Continue For
            End If

            ' Exactly one of these three tests matches, because SECIM only ever holds one of the
            ' constants. Raised and lowered text share FONT_SUB and differ only in their vertical
            ' offset.
            If FM.SECIM = FM.NORMAL Then CIZ.DrawString(H, FONT, Brushes.Black, X1, FM.NORMAL_Y1, YAZI_ORTA)
            If FM.SECIM = FM.ALTSIMGE Then CIZ.DrawString(H, FONT_SUB, Brushes.Black, X1, FM.ALTSIMGE_Y1, YAZI_ORTA)
            If FM.SECIM = FM.ÜSTSIMGE Then CIZ.DrawString(H, FONT_SUB, Brushes.Black, X1, FM.ÜSTSIMGE_Y1, YAZI_ORTA)

            ' Each glyph moves the pen by its measured width minus 30 pixels, which pulls the
            ' glyphs closer together than MeasureString's padded width would. Example: a width of
            ' 95.4 gives 65.4, which is stored in Int16 as 65. A glyph narrower than 30 pixels
            ' moves the pen backwards.
            If FM.SECIM = FM.NORMAL Then X1 += CIZ.MeasureString(H, FONT).Width - 30
            If FM.SECIM = FM.ALTSIMGE Then X1 += CIZ.MeasureString(H, FONT_SUB).Width - 30
            If FM.SECIM = FM.ÜSTSIMGE Then X1 += CIZ.MeasureString(H, FONT_SUB).Width - 30
        Next


        ' X1 + 20 leaves a 20-pixel margin after the last glyph.
        PictureBox1.Width = X1 + 20
        PictureBox1.Height = RESIM.Height
        PictureBox1.Image = RESIM

        ' RESIM2 has the same height and resolution as RESIM, so DrawImage with explicit sizes
        ' copies pixel for pixel, and only the left X1 + 20 columns land inside it. Empty text
        ' gives X1 = 0 and a 20-pixel-wide image. If X1 + 20 falls to zero or below, the Bitmap
        ' constructor throws ArgumentException.
        Dim RESIM2 As New Bitmap(X1 + 20, 150)
        RESIM2.SetResolution(600, 600)
        Dim CIZ2 As Graphics = Graphics.FromImage(RESIM2)
        CIZ2.Clear(Color.White)
        CIZ2.DrawImage(RESIM, 0, 0, RESIM.Width, RESIM.Height)
        PictureBox1.Image = RESIM2
        ' Every render replaces the clipboard with the cropped image, including renders started
        ' from the font menu or the Enter key, so whatever the user had copied before is lost.
        Clipboard.Clear()
        Clipboard.SetImage(RESIM2)

        ' S1 - 1 is the caret position saved at the start, and a length of 0 leaves nothing
        ' selected.
        RichTextBox2.SelectionStart = S1 - 1
        RichTextBox2.SelectionLength = 0
        ' Each caller assigns this return value to PictureBox1.Image, which replaces the RESIM2
        ' set just above.
        Return RESIM
    End Function

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)
        ' This passes ComboBox1.Text, but FORMUL draws whatever RichTextBox2 holds at the time of
        ' the call.
        PictureBox1.Image = FORMUL(ComboBox1.Text)
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("X^2 +Y^2")
        ComboBox1.Items.Add("X_2 +Y_2")
        ' Setting SelectedIndex raises SelectedIndexChanged, which copies the item into
        ' RichTextBox2 and renders it. The Rtf assignment below has to come after it to be the
        ' text that stays.
        ComboBox1.SelectedIndex = 0
        ' This RTF gives each run its own font; \fs29 is in half-points, so the text is 14.5 pt,
        ' the size FORMUL then converts to pixels. Assigning Rtf replaces the combo item text that
        ' SelectedIndexChanged put in the box.
        RichTextBox2.Rtf = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil\fcharset2 Symbol;}{\f1\fnil\fcharset162 Arial Narrow;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}{\f3\fnil\fcharset162 Microsoft Sans Serif;}}\viewkind4\uc1\pard\f0\fs29 a\f1 ^\f0 2 +b\f2 ^\f0 2\b\f3\fs32\par}"

        RichTextBox2.ZoomFactor = 2
        ' An explicit render is needed here, because the one triggered by SelectedIndexChanged
        ' drew the earlier combo text.
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
    End Sub

    Private Sub ComboBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyUp
        ' The text is copied in before rendering, so the image shows the text with this key.
        RichTextBox2.Text = ComboBox1.Text
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Same order as the KeyUp handler, so the image shows the item just picked.
        RichTextBox2.Text = ComboBox1.Text
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' FORMUL leaves the cropped image on the clipboard; Clear and SetText then replace it with
        ' the box's RTF markup as plain text, so after this button the clipboard holds the RTF
        ' source, not the picture.
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
        Clipboard.Clear()
        Clipboard.SetText(RichTextBox2.Rtf)
    End Sub

    Private Sub RichTextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' KeyDown runs before the box inserts the new line for Enter, so this render sees the
            ' text as it was before that key.
            PictureBox1.Image = FORMUL(RichTextBox2.Text)
        End If
    End Sub


    Private Sub RichTextBox2_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox2.TextChanged
    End Sub
    Private Sub RichTextBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox2.MouseDown

        ' The menu is rebuilt on each right click, and Clear drops the old items, so Click
        ' handlers are attached only to the new items and never pile up on the same item.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("FONT AYARLA")
            ' Items.Add(String) appends the new item at the end, so index Count - 1 picks the item
            ' just added for AddHandler.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf FONT_AYARLA
            ContextMenuStrip1.Items.Add("FONT(SYMBOL)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf FONT_SYMBOL
            ContextMenuStrip1.Items.Add("FONT(ARIAL)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf FONT_ARIAL
            ContextMenuStrip1.Items.Add("FONT(Times New Roman)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf FONT_Times_New_Roman


            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ContextMenuStrip1.Items.Add("YAPIŞTIR(RTF)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf YAPIŞTIR_RTF
            ContextMenuStrip1.Items.Add("YAPIŞTIR(TEXT)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf YAPIŞTIR_TEXT

            ' Control.MousePosition is in screen coordinates, which is what this Show overload
            ' expects.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    Sub YAPIŞTIR_RTF()
        ' When the clipboard holds no RTF, GetData returns Nothing and ToString raises an
        ' exception. On Error Resume Next skips the assignment, so the box stays unchanged.
        On Error Resume Next

        RichTextBox2.SelectedRtf = Clipboard.GetData(DataFormats.Rtf).ToString
    End Sub
    Sub YAPIŞTIR_TEXT()
        On Error Resume Next
        ' GetText returns an empty string when the clipboard has no text, and assigning that
        ' deletes the current selection without inserting anything.
        RichTextBox2.SelectedText = Clipboard.GetText().ToString
    End Sub
    Sub KOPYALA()
        ' Storing the selection in the Rtf format lets YAPIŞTIR_RTF read it back with its fonts
        ' intact.
        Clipboard.SetText(RichTextBox2.SelectedRtf, TextDataFormat.Rtf)
    End Sub
    Sub FONT_AYARLA()
        ' The dialog starts from the selection's font. ShowDialog's result is not checked, so
        ' after Cancel the next line reapplies this preset font.
        FontDialog1.Font = RichTextBox2.SelectionFont
        FontDialog1.ShowDialog()
        RichTextBox2.SelectionFont = FontDialog1.Font
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
    End Sub
    Sub FONT_SYMBOL()
        ' Because the result is not checked, Symbol at 14 pt is applied to the selection even when
        ' the dialog is cancelled.
        FontDialog1.Font = New Font("Symbol", 14)
        FontDialog1.ShowDialog()
        RichTextBox2.SelectionFont = FontDialog1.Font
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
    End Sub
    Sub FONT_ARIAL()
        ' The preset size comes from the control's own Font, not from the selection's font.
        FontDialog1.Font = New Font("Arial", RichTextBox2.Font.Size)
        FontDialog1.ShowDialog()
        RichTextBox2.SelectionFont = FontDialog1.Font
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
    End Sub
    Sub FONT_Times_New_Roman()
        FontDialog1.Font = New Font("Times New Roman", RichTextBox2.Font.Size)
        FontDialog1.ShowDialog()
        RichTextBox2.SelectionFont = FontDialog1.Font
        PictureBox1.Image = FORMUL(RichTextBox2.Text)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Buttons 2 to 4 change only the selection's font and do not render. The picture catches
        ' up on the next Enter, menu choice or Button1 click.
        RichTextBox2.SelectionFont = New Font("Symbol", RichTextBox2.Font.Size)
    End Sub

    ''' <summary>
    ''' This handler is attached to Button4.Click, so Button4 applies Arial; the next handler is
    ''' attached to Button3.Click and applies Times New Roman.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button4.Click
        RichTextBox2.SelectionFont = New Font("Arial", RichTextBox2.Font.Size)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button3.Click
        RichTextBox2.SelectionFont = New Font("Times New Roman", RichTextBox2.Font.Size)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' Builds a complete RTF document line by line. The CR LF that AppendLine adds is ignored
        ' by RTF readers, so each line break in the listing comes only from \par.
        Dim text As New StringBuilder
        ' The font table opens the document group that the lone brace at the end closes; \deff0
        ' makes f0 the default font.
        text.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The empty first entry leaves \cf0 as the automatic colour. In the listing, \cf1
        ' (0,0,255) marks keywords, \cf3 marks plain text, \cf4 marks type names, \cf5 marks
        ' string literals and \cf6 marks the comment line, while index 2 (white) is used only as
        ' the highlight.
        text.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        ' \highlight2 gives the whole listing a white background, and \fs19 sets it in 9.5 pt.
        text.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Structure\cf3  \cf4 FM\cf3\par")
        text.AppendLine(" \cf1 Shared\cf3  Y1 \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        ' A doubled quote inside a VB string literal produces one quote, so the listing shows the
        ' quoted string values.
        text.AppendLine(" \cf1 Shared\cf3  SECIM \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""NORMAL""\cf3\par")
        text.AppendLine(" \cf1 Const\cf3  NORMAL \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""NORMAL""\cf3\par")

        text.AppendLine(" \cf1 Const\cf3  NORMAL_Y1 \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        text.AppendLine(" \cf1 Const\cf3  ALTSIMGE \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""ALTSIMGE""\cf3\par")
        text.AppendLine(" \cf1 Const\cf3  ALTSIMGE_Y1 \cf1 As\cf3  \cf1 Double\cf3  = 40\par")
        ' Non-ASCII characters are written as \' hex escapes in font f1, followed by a switch back
        ' to f0.
        text.AppendLine(" \cf1 Const\cf3  \f1\'dc\f0 STSIMGE \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""\f1\'dc\f0 STSIMGE ""\cf3\par")
        text.AppendLine(" \cf1 Const\cf3  \f1\'dc\f0 STSIMGE_Y1 \cf1 As\cf3  \cf1 Double\cf3  = -40\par")
        text.AppendLine("\cf1 End\cf3  \cf1 Structure\cf3\par")
        text.AppendLine("\par")
        text.AppendLine("\par")
        text.AppendLine("\cf1 Public\cf3  \cf1 Class\cf3  \cf4 formul\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Function\cf3  FORMUL(\cf1 Optional\cf3  TEXT1 \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""X^2 +Y^3 +X_2 +Z_3""\cf3 )\par")
        text.AppendLine("  \cf6 'On Error Resume Next\cf3\par")
        text.AppendLine("  \cf1 Dim\cf3  S1 = RichTextBox2.SelectionStart + 1\par")
        text.AppendLine("  \cf1 Dim\cf3  FONT \cf1 As\cf3  \cf4 Font\cf3\par")
        text.AppendLine("  \cf1 Dim\cf3  FONT_NORMAL = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 14, \cf4 FontStyle\cf3 .Regular)\par")
        text.AppendLine("  \cf1 Dim\cf3  FONT_SUB = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 6, \cf4 FontStyle\cf3 .Regular)\par")
        text.AppendLine("\par")
        text.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        text.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        text.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Near\par")
        text.AppendLine("\par")
        text.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (3000, 150)\par")
        text.AppendLine("  RESIM.SetResolution(600, 600)\par")
        text.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        text.AppendLine("  CIZ.Clear(\cf4 Color\cf3 .White)\par")
        ' The doubled backslash is RTF's escape for one backslash, so the listing shows the
        ' integer-division operator.
        text.AppendLine("  CIZ.TranslateTransform(0, RESIM.Height \\ 2)\par")
        text.AppendLine("  \cf1 Dim\cf3  X1 \cf1 As\cf3  \cf4 Int16\cf3  = 0, Y1 \cf1 As\cf3  \cf4 Int16\cf3  = 0\par")
        text.AppendLine("  \par")

        text.AppendLine("  \cf1 Dim\cf3  H \cf1 As\cf3  \cf1 Char\cf3\par")
        text.AppendLine("  \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .NORMAL\par")
        text.AppendLine("  \cf4 FM\cf3 .Y1 = 0\par")
        text.AppendLine("  \cf1 For\cf3  L = 0 \cf1 To\cf3  RichTextBox2.Text.Length - 1\par")
        text.AppendLine("   RichTextBox2.SelectionStart = L\par")
        text.AppendLine("   RichTextBox2.SelectionLength = 1\par")
        text.AppendLine("   H = RichTextBox2.SelectedText\par")
        text.AppendLine("   FONT = \cf1 New\cf3  \cf4 Font\cf3 (RichTextBox2.SelectionFont.Name, RichTextBox2.SelectionFont.Size)\par")
        text.AppendLine("   FONT_SUB = \cf1 New\cf3  \cf4 Font\cf3 (RichTextBox2.SelectionFont.Name, RichTextBox2.SelectionFont.Size - 6)\par")
        text.AppendLine("   H = RichTextBox2.SelectedText\par")
        text.AppendLine("\par")
        text.AppendLine("   \cf1 If\cf3  H = \cf5 ""^""\cf3  \cf1 Then\cf3\par")
        text.AppendLine("    \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .\f1\'dc\f0 STSIMGE\par")
        text.AppendLine("    \cf1 Continue For\cf3\par")
        text.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        text.AppendLine("\par")
        text.AppendLine("   \cf1 If\cf3  H = \cf5 ""_""\cf3  \cf1 Then\cf3\par")
        text.AppendLine("    \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .ALTSIMGE\par")
        text.AppendLine("    \cf1 Continue For\cf3\par")
        text.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        text.AppendLine("\par")
        text.AppendLine("   \cf1 If\cf3  H = \cf5 "" ""\cf3  \cf1 Then\cf3\par")
        text.AppendLine("    \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .NORMAL\par")
        text.AppendLine("    \cf1 Continue For\cf3\par")
        text.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        text.AppendLine("\par")
        text.AppendLine("   \cf1 If\cf3  \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .NORMAL \cf1 Then\cf3  CIZ.DrawString(H, FONT, \cf4 Brushes\cf3 .Black, X1, \cf4 FM\cf3 .NORMAL_Y1, YAZI_ORTA)\par")
        text.AppendLine("   \cf1 If\cf3  \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .ALTSIMGE \cf1 Then\cf3  CIZ.DrawString(H, FONT_SUB, \cf4 Brushes\cf3 .Black, X1, \cf4 FM\cf3 .ALTSIMGE_Y1, YAZI_ORTA)\par")
        text.AppendLine("   \cf1 If\cf3  \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .\f1\'dc\f0 STSIMGE \cf1 Then\cf3  CIZ.DrawString(H, FONT_SUB, \cf4 Brushes\cf3 .Black, X1, \cf4 FM\cf3 .\f1\'dc\f0 STSIMGE_Y1, YAZI_ORTA)\par")
        text.AppendLine("\par")
        text.AppendLine("   \cf1 If\cf3  \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .NORMAL \cf1 Then\cf3  X1 += CIZ.MeasureString(H, FONT).Width - 30\par")
        text.AppendLine("   \cf1 If\cf3  \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .ALTSIMGE \cf1 Then\cf3  X1 += CIZ.MeasureString(H, FONT_SUB).Width - 30\par")
        text.AppendLine("   \cf1 If\cf3  \cf4 FM\cf3 .SECIM = \cf4 FM\cf3 .\f1\'dc\f0 STSIMGE \cf1 Then\cf3  X1 += CIZ.MeasureString(H, FONT_SUB).Width - 30\par")
        text.AppendLine("  \cf1 Next\cf3\par")
        text.AppendLine("\par")
        text.AppendLine("\par")
        text.AppendLine("  PictureBox1.Width = X1 + 20\par")
        text.AppendLine("  PictureBox1.Height = RESIM.Height\par")
        text.AppendLine("  PictureBox1.Image = RESIM\par")
        text.AppendLine("\par")
        text.AppendLine("  \cf1 Dim\cf3  RESIM2 \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (X1 + 20, 150)\par")
        text.AppendLine("  RESIM2.SetResolution(600, 600)\par")
        text.AppendLine("  \cf1 Dim\cf3  CIZ2 \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM2)\par")
        text.AppendLine("  CIZ2.Clear(\cf4 Color\cf3 .White)\par")
        text.AppendLine("  CIZ2.DrawImage(RESIM, 0, 0, RESIM.Width, RESIM.Height)\par")
        text.AppendLine("  PictureBox1.Image = RESIM2\par")
        text.AppendLine("  \cf4 Clipboard\cf3 .Clear()\par")
        text.AppendLine("  \cf4 Clipboard\cf3 .SetImage(RESIM2)\par")
        text.AppendLine("\par")
        text.AppendLine("  RichTextBox2.SelectionStart = S1 - 1\par")
        text.AppendLine("  RichTextBox2.SelectionLength = 0\par")
        text.AppendLine("  \cf1 Return\cf3  RESIM\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  TextBox1_TextChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 )\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(ComboBox1.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        text.AppendLine("  ComboBox1.Items.Clear()\par")
        text.AppendLine("  ComboBox1.Items.Add(\cf5 ""X^2 +Y^2""\cf3 )\par")
        text.AppendLine("  ComboBox1.Items.Add(\cf5 ""X_2 +Y_2""\cf3 )\par")
        text.AppendLine("  ComboBox1.SelectedIndex = 0\par")
        ' The RTF text inside this line is escaped, with \\ for each backslash and \{ \} for
        ' braces, so it shows as text instead of opening nested RTF groups.
        text.AppendLine("  RichTextBox2.Rtf = \cf5 ""\{\\rtf1\\ansi\\ansicpg1254\\deff0\\deflang1055\{\\fonttbl\{\\f0\\fnil\\fcharset2 Symbol;\}\{\\f1\\fnil\\fcharset162 Arial Narrow;\}\{\\f2\\fnil\\fcharset162\{\\*\\fname Arial;\}Arial TUR;\}\{\\f3\\fnil\\fcharset162 Microsoft Sans Serif;\}\}\\viewkind4\\uc1\\pard\\f0\\fs29 a\\f1 ^\\f0 2 +b\\f2 ^\\f0 2\\b\\f3\\fs32\\par\}""\cf3\par")
        text.AppendLine("  RichTextBox2.ZoomFactor = 2\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ComboBox1_KeyUp(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  ComboBox1.KeyUp\par")
        text.AppendLine("  RichTextBox2.Text = ComboBox1.Text\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  ComboBox1.SelectedIndexChanged\par")
        text.AppendLine("  RichTextBox2.Text = ComboBox1.Text\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine("  \cf4 Clipboard\cf3 .Clear()\par")
        text.AppendLine("  \cf4 Clipboard\cf3 .SetText(RichTextBox2.Rtf)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  RichTextBox2_KeyDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  RichTextBox2.KeyDown\par")
        text.AppendLine("  \cf1 If\cf3  e.KeyCode = \cf4 Keys\cf3 .Enter \cf1 Then\cf3\par")
        text.AppendLine("   PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  RichTextBox2_TextChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  RichTextBox2.TextChanged\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  RichTextBox2_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  RichTextBox2.MouseDown\par")
        text.AppendLine("\par")
        text.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        text.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        text.AppendLine("\par")
        text.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""FONT AYARLA""\cf3 )\par")
        text.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  FONT_AYARLA\par")
        text.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""FONT(SYMBOL)""\cf3 )\par")
        text.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  FONT_SYMBOL\par")
        text.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""FONT(ARIAL)""\cf3 )\par")
        text.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  FONT_ARIAL\par")
        text.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""FONT(Times New Roman)""\cf3 )\par")
        text.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  FONT_Times_New_Roman\par")
        text.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""KOPYALA""\cf3 )\par")
        text.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  KOPYALA\par")
        ' Here the non-ASCII letter is escaped under font f2.
        text.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""YAPI\f2\'aa\f0 TIR(RTF)""\cf3 )\par")
        text.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  YAPI\f2\'aa\f0 TIR_RTF\par")
        text.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""YAPI\f2\'aa\f0 TIR(TEXT)""\cf3 )\par")
        text.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  YAPI\f2\'aa\f0 TIR_TEXT\par")
        text.AppendLine("\par")
        text.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        text.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \cf1 Sub\cf3  YAPI\f2\'aa\f0 TIR_RTF()\par")
        text.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        text.AppendLine("  RichTextBox2.SelectedRtf = \cf4 Clipboard\cf3 .GetData(\cf4 DataFormats\cf3 .Rtf).ToString()\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \cf1 Sub\cf3  YAPI\f2\'aa\f0 TIR_TEXT()\par")
        text.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        text.AppendLine("  RichTextBox2.SelectedText = \cf4 Clipboard\cf3 .GetText().ToString()\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Sub\cf3  KOPYALA()\par")
        text.AppendLine("  \cf4 Clipboard\cf3 .SetText(RichTextBox2.SelectedRtf, \cf4 TextDataFormat\cf3 .Rtf)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \cf1 Sub\cf3  FONT_AYARLA()\par")
        text.AppendLine("  FontDialog1.Font = RichTextBox2.SelectionFont\par")
        text.AppendLine("  FontDialog1.ShowDialog()\par")
        text.AppendLine("  RichTextBox2.SelectionFont = FontDialog1.Font\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \cf1 Sub\cf3  FONT_SYMBOL()\par")
        text.AppendLine("  FontDialog1.Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Symbol""\cf3 , 14)\par")
        text.AppendLine("  FontDialog1.ShowDialog()\par")
        text.AppendLine("  RichTextBox2.SelectionFont = FontDialog1.Font\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \cf1 Sub\cf3  FONT_ARIAL()\par")
        text.AppendLine("  FontDialog1.Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , RichTextBox2.Font.Size)\par")
        text.AppendLine("  FontDialog1.ShowDialog()\par")
        text.AppendLine("  RichTextBox2.SelectionFont = FontDialog1.Font\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine(" \cf1 Sub\cf3  FONT_Times_New_Roman()\par")
        text.AppendLine("  FontDialog1.Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Times New Roman""\cf3 , RichTextBox2.Font.Size)\par")
        text.AppendLine("  FontDialog1.ShowDialog()\par")
        text.AppendLine("  RichTextBox2.SelectionFont = FontDialog1.Font\par")
        text.AppendLine("  PictureBox1.Image = FORMUL(RichTextBox2.Text)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        text.AppendLine("  RichTextBox2.SelectionFont = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Symbol""\cf3 , RichTextBox2.Font.Size)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        text.AppendLine("  RichTextBox2.SelectionFont = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , RichTextBox2.Font.Size)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\par")
        text.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        text.AppendLine("  RichTextBox2.SelectionFont = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Times New Roman""\cf3 , RichTextBox2.Font.Size)\par")
        text.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        text.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Resets the colour, highlight, font and size before the final \par.
        text.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        text.AppendLine("}")
        text.AppendLine("")
        ' The finished RTF goes into the other form's RichTextBox1. Show is modeless, so this
        ' handler returns while that form stays open.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = text.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 2
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "FORMÜLLER.DOC"
        ' FORM_CALL is given this form's Name, and SaveFileDialog1 gets a preset file name, before
        ' the form is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()

    End Sub

End Class
