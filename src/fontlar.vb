Imports System.Text
Imports System.Drawing.Text

''' <summary>
''' Form that fills a combo box with the installed font families, previews character codes 1 to 255
''' in the chosen family, stores the chosen position in the current user's registry, offers a
''' right-click copy menu, and shows a colored code listing in a separate viewer form.
''' </summary>
Public Class fontlar

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing statement is skipped and the next one runs; for example, a registry value
        ' that CInt cannot convert leaves kayitliIndeks at its default 0, so the first family is
        ' selected.
        On Error Resume Next
        Dim fontler As New InstalledFontCollection()
        ' The saved setting is a position in this list, not a family name, so installing or
        ' removing fonts can make the same saved number select a different family.
        Dim directFonts() As FontFamily = fontler.Families
        Dim fontFamily As FontFamily
        For Each fontFamily In directFonts
            ComboBox1.Items.Add(fontFamily.Name)
        Next

        ' Setting the index raises SelectedIndexChanged, which fills the box and writes the index
        ' back before the size-30 font below is applied.
        Dim kayitliIndeks As Integer = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "FONT_SECIMI", "0"))
        ' Only the upper bound is checked; for example, a saved 250 with 200 families becomes 0.
        ' With no families at all, 0 is still out of range, and that assignment is skipped by On
        ' Error.
        If kayitliIndeks >= ComboBox1.Items.Count Then kayitliIndeks = 0
        ComboBox1.SelectedIndex = kayitliIndeks

        Dim menü As New StringBuilder
        ' Chr maps 128 to 255 through the system ANSI code page, so those characters vary by
        ' locale.
        For say As Integer = 1 To 255
            menü.Append(Chr(say))
        Next
        ' Runs after SelectedIndexChanged has applied the chosen family and style, so only the
        ' size changes to 30.
        RichTextBox1.Font = New Font(RichTextBox1.Font.FontFamily, 30, RichTextBox1.Font.Style)
        RichTextBox1.Text = menü.ToString
        ' The size is worked out once from the form size at load time; for example, an 800 by 600
        ' form gives a 700 by 480 box placed at 20, 70.
        RichTextBox1.Width = Me.Width - 100
        RichTextBox1.Height = Me.Height - 120
        RichTextBox1.Location = New Point(20, 70)
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' If ComboBox1.Text names no usable family, the FontFamily constructor fails and aile
        ' stays Nothing. The font lines are then skipped, but the text and the registry value are
        ' still written.
        On Error Resume Next
        Dim menü As New StringBuilder
        For say As Integer = 1 To 255
            menü.Append(Chr(say))
        Next
        ' Keeps the current size; on the call made from Load this is still the designer default.
        Dim aile As New FontFamily(ComboBox1.Text)
        ' Regular is tried first, then Bold and Italic in turn. For a family that only has Bold,
        ' Regular fails, stil becomes Bold, the next pass finds Bold available and exits, so Bold
        ' is used.
        Dim stil As FontStyle = FontStyle.Regular
        For Each s As FontStyle In {FontStyle.Bold, FontStyle.Italic, FontStyle.Bold Or FontStyle.Italic}
            If aile.IsStyleAvailable(stil) Then Exit For
            stil = s
        Next
        RichTextBox1.Font = New Font(aile, RichTextBox1.Font.Size, stil)
        RichTextBox1.Text = menü.ToString
        ' An Integer is stored as a DWORD, and Load reads it back through CInt, with the string
        ' "0" as the fallback when the value is absent.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "FONT_SECIMI", ComboBox1.SelectedIndex)
    End Sub

    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Cleared on every right-click so Click handlers never pile up on the same item.
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("SEÇİMİ KOPYALA")
            ' Count - 1 is the item that was just added. The parameterless copy subs can be
            ' attached to Click because VB allows relaxed delegate conversion.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİMİ_KOPYALA

            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA

            ' MousePosition is in screen coordinates, which is the form of Show that takes X and
            ' Y.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
    End Sub
    Public Sub RTB1_SEÇİMİ_KOPYALA()
        RichTextBox1.Copy()
    End Sub
    Public Sub RTB1_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        ' The whole text stays selected after the copy.
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim rtf As New System.Text.StringBuilder
        ' The listing of this form's code as RTF (cf1 keywords, cf4 strings), in the viewer.
        rtf.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}}")
        ' Entry 0 of the color table is the automatic color, so cf1 is blue and cf2 is black; each
        ' cf2 switches back to plain text after a colored word.
        rtf.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' fs counts half-points, so fs19 gives 9.5 point text.
        rtf.AppendLine("\viewkind4\uc1\pard\cf2\f0\fs19 \cf1 Imports\cf2  System.Text\par")
        rtf.AppendLine("\cf1 Imports\cf2  System.Drawing.Text\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("\cf1 Public\cf2  \cf1 Class\cf2  fontlar\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.\cf1 Object\cf2 , \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  MyBase.Load\par")
        rtf.AppendLine("        \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2 \par")
        rtf.AppendLine("        \cf1 Dim\cf2  fontler \cf1 As\cf2  \cf1 New\cf2  InstalledFontCollection()\par")
        rtf.AppendLine("        \cf1 Dim\cf2  directFonts() \cf1 As\cf2  FontFamily = fontler.Families\par")
        rtf.AppendLine("        \cf1 Dim\cf2  fontFamily \cf1 As\cf2  FontFamily\par")
        rtf.AppendLine("        \cf1 For\cf2  \cf1 Each\cf2  fontFamily In directFonts\par")
        rtf.AppendLine("            ComboBox1.Items.Add(fontFamily.Name)\par")
        rtf.AppendLine("        \cf1 Next\cf2 \par")
        rtf.AppendLine("\par")
        ' Inside a VB string, a doubled quote gives one quote character, and a doubled backslash
        ' in RTF shows as a single backslash, so the viewer shows the key path as normal source
        ' text.
        rtf.AppendLine("        ComboBox1.SelectedIndex = \cf1 CInt\cf2 (My.Computer.Registry.GetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\vbnet""\cf2 , \cf4 ""FONT_SECIMI""\cf2 , \cf4 ""0""\cf2 ))\par")
        rtf.AppendLine("\par")
        ' Hex escapes of the form \'xx stand for bytes in the code page declared in the header,
        ' which lets non-ASCII identifiers and menu texts appear in the listing.
        rtf.AppendLine("        \cf1 Dim\cf2  men\'fc \cf1 As\cf2  \cf1 New\cf2  StringBuilder\par")
        rtf.AppendLine("        \cf1 For\cf2  say \cf1 As\cf2  \cf1 Integer\cf2  = 1 \cf1 To\cf2  255\par")
        rtf.AppendLine("            men\'fc.Append(Chr(say))\par")
        rtf.AppendLine("        \cf1 Next\cf2 \par")
        rtf.AppendLine("        RichTextBox1.Font = \cf1 New\cf2  Font(ComboBox1.Text, 30)\par")
        rtf.AppendLine("        RichTextBox1.Text = men\'fc.ToString\par")
        rtf.AppendLine("        RichTextBox1.Width = \cf1 Me\cf2 .Width - 100\par")
        rtf.AppendLine("        RichTextBox1.Height = \cf1 Me\cf2 .Height - 120\par")
        rtf.AppendLine("        RichTextBox1.Location = \cf1 New\cf2  Point(20, 70)\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        rtf.AppendLine("        \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2 \par")
        rtf.AppendLine("        \cf1 Dim\cf2  men\'fc \cf1 As\cf2  \cf1 New\cf2  StringBuilder\par")
        rtf.AppendLine("        \cf1 For\cf2  say \cf1 As\cf2  \cf1 Integer\cf2  = 1 \cf1 To\cf2  255\par")
        rtf.AppendLine("            men\'fc.Append(Chr(say))\par")
        rtf.AppendLine("        \cf1 Next\cf2 \par")
        rtf.AppendLine("        RichTextBox1.Font = \cf1 New\cf2  Font(ComboBox1.Text, RichTextBox1.Font.Size)\par")
        rtf.AppendLine("        RichTextBox1.Text = men\'fc.ToString\par")
        rtf.AppendLine("        My.Computer.Registry.SetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\vbnet""\cf2 , \cf4 ""FONT_SECIMI""\cf2 , ComboBox1.SelectedIndex)\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  RichTextBox1_MouseDown(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  MouseEventArgs) \cf1 Handles\cf2  RichTextBox1.MouseDown\par")
        rtf.AppendLine("        \cf1 If\cf2  e.Button = MouseButtons.Right \cf1 Then\cf2 \par")
        rtf.AppendLine("            ContextMenuStrip1.Items.Clear()\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("            ContextMenuStrip1.Items.Add(\cf4 ""SE\'c7\'ddM\'dd KOPYALA""\cf2 )\par")
        rtf.AppendLine("            \cf1 AddHandler\cf2  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf2  RTB1_SE\'c7\'ddM\'dd_KOPYALA\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("            ContextMenuStrip1.Items.Add(\cf4 ""T\'dcM\'dcN\'dc KOPYALA""\cf2 )\par")
        rtf.AppendLine("            \cf1 AddHandler\cf2  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf2  RTB1_T\'dcM\'dcN\'dc_KOPYALA\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)\par")
        rtf.AppendLine("        \cf1 End\cf2  \cf1 If\cf2 \par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  RichTextBox1_TextChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  RichTextBox1.TextChanged\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("    \cf1 Public\cf2  \cf1 Sub\cf2  RTB1_SE\'c7\'ddM\'dd_KOPYALA()\par")
        rtf.AppendLine("        RichTextBox1.Copy()\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("    \cf1 Public\cf2  \cf1 Sub\cf2  RTB1_T\'dcM\'dcN\'dc_KOPYALA()\par")
        rtf.AppendLine("        \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2 \par")
        rtf.AppendLine("        RichTextBox1.SelectAll()\par")
        rtf.AppendLine("        RichTextBox1.Copy()\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        ' Closes the group that was opened by the rtf1 header; without it the Rtf setter would
        ' receive unbalanced braces.
        rtf.AppendLine("}")
        ' No On Error is active in this method, so the RTF text must parse, or the Rtf assignment
        ' raises an exception.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = rtf.ToString
        ' At 1.5 zoom, the 9.5 point text displays at about 14.25 points.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' The suggested file name is the form's Name plus .DOC; for example, a form named fontlar
        ' gives fontlar.DOC.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' The viewer is filled before Show and opens modelessly, so this handler returns at once.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
