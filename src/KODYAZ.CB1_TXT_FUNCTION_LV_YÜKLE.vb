' Turns the lines typed in RTB01_KAYNAK into Visual Basic source that recreates them: ComboBox
' loaders, string and StringBuilder functions, Response.Write calls and ListView loaders. Each
' button's MouseDown handler refills the shared ContextMenuStrip1 with entries wired to generator
' methods, then shows the menu at the pointer. Each generator reads the source box, doubles
' embedded quotes so every emitted literal stays valid, builds the text in a StringBuilder, and
' writes the result to both RTB02_KOD and the clipboard. DOSYA_AÇ fills the source box from a
' chosen file, while Cb1_02 reads its items from a file instead.
Imports System.IO
Imports System.Text

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

#Region "SUB_HAZIR_KISIM_01"

    Private Sub Button18_MouseDown(sender As Object, e As MouseEventArgs) Handles Button18.MouseDown
        ' Left and right clicks both open the menu. The items are cleared first because
        ' ContextMenuStrip1 is shared by several buttons. Each Click handler is attached to the
        ' item just added, which is found at index Count - 1.
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("Cb1_01 (ComboBox1.Items.Add)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Cb1_01
            ContextMenuStrip1.Items.Add("Cb1_02 (Dosyadan Hazırla")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Cb1_02
            ContextMenuStrip1.Items.Add("Cb1_03 (ComboBox1.Items.AddRange)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Cb1_03
            ContextMenuStrip1.Items.Add("Cb1_04 (ComboBox1.DataSource)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Cb1_04
            ContextMenuStrip1.Items.Add("Cb1_05_KOMUT_ÇALIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Cb1_05_KOMUT_ÇALIŞTIR
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Emits four pieces: an items loader, a SelectedIndexChanged handler, a KOMUT_ÇALIŞTIR that
    ''' compares ComboBox1.Text with each item, and one empty Sub per item. The Sub names and the
    ''' calls to them both come from DOSYA_ADI_DUZELT_TÜRKÇE.
    ''' </summary>
    Sub Cb1_05_KOMUT_ÇALIŞTIR()
        Dim A As New ArrayList
        A.AddRange(RTB01_KAYNAK.Lines)
        ' Blank and repeated lines are removed from the end backwards so that RemoveAt does not
        ' shift the indices still to be visited.
        For dx = A.Count - 1 To 0 Step -1
            ' An entry counts as a repeat when IndexOf finds an equal entry earlier in the list.
            ' For "a", "b", "a", the check at dx = 2 gives IndexOf = 0 < 2, so the later "a" is
            ' dropped and the first one kept. The comparison uses the untrimmed text.
            If Trim(A(dx)) = "" OrElse A.IndexOf(A(dx)) < dx Then A.RemoveAt(dx)
        Next
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub ComboBox1_ITEMS()")
        SB.AppendLine("Dim A1 As New ArrayList")
        For dx = 0 To A.Count - 1
            ' Quotes in an item are doubled for the emitted literal: He said "hi" becomes "He said
            ' ""hi""".
            SB.AppendLine("A1.Add(""" & Replace(Trim(A(dx)), """", """""") & """)")
        Next
        SB.AppendLine("ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList")
        SB.AppendLine("ComboBox1.DataSource = A1.ToArray")
        SB.AppendLine("If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0")
        SB.AppendLine("End Sub")
        SB.AppendLine()
        SB.AppendLine("Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged")
        SB.AppendLine("KOMUT_ÇALIŞTIR()")
        SB.AppendLine("End Sub")
        SB.AppendLine()
        SB.AppendLine("Sub KOMUT_ÇALIŞTIR()")
        For dx = 0 To A.Count - 1
            ' The literal being compared is the trimmed and escaped text. The called name is built
            ' from the untrimmed entry, which is the same argument the stub loop below passes, so
            ' each If line calls a Sub that is also emitted.
            SB.AppendLine("If ComboBox1.Text = """ & Replace(Trim(A(dx)), """", """""") & """ Then " & DOSYA_ADI_DUZELT_TÜRKÇE(A(dx)))
        Next dx
        SB.AppendLine("End Sub")
        SB.AppendLine()

        ' One empty Sub per remaining entry. Because of the duplicate removal above, each name is
        ' emitted once.
        For dx = 0 To A.Count - 1
            SB.AppendLine("Sub " & DOSYA_ADI_DUZELT_TÜRKÇE(A(dx)) & "()")
            SB.AppendLine("End Sub")
        Next dx

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Binds the items through DataSource with DropDownList style. Unlike Cb1_05, it keeps blank
    ''' and repeated source lines as items.
    ''' </summary>
    Sub Cb1_04()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub ComboBox1_ITEMS()")
        SB.AppendLine("Dim A1 As New ArrayList")
        For dx = 0 To RTB01_KAYNAK.Lines.Length - 1
            SB.AppendLine("A1.Add(""" & Replace(Trim(RTB01_KAYNAK.Lines(dx)), """", """""") & """)")
        Next
        SB.AppendLine("ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList")
        SB.AppendLine("ComboBox1.DataSource = A1.ToArray")
        SB.AppendLine("If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0")
        SB.AppendLine("End Sub")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Clears the items and uses Items.AddRange instead of DataSource. The generated code leaves
    ''' DropDownStyle as it is.
    ''' </summary>
    Sub Cb1_03()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub ComboBox1_ITEMS()")
        SB.AppendLine("Dim A1 As New ArrayList")
        For dx = 0 To RTB01_KAYNAK.Lines.Length - 1
            SB.AppendLine("A1.Add(""" & Replace(Trim(RTB01_KAYNAK.Lines(dx)), """", """""") & """)")
        Next
        SB.AppendLine("ComboBox1.Items.Clear()")
        SB.AppendLine("ComboBox1.Items.AddRange(A1.ToArray)")
        SB.AppendLine("If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0")
        SB.AppendLine("End Sub")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Emits one Items.Add call per source line, blank lines included, each trimmed and
    ''' quote-escaped.
    ''' </summary>
    Private Sub Cb1_01()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub ComboBox1_ADD()")
        SB.AppendLine("ComboBox1.Items.Clear()")
        Dim OZL As Object
        For dx As Integer = 0 To RTB01_KAYNAK.Lines.Length - 1
            OZL = Trim(RTB01_KAYNAK.Lines(dx))
            OZL = Replace(OZL, """", """""")
            SB.AppendLine("ComboBox1.Items.Add (""" & OZL & """)")
        Next
        ' This SelectedIndex = 0 is emitted without the Count check that Cb1_03 and Cb1_04 add, so
        ' the generated Sub relies on at least one item being added.
        SB.AppendLine("ComboBox1.SelectedIndex = 0")
        SB.AppendLine("End Sub")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Same output as Cb1_01, but the item text comes from a file the user picks, with SIRALA.TXT
    ''' offered as the default name.
    ''' </summary>
    Private Sub Cb1_02()
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "SIRALA.TXT"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim OKUNAN As New Collection
            ' Uses the Visual Basic file functions with file number 1. LineInput returns one line
            ' per call until EOF reports the end.
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
            Do Until EOF(1)
                OKUNAN.Add(LineInput(1))
            Loop
            ' FileClose with no argument closes every file opened through FileOpen, including
            ' number 1.
            FileClose()

            Dim SB As New System.Text.StringBuilder
            SB.AppendLine("Sub ComboBox1_ADD()")
            SB.AppendLine("ComboBox1.Items.Clear()")
            Dim OZL As Object
            ' Microsoft.VisualBasic.Collection is 1-based, hence the loop from 1 to Count.
            For dx As Integer = 1 To OKUNAN.Count
                OZL = Trim(OKUNAN(dx))
                OZL = Replace(OZL, """", """""")
                SB.AppendLine("ComboBox1.Items.Add (""" & OZL & """)")
            Next
            SB.AppendLine("ComboBox1.SelectedIndex = 0")
            SB.AppendLine("End Sub")

            RTB02_KOD.Text = SB.ToString
            Clipboard.SetText(SB.ToString)

        End If
    End Sub
    ''' <summary>
    ''' REGISTRY_GETVALUE runs before the dialog opens, and REGISTRY_SETVALUE runs only after the
    ''' user confirms with OK.
    ''' </summary>
    Private Sub DOSYA_AÇ()

        REGISTRY_GETVALUE()

        OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName) ' KAPTIĞI KLASÖRÜ AÇMASINI AYARLIYORUM
        OpenFileDialog1.Filter = "*.*|*.*|TXT|*.TXT"
        OpenFileDialog1.FileName = OpenFileDialog1.FileName

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            REGISTRY_SETVALUE()

            Dim SB As New System.Text.StringBuilder
            ' Decodes with Encoding.Default. The lines are rejoined with AppendLine, so every
            ' line, including the last, ends with a line break in the source box.
            Dim LINES() As String = File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.Default)
            For Each LINE As String In LINES
                SB.AppendLine(LINE)
            Next
            RTB01_KAYNAK.Text = SB.ToString

        End If

    End Sub
    ''' <summary>
    ''' Opens Explorer on the application's startup folder, and also writes the same Shell statement
    ''' as code to both outputs.
    ''' </summary>
    Private Sub DİZİNE_GÖZAT()

        Shell("explorer """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
        ' The doubled quotes in this literal yield a Shell statement whose own literal wraps the
        ' path in quotes, so a folder path containing spaces reaches Explorer as one argument.
        RTB02_KOD.Text = "Shell(""explorer """""" & Application.StartupPath & """""""", AppWinStyle.MaximizedFocus)"
        Clipboard.SetText("Shell(""explorer """""" & Application.StartupPath & """""""", AppWinStyle.MaximizedFocus)")

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click


    End Sub
    ''' <summary>
    ''' Same shared-menu pattern as Button18, with two text-building generators.
    ''' </summary>
    Private Sub Button3_MouseDown(sender As Object, e As MouseEventArgs) Handles Button3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("RTB1_SB_TEXT")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SB_TEXT
            ContextMenuStrip1.Items.Add("RTB1_AppendText")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_AppendText


            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

    End Sub

    ''' <summary>
    ''' Emits a Function that builds the text in a TextBox by calling AppendText.
    ''' </summary>
    Private Sub RTB1_AppendText()
        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("Function KOD001()")
        SB.AppendLine("Dim RTB1 As New TextBox")
        SB.AppendLine("RTB1.Clear()")
        For dx As Integer = 0 To RTB01_KAYNAK.Lines.Length - 1
            Dim OZL As Object = Trim(RTB01_KAYNAK.Lines(dx))
            ' Each pass turns every pair of spaces into one, so a run of n spaces becomes n/2
            ' rounded up. Ten passes reduce any run of up to 1024 spaces to one; for example, a
            ' run of 4 becomes 2 and then 1.
            For dy = 1 To 10
                OZL = Replace(OZL, "  ", " ")
            Next
            OZL = Replace(OZL, """", """""")
            ' AppendText adds no line break, so the generated function returns the source lines
            ' run together.
            SB.AppendLine("RTB1.AppendText (""" & OZL & """)")
        Next
        SB.AppendLine("Return RTB1.text")
        SB.AppendLine("End Function")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub

    ''' <summary>
    ''' Same cleanup as RTB1_AppendText, but it emits SB.AppendLine calls, so the line breaks
    ''' survive. The generated Sub writes the text into RichTextBox1.
    ''' </summary>
    Sub RTB1_SB_TEXT() '// Metinteki çift tırnağı alarak yazar.
        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("Sub RTB1_SB_TEXT")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        For dx As Integer = 0 To RTB01_KAYNAK.Lines.Length - 1
            Dim OZL As Object = Trim(RTB01_KAYNAK.Lines(dx))
            For dy = 1 To 10
                OZL = Replace(OZL, "  ", " ")
            Next
            OZL = Replace(OZL, """", """""")
            SB.AppendLine("SB.AppendLine (""" & OZL & """)")
        Next
        SB.AppendLine("RichTextBox1.Text = SB.ToString")
        SB.AppendLine("End Sub")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

    End Sub
    ''' <summary>
    ''' Menu for the three function generators that embed the source text as string literals.
    ''' </summary>
    Private Sub Button7_MouseDown(sender As Object, e As MouseEventArgs) Handles Button7.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SB Function")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SB_FUNCTION
            ContextMenuStrip1.Items.Add("TXT_FUNCTION")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TXT_FUNCTION
            ContextMenuStrip1.Items.Add("TXT_LF_FUNCTION")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TXT_LF_FUNCTION
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' The emitted function embeds every line followed by vbCrLf, upper-cases the whole text, and
    ''' reports whether ARANAN followed by vbCrLf occurs in it, that is, whether some line ends with
    ''' ARANAN.
    ''' </summary>
    Sub TXT_LF_FUNCTION()

        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Function TXT1(ARANAN) As String")
        SB.AppendLine("Dim TXT As String")
        SB.AppendLine("TXT=""""")
        For Each SATIR As String In RTB01_KAYNAK.Lines
            ' Unlike the ComboBox generators, lines here are not trimmed; only runs of spaces are
            ' collapsed.
            Dim OZL As String = SATIR
            For dy = 1 To 10 ' // ARALARI KALDIR
                OZL = Replace(OZL, "  ", " ")
            Next
            OZL = Replace(OZL, """", """""") ' ÇİFT TIRNAK DÜZELT...
            SB.AppendLine("TXT=TXT &""" & OZL & """ & vbCrLf")
        Next
        SB.AppendLine("TXT = UCase(TXT)")
        SB.AppendLine("Dim VAR As Boolean")
        SB.AppendLine("VAR = 0")
        ' Only TXT is upper-cased in the generated code, so a match needs ARANAN to be passed in
        ' upper case.
        SB.AppendLine("If InStr(1, TXT, ARANAN & vbCrLf) > 0 Then VAR = 1")
        SB.AppendLine("TXT1 = VAR")
        SB.AppendLine("End Function")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)

    End Sub
    ''' <summary>
    ''' Concatenates the lines with no separator between them, so the returned string has no line
    ''' breaks.
    ''' </summary>
    Sub TXT_FUNCTION()

        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Function STR01() As String")
        SB.AppendLine("Dim TXT As String=""""")
        For Each SATIR As String In RTB01_KAYNAK.Lines
            Dim OZL As String = SATIR
            For dy = 1 To 10 ' // ARALARI KALDIR
                OZL = Replace(OZL, "  ", " ")
            Next
            OZL = Replace(OZL, """", """""") ' ÇİFT TIRNAK DÜZELT...
            SB.AppendLine("TXT=TXT &""" & OZL & """")
        Next
        SB.AppendLine("Return TXT")
        SB.AppendLine("End Function")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)

    End Sub
    ''' <summary>
    ''' The generated function keeps line breaks through AppendLine, and when run it also copies its
    ''' text to the clipboard before returning it.
    ''' </summary>
    Sub SB_FUNCTION()

        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Function SB01() As String")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        For Each SATIR As String In RTB01_KAYNAK.Lines
            Dim OZL As String = SATIR
            For dy = 1 To 10 ' // ARALARI KALDIR
                OZL = Replace(OZL, "  ", " ")
            Next
            OZL = Replace(OZL, """", """""") ' ÇİFT TIRNAK DÜZELT...
            SB.AppendLine("SB.AppendLine(""" & OZL & """)")
        Next
        SB.AppendLine("Clipboard.SetText(SB.ToString)")
        SB.AppendLine("Return SB.ToString")
        SB.AppendLine("End Function")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)

    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

    End Sub
    Private Sub Button8_MouseDown(sender As Object, e As MouseEventArgs) Handles Button8.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("Response.Write")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Response_Write
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Emits one Response.Write per line. Each line is trimmed after its space runs are collapsed,
    ''' and no line break is written between lines.
    ''' </summary>
    Sub Response_Write()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Function RW() As String")
        For Each SATIR As String In RTB01_KAYNAK.Lines
            Dim OZL As String = SATIR
            For dy = 1 To 10 ' // ARALARI KALDIR
                OZL = Replace(OZL, "  ", " ")
            Next
            OZL = Replace(OZL, """", """""") ' ÇİFT TIRNAK DÜZELT...
            SB.AppendLine("Response.Write(""" & Trim(OZL) & """)")
        Next
        SB.AppendLine("End Function")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub


    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

    End Sub
    ''' <summary>
    ''' Menu for the three ListView loaders. Each one treats the first source line as the column
    ''' headers.
    ''' </summary>
    Private Sub Button10_MouseDown(sender As Object, e As MouseEventArgs) Handles Button10.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("LV1_YÜKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV1_YÜKLE
            ContextMenuStrip1.Items.Add("LV2_YÜKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV2_YÜKLE
            ContextMenuStrip1.Items.Add("LV3_YÜKLE(ARRAY To LISTVIEW")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV3_YÜKLE
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Embeds every row, header included, in the generated A1. The column headers are then read
    ''' from A1(0) when the generated code runs.
    ''' </summary>
    Sub LV3_YÜKLE()

        Dim A1 As New ArrayList
        Dim SB As New StringBuilder
        For Each SATIR As String In RTB01_KAYNAK.Lines
            ' Each line is split at tabs into an ArrayList of cells, so "a<tab>b" gives {"a",
            ' "b"}. A blank line gives a single empty cell.
            A1.Add(New ArrayList(Split(SATIR, vbTab)))
        Next

        SB.AppendLine("Sub LV1_SETUP()")
        SB.AppendLine("Dim A1 As New ArrayList")
        For Each A2 As ArrayList In A1.ToArray
            ' The cells are joined back with tabs, quotes are doubled, and each tab becomes `",
            ' "`, so a<tab>b is emitted as {"a", "b"}. A tab can safely mark the cell boundary
            ' because no cell can contain one after the split.
            SB.AppendLine("A1.Add(New ArrayList({""" & Replace(Replace(Join(A2.ToArray, vbTab), """", """"""), vbTab, """, """) & """}))")
        Next
        SB.AppendLine("")

        SB.AppendLine("ListView1.Columns.Clear()")
        SB.AppendLine("With ListView1")
        SB.AppendLine(".View = View.Details")
        SB.AppendLine(".FullRowSelect = True")
        ' The generated code reads its headers from A1(0) at run time and skips that row below, so
        ' the first emitted row must stay the header line. An empty source box emits no rows, and
        ' then no header loop either.
        If A1.Count > 0 Then
            SB.AppendLine("For Each S As String In A1(0)")
            SB.AppendLine(".Columns.Add(S, 200)")
            SB.AppendLine("Next")
        End If
        SB.AppendLine("End With")
        SB.AppendLine("")
        SB.AppendLine("For Each o As ArrayList In A1.ToArray")
        ' ArrayList does not override Equals, so IndexOf matches rows by reference, and only the
        ' first row (the headers) is at index 0 and gets skipped.
        SB.AppendLine(" If A1.IndexOf(o) <> 0 Then")
        ' ToArray with the String type gives the String array that the ListViewItem constructor
        ' takes.
        SB.AppendLine("ListView1.Items.Add(New ListViewItem(O.ToArray(Type.GetType(""System.String""))))")
        SB.AppendLine("End If")
        SB.AppendLine("Next")
        SB.AppendLine("End Sub")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Emits the headers as literal Columns.Add calls, and embeds only the data rows in the
    ''' generated A1.
    ''' </summary>
    Sub LV2_YÜKLE()

        Dim A1 As New ArrayList
        Dim SB As New StringBuilder
        For Each SATIR As String In RTB01_KAYNAK.Lines
            A1.Add(New ArrayList(Split(SATIR, vbTab)))
        Next

        SB.AppendLine("Sub LV1_SETUP()")
        SB.AppendLine("ListView1.Columns.Clear()")
        SB.AppendLine("With ListView1")
        SB.AppendLine(".View = View.Details")
        SB.AppendLine(".FullRowSelect = True")
        ' The first tab-separated line supplies the column headers; an empty source box gives
        ' none.
        If A1.Count > 0 Then
            For Each ST As String In A1(0)
                SB.AppendLine(".Columns.Add(""" & Replace(ST, """", """""") & """, 200)")
            Next
        End If
        SB.AppendLine("End With")
        SB.AppendLine("")
        SB.AppendLine("Dim A1 As New ArrayList")
        For Each Ax As ArrayList In A1.ToArray
            ' Rows are matched by reference here too, so only the header row at index 0 is left
            ' out, even if a later row has the same text.
            If A1.IndexOf(Ax) <> 0 Then
                SB.AppendLine("A1.Add(New ArrayList({""" & Replace(Replace(Join(Ax.ToArray, vbTab), """", """"""), vbTab, """, """) & """}))")
            End If
        Next
        SB.AppendLine("For Each o As ArrayList In A1.ToArray")
        SB.AppendLine("ListView1.Items.Add(New ListViewItem(O.ToArray(Type.GetType(""System.String""))))")
        SB.AppendLine("Next")
        SB.AppendLine("End Sub")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Emits one literal Items.Add line per data row, without any array, so the generated Sub is a
    ''' flat list of statements.
    ''' </summary>
    Sub LV1_YÜKLE()

        Dim A1 As New ArrayList
        Dim SB As New StringBuilder
        For Each SATIR As String In RTB01_KAYNAK.Lines
            A1.Add(New ArrayList(Split(SATIR, vbTab)))
        Next

        SB.AppendLine("Sub LV1_SETUP()")
        SB.AppendLine("ListView1.Columns.Clear()")
        SB.AppendLine("With ListView1")
        SB.AppendLine(".View = View.Details")
        SB.AppendLine(".FullRowSelect = True")
        If A1.Count > 0 Then
            ' Header cells get the same quote doubling as the data cells, and every column is
            ' given a width of 200.
            For Each ST As String In A1(0)
                SB.AppendLine(".Columns.Add(""" & Replace(ST, """", """""") & """, 200)")
            Next
        End If
        SB.AppendLine("End With")
        SB.AppendLine("")
        For Each Ax As ArrayList In A1.ToArray
            If A1.IndexOf(Ax) <> 0 Then
                SB.AppendLine("ListView1.Items.Add(New ListViewItem({""" & Replace(Replace(Join(Ax.ToArray, vbTab), """", """"""), vbTab, """, """) & """}))")
            End If
        Next
        SB.AppendLine("End Sub")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

    End Sub


#End Region


End Class
