' Holds a library of ready-made code snippets plus the right-click, copy, save and
' syntax-colouring behaviour of the form that shows them. Each public snippet function returns a
' Collection of one-element String arrays: the first is the snippet's title and the rest are its
' source lines in order. A right-click on RichTextBox1 rebuilds ContextMenuStrip1 and wires its
' items to colouring, copy and UTF-8 save routines. RENKLE recolours RichTextBox1 by working on a
' hidden copy and copying the result back in a single RTF assignment.
Imports System.IO
Imports System.Text

Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    '**********************************************************************************************************************************
    'BURADA BASLIKLI KISIMLAR RichTEX1'de ctrl<F> yaptığımızda bu stringleri arıyor ve bu metoda gidiyor..
    '***********************************************************************************************************************************

    Public Function DATAGRIDVIEW1_KAYDET_TAB()
        ' Entries are one-element String arrays, so a reader takes element 0 of each; an empty
        ' string becomes a blank line in the snippet.
        Dim AL As New Collection
        AL.Add(New String() {"DATAGRIDVIEW1_KAYDET_TAB"})
        AL.Add(New String() {"Private Sub DATAGRIDVIEW1_KAYDET"})
        AL.Add(New String() {"SaveFileDialog1.InitialDirectory = Application.StartupPath"})
        AL.Add(New String() {"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        AL.Add(New String() {"SaveFileDialog1.FileName = ""PROGRAM.TXT"""})
        AL.Add(New String() {"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        AL.Add(New String() {""})
        ' The snippet writes one text line per grid row with tab-separated cells: column 0 is
        ' printed bare, then Chr(9) goes before each further column, and PrintLine ends the row.
        ' For cells A, B, C the line is A, tab, B, tab, C.
        AL.Add(New String() {"FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Write)"})
        AL.Add(New String() {"For R = 0 To DataGridView1.Rows.Count - 1"})
        AL.Add(New String() {"Print(1, DataGridView1(0, R).Value)"})
        AL.Add(New String() {"For C = 1 To DataGridView1.Columns.Count - 1"})
        AL.Add(New String() {"Print(1, Chr(9) & DataGridView1(C, R).Value)"})
        AL.Add(New String() {"Next"})
        AL.Add(New String() {"PrintLine(1, """")"})
        AL.Add(New String() {"Next"})
        AL.Add(New String() {""})
        AL.Add(New String() {"FileClose()"})
        AL.Add(New String() {"DataGridView1.AutoResizeColumns()"})
        AL.Add(New String() {"DataGridView1.AutoResizeRows()"})
        AL.Add(New String() {"End Sub"})
        Return AL
    End Function

    ''' <summary>
    ''' The snippet reads the tab-separated format written by DATAGRIDVIEW1_KAYDET_TAB, splitting
    ''' each line on Chr(9) into one new grid row, after Rows.Clear has removed the old rows.
    ''' </summary>
    Public Function DATAGRIDVIEW1_OPEN_TAB()
        Dim AL As New Collection
        AL.Add(New String() {"DATAGRIDVIEW1_OPEN_TAB"})
        AL.Add(New String() {"SUB DATAGRIDVIEW1_OPEN_TAB"})
        AL.Add(New String() {"OpenFileDialog1.InitialDirectory = Application.StartupPath"})
        AL.Add(New String() {"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        AL.Add(New String() {"OpenFileDialog1.FileName = ""PROGRAM.TXT"""})
        AL.Add(New String() {"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        AL.Add(New String() {"DataGridView1.Rows.Clear()"})
        AL.Add(New String() {""})
        AL.Add(New String() {"FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)"})
        AL.Add(New String() {"Do While Not EOF(1)"})
        AL.Add(New String() {"DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)))"})
        AL.Add(New String() {"DataGridView1.RowHeadersVisible = True"})
        AL.Add(New String() {"Loop"})
        AL.Add(New String() {"FileClose()"})
        AL.Add(New String() {"DataGridView1.AutoResizeColumns()"})
        AL.Add(New String() {"DataGridView1.AutoResizeRows()"})
        AL.Add(New String() {"END SUB"})
        Return AL
    End Function

    ''' <summary>
    ''' The snippet is an exchange sort. For each K it compares every later L and swaps when the
    ''' later value is smaller, so position K ends up holding the smallest remaining value. For
    ''' {3,1,2}, K=0 swaps to {1,3,2} and K=1 swaps to {1,2,3}. The array is passed by reference
    ''' value, so the swaps reach the caller's array, and TEMP is only the swap holder.
    ''' </summary>
    Public Function SIRALA_ARRAY()
        Dim AL As New Collection
        AL.Add(New String() {"SIRALA_ARRAY"})
        AL.Add(New String() {"Sub SIRALA_ARRAY(ByVal deger, Optional ByVal TEMP = 0)"})
        AL.Add(New String() {"For K = 0 To UBound(deger) - 1"})
        AL.Add(New String() {"For L = K + 1 To UBound(deger)"})
        AL.Add(New String() {"If deger(L) < deger(K) Then"})
        AL.Add(New String() {"TEMP = deger(K)"})
        AL.Add(New String() {"deger(K) = deger(L)"})
        AL.Add(New String() {"deger(L) = TEMP"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"Next L"})
        AL.Add(New String() {"Next K"})
        AL.Add(New String() {"End Sub"})
        Return AL
    End Function

    ''' <summary>
    ''' A1 is indexed from 0, so R runs to Count-2 and S to Count-1. Rows R and S are swapped only
    ''' when row S is smaller in both column ST1 and column ST2. Both columns are set to 1 here.
    ''' </summary>
    Public Function SIRALA_ARRAYLIST_ARRAYLIST_A1_ARTAN()
        Dim AL As New Collection
        AL.Add(New String() {"SIRALA_ARRAYLIST_ARRAYLIST_A1_ARTAN"})
        AL.Add(New String() {"REM *** SIRALAMA A1 ARRAYLİST, S1 ve S2 SÜTUNLAR ***"})
        AL.Add(New String() {"Dim ST1 As Integer = 1, ST2 As Integer = 1, R1 As Object"})
        AL.Add(New String() {"For R = 0 To A1.Count - 2"})
        AL.Add(New String() {"For S = R + 1 To A1.Count - 1"})
        AL.Add(New String() {"If A1(S)(ST1) < A1(R)(ST1) Then"})
        AL.Add(New String() {"If A1(S)(ST2) < A1(R)(ST2) Then"})
        AL.Add(New String() {"R1 = A1(R)"})
        AL.Add(New String() {"A1(R) = A1(S)"})
        AL.Add(New String() {"A1(S) = R1"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"Next S"})
        AL.Add(New String() {"Next R"})
        Return AL
    End Function
    ''' <summary>
    ''' A Collection is indexed from 1, so R runs from 1 and S runs up to Count. Each swap is an Add
    ''' after a position, then a Remove at that position. For [a,b,c] with R=1 and S=3: Add(c after
    ''' 1) gives [a,c,b,c], Remove(1) gives [c,b,c], Add(a after 3) gives [c,b,c,a], and Remove(3)
    ''' gives [c,b,a].
    ''' </summary>
    Public Function SIRALA_COLLECTION_ARRAY_C1_ARTAN()
        Dim AL As New Collection
        AL.Add(New String() {"SIRALA_COLLECTION_ARRAY_C1_ARTAN"})
        AL.Add(New String() {"REM *** SIRALAMA C1 COLLECTION, S1 ve S2 SÜTUNLAR ***"})
        AL.Add(New String() {"Dim ST1 As Integer = 1, ST2 As Integer = 1, R1 As Object, S1 As Object"})
        AL.Add(New String() {"For R = 1 To C1.Count - 1"})
        AL.Add(New String() {"For S = R + 1 To C1.Count"})
        AL.Add(New String() {"If C1(S)(ST1) < C1(R)(ST1) Then"})
        AL.Add(New String() {"If C1(S)(ST2) < C1(R)(ST2) Then"})
        AL.Add(New String() {"R1 = C1(R) : S1 = C1(S)"})
        AL.Add(New String() {"C1.Add(S1, , , R) : C1.Remove(R)"})
        AL.Add(New String() {"C1.Add(R1, , , S) : C1.Remove(S)"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"Next S"})
        AL.Add(New String() {"Next R"})
        Return AL
    End Function
    ''' <summary>
    ''' Same loop and swap as the ascending version, but with greater-than tests, so larger rows
    ''' move toward position 1.
    ''' </summary>
    Public Function SIRALA_COLLECTION_ARRAY_C1_AZALAN()
        Dim AL As New Collection
        AL.Add(New String() {"SIRALA_COLLECTION_ARRAY_C1_AZALAN"})
        AL.Add(New String() {"REM COLLECTION AZALAN SIRALAMA S1 ve S2 SIRALAMA SÜTUNLARI"})
        AL.Add(New String() {"Dim ST1 As Integer = 1, ST2 As Integer = 1, R1 As Object, S1 As Object"})
        AL.Add(New String() {"For R = 1 To C1.Count - 1"})
        AL.Add(New String() {"For S = R + 1 To C1.Count"})
        AL.Add(New String() {"If C1(S)(ST1) > C1(R)(ST1) Then"})
        AL.Add(New String() {"If C1(S)(ST2) > C1(R)(ST2) Then"})
        AL.Add(New String() {"R1 = C1(R) : S1 = C1(S)"})
        AL.Add(New String() {"C1.Add(S1, , , R) : C1.Remove(R)"})
        AL.Add(New String() {"C1.Add(R1, , , S) : C1.Remove(S)"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"Next S"})
        AL.Add(New String() {"Next R"})
        Return AL
    End Function

    ''' <summary>
    ''' DG recurses into nested Collection, ArrayList and String() values. It writes a Point on its
    ''' own line and writes every other value followed by "|". The final WriteLine ends a line after
    ''' each call, recursive calls included.
    ''' </summary>
    Public Function DEBUG_WRITE()
        Dim AL As New Collection
        AL.Add(New String() {"DEBUG_WRITE"})
        AL.Add(New String() {"Sub DG(D1 As Object)"})
        AL.Add(New String() {"For Each D In D1"})
        AL.Add(New String() {"If TypeName(D) = ""Collection"" Or TypeName(D) = ""ArrayList"" Or TypeName(D) = ""String()"" Then"})
        AL.Add(New String() {"DG(D)"})
        AL.Add(New String() {"ElseIf TypeName(D) <> ""Point"" Then"})
        AL.Add(New String() {"Debug.Write(D & ""|"")"})
        AL.Add(New String() {"ElseIf TypeName(D) = ""Point"" Then"})
        AL.Add(New String() {"Debug.WriteLine(D)"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"Next"})
        AL.Add(New String() {"Debug.WriteLine("""")"})
        AL.Add(New String() {"End Sub"})
        Return AL
    End Function

    ''' <summary>
    ''' The snippet deletes any existing file at the chosen path and creates a new database file
    ''' there through an ADOX Catalog. It then opens an OleDb connection to that file and runs one
    ''' CREATE TABLE with ADSOYAD as the primary key.
    ''' </summary>
    Public Function KAYDET_DB2003()
        Dim AL As New Collection
        AL.Add(New String() {"KAYDET_DB2003"})
        AL.Add(New String() {"Sub KAYDET_DB2003()"})
        AL.Add(New String() {"On Error Resume Next"})
        AL.Add(New String() {"REM PROJECT-ADD REFERENCE-MICROSOFT ADO EXT.6.0"})
        AL.Add(New String() {"SaveFileDialog1.FileName = ""fabrika"""})
        AL.Add(New String() {"SaveFileDialog1.InitialDirectory = Application.StartupPath & ""\"""})
        AL.Add(New String() {"SaveFileDialog1.Filter = ""mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"""})
        AL.Add(New String() {"If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub"})
        AL.Add(New String() {"If Dir(SaveFileDialog1.FileName) <> """" Then Kill(SaveFileDialog1.FileName)"})
        AL.Add(New String() {""})
        AL.Add(New String() {"Dim cat As Catalog = New Catalog()"})
        AL.Add(New String() {"cat.Create(""Provider=Microsoft.Jet.OLEDB.4.0;"" & _"})
        AL.Add(New String() {"""Data Source="" & SaveFileDialog1.FileName & "";"" & _"})
        AL.Add(New String() {"""Jet OLEDB:Engine Type=5"")"})
        AL.Add(New String() {"cat = Nothing"})
        AL.Add(New String() {""})
        AL.Add(New String() {"Dim baglanti As New OleDbConnection _"})
        AL.Add(New String() {"(""Provider=Microsoft.Jet.OLEDB.4.0;Data Source='"" & SaveFileDialog1.FileName & ""'"")"})
        AL.Add(New String() {""})
        AL.Add(New String() {"Dim sql As New String(""CREATE TABLE "" & ""ELEMANLAR"" & ""("" & _"})
        AL.Add(New String() {"""ADSOYAD TEXT(50) PRIMARY KEY,SEHIR TEXT(50),"" & _"})
        AL.Add(New String() {"""TELEFON TEXT(9),YAS SHORT,MAAS CURRENCY,GIRIS DATE"" & "")"")"})
        AL.Add(New String() {""})
        AL.Add(New String() {"Dim komutnesnesi As New OleDb.OleDbCommand(sql, baglanti)"})
        AL.Add(New String() {"baglanti.Open()"})
        AL.Add(New String() {"komutnesnesi.ExecuteNonQuery()"})
        AL.Add(New String() {"END SUB"})
        Return AL
    End Function
    ''' <summary>
    ''' The snippet clears the clipboard and then puts TextBox1's text on it.
    ''' </summary>
    Public Function KOPYALA()
        Dim AL As New Collection
        AL.Add(New String() {"KOPYALA"})
        AL.Add(New String() {"Clipboard.Clear()"})
        AL.Add(New String() {"Clipboard.SetText(TextBox1.Text)"})
        Return AL
    End Function

    ''' <summary>
    ''' Each wheel notch down scales the font by 0.9 and each notch up by 1.1, so 10 pt becomes 9 pt
    ''' or 11 pt; a zero delta changes nothing. On Error Resume Next leaves the old font in place if
    ''' creating the new one fails.
    ''' </summary>
    Private Sub KODLAR_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        On Error Resume Next
        If e.Delta < 0 Then RichTextBox1.Font = New System.Drawing.Font(RichTextBox1.Font.FontFamily, RichTextBox1.Font.Size * 0.9)
        If e.Delta > 0 Then RichTextBox1.Font = New System.Drawing.Font(RichTextBox1.Font.FontFamily, RichTextBox1.Font.Size * 1.1)
    End Sub

    ''' <summary>
    ''' The shared menu is cleared before items are added, so entries from the other right-click
    ''' menu do not pile up. Each handler is attached to the item just added, at index Count-1. Both
    ''' actions copy from RichTextBox1.
    ''' </summary>
    Private Sub TextBox1_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Right Then

            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SEÇİMİ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TEXTBOX1_SEÇİLENİ_KOPYALA
            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TextBox1_KOPYALA
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' RichTextBox text separates lines with LF alone, so the selection is converted to CRLF before
    ''' it goes to the clipboard.
    ''' </summary>
    Sub TEXTBOX1_SEÇİLENİ_KOPYALA()
        Clipboard.Clear()
        Dim x = Replace(RichTextBox1.SelectedText, vbLf, vbCrLf)
        Clipboard.SetText(x)
    End Sub
    ''' <summary>
    ''' Copies the whole text with its LF line breaks unchanged; any clipboard error is ignored.
    ''' </summary>
    Sub TextBox1_KOPYALA()
        On Error Resume Next
        Clipboard.SetText(RichTextBox1.Text)
    End Sub
    ''' <summary>
    ''' Colouring passes run in a fixed order: brackets red, listed words purple, keywords blue,
    ''' comments green to the end of the line, double-quote pairs magenta, and triple-quote groups
    ''' brown. Where ranges overlap, the later pass's colour wins. Every pass works on the hidden
    ''' rtbSearchedMe, and the visible box is touched only at the end.
    ''' </summary>
    Private Sub RENKLE()
        On Error Resume Next
        Dim rtbSearchedMe As New RichTextBox
        Dim rtbMeToSearch As RichTextBox = RichTextBox1

        ' fist make sure that the font and content are the same (just to make it the same)
        rtbSearchedMe.Font = rtbMeToSearch.Font
        ' Copying the RTF gives the hidden box the same content; its formatting is stripped again
        ' below.
        rtbSearchedMe.Rtf = rtbMeToSearch.Rtf

        ' save the position.
        Dim curZoom As Double
        Dim ss As Integer
        Dim a As Integer
        Dim b As Integer
        ' Zoom and caret position are saved here because the visible box's content is replaced at
        ' the end and they are restored afterwards.
        curZoom = rtbMeToSearch.ZoomFactor
        ss = rtbMeToSearch.SelectionStart
        rtbSearchedMe.Visible = False
        ' Reading Text, clearing and writing Text back leaves plain text in the copied font, so
        ' colours from an earlier run are dropped before recolouring.
        Dim sb As New StringBuilder
        sb.Append(rtbSearchedMe.Text)
        rtbSearchedMe.Clear()
        rtbSearchedMe.Text = sb.ToString
        'BURADA SÖZLERİ RENKLENDİRİYORUZ :::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        '1.ÖZEL KELİME 
        Dim Al As New ArrayList
        Al.AddRange(New String() {"(", ")", "{", "}", "C:"})
        Dim SİY As Object
        For Each SİY In Al
            ' Find selects the match and returns its start. Inside the loop the first Find repeats
            ' the current match, the colour is applied to that selection, and a+1 moves the next
            ' search one character past the match start.
            a = rtbSearchedMe.Find(SİY, 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
            While a <> -1 And a <> rtbSearchedMe.Text.Length
                a = rtbSearchedMe.Find(SİY, a, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
                rtbSearchedMe.SelectionLength = SİY.Length
                rtbSearchedMe.SelectionColor = Color.Red
                a = a + 1
                ' A failed Find returns -1, which the increment turns into 0. That means no more
                ' matches, and the loop exits after recolouring the previous selection once more.
                If a = 0 Then Exit While
            End While
        Next

        '3.SÖZ
        Dim t As New ArrayList
        ' WholeWord keeps these from matching inside longer words.
        t.AddRange(New String() {"static", "pinMode", ";", "Serial", "delay", "delayMicroseconds", "digitalWrite", "digitalRead"})
        Dim data As Object
        Dim RRR As Object
        For Each RRR In t
            data = RRR
            a = rtbSearchedMe.Find(data, 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.WholeWord)
            While a <> -1 And a <> rtbSearchedMe.Text.Length
                a = rtbSearchedMe.Find(data, a, rtbSearchedMe.Text.Length, RichTextBoxFinds.WholeWord)
                rtbSearchedMe.SelectionLength = data.Length
                rtbSearchedMe.SelectionColor = Color.DarkOrchid
                a = a + 1
                If a = 0 Then Exit While
            End While
        Next

        '1.SÖZ
        '//////////////////////////////////////////////////////////////////////////////////////////////////////////////

        Dim ts As New ArrayList
        ' Repeated entries such as Dim, Handles, End If and Range only recolour the same ranges
        ' blue again. Entries with a leading space also colour that space.
        ts.AddRange(New String() {"Public", "Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
        ts.AddRange(New String() {"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
        ts.AddRange(New String() {"With", "End With", "True", "If", "Then"})
        ts.AddRange(New String() {"For", "to", "Each", "Next", "End If", "Range"})
        ts.AddRange(New String() {".Select", ".Count", "Public Class", "Private", " As Object"})
        ts.AddRange(New String() {"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
        ts.AddRange(New String() {"While", " Not", "Loop", "End If", "Range", "int", "void"})
        ts.AddRange(New String() {"End", "Function", "Handles", "Else", "Elseif"})
        ts.AddRange(New String() {"ArrayList", " String", " Integer", " Double", "Exit Do"})
        ts.AddRange(New String() {"print", "begin"})
        Dim kelime As Object
        Dim mera As Object
        For Each mera In ts
            kelime = mera
            a = rtbSearchedMe.Find(kelime, 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.WholeWord)
            While a <> -1 And a <> rtbSearchedMe.Text.Length
                a = rtbSearchedMe.Find(kelime, a, rtbSearchedMe.Text.Length, RichTextBoxFinds.WholeWord)
                rtbSearchedMe.SelectionLength = kelime.Length
                rtbSearchedMe.SelectionColor = Color.Blue
                a = a + 1
                If a = 0 Then Exit While
            End While
        Next
        '//////////////////////////////////////////////////////////////////////////////////////////////////////////////


        '4." SÖZLER 
        ' //////////////////////////////////////////////////////////////////////////////////////////////////////////////
        Dim tt As New ArrayList
        Dim ZZZ As Object
        ' Markers are searched without WholeWord, so a marker inside other text also starts a
        ' green range.
        tt.AddRange(New String() {"'", "' ", "REM ", "REM", "// ", "//"})
        Dim gery As Object
        For Each gery In tt
            ZZZ = gery
            a = rtbSearchedMe.Find(ZZZ, 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
            While a <> -1 And a <> rtbSearchedMe.Text.Length
                a = rtbSearchedMe.Find(ZZZ, a, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
                rtbSearchedMe.SelectionLength = ZZZ.Length
                ' This guards against the final failed Find (-1). If no LF follows the marker,
                ' IndexOf returns -1 and b is negative, so only the marker itself is coloured: a
                ' marker at 10 on the last line gives b = -11.
                If a >= 0 Then
                    ' b is the distance from the marker to the next line feed. With the
                    ' marker at 10 and the LF at 25, b is 15.
                    b = rtbSearchedMe.Text.IndexOf(vbLf, a) - a ' üstündeki rem'den sonraki satırı bul alttaki 1 sayısını -1 yap renk hepsine yayılacak. 
                    ' Math.Min(ZZZ.Length, 1) is 1 for every marker in the list, so the selection
                    ' is b + 1 characters. For b = 15 that is 10 to 25, the LF included.
                    If b > 0 Then rtbSearchedMe.SelectionStart = a : rtbSearchedMe.SelectionLength = Math.Min(ZZZ.Length, 1) + b 'vblf'e kadar olanı seç oraya kadar rengi ver
                End If
                ' Green goes on whatever is selected: the marker plus the rest of its line, or
                ' only the marker.
                rtbSearchedMe.SelectionColor = Color.Green
                a = a + 1
                If a = 0 Then Exit While
            End While
        Next
        '//////////////////////////////////////////////////////////////////////////////////////////////////////////////


        '"COLLECTION TOPLAMA""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        Dim i As Integer
        ts = New ArrayList
        Dim XXX As New ArrayList
        ' Every double-quote position is collected first. Positions are then paired in order
        ' (0,1), (2,3) and so on, and each pair is coloured from the opening quote through the
        ' closing quote inclusive. Quotes at 5 and 12 give start 5 and length 8. With an odd
        ' count, the last quote is left uncoloured because the loop stops at Count-2.
        ts.AddRange(New String() {Chr(34)})
        Dim Yenen As Object
        For Each Yenen In ts
            data = Yenen
            a = rtbSearchedMe.Find(data, 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
            While a <> -1 And a <> rtbSearchedMe.Text.Length
                a = rtbSearchedMe.Find(data, a, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
                If a <> -1 Then XXX.Add(a)
                a = a + 1
                If a = 0 Then Exit While
            End While
            For i = 0 To XXX.Count - 2 Step 2
                rtbSearchedMe.SelectionStart = XXX(i)
                rtbSearchedMe.SelectionLength = XXX(i + 1) - XXX(i) + 1
                rtbSearchedMe.SelectionColor = Color.Magenta
            Next
        Next
        '""""STRING TOPLAMA"""""''"""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        ts = New ArrayList
        XXX = New ArrayList
        ' The third piece, """", is a literal holding one quote character, so the search text is
        ' three quotes. Each later search starts one character after the previous match, so a run
        ' of four quotes gives two overlapping matches.
        ts.AddRange(New String() {Chr(34) & Chr(34) & """"})    'üçlü tırnak denedim bu kısımda oldu
        Dim nw As Object
        For Each nw In ts
            data = nw
            a = rtbSearchedMe.Find(data, 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
            While a <> -1 And a <> rtbSearchedMe.Text.Length
                a = rtbSearchedMe.Find(data, a, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
                If a <> -1 Then XXX.Add(a)
                a = a + 1
                If a = 0 Then Exit While
            End While
            ' Matches are taken in groups of three, and each brown range runs from the first
            ' match's start through the third match's first character. Matches at 4, 20 and 30
            ' give start 4 and length 27. Leftover matches that do not fill a group stay
            ' uncoloured.
            For i = 0 To XXX.Count - 3 Step 3
                rtbSearchedMe.SelectionStart = XXX(i)
                rtbSearchedMe.SelectionLength = XXX(i + 2) - XXX(i) + 1
                rtbSearchedMe.SelectionColor = Color.SaddleBrown
            Next
        Next
        ' One RTF assignment moves all the colouring to the visible box, so it is updated once
        ' rather than after every pass.
        rtbMeToSearch.Rtf = rtbSearchedMe.Rtf
        rtbSearchedMe.Dispose()
        ' Zoom is set to 1 and then back to the saved value, so the saved zoom is applied again
        ' after the content was replaced.
        rtbMeToSearch.ZoomFactor = 1
        rtbMeToSearch.ZoomFactor = curZoom
        ' The caret goes back to its saved position with nothing selected, and focus returns to
        ' the box.
        rtbMeToSearch.SelectionStart = ss
        rtbMeToSearch.SelectionLength = 0
        rtbMeToSearch.Select()
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
    End Sub
    ''' <summary>
    ''' The menu is rebuilt on every right-click. Clearing it first discards the previous items and
    ''' their handlers, so no action is wired twice.
    ''' </summary>
    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'kesmeyi ayarla
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RENKSİZ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKSİZ
            ContextMenuStrip1.Items.Add("RENKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKLE
            ContextMenuStrip1.Items.Add("SEÇİLENİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİLENİ_KOPYALA
            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA
            ContextMenuStrip1.Items.Add("KAYDET_TXT_UTF8")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_TXT_UTF8
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub
    ''' <summary>
    ''' The file is overwritten rather than appended to. Its first line is REM followed by
    ''' ListBox1's text, so for SIRALA_ARRAY the file starts "REM SIRALA_ARRAY", and the RichTextBox
    ''' text follows.
    ''' </summary>
    Private Sub KAYDET_TXT_UTF8()
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(ListBox1.Text)
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim x As New StringBuilder
        x.AppendLine("REM " & ListBox1.Text)
        x.Append(RichTextBox1.Text)
        ' UTF8Encoding(False) writes UTF-8 without a byte order mark.
        Dim f As New StreamWriter(SaveFileDialog1.FileName, False, New System.Text.UTF8Encoding(False))
        f.Write(x.ToString)
        f.Close()
        ' The path is wrapped in quotes so a path containing spaces reaches Explorer as one
        ' argument.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
    End Sub
End Class
