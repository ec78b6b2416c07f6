' Builds, as data, the source text of several Windows Forms routines that put HTML on the
' clipboard, save grid contents as an HTML file, or render an HTML file into a RichTextBox. Each
' function returns a Collection whose items are one-element String arrays. The first item holds a
' name equal to the function's own name, and each later one holds one line of generated Visual
' Basic, with empty strings standing for blank lines. None of the generated text runs here; it
' only refers to controls such as DataGridView1, SaveFileDialog1 and RichTextBox1 by name. The
' clipboard routines share one layout: a header with four ten-character placeholders, a wrapper
' around the fragment, and zero-padded offsets substituted afterward.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emits a Sub that renders every column header and cell of DataGridView1 as an HTML table and
    ''' places it on the clipboard in the HTML clipboard format, so pasting into a rich editor keeps
    ''' the table.
    ''' </summary>
    Function DATAGRIDVIEW_KOPYALA_HTML()
        Dim Tanımlamalar As New Collection
        Dim KAYNAK As String = "DATAGRIDVIEW_KOPYALA_HTML"
        ' The source name goes first; the generated lines follow in the order they are added.
        Tanımlamalar.Add({KAYNAK})
        Tanımlamalar.Add({"Private Sub DATAGRIDVIEW_KOPYALA_HTML()"})
        Tanımlamalar.Add({"Dim DGV As DataGridView = DataGridView1"})
        Tanımlamalar.Add({"Dim HTML As New System.Text.StringBuilder"})
        Tanımlamalar.Add({"HTML.AppendLine(""<HTML>"")"})
        Tanımlamalar.Add({"HTML.AppendLine(""<meta http-equiv='Content-Language' content='tr'>"")"})
        Tanımlamalar.Add({"HTML.AppendLine(""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"HTML.AppendLine(""<table border='2' width='100%' cellspacing='0'bordercolor='0'>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"HTML.Append(""<tr>"")"})
        Tanımlamalar.Add({"For Each C As DataGridViewColumn In DGV.Columns"})
        Tanımlamalar.Add({"HTML.Append(""<td>"")"})
        ' Header text is appended as is, while cell values in the row loop go through HtmlEncode,
        ' so characters such as < or & become entities only in cells.
        Tanımlamalar.Add({"HTML.Append(C.HeaderText)"})
        Tanımlamalar.Add({"HTML.Append(""</td>"")"})
        Tanımlamalar.Add({"Next C"})
        Tanımlamalar.Add({"HTML.AppendLine(""</tr>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"For Each R As DataGridViewRow In DGV.Rows"})
        Tanımlamalar.Add({"HTML.Append(""<tr>"")"})
        Tanımlamalar.Add({"For Each C As DataGridViewCell In R.Cells"})
        Tanımlamalar.Add({"HTML.Append(""<td>"")"})
        ' Convert.ToString turns a Nothing value into an empty string, so an empty cell still
        ' yields an empty td.
        Tanımlamalar.Add({"HTML.Append(System.Net.WebUtility.HtmlEncode(Convert.ToString(C.Value)))"})
        Tanımlamalar.Add({"HTML.Append(""</td>"")"})
        Tanımlamalar.Add({"Next C"})
        Tanımlamalar.Add({"HTML.AppendLine(""</tr>"")"})
        Tanımlamalar.Add({"Next R"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"HTML.AppendLine(""</table>"")"})
        ' A fixed centered closing line is part of the copied HTML, after the table.
        Tanımlamalar.Add({"HTML.AppendLine(""<CENTER>"")"})
        Tanımlamalar.Add({"HTML.AppendLine(""Bilgilerinize arz ederim."")"})
        Tanımlamalar.Add({"HTML.AppendLine(""</CENTER>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({""})
        ' SB1 is the clipboard header; each value starts as a ten-character placeholder that is
        ' later overwritten with a ten-digit number.
        Tanımlamalar.Add({"Dim SB1 As New System.Text.StringBuilder"})
        Tanımlamalar.Add({"SB1.AppendLine(""Version:0.9"")"})
        Tanımlamalar.Add({"SB1.Append(""StartHTML:"")"})
        Tanımlamalar.Add({"SB1.AppendLine(""aaaaaaaaaa"")"})
        Tanımlamalar.Add({"SB1.Append(""EndHTML:"")"})
        Tanımlamalar.Add({"SB1.AppendLine(""bbbbbbbbbb"")"})
        Tanımlamalar.Add({"SB1.Append(""StartFragment:"")"})
        Tanımlamalar.Add({"SB1.AppendLine(""cccccccccc"")"})
        Tanımlamalar.Add({"SB1.Append(""EndFragment:"")"})
        Tanımlamalar.Add({"SB1.AppendLine(""dddddddddd"")"})

        Tanımlamalar.Add({"Dim SB2 As New System.Text.StringBuilder"})
        ' SB2 and SB3 wrap the table in the StartFragment and EndFragment marker comments, so the
        ' table markup sits between them.
        Tanımlamalar.Add({"SB2.Append(""<HTML><BODY><!--StartFragment -->"")"})
        Tanımlamalar.Add({"Dim SB3 As New System.Text.StringBuilder"})
        Tanımlamalar.Add({"SB3.Append(""<!--EndFragment --></BODY></HTML>"")"})
        Tanımlamalar.Add({""})
        ' SB4 joins header, opening wrapper, table and closing wrapper in that order, and the
        ' offsets below are measured against this order.
        Tanımlamalar.Add({"Dim SB4 As New System.Text.StringBuilder"})
        Tanımlamalar.Add({"SB4.Append(SB1.ToString)"})
        Tanımlamalar.Add({"SB4.Append(SB2.ToString)"})
        Tanımlamalar.Add({"SB4.Append(HTML.ToString)"})
        Tanımlamalar.Add({"SB4.Append(SB3.ToString)"})
        Tanımlamalar.Add({""})
        ' StartHTML is the header length alone. With Windows CRLF line ends the header is
        ' 13+22+20+26+24 = 105 characters, so the placeholder becomes 0000000105. Because each
        ' placeholder and its replacement are both ten characters, filling one in does not shift
        ' any later position.
        Tanımlamalar.Add({"SB4.Replace(""aaaaaaaaaa"", SB1.ToString.Length.ToString().PadLeft(10, ""0""c))"})
        ' EndHTML is measured on the whole of SB4 after StartHTML is filled in, so it runs through
        ' the closing wrapper.
        Tanımlamalar.Add({"SB4.Replace(""bbbbbbbbbb"", System.Text.Encoding.UTF8.GetByteCount(SB4.ToString).ToString().PadLeft(10, ""0""c))"})
        ' StartFragment points just past the opening wrapper: 105 plus the 33 characters of the
        ' StartFragment wrapper gives 0000000138.
        Tanımlamalar.Add({"SB4.Replace(""cccccccccc"", (SB1.ToString & SB2.ToString).Length.ToString().PadLeft(10, ""0""c))"})
        ' EndFragment is the offset just past the table HTML, before the closing marker. All
        ' offsets are UTF-8 byte counts of the .NET string.
        Tanımlamalar.Add({"SB4.Replace(""dddddddddd"", System.Text.Encoding.UTF8.GetByteCount(SB1.ToString & SB2.ToString & HTML.ToString).ToString().PadLeft(10, ""0""c))"})
        Tanımlamalar.Add({"Try"})
        ' The True argument asks that the data stay on the clipboard after the application exits.
        Tanımlamalar.Add({"Clipboard.SetDataObject(New DataObject(DataFormats.Html, SB4.ToString), True)"})
        ' Any clipboard exception is shown to the user in a message box when the copy does
        ' not happen.
        Tanımlamalar.Add({"Catch ex As Exception"})
        Tanımlamalar.Add({"MessageBox.Show(ex.Message)"})
        Tanımlamalar.Add({"End Try"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"End Sub"})

        Return Tanımlamalar
    End Function

    ''' <summary>
    ''' Emits a Sub that asks for a target file, writes DataGridView1 and DataGridView2 as two HTML
    ''' tables under a centered title, saves the page and opens it through Explorer.
    ''' </summary>
    Function HTML_DATAGRIDVIEW_KAYDET()
        Dim Tanımlamalar As New Collection
        Dim KAYNAK As String = "HTML_DATAGRIDVIEW_KAYDET"
        Tanımlamalar.Add({KAYNAK})
        Tanımlamalar.Add({"Private Sub HTML_DATAGRIDVIEW_KAYDET()"})
        Tanımlamalar.Add({"SaveFileDialog1.InitialDirectory = Application.StartupPath"})
        Tanımlamalar.Add({"SaveFileDialog1.Filter = ""HTML|*.HTML|*.*|*.*"""})
        Tanımlamalar.Add({"SaveFileDialog1.FileName = ""TABLO"""})
        ' Cancelling the dialog leaves the generated Sub before any HTML is built or any file is
        ' written.
        Tanımlamalar.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"Dim SB As New System.Text.StringBuilder"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"SB.AppendLine(""<HTML>"")"})
        Tanımlamalar.Add({"SB.AppendLine(""<meta http-equiv='Content-Language' content='tr'>"")"})
        Tanımlamalar.Add({"SB.AppendLine(""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"")"})
        Tanımlamalar.Add({"SB.AppendLine(""<CENTER>"")"})
        Tanımlamalar.Add({"SB.AppendLine(""<P>Örnek Kurum</P>"")"})
        Tanımlamalar.Add({"SB.AppendLine(""</CENTER>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"SB.AppendLine(""<table border='2' width='100%' cellspacing='0'bordercolor='0'>"")"})
        Tanımlamalar.Add({"REM TABLO BAŞLIĞI"})
        Tanımlamalar.Add({"SB.AppendLine(""<tr>"")"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        ' Each table gets an extra leading column, holding the top-left header cell in the header
        ' row and each row's header cell in data rows, so row headers stay aligned with their
        ' cells.
        Tanımlamalar.Add({"SB.Append(DataGridView1.TopLeftHeaderCell.Value)"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"For C = 0 To DataGridView1.ColumnCount - 1"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        Tanımlamalar.Add({"SB.Append(DataGridView1.Columns(C).HeaderText)"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"Next C"})
        Tanımlamalar.Add({"SB.AppendLine(""</tr>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"REM TABLO SATIRLARI"})
        Tanımlamalar.Add({"For Each R As DataGridViewRow In DataGridView1.Rows"})
        Tanımlamalar.Add({"SB.AppendLine(""<tr>"")"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        ' Rows(R.Index) is the same row as R, so this reads R's own header cell.
        Tanımlamalar.Add({"SB.Append(DataGridView1.Rows(R.Index).HeaderCell.Value)"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"For Each C As DataGridViewCell In R.Cells"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        ' DBNull values become an empty cell; other values are converted to text and HTML-encoded.
        Tanımlamalar.Add({"If Not IsDBNull(C.Value) Then SB.Append(System.Net.WebUtility.HtmlEncode(Convert.ToString(C.Value))) Else SB.Append("""")"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"Next C"})
        Tanımlamalar.Add({"SB.AppendLine(""</tr>"")"})
        Tanımlamalar.Add({"Next"})
        Tanımlamalar.Add({"SB.AppendLine(""</table>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"REM SONUÇLAR"})
        Tanımlamalar.Add({"SB.AppendLine(""<BR>"")"})
        ' The second table repeats the same layout for DataGridView2, after a line break.
        Tanımlamalar.Add({"SB.AppendLine(""<table border='2' width='100%' cellspacing='0'bordercolor='0'>"")"})
        Tanımlamalar.Add({"REM TABLO BAŞLIĞI"})
        Tanımlamalar.Add({"SB.AppendLine(""<tr>"")"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        Tanımlamalar.Add({"SB.Append(DataGridView2.TopLeftHeaderCell.Value)"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"For C = 0 To DataGridView2.ColumnCount - 1"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        Tanımlamalar.Add({"SB.Append(DataGridView2.Columns(C).HeaderText)"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"Next C"})
        Tanımlamalar.Add({"SB.AppendLine(""</tr>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"REM TABLO SATIRLARI"})
        Tanımlamalar.Add({"For Each R As DataGridViewRow In DataGridView2.Rows"})
        Tanımlamalar.Add({"SB.AppendLine(""<tr>"")"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        Tanımlamalar.Add({"SB.Append(DataGridView2.Rows(R.Index).HeaderCell.Value)"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"For Each C As DataGridViewCell In R.Cells"})
        Tanımlamalar.Add({"SB.Append(""<td>"")"})
        Tanımlamalar.Add({"If Not IsDBNull(C.Value) Then SB.Append(System.Net.WebUtility.HtmlEncode(Convert.ToString(C.Value))) Else SB.Append("""")"})
        Tanımlamalar.Add({"SB.AppendLine(""</td>"")"})
        Tanımlamalar.Add({"Next C"})
        Tanımlamalar.Add({"SB.AppendLine(""</tr>"")"})
        Tanımlamalar.Add({"Next"})
        Tanımlamalar.Add({"SB.AppendLine(""</table>"")"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"SB.AppendLine(""<CENTER>"")"})
        Tanımlamalar.Add({"SB.AppendLine(""Bilgilerinize arz ederim."")"})
        Tanımlamalar.Add({"SB.AppendLine(""</CENTER>"")"})


        Tanımlamalar.Add({"REM DOSYAYA YAZMA VE AÇMA"})
        ' False overwrites an existing file instead of appending, and the text is written with
        ' Encoding.Default.
        Tanımlamalar.Add({"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)"})
        Tanımlamalar.Add({"writer.WriteLine(SB.ToString)"})
        ' Closing the writer flushes the file before Explorer is asked to open it.
        Tanımlamalar.Add({"writer.Close()"})
        ' Explorer is started with the saved file's path in a maximized, focused window.
        Tanımlamalar.Add({"Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"})
        Tanımlamalar.Add({"End Sub"})

        Return Tanımlamalar
    End Function

    ''' <summary>
    ''' Emits a Sub that loads a chosen HTML file into an off-screen WebBrowser, copies the rendered
    ''' page through the clipboard and pastes it into RichTextBox1, so the box receives formatted
    ''' content rather than markup.
    ''' </summary>
    Function HTML_FILE_TO_RTF()
        Dim Tanımlamalar As New Collection
        Dim KAYNAK As String = "HTML_FILE_TO_RTF"
        Tanımlamalar.Add({KAYNAK})
        Tanımlamalar.Add({"Private Sub HTML_FILE_TO_RTF()"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"REM DOSYA SEÇİMİ"})
        Tanımlamalar.Add({"OpenFileDialog1.Filter = ""html|*.html|*.*|*.*"""})
        Tanımlamalar.Add({"OpenFileDialog1.FileName = ""DOSYA.html"""})
        Tanımlamalar.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"REM DOSYAYI ARRAYLIST FORMATINDA OKU"})
        ' The file is read as lines and rejoined with AppendLine, so the text given to the browser
        ' ends every line, the last included, with a line break.
        Tanımlamalar.Add({"Dim A1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName))"})
        Tanımlamalar.Add({"Dim sb As New System.Text.StringBuilder"})
        Tanımlamalar.Add({"For Each o In A1"})
        Tanımlamalar.Add({"sb.AppendLine(o)"})
        Tanımlamalar.Add({"Next"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"Dim wb As New WebBrowser"})
        Tanımlamalar.Add({"wb.DocumentText = sb.ToString"})
        Tanımlamalar.Add({""})
        ' These three entries begin with an apostrophe, so in the generated Sub they are comments
        ' showing clipboard HTML as another source, and they do not run.
        Tanımlamalar.Add({"'Dim sb As New System.Text.StringBuilder"})
        Tanımlamalar.Add({"'sb.Append(Clipboard.GetText(TextDataFormat.Html))"})
        Tanımlamalar.Add({"'wb.DocumentText = sb.ToString"})
        Tanımlamalar.Add({""})
        ' The DoEvents loop waits until the browser has finished loading before the commands below
        ' run.
        Tanımlamalar.Add({"Do While wb.ReadyState <> WebBrowserReadyState.Complete"})
        Tanımlamalar.Add({"Application.DoEvents()"})
        Tanımlamalar.Add({"Loop"})
        ' SelectAll then Copy puts the rendered document on the clipboard, replacing whatever it
        ' held; the paste below depends on this.
        Tanımlamalar.Add({"wb.Document.ExecCommand(""SelectAll"", False, Nothing)"})
        Tanımlamalar.Add({"wb.Document.ExecCommand(""Copy"", False, Nothing)"})
        ' Clearing first makes the pasted content replace the box's earlier text instead of
        ' joining it.
        Tanımlamalar.Add({"RichTextBox1.Clear()"})
        Tanımlamalar.Add({"RichTextBox1.Paste()"})
        ' The browser is disposed only after the paste has taken its content.
        Tanımlamalar.Add({"wb.Dispose()"})
        Tanımlamalar.Add({"End Sub"})

        Return Tanımlamalar
    End Function

    ''' <summary>
    ''' Emits a public Sub that wraps any HTML string in the HTML clipboard format and copies it,
    ''' showing any error in a message box.
    ''' </summary>
    Function HTML_KOPYALA()
        Dim Tanımlamalar As New Collection
        Dim KAYNAK As String = "HTML_KOPYALA"
        Tanımlamalar.Add({KAYNAK})
        ' The generated Sub is named KOPYALA_HTML, which differs from the name stored in KAYNAK.
        Tanımlamalar.Add({"Public Sub KOPYALA_HTML(HTML As String)"})
        Tanımlamalar.Add({"Try"})
        Tanımlamalar.Add({"Const sContextStart As String = ""<HTML><BODY><!--StartFragment -->"""})
        Tanımlamalar.Add({"Const sContextEnd As String = ""<!--EndFragment --></BODY></HTML>"""})
        ' The constant is split over two entries; the first ends with &, so the emitted lines read
        ' as one statement. With vbCrLf line ends the header is 105 characters, the same as in the
        ' grid copy.
        Tanımlamalar.Add({"Const m_sDescription As String = ""Version:0.9"" & Constants.vbCrLf & ""StartHTML:aaaaaaaaaa"" + Constants.vbCrLf &"})
        Tanımlamalar.Add({"""EndHTML:bbbbbbbbbb"" + Constants.vbCrLf & ""StartFragment:cccccccccc"" + Constants.vbCrLf & ""EndFragment:dddddddddd"" + Constants.vbCrLf"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"Dim sData As String = m_sDescription & sContextStart & HTML & sContextEnd"})
        ' The ten-digit value replaces a ten-character placeholder, so sData keeps its length and
        ' every position in it.
        Tanımlamalar.Add({"sData = sData.Replace(""aaaaaaaaaa"", m_sDescription.Length.ToString().PadLeft(10, ""0""c))"})
        ' The StartHTML value was already substituted at the same width, so this byte count equals the
        ' final UTF-8 byte length.
        Tanımlamalar.Add({"sData = sData.Replace(""bbbbbbbbbb"", System.Text.Encoding.UTF8.GetByteCount(sData).ToString().PadLeft(10, ""0""c))"})
        ' StartFragment is header plus opening wrapper, 105 + 33 = 138, written as 0000000138.
        Tanımlamalar.Add({"sData = sData.Replace(""cccccccccc"", (m_sDescription & sContextStart).Length.ToString().PadLeft(10, ""0""c))"})
        ' EndFragment stops just before sContextEnd, so the caller's HTML is exactly the fragment.
        Tanımlamalar.Add({"sData = sData.Replace(""dddddddddd"", System.Text.Encoding.UTF8.GetByteCount(m_sDescription & sContextStart & HTML).ToString().PadLeft(10, ""0""c))"})
        Tanımlamalar.Add({"Clipboard.SetDataObject(New DataObject(DataFormats.Html, sData), True)"})
        Tanımlamalar.Add({"Catch ex As Exception"})
        Tanımlamalar.Add({"MessageBox.Show(ex.Message)"})
        Tanımlamalar.Add({"End Try"})
        Tanımlamalar.Add({"End Sub"})

        Return Tanımlamalar
    End Function

    ''' <summary>
    ''' Emits a public Sub that puts a single hyperlink on the clipboard as HTML, so pasting into a
    ''' rich editor gives a clickable link showing the description text.
    ''' </summary>
    Function HTML_LINK_KOPYALA()
        Dim Tanımlamalar As New Collection
        Dim KAYNAK As String = "HTML_LINK_KOPYALA"
        Tanımlamalar.Add({KAYNAK})
        Tanımlamalar.Add({"Public Sub SetHyperlinkOnClipboard(ByVal link As String, ByVal description As String)"})
        Tanımlamalar.Add({"Try"})
        Tanımlamalar.Add({"Const sContextStart As String = ""<HTML><BODY><!--StartFragment -->"""})
        Tanımlamalar.Add({"Const sContextEnd As String = ""<!--EndFragment --></BODY></HTML>"""})
        Tanımlamalar.Add({"Const m_sDescription As String = ""Version:0.9"" & Constants.vbCrLf & ""StartHTML:aaaaaaaaaa"" + Constants.vbCrLf &"})
        Tanımlamalar.Add({"""EndHTML:bbbbbbbbbb"" + Constants.vbCrLf & ""StartFragment:cccccccccc"" + Constants.vbCrLf & ""EndFragment:dddddddddd"" + Constants.vbCrLf"})
        ' Chr(34) supplies the double quotes around the link inside the HREF attribute.
        Tanımlamalar.Add({"Dim sHtmlFragment As String = ""<A HREF="" & Strings.Chr(34) & link + Strings.Chr(34) & "">"" & description & ""</A>"""})
        Tanımlamalar.Add({"Dim sData As String = m_sDescription & sContextStart & sHtmlFragment & sContextEnd"})
        Tanımlamalar.Add({""})
        Tanımlamalar.Add({"sData = sData.Replace(""aaaaaaaaaa"", m_sDescription.Length.ToString().PadLeft(10, ""0""c))"})
        ' EndHTML is counted after StartHTML is filled in, over the whole string including the
        ' closing wrapper.
        Tanımlamalar.Add({"sData = sData.Replace(""bbbbbbbbbb"", System.Text.Encoding.UTF8.GetByteCount(sData).ToString().PadLeft(10, ""0""c))"})
        Tanımlamalar.Add({"sData = sData.Replace(""cccccccccc"", (m_sDescription & sContextStart).Length.ToString().PadLeft(10, ""0""c))"})
        ' EndFragment ends right after the anchor, before the closing wrapper.
        Tanımlamalar.Add({"sData = sData.Replace(""dddddddddd"", System.Text.Encoding.UTF8.GetByteCount(m_sDescription & sContextStart & sHtmlFragment).ToString().PadLeft(10, ""0""c))"})
        Tanımlamalar.Add({"Clipboard.SetDataObject(New DataObject(DataFormats.Html, sData), True)"})
        Tanımlamalar.Add({"Catch ex As Exception"})
        Tanımlamalar.Add({"MessageBox.Show(ex.Message)"})
        Tanımlamalar.Add({"End Try"})
        Tanımlamalar.Add({"End Sub"})

        Return Tanımlamalar
    End Function
End Class
