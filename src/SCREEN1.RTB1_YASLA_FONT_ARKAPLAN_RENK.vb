' Provides the editing commands for a form whose three tabs each hold a RichTextBox. Most commands
' choose the box that matches TabControl1.SelectedIndex, change its alignment, indent, character
' offset, font, colour or line background, and then call RTF_GÖSTER. Chosen colours are written to
' HKEY_CURRENT_USER\SOFTWARE\VBNET\<form name> under a value name made from the box name. The
' next-line and previous-line highlight commands keep their line counter in the box's Tag and take
' their colour from ButtonÖNCEKİ, which RTB1_ARKAPLAN_SEÇİM_RENK_BELİRLE sets. Opening a file goes
' through DOSYA_YÜKLE and is followed by RTF_KAYDET and then RTF_GÖSTER.
Imports System.IO
Imports Microsoft.Win32

Partial Public Class SCREEN1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws an arrow on an 8000x8000 bitmap using a colour, angle, length and caption chosen by
    ''' the user, then shows the bitmap centred in a label that fills the form. Static locals keep
    ''' the last colour, angle, length and caption, so they become the defaults on the next call.
    ''' </summary>
    Public Sub ÖLÇÜ_SAG()
        Dim RESİM As New Bitmap(8000, 8000)
        Dim ÇİZ As Graphics = Graphics.FromImage(RESİM)
        Static RENK As Color = Color.Blue
        Dim FIRCA As SolidBrush
        ColorDialog1.Color = RENK
        ColorDialog1.ShowDialog()
        RENK = ColorDialog1.Color
        FIRCA = New SolidBrush(RENK)
        ÇİZ.TranslateTransform(RESİM.Height \ 2, RESİM.Width \ 2)
        ' The origin was moved to the bitmap centre (4000,4000), so the arrow starts there and
        ' rotates about its start. RotateTransform is given the negated angle, so a positive entry
        ' turns the arrow counter-clockwise on screen, because the GDI+ y axis points down.
        Static AÇI As Integer = 0
        Dim GİRİŞ As String = InputBox("AÇI", "AÇI", AÇI)
        ' Non-numeric or cancelled input keeps the previous angle.
        If IsNumeric(GİRİŞ) Then AÇI = CInt(GİRİŞ)
        ÇİZ.RotateTransform(-AÇI)
        Dim BAS As New Point(0, 0)
        Static UZUNLUK As Integer = 200
        Dim BOY As String = InputBox("ÇİZGİ BOYU", "ÇİZGİ OLUŞTURMA", UZUNLUK)
        ' BAS.X is 0, so entering 300 puts the end point at (300,0).
        If IsNumeric(BOY) Then UZUNLUK = CInt(BOY) + BAS.X
        Dim SON As New Point(UZUNLUK, 0)
        Dim OQ As New List(Of Point)
        ' The arrowhead triangle has its tip at the end point and its base 20 px back and 12 px
        ' wide. For a length of 200 its points are (200,0), (180,6) and (180,-6).
        OQ.Add(New Point(SON.X, SON.Y))
        OQ.Add(New Point(SON.X - 20, SON.Y + 6))
        OQ.Add(New Point(SON.X - 20, SON.Y - 6))
        ÇİZ.FillPolygon(FIRCA, OQ.ToArray)
        ' The shaft is drawn 4 px in from each end.
        Using KALEM As New Pen(RENK, 3)
            ÇİZ.DrawLine(KALEM, New Point(BAS.X + 4, BAS.Y), New Point(SON.X - 4, SON.Y))
        End Using
        ' X is the midpoint of the shaft. With LineAlignment Far and Alignment Center, the
        ' caption's bottom edge sits on the shaft and the caption is centred along it in the
        ' rotated frame.
        Dim TEXT_BAS As New Point(BAS.X + Math.Abs((BAS.X - SON.X) \ 2), 0)
        Dim TEXTFORMAT As New StringFormat
        TEXTFORMAT.LineAlignment = StringAlignment.Far
        TEXTFORMAT.Alignment = StringAlignment.Center
        Static YAZI As String = "VB NET"
        ' InputBox returns an empty string on cancel, so cancelling clears the caption.
        YAZI = InputBox("METİN", "BİLGİ GİRİŞİ", YAZI)
        Using YAZITİPİ As New Font("ARIAL", 20)
            ÇİZ.DrawString(YAZI, YAZITİPİ, FIRCA, TEXT_BAS, TEXTFORMAT)
        End Using
        Dim ETİKET As New Label
        ETİKET.Name = "CIZIM"
        ETİKET.Left = Me.Width
        ETİKET.Dock = DockStyle.Fill
        ' CIZIM_KALDIR is called with the same name that the new label uses, before that label is
        ' added.
        CIZIM_KALDIR("CIZIM")
        Me.Controls.Add(ETİKET)
        ' The label is sized to the form's client area by Dock Fill once it is added, and that
        ' size sets the size of RESİM2.
        Dim RESİM2 As New Bitmap(ETİKET.Width, ETİKET.Height)
        ' The offset centres the large bitmap on the label. For a label of 800x600 the offset is
        ' (400-4000, 300-4000) = (-3600,-3700), so the arrow's start lands at the label's centre.
        Dim ÇİZ2 As Graphics = Graphics.FromImage(RESİM2)
        ÇİZ2.TranslateTransform((RESİM2.Width \ 2) - (RESİM.Width \ 2), (RESİM2.Height \ 2) - (RESİM.Height \ 2))
        ÇİZ2.DrawImage(RESİM, 0, 0, RESİM.Width, RESİM.Height)
        ÇİZ2.Dispose()
        ÇİZ.Dispose()
        RESİM.Dispose()
        FIRCA.Dispose()
        TEXTFORMAT.Dispose()
        ETİKET.Visible = True
        ETİKET.Image = RESİM2
        ETİKET.BringToFront()
        ' Clicking the label runs the method again, which prompts again and rebuilds the drawing.
        AddHandler ETİKET.Click, Sub()
                                     ÖLÇÜ_SAG()
                                 End Sub
    End Sub
    Public Sub SİMGE_EKLE()
        fontlar.ShowDialog()
    End Sub
    ''' <summary>
    ''' Saves the active tab's box with SaveFile(path), which writes rich-text format.
    ''' REGISTRY_GETVALUE is called both before and after the dialog.
    ''' </summary>
    Public Sub RTB_KAYDET()

        REGISTRY_GETVALUE()

        SaveFileDialog1.Filter = "RTF|*.RTF|*.*|*.*"
        SaveFileDialog1.FileName = "SAYFA01.RTF"

        'çift ekranda ekrandaysa ikinci ekrana yönelt
        If Screen.AllScreens.Length > 1 Then
            ' When more than one monitor is present, the form is moved 100 px past the right edge
            ' of the primary screen's working area so that the dialog opens there.
            Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        End If

        Dim KAYIT As DialogResult = SaveFileDialog1.ShowDialog()
        ' Cancelling the dialog returns without saving.
        If KAYIT <> Windows.Forms.DialogResult.OK Then Exit Sub

        REGISTRY_GETVALUE()

        ' A tab index outside 0–2 saves nothing.
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox1.SaveFile(SaveFileDialog1.FileName)
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox2.SaveFile(SaveFileDialog1.FileName)
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox3.SaveFile(SaveFileDialog1.FileName)
        End If
    End Sub
    Public Sub RTB_AÇ()
        OpenFileDialog1.Filter = "RTF|*.RTF|*.*|*.*"
        OpenFileDialog1.FileName = "SAYFA01.RTF"

        'çift ekranda ekrandaysa ikinci ekrana yönelt
        If Screen.AllScreens.Length > 1 Then
            Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        End If

        Dim DOSYA As DialogResult = OpenFileDialog1.ShowDialog()
        If DOSYA <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The path is stored before loading, under a value name made from SONDOSYA and the tab
        ' index, such as SONDOSYA1 for the second tab.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, OpenFileDialog1.FileName)

        ' Shows the extension with an asterisk, for example "*.RTF".
        Label1.Text = "*" & Path.GetExtension(OpenFileDialog1.FileName)

        If TabControl1.SelectedIndex = 0 Then
            DOSYA_YÜKLE(RichTextBox1, OpenFileDialog1.FileName)
        End If
        If TabControl1.SelectedIndex = 1 Then
            DOSYA_YÜKLE(RichTextBox2, OpenFileDialog1.FileName)
        End If
        If TabControl1.SelectedIndex = 2 Then
            DOSYA_YÜKLE(RichTextBox3, OpenFileDialog1.FileName)
        End If
        RTF_KAYDET()
        RTF_GÖSTER()
    End Sub
    ''' <summary>
    ''' The alignment applies to the paragraphs in the current selection. If no tab index matches,
    ''' the change goes to a new box that is not on the form.
    ''' </summary>
    Public Sub RTB1_SOLA_YASLA()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        RTB.SelectionAlignment = HorizontalAlignment.Left
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_ORTALA()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        RTB.SelectionAlignment = HorizontalAlignment.Center
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_SAĞA_YASLA()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        RTB.SelectionAlignment = HorizontalAlignment.Right
        RTF_GÖSTER()
    End Sub
    ''' <summary>
    ''' Despite its name, this sets SelectionCharOffset, the vertical pixel offset of the selected
    ''' characters from the baseline, where positive values raise them. GETİR_ALTA and GETİR_ÜSTE
    ''' are called around the prompt.
    ''' </summary>
    Public Sub RTB1_SATIR_ARALIĞI()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        GETİR_ALTA()
        Dim AY As String = InputBox("BİLGİ GİRİŞİ", "SATIR ARALIĞI", RTB.SelectionCharOffset)
        GETİR_ÜSTE()
        If Not IsNumeric(AY) Then Exit Sub
        ' The string passes IsNumeric first and is then converted implicitly, so entering "5"
        ' raises the selection by 5 px.
        RTB.SelectionCharOffset = AY
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_SOLDAN_GİRİNTİ()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        GETİR_ALTA()
        Dim AY As String = InputBox("BİLGİ GİRİŞİ", "SOLDAN GİRİNTİ", RTB.SelectionIndent)
        GETİR_ÜSTE()
        If Not IsNumeric(AY) Then Exit Sub
        ' SelectionIndent is in pixels and applies to the selected paragraphs.
        RTB.SelectionIndent = AY
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_FONT()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        ' With no selection the whole control's font is edited; otherwise the selection's font is
        ' edited. The dialog result is not checked, so on cancel the starting font is applied
        ' again unchanged.
        If RTB.SelectionLength = 0 Then
            FontDialog1.Font = RTB.Font
        End If
        If RTB.SelectionLength <> 0 Then
            FontDialog1.Font = RTB.SelectionFont
        End If
        FontDialog1.ShowDialog()
        If RTB.SelectionLength = 0 Then
            RTB.Font = FontDialog1.Font
        End If
        If RTB.SelectionLength <> 0 Then
            RTB.SelectionFont = FontDialog1.Font
        End If
        ' Clearing the length leaves the caret at the selection start.
        RTB.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_RENK()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        ' Same whole-control or selection choice as for fonts. The registry value is named
        ' ForeColor even when only the selection is recoloured.
        If RTB.SelectionLength = 0 Then
            ColorDialog1.Color = RTB.ForeColor
        End If
        If RTB.SelectionLength <> 0 Then
            ColorDialog1.Color = RTB.SelectionColor
        End If
        ColorDialog1.ShowDialog()
        If RTB.SelectionLength = 0 Then
            RTB.ForeColor = ColorDialog1.Color
        End If
        If RTB.SelectionLength <> 0 Then
            RTB.SelectionColor = ColorDialog1.Color
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, RTB.Name & ".ForeColor.ToArgb", ColorDialog1.Color.ToArgb)
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_RENK_KIRMIZI()
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        ' Selects the whole line under the caret. GetFirstCharIndexFromLine returns -1 past the
        ' last line, so SON falls back to TextLength. For example, with lines "ab" and "cd" and
        ' the caret at 4: the line is 1, BAŞ is 3, SON is 5, and Select(3,2) is made.
        Dim SATIRNO As Integer = RTB.GetLineFromCharIndex(RTB.SelectionStart)
        Dim BAŞ As Integer = RTB.GetFirstCharIndexFromLine(SATIRNO)
        Dim SON As Integer = RTB.GetFirstCharIndexFromLine(SATIRNO + 1)
        If SON < 0 Then SON = RTB.TextLength
        RTB.Select(BAŞ, SON - BAŞ)
        RTB.SelectionColor = System.Drawing.Color.Red
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, RTB.Name & ".ForeColor.ToArgb", System.Drawing.Color.Red.ToArgb)
        RTB.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_ARKAPLAN_SATIR_RENK_BELİRLE()
        ' This Static counter is the default offered in the prompt, so each call suggests the line
        ' after the one chosen last time.
        Static SATIR_ATLA As Object = 0
        SATIR_ATLA += 1
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        ' This Static is initialised once, from the background of whichever box is active on the
        ' first call; after that it carries the last chosen colour for all tabs.
        Static YEDEK As Color = RTB.BackColor
        GETİR_ALTA()
        Dim SATIR_ As Integer = 0
        ' The prompt title shows the line count, and the box opens at the form's location.
        Dim STR As String = InputBox("SATIR SAYISI (" & RTB.Lines.Length & ")", "SATIR SEÇİMİ ", SATIR_ATLA, Location.X, Location.Y)
        GETİR_ÜSTE()
        If IsNumeric(STR) Then
            ' Converts the 1-based entry to a 0-based index. Invalid input selects index 1, the
            ' second line, and resets the counter to 1.
            SATIR_ = CInt(STR) - 1
            SATIR_ATLA = SATIR_ + 1
        Else
            SATIR_ = 1
            SATIR_ATLA = 1
        End If
        ' Builds entries of [line number, start offset, length], adding 1 per line for the
        ' newline. Lines "abc" and "de" give [1,0,3] and [2,4,2].
        Dim ARRAY_ As New ArrayList
        Dim TOPLAM As Integer = 0
        For JU As Integer = 0 To RTB.Lines.Length - 1
            ARRAY_.Add(New ArrayList(New Integer() {JU + 1, TOPLAM, RTB.Lines(JU).Length}))
            TOPLAM += RTB.Lines(JU).Length + 1
        Next
        ' Repaints the whole text with the box background first, so only the newly chosen line
        ' stays highlighted.
        RTB.SelectAll()
        RTB.SelectionBackColor = RTB.BackColor
        ' An out-of-range index leaves an empty selection, so the colour changes no visible text.
        If SATIR_ >= 0 AndAlso SATIR_ <= ARRAY_.Count - 1 Then
            RTB.SelectionStart = ARRAY_(SATIR_)(1)
            RTB.SelectionLength = ARRAY_(SATIR_)(2)
        Else
            RTB.SelectionLength = 0
        End If
        ColorDialog1.Color = YEDEK
        ColorDialog1.ShowDialog()
        YEDEK = ColorDialog1.Color
        RTB.SelectionBackColor = YEDEK
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, RTB.Name & ".SelectionBackColor.ToArgb", YEDEK.ToArgb)
        RTB.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_ARKAPLAN_SONRAKİ_SATIR_RENK_BELİRLE()
        On Error Resume Next
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        Dim SATIR_ATLA As Integer = RTB.Tag
        SATIR_ATLA += 1
        If SATIR_ATLA > RTB.Lines.Count Then SATIR_ATLA = RTB.Lines.Count
        RTB.Tag = SATIR_ATLA

        ' The highlight colour comes from ButtonÖNCEKİ. The dialog is shown only when that colour
        ' equals the box background.
        Dim RENK As Color = ButtonÖNCEKİ.BackColor

        Dim SATIR_ As Integer = 0
        Dim STR As Object = SATIR_ATLA
        If IsNumeric(STR) Then
            SATIR_ = STR - 1
            SATIR_ATLA = SATIR_ + 1
        Else
            SATIR_ = 1
            SATIR_ATLA = 1
        End If

        Dim ARRAY_ As New ArrayList
        Dim TOPLAM As Integer = 0
        For JU As Integer = 0 To RTB.Lines.Length - 1
            ARRAY_.Add(New ArrayList(New Integer() {JU + 1, TOPLAM, RTB.Lines(JU).Length}))
            TOPLAM += RTB.Lines(JU).Length + 1
        Next
        RTB.SelectAll()
        RTB.SelectionBackColor = RTB.BackColor
        If SATIR_ <= ARRAY_.Count - 1 Then
            RTB.SelectionStart = ARRAY_(SATIR_)(1)
            RTB.SelectionLength = ARRAY_(SATIR_)(2)
        Else
            RTB.SelectionLength = 0
        End If
        If RENK = RTB.BackColor Then
            ColorDialog1.Color = RENK
            ColorDialog1.ShowDialog()
            RENK = ColorDialog1.Color
        End If
        RTB.SelectionBackColor = RENK
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, RTB.Name & ".SelectionBackColor.ToArgb", RENK.ToArgb)

        RTB.SelectionLength = 0
        ' Moves the caret one character back. Math.Abs turns a start of 0 into 1.
        RTB.SelectionStart = Math.Abs(RTB.SelectionStart - 1)
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_ARKAPLAN_ÖNCEKİ_SATIR_RENK_BELİRLE()
        On Error Resume Next
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        ' Steps the counter back. For example, Tag 2 becomes 1, which selects index 0; Tag 0
        ' becomes -1, is reset to 1, and also selects index 0.
        Dim SATIR_ATLA As Integer = RTB.Tag
        SATIR_ATLA -= 1
        If SATIR_ATLA < 0 Then SATIR_ATLA = 1
        RTB.Tag = SATIR_ATLA

        Dim RENK As Color = ButtonÖNCEKİ.BackColor

        Dim SATIR_ As Integer = 0
        Dim STR As Object = SATIR_ATLA
        If IsNumeric(STR) Then
            SATIR_ = STR - 1
            SATIR_ATLA = SATIR_ - 1
        Else
            SATIR_ = 1
            SATIR_ATLA = 1
        End If

        Dim ARRAY_ As New ArrayList
        Dim TOPLAM As Integer = 0
        For JU As Integer = 0 To RTB.Lines.Length - 1
            ARRAY_.Add(New ArrayList(New Integer() {JU + 1, TOPLAM, RTB.Lines(JU).Length}))
            TOPLAM += RTB.Lines(JU).Length + 1
        Next
        RTB.SelectAll()
        RTB.SelectionBackColor = RTB.BackColor
        ' Tag 1 gives -1 here, which is raised to 0 so that the first line is used.
        If SATIR_ <= 0 Then
            SATIR_ = 0
        End If
        If SATIR_ <= ARRAY_.Count - 1 Then
            RTB.SelectionStart = ARRAY_(SATIR_)(1)
            RTB.SelectionLength = ARRAY_(SATIR_)(2)
        Else
            RTB.SelectionLength = 0
        End If
        If RENK = RTB.BackColor Then
            ColorDialog1.Color = RENK
            ColorDialog1.ShowDialog()
            RENK = ColorDialog1.Color
        End If
        RTB.SelectionBackColor = RENK
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, RTB.Name & ".SelectionBackColor.ToArgb", RENK.ToArgb)

        RTB.SelectionLength = 0
        RTB.SelectionStart = Math.Abs(RTB.SelectionStart - 1)
        RTF_GÖSTER()
    End Sub
    Public Sub RTB1_ARKAPLAN_SEÇİM_RENK_BELİRLE()
        'metin kutusunda seçili kısmın arkaplan rengini değiştirir
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        ' The selection is saved in ARRAY_ because SelectAll replaces it. The chosen colour is
        ' also copied to both step buttons, which become the highlight colour for the next-line
        ' and previous-line commands.
        Dim YEDEK2 As Color = RTB.BackColor
        ColorDialog1.Color = YEDEK2
        ColorDialog1.ShowDialog()
        YEDEK2 = ColorDialog1.Color


        Dim ARRAY_ As New ArrayList
        ARRAY_.Add(RTB.SelectionStart)
        ARRAY_.Add(RTB.SelectionLength)

        RTB.SelectAll()
        RTB.SelectionBackColor = RTB.BackColor

        RTB.SelectionStart = ARRAY_(0)
        RTB.SelectionLength = ARRAY_(1)

        RTB.SelectionBackColor = ColorDialog1.Color
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, RTB.Name & ".SelectionBackColor.ToArgb", ColorDialog1.Color.ToArgb)
        ButtonSONRAKİ.BackColor = YEDEK2
        ButtonÖNCEKİ.BackColor = YEDEK2
        RTF_GÖSTER()
    End Sub
    Public Sub ARKAPLAN_RENGİ_BELİRLE()
        'metin kutusunun arkaplan rengini değiştirir
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RTB = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RTB = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RTB = RichTextBox3
        End If
        ColorDialog1.Color = RTB.BackColor
        ColorDialog1.ShowDialog()
        ' Sets the background of the whole box, stored under a value name ending in
        ' BackColor.ToArgb.
        RTB.BackColor = ColorDialog1.Color

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, RTB.Name & ".BackColor.ToArgb", ColorDialog1.Color.ToArgb)
        RTF_GÖSTER()
    End Sub
    ''' <summary>
    ''' LoadFile(path) expects RTF and throws ArgumentException for other content. In that case the
    ''' file is loaded again as plain text, and any other exception propagates.
    ''' </summary>
    Private Sub DOSYA_YÜKLE(ByVal RTB As RichTextBox, ByVal DOSYA_ADI As String)
        Try
            RTB.LoadFile(DOSYA_ADI)
        Catch ex As ArgumentException
            RTB.LoadFile(DOSYA_ADI, RichTextBoxStreamType.PlainText)
        End Try
    End Sub
End Class
