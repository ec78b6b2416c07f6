' Turns the rows of LISTVIEW1 into HTML pages, where each row's first sub-item is the text and its
' second is the link target. Rows with an empty link become red section headings. Rows with a link
' become numbered links, and the numbering starts again after each heading. The output goes to one
' user-chosen file, to one file per ListBox entry in a chosen folder plus companion pages, or to
' the clipboard in the Windows HTML clipboard format. Methods that cover all entries move the
' ListBox selection to each index in turn and read LISTVIEW1 immediately afterwards, so the
' ListView must hold that entry's rows at that moment. HTML_KOPYALA reports its outcome only
' through KOPYALAMA_BASARILI, which KOPYALA_HTML_TÜMÜ reads right after the call.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text
Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Written only by HTML_KOPYALA, which clears it first and sets it after the clipboard call
    ''' returns. Read it straight after calling HTML_KOPYALA.
    ''' </summary>
    Private KOPYALAMA_BASARILI As Boolean

    ''' <summary>
    ''' Writes the rows currently in LISTVIEW1 to one HTML file chosen by the user, with the ListBox
    ''' text as a red title, and then opens the file in Explorer.
    ''' </summary>
    Sub SAVE_HTML()
        ' Builds one ArrayList of sub-item texts per ListView row. The loops below index columns 0
        ' and 1, so every row needs at least two sub-items, or ITEM(1) throws.
        Dim TUMDATAARRAY As New ArrayList
        Dim DATAARRAY As New ArrayList
        'TUM ELEMANLARI ARRAYLISTE AKTARALIM..
        For Each ITEM As ListViewItem In LISTVIEW1.Items
            DATAARRAY = New ArrayList
            For Each SUB_ITEM In ITEM.SubItems
                DATAARRAY.Add(SUB_ITEM.TEXT)
            Next
            TUMDATAARRAY.Add(DATAARRAY)
        Next
        ' The dialog suggests the current ListBox text as the file name, and its folder part, if
        ' any, as the starting directory.
        SaveFileDialog1.FileName = ListBox1.Text
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"
        ' This parses as (ShowDialog() = OK) = False, so any result other than OK leaves before
        ' anything is built or written.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK = False Then
            Exit Sub
        End If
        Dim HTMLYAPISI As New StringBuilder
        HTMLYAPISI.AppendLine("<!DOCTYPE html>")
        HTMLYAPISI.AppendLine("<html>")
        HTMLYAPISI.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        HTMLYAPISI.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        HTMLYAPISI.AppendLine("<head>")
        HTMLYAPISI.AppendLine("<style>")
        HTMLYAPISI.AppendLine("a:link {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:visited {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:active {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("</style>")
        HTMLYAPISI.AppendLine("</head>")
        HTMLYAPISI.AppendLine("<body>")
        HTMLYAPISI.AppendLine("<h2>")
        HTMLYAPISI.AppendLine("<CENTER>")
        HTMLYAPISI.AppendLine("<h4><font color=red>")
        HTMLYAPISI.AppendLine(ListBox1.Text) : HTMLYAPISI.AppendLine("</h4>")
        ' Link numbering restarts at each heading row. For example, the rows Intro/"", a/x, b/y,
        ' Part2/"", c/z render as Intro, 1.a, 2.b, Part2, 1.c.
        Dim SAYAC As Integer = 0
        For Each ITEM As ArrayList In TUMDATAARRAY
            ' Heading rows are indented 50px and link rows 100px, so the links sit under their
            ' heading.
            If ITEM(1) = "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  50px""> ")
            If ITEM(1) <> "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  100px""> ")
            ' Heading rows also get an anchor, with an empty href, and are coloured red by the
            ' inline style below.
            HTMLYAPISI.AppendLine("<a href=") : HTMLYAPISI.AppendLine("'" & ITEM(1) & "'")
            If ITEM(1) <> "" Then
                HTMLYAPISI.AppendLine("target='_blank'>")
                SAYAC = SAYAC + 1
                HTMLYAPISI.Append(SAYAC & ".")
                HTMLYAPISI.AppendLine(ITEM(0))
            ElseIf ITEM(1) = "" Then
                SAYAC = 0
                HTMLYAPISI.AppendLine("target='_blank' style=""color: red"">")
                HTMLYAPISI.AppendLine(ITEM(0))
            End If
            HTMLYAPISI.AppendLine("</a></P>")
        Next
        HTMLYAPISI.AppendLine("</body>")
        HTMLYAPISI.AppendLine("</html>")
        ' Passing False overwrites an existing file. Encoding.Default is the system ANSI code
        ' page, which is the encoding the windows-1254 meta tag above declares to the browser.
        Dim FILESTREAM As New StreamWriter(SaveFileDialog1.FileName, False, Encoding.Default)
        FILESTREAM.Write(HTMLYAPISI.ToString)
        FILESTREAM.Close()
        ' Shell starts explorer with the quoted path, so a path with spaces still reaches it as
        ' one argument, and the window opens maximized and focused.
        Shell("explorer """ & SaveFileDialog1.FileName & """", vbMaximizedFocus)
    End Sub
    ''' <summary>
    ''' Writes sag.html into DIZIN without showing a dialog, from the rows LISTVIEW1 holds after the
    ''' ListBox selection moves to the first entry. Links are numbered with two digits and the file
    ''' is saved as UTF-8.
    ''' </summary>
    Sub DOSYA_SAG_HTML(ByVal DIZIN As String)
        ' Setting index 0 on an empty ListBox throws, so at least one entry must exist.
        ListBox1.SelectedIndex = 0
        ' The dialog's FileName only carries the target path here, and the writer further down
        ' reads it.
        SaveFileDialog1.FileName = DIZIN & "\" & "sag.html"
        Dim TUMDATAARRAY As New ArrayList
        Dim DATAARRAY As New ArrayList
        'TUM ELEMANLARI ARRAYLISTE AKTARALIM..
        For Each ITEM As ListViewItem In LISTVIEW1.Items
            DATAARRAY = New ArrayList
            For Each SUB_ITEM In ITEM.SubItems
                DATAARRAY.Add(SUB_ITEM.TEXT)
            Next
            TUMDATAARRAY.Add(DATAARRAY)
        Next
        Dim HTMLYAPISI As New StringBuilder
        HTMLYAPISI.AppendLine("<html><head>")
        ' The UTF-8 charset declared here matches the Encoding.UTF8 writer below.
        HTMLYAPISI.AppendLine("<html lang=""tr"">") : HTMLYAPISI.AppendLine("<head> <meta charset=""UTF-8""> </head>")
        HTMLYAPISI.AppendLine("<style>")
        HTMLYAPISI.AppendLine("a:link {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:visited {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:active {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("</style>")
        HTMLYAPISI.AppendLine("</head>")
        HTMLYAPISI.AppendLine("<body>")
        HTMLYAPISI.AppendLine("<h2>")
        HTMLYAPISI.AppendLine("<LEFT>")
        Dim SAYAC As Integer = 0
        For Each ITEM As ArrayList In TUMDATAARRAY
            If ITEM(1) = "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  25px""> ")
            If ITEM(1) <> "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  50px""> ")
            HTMLYAPISI.AppendLine("<a href=") : HTMLYAPISI.AppendLine("'" & ITEM(1) & "'")
            If ITEM(1) <> "" Then
                HTMLYAPISI.AppendLine("target='_blank'>")
                SAYAC = SAYAC + 1
                ' Format(SAYAC, "00") pads to two digits, so the third link reads "03." in red,
                ' and after a heading the count starts again at "01.".
                HTMLYAPISI.AppendLine("<Font color='RED'>" & Format(SAYAC, "00") & ".</font>")
                HTMLYAPISI.AppendLine(ITEM(0))
            ElseIf ITEM(1) = "" Then
                SAYAC = 0
                HTMLYAPISI.AppendLine("target='_blank' style=""color: red"">")
                HTMLYAPISI.AppendLine(ITEM(0))
            End If
            HTMLYAPISI.AppendLine("</a></P>")
        Next
        HTMLYAPISI.AppendLine("</body>")
        HTMLYAPISI.AppendLine("</html>")
        ' Encoding.UTF8 writes a byte-order mark at the start of the file, and passing False
        ' replaces any existing sag.html.
        Dim FILESTREAM As New StreamWriter(SaveFileDialog1.FileName, False, Encoding.UTF8)
        FILESTREAM.Write(HTMLYAPISI.ToString)
        FILESTREAM.Close()
    End Sub
    ''' <summary>
    ''' Turns a ListBox text into a file name. It drops every character outside the allowed set,
    ''' shrinks runs of spaces, trims, and strips leading digits, spaces and punctuation. For
    ''' example, "01 - Giriş?" becomes "Giriş". The result can be empty.
    ''' </summary>
    Function DOSYA_ADI_DUZELT_TÜRKÇE(ByVal DOSYAADI As String) As String
        ' The allowed set is the Turkish and English letters in both cases, the digits, and ( ) -
        ' . _ and space. Any other character, including slashes and colons, is removed.
        Dim GEÇERLİDEĞER() As Char = "()-0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz._ ".ToArray, FİSDİZİN() As Char = DOSYAADI.ToArray, Sayac As Integer = 0
        For Each ITEM As Char In FİSDİZİN
            If GEÇERLİDEĞER.Contains(ITEM) = False Then
                ' Replace drops every occurrence of the character at once, so later repeats of the
                ' same character find nothing left to remove.
                DOSYAADI = Replace(DOSYAADI, ITEM, "", 1, -1, CompareMethod.Binary)
            End If
        Next
        ' Each pass halves a run of spaces, rounding up, so three passes shrink any run of up to 8
        ' spaces to one: 8 becomes 4, then 2, then 1.
        For Sayac = 1 To 3
            DOSYAADI = Replace(DOSYAADI, "  ", " ", 1, -1, CompareMethod.Binary)
        Next
        DOSYAADI = Trim(DOSYAADI)
        'SİLİNECEKLER...
        Dim SILINECEKLER() As Char = " 0123456789-_.)"
        ' Each pass strips at most one leading character, and a name of length N needs at most N
        ' passes. The loop leaves at the first character not in SILINECEKLER. An empty name skips
        ' the loop and is returned as is.
        For i = 1 To DOSYAADI.Length
            If SILINECEKLER.Contains(Mid(DOSYAADI, 1, 1)) = True Then
                ' A single remaining character that is in the strip list leaves nothing, so the
                ' function returns an empty string at once.
                If DOSYAADI.ToString.Length = 1 Then
                    DOSYAADI = ""
                    Return DOSYAADI
                ElseIf DOSYAADI.ToString.Length > 1 Then
                    DOSYAADI = Mid(DOSYAADI, 2, DOSYAADI.ToString.Length)
                    ' The name is cut to 64 characters only after a leading character has been
                    ' stripped. A name that starts with a letter keeps its full length.
                    DOSYAADI = Mid(DOSYAADI, 1, 64)
                End If
            Else : Exit For
            End If
        Next
        Return DOSYAADI
    End Function
    Sub HTML_KOPYALA(ByVal HTML As String)
        ' Any exception is caught; KOPYALAMA_BASARILI tells callers whether copying succeeded.
        KOPYALAMA_BASARILI = False
        Try
            ' The header lines use fixed 10-digit placeholders, so writing the real offsets never
            ' shifts any position. The header is all ASCII, so its character count equals its byte
            ' count, which gives StartHTML = 13+22+20+26+24 = 105.
            Dim templateHTML As String = _
            "Version:0.9" & vbCrLf & _
            "StartHTML:aaaaaaaaaa" & vbCrLf & _
            "EndHTML:bbbbbbbbbb" & vbCrLf & _
            "StartFragment:cccccccccc" & vbCrLf & _
            "EndFragment:dddddddddd" & vbCrLf & _
            "<HTML><BODY><!--StartFragment -->" & HTML & "<!--EndFragment --></BODY></HTML>"

            'Replace aaa's
            templateHTML = templateHTML.Replace("aaaaaaaaaa", ("Version:0.9" & vbCrLf & _
                    "StartHTML:aaaaaaaaaa" & vbCrLf & _
                    "EndHTML:bbbbbbbbbb" & vbCrLf & _
                    "StartFragment:cccccccccc" & vbCrLf & _
                    "EndFragment:dddddddddd" & vbCrLf).Length.ToString().PadLeft(10, "0"))
            'Replace bbb's
            templateHTML = templateHTML.Replace("bbbbbbbbbb", Encoding.UTF8.GetByteCount(templateHTML).ToString().PadLeft(10, "0"))

            'Replace ccc's
            templateHTML = templateHTML.Replace("cccccccccc", ("Version:0.9" & vbCrLf & _
                    "StartHTML:aaaaaaaaaa" & vbCrLf & _
                    "EndHTML:bbbbbbbbbb" & vbCrLf & _
                    "StartFragment:cccccccccc" & vbCrLf & _
                    "EndFragment:dddddddddd" & vbCrLf & _
                    "<HTML><BODY><!--StartFragment -->").Length.ToString().PadLeft(10, "0"))

            'Replace ddd's
            Dim htmlToCopy As String = "Version:0.9" & vbCrLf & _
                    "StartHTML:aaaaaaaaaa" & vbCrLf & _
                    "EndHTML:bbbbbbbbbb" & vbCrLf & _
                    "StartFragment:cccccccccc" & vbCrLf & _
                    "EndFragment:dddddddddd" & vbCrLf & _
                    "<HTML><BODY><!--StartFragment -->" & HTML
            ' With "<HTML><BODY><!--StartFragment -->" being 33 characters, StartFragment is 138
            ' and EndFragment is 138 plus the UTF-8 byte length of HTML. EndHTML also counts the 33-character
            ' closing tail, giving 171 plus that length.
            templateHTML = templateHTML.Replace("dddddddddd", (Encoding.UTF8.GetByteCount(htmlToCopy).ToString().PadLeft(10, "0")))

            'Set the data oject to the clipboard.
            Dim dataObjectToCopy As New DataObject(DataFormats.Html, templateHTML)
            ' The True argument keeps the data on the clipboard after the application exits.
            Clipboard.SetDataObject(dataObjectToCopy, True)
            ' This is reached only if building the data object and the clipboard call raised
            ' nothing. Otherwise the flag stays False.
            KOPYALAMA_BASARILI = True

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Collects the rows of every ListBox entry into one HTML document, in ListBox order, and puts
    ''' it on the clipboard through HTML_KOPYALA. No title is written per entry, and the last entry
    ''' stays selected afterwards.
    ''' </summary>
    Public Sub KOPYALA_HTML_TÜMÜ()
        Dim HTMLYAPISI As New StringBuilder
        HTMLYAPISI.AppendLine("<!DOCTYPE html>")
        HTMLYAPISI.AppendLine("<html>")
        HTMLYAPISI.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        HTMLYAPISI.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        HTMLYAPISI.AppendLine("<head>")
        HTMLYAPISI.AppendLine("<style>")
        HTMLYAPISI.AppendLine("a:link {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:visited {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:active {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("</style>")
        HTMLYAPISI.AppendLine("</head>")
        HTMLYAPISI.AppendLine("<body>")
        HTMLYAPISI.AppendLine("<h2>")
        HTMLYAPISI.AppendLine("<LEFT>")
        ' Selecting index A comes before reading LISTVIEW1, because the rows read next must belong
        ' to entry A.
        For A = 0 To LISTBOX1.Items.Count - 1
            LISTBOX1.SelectedIndex = A
            Dim TUMDATAARRAY As New ArrayList
            Dim DATAARRAY As New ArrayList
            'TUM ELEMANLARI ARRAYLISTE AKTARALIM..
            For Each ITEM As ListViewItem In LISTVIEW1.Items
                DATAARRAY = New ArrayList
                For Each SUB_ITEM In ITEM.SubItems
                    DATAARRAY.Add(SUB_ITEM.TEXT)
                Next
                TUMDATAARRAY.Add(DATAARRAY)
            Next
            ' SAYAC is declared inside the entry loop, so numbering also starts again for each
            ' ListBox entry.
            Dim SAYAC As Integer = 0
            For Each ITEM As ArrayList In TUMDATAARRAY
                If ITEM(1) = "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  25px""> ")
                If ITEM(1) <> "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  50px""> ")
                HTMLYAPISI.AppendLine("<a href=") : HTMLYAPISI.AppendLine("'" & ITEM(1) & "'")
                If ITEM(1) <> "" Then
                    HTMLYAPISI.AppendLine("target='_blank'>")
                    SAYAC = SAYAC + 1
                    HTMLYAPISI.AppendLine("<Font color='RED'>" & Format(SAYAC, "00") & ".</font>")
                    HTMLYAPISI.AppendLine(ITEM(0))
                ElseIf ITEM(1) = "" Then
                    SAYAC = 0
                    HTMLYAPISI.AppendLine("target='_blank' style=""color: red"">")
                    HTMLYAPISI.AppendLine(ITEM(0))
                End If
                HTMLYAPISI.AppendLine("</a></P>")
            Next
        Next
        HTMLYAPISI.AppendLine("</body>")
        HTMLYAPISI.AppendLine("</html>")
        ' The whole document, including its head and style, becomes the clipboard fragment between
        ' the StartFragment and EndFragment markers.
        HTML_KOPYALA(HTMLYAPISI.ToString)
        ' The success message is shown only when HTML_KOPYALA reports that copying succeeded.
        If KOPYALAMA_BASARILI Then MsgBox("HTML BİÇİMLİ METİN HAFIZAYA ALINDI...") Else MsgBox("HTML HAFIZAYA ALINAMADI...")
    End Sub
    ''' <summary>
    ''' Writes the rows of all ListBox entries into one user-chosen HTML file, with the same layout
    ''' as KOPYALA_HTML_TÜMÜ, and then opens it.
    ''' </summary>
    Public Sub SAVE_HTML_TEKDOSYA()
        SaveFileDialog1.Filter = "HTML|*.HTML|*.*|*.*" : SaveFileDialog1.FileName = "VBNET SINAV NOTLARI"
        ' Cancelling the dialog exits before any ListBox selection changes.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK = False Then Exit Sub
        Dim DIZIN As String = Path.GetDirectoryName(OpenFileDialog1.FileName)
        Dim HTMLYAPISI As New StringBuilder
        HTMLYAPISI.AppendLine("<!DOCTYPE html>")
        HTMLYAPISI.AppendLine("<html>")
        HTMLYAPISI.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        HTMLYAPISI.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        HTMLYAPISI.AppendLine("<head>")
        HTMLYAPISI.AppendLine("<style>")
        HTMLYAPISI.AppendLine("a:link {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:visited {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("text-decoration: none;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("a:active {")
        HTMLYAPISI.AppendLine("color: blue;")
        HTMLYAPISI.AppendLine("background-color: transparent;")
        HTMLYAPISI.AppendLine("}")
        HTMLYAPISI.AppendLine("</style>")
        HTMLYAPISI.AppendLine("</head>")
        HTMLYAPISI.AppendLine("<body>")
        HTMLYAPISI.AppendLine("<h2>")
        HTMLYAPISI.AppendLine("<LEFT>")
        ' As in the clipboard version, every entry is selected first and LISTVIEW1 is read
        ' straight after.
        For A = 0 To LISTBOX1.Items.Count - 1
            LISTBOX1.SelectedIndex = A
            Dim TUMDATAARRAY As New ArrayList
            Dim DATAARRAY As New ArrayList
            'TUM ELEMANLARI ARRAYLISTE AKTARALIM..
            For Each ITEM As ListViewItem In LISTVIEW1.Items
                DATAARRAY = New ArrayList
                For Each SUB_ITEM In ITEM.SubItems
                    DATAARRAY.Add(SUB_ITEM.TEXT)
                Next
                TUMDATAARRAY.Add(DATAARRAY)
            Next
            Dim SAYAC As Integer = 0
            For Each ITEM As ArrayList In TUMDATAARRAY
                If ITEM(1) = "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  25px""> ")
                If ITEM(1) <> "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  50px""> ")
                HTMLYAPISI.AppendLine("<a href=") : HTMLYAPISI.AppendLine("'" & ITEM(1) & "'")
                If ITEM(1) <> "" Then
                    HTMLYAPISI.AppendLine("target='_blank'>")
                    SAYAC = SAYAC + 1
                    HTMLYAPISI.AppendLine("<Font color='RED'>" & Format(SAYAC, "00") & ".</font>")
                    HTMLYAPISI.AppendLine(ITEM(0))
                ElseIf ITEM(1) = "" Then
                    SAYAC = 0
                    HTMLYAPISI.AppendLine("target='_blank' style=""color: red"">")
                    HTMLYAPISI.AppendLine(ITEM(0))
                End If
                HTMLYAPISI.AppendLine("</a></P>")
            Next
        Next
        HTMLYAPISI.AppendLine("</body>")
        HTMLYAPISI.AppendLine("</html>")
        Dim FILESTREAM As New StreamWriter(SaveFileDialog1.FileName, False, Encoding.Default)
        FILESTREAM.Write(HTMLYAPISI.ToString)
        FILESTREAM.Close()
        ' Process.Start on a file path opens it with the program associated with .HTML.
        Process.Start(SaveFileDialog1.FileName)
    End Sub
    ''' <summary>
    ''' Lets the user pick a folder and writes one numbered HTML page per ListBox entry into it. It
    ''' then writes sag.html, sol.html and index.html there and opens the folder.
    ''' </summary>
    Public Sub SAVE_HTML_FARKLI_DOSYALAR()
        ' Turning off name validation and the file-exists check lets the user open a folder and
        ' press OK on the placeholder name. GetDirectoryName then yields the chosen folder.
        OpenFileDialog1.ValidateNames = False : OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True : OpenFileDialog1.FileName = "DİZİN SEÇİNİZ..." : OpenFileDialog1.Title = "DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() = DialogResult.OK = False Then Exit Sub
        Dim DIZIN As String = Path.GetDirectoryName(OpenFileDialog1.FileName)
        For A = 0 To LISTBOX1.Items.Count - 1
            LISTBOX1.SelectedIndex = A
            ' For example, A = 0 with the text "Giriş ve Kurulum!" gives "01-Giriş ve
            ' Kurulum.html". If the cleaned name is empty, the file is named "01-.html". Two
            ' entries can never share a name, because each one has its own number.
            SaveFileDialog1.FileName = DIZIN & "\" & Format(A + 1, "00-") & DOSYA_ADI_DUZELT_TÜRKÇE(LISTBOX1.Text) & ".html"
            Dim TUMDATAARRAY As New ArrayList
            Dim DATAARRAY As New ArrayList
            'TUM ELEMANLARI ARRAYLISTE AKTARALIM..
            For Each ITEM As ListViewItem In LISTVIEW1.Items
                DATAARRAY = New ArrayList
                For Each SUB_ITEM In ITEM.SubItems
                    DATAARRAY.Add(SUB_ITEM.TEXT)
                Next
                TUMDATAARRAY.Add(DATAARRAY)
            Next
            Dim HTMLYAPISI As New StringBuilder
            HTMLYAPISI.AppendLine("<!DOCTYPE html>")
            HTMLYAPISI.AppendLine("<html>")
            HTMLYAPISI.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
            HTMLYAPISI.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
            HTMLYAPISI.AppendLine("<head>")
            HTMLYAPISI.AppendLine("<style>")
            HTMLYAPISI.AppendLine("a:link {")
            HTMLYAPISI.AppendLine("color: blue;")
            HTMLYAPISI.AppendLine("background-color: transparent;")
            HTMLYAPISI.AppendLine("text-decoration: none;")
            HTMLYAPISI.AppendLine("}")
            HTMLYAPISI.AppendLine("a:visited {")
            HTMLYAPISI.AppendLine("color: blue;")
            HTMLYAPISI.AppendLine("background-color: transparent;")
            HTMLYAPISI.AppendLine("text-decoration: none;")
            HTMLYAPISI.AppendLine("}")
            HTMLYAPISI.AppendLine("a:active {")
            HTMLYAPISI.AppendLine("color: blue;")
            HTMLYAPISI.AppendLine("background-color: transparent;")
            HTMLYAPISI.AppendLine("}")
            HTMLYAPISI.AppendLine("</style>")
            HTMLYAPISI.AppendLine("</head>")
            HTMLYAPISI.AppendLine("<body>")
            HTMLYAPISI.AppendLine("<h2>")
            HTMLYAPISI.AppendLine("<LEFT>")
            Dim SAYAC As Integer = 0
            For Each ITEM As ArrayList In TUMDATAARRAY
                If ITEM(1) = "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  25px""> ")
                If ITEM(1) <> "" Then HTMLYAPISI.AppendLine("<P ALIGN=LEFT  style=""margin-left:  50px""> ")
                HTMLYAPISI.AppendLine("<a href=") : HTMLYAPISI.AppendLine("'" & ITEM(1) & "'")
                If ITEM(1) <> "" Then
                    HTMLYAPISI.AppendLine("target='_blank'>")
                    SAYAC = SAYAC + 1
                    HTMLYAPISI.AppendLine("<Font color='RED'>" & Format(SAYAC, "00") & ".</font>")
                    HTMLYAPISI.AppendLine(ITEM(0))
                ElseIf ITEM(1) = "" Then
                    SAYAC = 0
                    HTMLYAPISI.AppendLine("target='_blank' style=""color: red"">")
                    HTMLYAPISI.AppendLine(ITEM(0))
                End If
                HTMLYAPISI.AppendLine("</a></P>")
            Next
            HTMLYAPISI.AppendLine("</body>")
            HTMLYAPISI.AppendLine("</html>")
            ' An existing file with the same name is overwritten.
            Dim FILESTREAM As New StreamWriter(SaveFileDialog1.FileName, False, Encoding.Default)
            FILESTREAM.Write(HTMLYAPISI.ToString)
            FILESTREAM.Close()
        Next
        ' The companion pages are written after all entry pages. DOSYA_SAG_HTML moves the
        ' selection back to the first entry, so the run ends with index 0 selected.
        DOSYA_SAG_HTML(DIZIN)
        DOSYA_SOL_HTML(DIZIN, "sol.html")
        DOSYA_INDEX_HTML(DIZIN, "index.html")
        ' Passing a folder path to Process.Start opens that folder in the shell.
        Process.Start(DIZIN)
    End Sub
End Class
