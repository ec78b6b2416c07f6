''' <summary>
''' Lists character codes 1 to 255 in a grid, drawing each character in Arial and again in a font
''' picked from the installed families, next to its Chr(n) text and its binary, octal and
''' hexadecimal forms. Load fills the font combo box, rebuilds the six grid columns, selects
''' Wingdings when it is present and calls LİSTELE. LİSTELE resets both fonts and refills the rows,
''' and any later change of the combo selection runs it again. Ctrl with the mouse wheel resizes
''' only the chosen-font column, in steps of 5. Each selection change builds a DrawString line for
''' the current row and puts it in TextBox1 and on the clipboard, and a menu item shows this form's
''' code as colored RTF in a separate viewer form.
''' </summary>
Public Class FONTNO
    ''' <summary>
    ''' Runs when the form itself gets focus. The 70-pixel minimum row height is set on the row
    ''' template, so it only reaches rows added later, at the next LİSTELE rebuild. Fill mode makes
    ''' the columns share the grid width instead of keeping their content widths.
    ''' </summary>
    Private Sub FONTNO_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        With DataGridView1
            .RowTemplate.MinimumHeight = 70 'SATIR YÜKSEKLİĞİNİ AYARLADIM.
            .DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM
            .Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, 50) 'IKINCI FONTU AYARLADIM .
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End With
    End Sub

    ''' <summary>
    ''' The order of steps matters here. The combo box must be filled before the Wingdings search,
    ''' and the columns must exist before LİSTELE reaches Columns(1) and adds rows of six values.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Font family names go into the combo box in the order the installed collection returns
        ' them.
        Dim fontlar As New Drawing.Text.InstalledFontCollection
        For Each sorgula As FontFamily In fontlar.Families
            ComboBox1.Items.Add(sorgula.Name)
        Next
        With DataGridView1
            ' The designer columns are replaced here, so index 1 is the KARAKTER column drawn in
            ' the chosen font and index 2 holds the "Chr(n)" text used for the clipboard line.
            .Columns.Clear()
            .Columns.Add("ARIEL", "ARIEL")
            .Columns.Add("KARAKTER", "KARAKTER")
            .Columns.Add("CHR(NO)", "CHR(NO)")
            .Columns.Add("İKİLİ SAYI SİSTEMİ", "İKİLİ SAYI SİSTEMİ")
            .Columns.Add("SEKİZLİK SAYI SİSTEMİ", "SEKİZLİK SAYI SİSTEMİ")
            .Columns.Add("ONALTILI SAYI SİSTEMİ", "ONALTILI SAYI SİSTEMİ")
        End With
        For i As Integer = 0 To ComboBox1.Items.Count - 1
            ' Setting SelectedIndex raises SelectedIndexChanged, which runs LİSTELE. Exit For
            ' stops at the first item that equals "Wingdings" exactly.
            If ComboBox1.Items(i) = "Wingdings" Then ComboBox1.SelectedIndex = i : Exit For
        Next
        ' Called directly because SelectedIndexChanged never fires when Wingdings is not
        ' installed. When it is found, the list is built twice.
        LİSTELE()
        With DataGridView1
            ' Sizes the grid from the form's outer size and leaves 50 pixels on the right and at
            ' the bottom. For example, a form 1000 wide with the grid at Left 12 gives a grid
            ' width of 938.
            .Width = Me.Width - .Left - 50
            .Height = Me.Height - .Top - 50
            .AutoResizeRows()
            .AutoResizeColumns()
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list every time it is called, and puts the chosen-font column back at
    ''' size 50, which drops any wheel zoom.
    ''' </summary>
    Private Sub LİSTELE()
        ' With On Error Resume Next, a statement that fails is skipped and the next one still
        ' runs, so a font that cannot be created leaves the previous font in place.
        On Error Resume Next
        DataGridView1.DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM.
        DataGridView1.Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, 50) 'IKINCI FONTU AYARLADIM .
        DataGridView1.Rows.Clear()
        ' For code 10 the row holds two line-feed characters, "Chr(10)", "00001010", "12" and "a".
        ' Hex digits come out in lower case, so 255 gives "ff" and octal "377". Chr reads 128 to
        ' 255 through the current ANSI code page.
        For i As Integer = 1 To 255
            ' Binary is zero-padded to 8 digits, e.g. 5 gives "101" plus five zeros, "00000101".
            ' Codes stop at 255, so the pad count is never negative.
            DataGridView1.Rows.Add(Chr(i), Chr(i), "Chr(" & i & ")", StrDup(8 - Convert.ToString(i, 2).Length, "0") & Convert.ToString(i, 2), Convert.ToString(i, 8), Convert.ToString(i, 16))
        Next
        ' Rows start at code 1, so each row header equals its character code.
        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
        ' The rows and columns are resized only after both fonts are set, so the sizes fit the
        ' fonts in use.
        DataGridView1.AutoResizeRows()
        DataGridView1.AutoResizeColumns()
    End Sub


    ''' <summary>
    ''' Only a plain Ctrl press counts, because the test needs ModifierKeys to equal Keys.Control
    ''' exactly, so Ctrl+Shift does nothing. Font.Size is a Single, so hs is a Single too.
    ''' </summary>
    Private Sub fontlar_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        On Error Resume Next
        If Control.ModifierKeys = Keys.Control Then
            ' hs is read each time from the KARAKTER column's current font, so it follows
            ' LİSTELE resetting the column to 50.
            Dim hs = DataGridView1.Columns(1).DefaultCellStyle.Font.Size
            ' A negative Delta is a turn toward the user and shrinks the font. From 50 one notch
            ' gives 45, and from 7 the result 2 is raised to 5.
            If e.Delta < 0 Then
                hs -= 5
                ' Smallest size is 5. Growth has no upper limit.
                hs = Math.Max(hs, 5)
                DataGridView1.DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM.
                DataGridView1.Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, hs) 'IKINCI FONTU AYARLADIM .
            Else
                ' Any other Delta, zero included, grows the font by 5, so 50 becomes 55.
                hs += 5
                DataGridView1.DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM.
                DataGridView1.Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, hs) 'IKINCI FONTU AYARLADIM .
            End If
            ' Row heights and column widths are fitted again so the new glyph size is not clipped.
            DataGridView1.AutoResizeRows()
            DataGridView1.AutoResizeColumns()
        End If
    End Sub
    ''' <summary>
    ''' Builds a ready-to-paste DrawString line for the selected character, shows it in TextBox1 and
    ''' copies it to the clipboard.
    ''' </summary>
    Private Sub KARAKTERİALToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KARAKTERİALToolStripMenuItem.Click
        ' CurrentRow is Nothing while the grid has no rows, for example right after Rows.Clear, so
        ' the method stops there.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' For code 65 this gives DrawString(Chr(65), New Font("<font>", 16, ...), ...).
        TextBox1.Text = "e.Graphics.DrawString(" & DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value & ", " & "New Font(" & """" & ComboBox1.Text & """" & ", 16, FontStyle.Regular or FontStyle.Regular), Brushes.Black, 1, 5)"
        ' The built text always contains the fixed DrawString parts, so SetText never receives an
        ' empty string. Column 2's "Chr(n)" text goes in without quotes, so the pasted line calls
        ' Chr, while the font name is wrapped in doubled quotes.
        Clipboard.Clear()
        Clipboard.SetText(TextBox1.Text)

    End Sub

    ''' <summary>
    ''' The called handler reads neither sender nor e, so any values can be passed to it.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' Every selection change, including those during row rebuilds, copies the line to the
        ' clipboard.
        KARAKTERİALToolStripMenuItem_Click(KARAKTERİALToolStripMenuItem, EventArgs.Empty)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' A new font choice rebuilds the list, which also puts the chosen-font column back at size 50.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        LİSTELE()
    End Sub

    ''' <summary>
    ''' The listing is fixed text, so changes to this class only appear in the viewer when these
    ''' lines are edited to match.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' RTF ignores the line breaks that AppendLine adds, so each visible line ends only where a
        ' \par appears.
        Dim rtf As New System.Text.StringBuilder
        ' The listing of this form's code as RTF (cf1 keywords, cf4 strings), in the viewer.
        rtf.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}}")
        ' The color table starts with an empty entry before the first semicolon, so cf1 is the
        ' first listed color and cf2, black, is used for plain text.
        rtf.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' \fs19 sets 9.5 points, because RTF font sizes are counted in half-points.
        rtf.AppendLine("\viewkind4\uc1\pard\cf2\f0\fs19 \cf1 Public\cf2  \cf1 Class\cf2  FONTNO\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  FONTNO_GotFocus(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .GotFocus\par")
        rtf.AppendLine("        \cf1 With\cf2  DataGridView1\par")
        ' Letters outside ASCII are written as \'hh hex escapes and are read through the code page
        ' named in the header.
        rtf.AppendLine("            .RowTemplate.MinimumHeight = 70 'SATIR Y\'dcKSEKL\'dd\'d0\'ddN\'dd AYARLADIM.\par")
        ' Each doubled quote inside the VB literal becomes a single quote character in the RTF
        ' text.
        rtf.AppendLine("            .DefaultCellStyle.Font = \cf1 New\cf2  Font(\cf4 ""Arial""\cf2 , 20) '\'ddLK FONTUMDA AYARLADIM\par")
        rtf.AppendLine("            .Columns(1).DefaultCellStyle.Font = \cf1 New\cf2  Font(ComboBox1.Text, 50) 'IKINCI FONTU AYARLADIM .\par")
        rtf.AppendLine("            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        rtf.AppendLine("        \cf1 End\cf2  \cf1 With\cf2 \par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  MyBase.Load\par")
        rtf.AppendLine("        \cf1 Dim\cf2  fontlar \cf1 As\cf2  \cf1 New\cf2  Drawing.Text.InstalledFontCollection\par")
        rtf.AppendLine("        \cf1 For\cf2  \cf1 Each\cf2  sorgula \cf1 As\cf2  FontFamily In fontlar.Families\par")
        rtf.AppendLine("            ComboBox1.Items.Add(sorgula.Name)\par")
        rtf.AppendLine("        \cf1 Next\cf2 \par")
        rtf.AppendLine("        \cf1 With\cf2  DataGridView1\par")
        rtf.AppendLine("            .Columns.Clear()\par")
        rtf.AppendLine("            .Columns.Add(\cf4 ""ARIEL""\cf2 , \cf4 ""ARIEL""\cf2 )\par")
        rtf.AppendLine("            .Columns.Add(\cf4 ""KARAKTER""\cf2 , \cf4 ""KARAKTER""\cf2 )\par")
        rtf.AppendLine("            .Columns.Add(\cf4 ""CHR(NO)""\cf2 , \cf4 ""CHR(NO)""\cf2 )\par")
        rtf.AppendLine("            .Columns.Add(\cf4 ""\'ddK\'ddL\'dd SAYI S\'ddSTEM\'dd""\cf2 , \cf4 ""\'ddK\'ddL\'dd SAYI S\'ddSTEM\'dd""\cf2 )\par")
        rtf.AppendLine("            .Columns.Add(\cf4 ""SEK\'ddZL\'ddK SAYI S\'ddSTEM\'dd""\cf2 , \cf4 ""SEK\'ddZL\'ddK SAYI S\'ddSTEM\'dd""\cf2 )\par")
        rtf.AppendLine("            .Columns.Add(\cf4 ""ONALTILI SAYI S\'ddSTEM\'dd""\cf2 , \cf4 ""ONALTILI SAYI S\'ddSTEM\'dd""\cf2 )\par")
        rtf.AppendLine("        \cf1 End\cf2  \cf1 With\cf2 \par")
        rtf.AppendLine("        \cf1 For\cf2  i \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  ComboBox1.Items.Count - 1\par")
        rtf.AppendLine("            \cf1 If\cf2  ComboBox1.Items(i) = \cf4 ""Wingdings""\cf2  \cf1 Then\cf2  ComboBox1.SelectedIndex = i : \cf1 Exit\cf2  \cf1 For\cf2 \par")
        rtf.AppendLine("        \cf1 Next\cf2 \par")
        rtf.AppendLine("        L\'ddSTELE()\par")
        rtf.AppendLine("        \cf1 With\cf2  DataGridView1\par")
        rtf.AppendLine("            .Width = \cf1 Me\cf2 .Width - .Left - 50\par")
        rtf.AppendLine("            .Height = \cf1 Me\cf2 .Height - .Top - 50\par")
        rtf.AppendLine("            .AutoResizeRows()\par")
        rtf.AppendLine("            .AutoResizeColumns()\par")
        rtf.AppendLine("        \cf1 End\cf2  \cf1 With\cf2 \par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  L\'ddSTELE()\par")
        rtf.AppendLine("        \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2 \par")
        rtf.AppendLine("        DataGridView1.DefaultCellStyle.Font = \cf1 New\cf2  Font(\cf4 ""Arial""\cf2 , 20) '\'ddLK FONTUMDA AYARLADIM.\par")
        rtf.AppendLine("        DataGridView1.Columns(1).DefaultCellStyle.Font = \cf1 New\cf2  Font(ComboBox1.Text, 50) 'IKINCI FONTU AYARLADIM .\par")
        rtf.AppendLine("        DataGridView1.Rows.Clear()\par")
        rtf.AppendLine("        \cf1 For\cf2  i \cf1 As\cf2  \cf1 Integer\cf2  = 1 \cf1 To\cf2  255\par")
        rtf.AppendLine("            DataGridView1.Rows.Add(Chr(i), Chr(i), \cf4 ""Chr(""\cf2  & i & \cf4 "")""\cf2 , StrDup(8 - Convert.ToString(i, 2).Length, \cf4 ""0""\cf2 ) & Convert.ToString(i, 2), Convert.ToString(i, 8), Convert.ToString(i, 16))\par")
        rtf.AppendLine("        \cf1 Next\cf2 \par")
        rtf.AppendLine("        \cf1 For\cf2  i = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        rtf.AppendLine("            DataGridView1.Rows(i).HeaderCell.Value = (i + 1).ToString\par")
        rtf.AppendLine("        \cf1 Next\cf2 \par")
        rtf.AppendLine("        DataGridView1.AutoResizeRows()\par")
        rtf.AppendLine("        DataGridView1.AutoResizeColumns()\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  fontlar_MouseWheel(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  MouseEventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .MouseWheel\par")
        rtf.AppendLine("        \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2 \par")
        rtf.AppendLine("        \cf1 If\cf2  Control.ModifierKeys = Keys.Control \cf1 Then\cf2 \par")
        rtf.AppendLine("            \cf1 Dim\cf2  hs = DataGridView1.Columns(1).DefaultCellStyle.Font.Size\par")
        rtf.AppendLine("            \cf1 If\cf2  e.Delta < 0 \cf1 Then\cf2 \par")
        rtf.AppendLine("                hs -= 5\par")
        rtf.AppendLine("                hs = Math.Max(hs, 5)\par")
        rtf.AppendLine("                DataGridView1.DefaultCellStyle.Font = \cf1 New\cf2  Font(\cf4 ""Arial""\cf2 , 20) '\'ddLK FONTUMDA AYARLADIM.\par")
        rtf.AppendLine("                DataGridView1.Columns(1).DefaultCellStyle.Font = \cf1 New\cf2  Font(ComboBox1.Text, hs) 'IKINCI FONTU AYARLADIM .\par")
        rtf.AppendLine("            \cf1 Else\cf2 \par")
        rtf.AppendLine("                hs += 5\par")
        rtf.AppendLine("                DataGridView1.DefaultCellStyle.Font = \cf1 New\cf2  Font(\cf4 ""Arial""\cf2 , 20) '\'ddLK FONTUMDA AYARLADIM.\par")
        rtf.AppendLine("                DataGridView1.Columns(1).DefaultCellStyle.Font = \cf1 New\cf2  Font(ComboBox1.Text, hs) 'IKINCI FONTU AYARLADIM .\par")
        rtf.AppendLine("            \cf1 End\cf2  \cf1 If\cf2 \par")
        rtf.AppendLine("            DataGridView1.AutoResizeRows()\par")
        rtf.AppendLine("            DataGridView1.AutoResizeColumns()\par")
        rtf.AppendLine("        \cf1 End\cf2  \cf1 If\cf2 \par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  KARAKTER\'ddALToolStripMenuItem_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  KARAKTER\'ddALToolStripMenuItem.Click\par")
        rtf.AppendLine("        \cf1 If\cf2  DataGridView1.CurrentRow \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2 \par")
        ' The eight quotes inside the literal become four in the RTF, which matches the four
        ' quotes in the shown code.
        rtf.AppendLine("        TextBox1.Text = \cf4 ""e.Graphics.DrawString(""\cf2  & DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value & \cf4 "", ""\cf2  & \cf4 ""New Font(""\cf2  & \cf4 """"""""\cf2  & ComboBox1.Text & \cf4 """"""""\cf2  & \cf4 "", 16, FontStyle.Regular or FontStyle.Regular), Brushes.Black, 1, 5)""\cf2 \par")
        rtf.AppendLine("        Clipboard.Clear()\par")
        rtf.AppendLine("        Clipboard.SetText(TextBox1.Text)\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  DataGridView1_SelectionChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  DataGridView1.SelectionChanged\par")
        rtf.AppendLine("        KARAKTER\'ddALToolStripMenuItem_Click(KARAKTER\'ddALToolStripMenuItem, EventArgs.Empty)\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  DataGridView1_CellContentClick(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  DataGridViewCellEventArgs) \cf1 Handles\cf2  DataGridView1.CellContentClick\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\par")
        rtf.AppendLine("    \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        rtf.AppendLine("        L\'ddSTELE()\par")
        rtf.AppendLine("    \cf1 End\cf2  \cf1 Sub\cf2 \par")
        rtf.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        ' Closes the group opened by {\rtf1 in the header.
        rtf.AppendLine("}")
        ' KOD_GÖSTER_RTF is used through its default form instance, so repeated clicks fill and
        ' show the same form.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = rtf.ToString
        ' At 1.5 zoom the 9.5-point text shows at about 14.25 points.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' Offers the form's name plus ".DOC" as the default save name, so a form named FONTNO
        ' gives "FONTNO.DOC".
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show opens the viewer without blocking, so this form stays usable while the listing is
        ' open.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
