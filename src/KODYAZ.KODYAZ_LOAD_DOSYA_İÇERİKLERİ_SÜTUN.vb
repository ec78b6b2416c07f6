' Turns text in two rich text boxes into Visual Basic source and edits tab-separated columns, all
' as members of one form class. The generator routines take either the non-blank lines of
' RTB01_KAYNAK or the files of a folder the user picks. From these they emit a Load handler, a
' list-filling routine, a dispatcher keyed on ListBox1.Text, and one Sub per line or file that
' fills RichTextBox1. The result goes to RTB02_KOD and to the clipboard. The column routines split
' RTB01_KAYNAK on tabs, change one zero-based column and join the rows back. A right-click menu on
' RTB02_KOD copies, pastes or calls RENKLE, and a key sequence on the form runs one of four LSP
' routines and then closes the form.
Imports System.IO
Imports System.Management
Imports System.Text


Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Acts as a gate. The two Static flags persist between key presses for this form instance and
    ''' are only ever set to 1. Once Right and Down have each been pressed at least once, in any
    ''' order, every later Ctrl+Shift+B, C, L or G runs its LSP routine and closes the form.
    ''' </summary>
    Private Sub KODYAZ_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Static c = 0
        Static d = 0
        If e.KeyCode = Keys.Right Then c = 1
        If e.KeyCode = Keys.Down Then d = 1
        ' Until both arrows have been seen, every key is ignored here, including the shortcut
        ' chords.
        If c = 0 Or d = 0 Then Exit Sub
        ' Close is called only after the routine returns, so the form stays open while the routine
        ' runs.
        If e.KeyCode = Keys.B And e.Shift = True And e.Control = True Then
            LSP_B5()
            Me.Close()


        End If

        If e.KeyCode = Keys.C And e.Shift = True And e.Control = True Then
            LSP_DWG2COLLECTION()
            Me.Close()

        End If
        If e.KeyCode = Keys.L And e.Shift = True And e.Control = True Then
            LSP_AUTOLISP()
            Me.Close()

        End If
        If e.KeyCode = Keys.G And e.Shift = True And e.Control = True Then
            LSP_CNC_FREZE_TXT()
            Me.Close()

        End If


    End Sub

    Private Sub KODYAZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stretches the split container so it ends 50 pixels short of the form's right and bottom
        ' edges, measured from its current left and top; for example, a 1000-wide form with the
        ' container at Left 10 gives Width 940.
        SplitContainer1.Width = Me.Width - SplitContainer1.Left - 50
        SplitContainer1.Height = Me.Height - SplitContainer1.Top - 50
        REGISTRY_GETVALUE()
    End Sub


    Private Sub TextBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles RTB02_KOD.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu is rebuilt on every right click. Clearing it first discards the old items
            ' along with their handlers, so a click on a fresh item fires its routine once.
            Me.ContextMenuStrip1.Items.Clear()
            Me.ContextMenuStrip1.Items.Add("SEÇİLENİ_KOPYALA")
            ' Each handler is attached to the item just added, found as the last one. The target
            ' Subs take no parameters, which VB's relaxed delegate conversion allows for an
            ' EventHandler.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, New EventHandler(AddressOf Me.RTB1_SEÇİLENİ_KOPYALA)
            Me.ContextMenuStrip1.Items.Add("TÜMÜNÜ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, New EventHandler(AddressOf Me.RTB1_TÜMÜNÜ_KOPYALA)
            Me.ContextMenuStrip1.Items.Add("YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, New EventHandler(AddressOf Me.RTB02_KOD_YAPIŞTIR)
            Me.ContextMenuStrip1.Items.Add("RENKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, New EventHandler(AddressOf Me.RENKLE)
            ' The menu is placed at the cursor's screen position rather than relative to the text
            ' box.
            Me.ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    Sub RTB1_SEÇİLENİ_KOPYALA()

        ' A nonzero SelectionLength converts to True; with nothing selected, the clipboard is
        ' emptied instead of left as it was.
        If RTB02_KOD.SelectionLength Then
            RTB02_KOD.Copy()
        Else
            Clipboard.Clear()
        End If
    End Sub
    Sub RTB1_TÜMÜNÜ_KOPYALA()
        ' Any error in the steps below is skipped, and execution moves on to the next line.
        On Error Resume Next
        RTB02_KOD.SelectAll()
        RTB02_KOD.Copy()
        ' False converts to 0, which collapses the full selection made above.
        RTB02_KOD.SelectionLength = False
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles RTB02_KOD.TextChanged


    End Sub
    Sub RTB02_KOD_YAPIŞTIR()
        ' Replaces the whole text with the clipboard's text rather than inserting at the caret.
        RTB02_KOD.Text = Clipboard.GetText
    End Sub
    ''' <summary>
    ''' Uses whatever file name OpenFileDialog1 last held, without showing the dialog, and goes on
    ''' only when that path's folder exists. Each non-blank line of RTB01_KAYNAK becomes one list
    ''' item and one generated Sub that shows that line.
    ''' </summary>
    Sub SATIRLARDAN_DOSYA_İÇERİKLERİ()
        Dim DİZİN = Path.GetDirectoryName(OpenFileDialog1.FileName)
        If System.IO.Directory.Exists(DİZİN) = False Then Exit Sub
        Dim D1 As New ArrayList
        Dim D2 As New ArrayList
        Dim D3 As New ArrayList
        Dim SB2 As New Text.StringBuilder


        D1.AddRange(RTB01_KAYNAK.Lines)

        ' Walks backwards so that RemoveAt does not shift the entries still to be checked; lines
        ' holding only spaces count as blank.
        For a11 = D1.Count - 1 To 0 Step -1
            If Trim(D1(a11)) = "" Then D1.RemoveAt(a11)
        Next

        D2 = New ArrayList
        For Each DOSYA In D1
            ' Doubles each quote so the line can sit inside a VB string literal: a"b becomes a""b.
            D2.Add(Replace(DOSYA, """", """"""))
        Next


        SB2.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        SB2.AppendLine("Me.Text = ""DOSYALAR...""")
        SB2.AppendLine("Me.AutoScaleMode = AutoScaleMode.None")
        SB2.AppendLine("Me.Font = New Font(""ARIAL"", 14)")
        SB2.AppendLine("Me.WindowState = FormWindowState.Maximized")
        SB2.AppendLine("ListBox1_ITEMS()")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("Sub ListBox1_ITEMS()")
        SB2.AppendLine("Dim A1 As New ArrayList")
        For a11 = 0 To D2.Count - 1
            SB2.AppendLine("A1.Add(" & Chr(34) & Trim(D2(a11)) & Chr(34) & ")")
        Next
        SB2.AppendLine("ListBox1.DataSource = A1.ToArray")
        SB2.AppendLine("If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")
        SB2.AppendLine("Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged")
        SB2.AppendLine("KOMUT_ÇALIŞTIR()")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")

        ' The generated dispatcher holds one If per line. Each If compares ListBox1.Text with the
        ' quoted line and calls the Sub whose name DOSYA_ADI_DUZELT_TÜRKÇE derives from it.
        SB2.AppendLine("Sub KOMUT_ÇALIŞTIR()")
        For a11 = 0 To D2.Count - 1
            SB2.AppendLine("If ListBox1.Text = " & Chr(34) & D2(a11) & Chr(34) & " Then " & DOSYA_ADI_DUZELT_TÜRKÇE(D2(a11)))
        Next
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")
        For Each DOSYA In D1
            ' A fresh one-element list per line lets the body loop below match the folder
            ' routines, where the list holds a whole file.
            D2 = New ArrayList
            D2.Add(DOSYA)



            SB2.AppendLine("Sub " & DOSYA_ADI_DUZELT_TÜRKÇE(DOSYA))
            SB2.AppendLine("Dim SB As New System.Text.StringBuilder")
            If 1 Then
                For Each L In D2
                    Dim LA = L
                    ' Runs ten passes that replace double spaces with single ones. Each pass turns
                    ' a run of n spaces into n/2 rounded up, so a run of 8 goes 4, 2, 1, and any
                    ' run of up to 1024 spaces ends as one.
                    For a11 = 1 To 10
                        LA = Replace(LA, "  ", " ")
                    Next

                    ' Quotes are doubled after the space passes so that the generated
                    ' SB.AppendLine literal stays valid.
                    LA = Replace(LA, """", """""")
                    SB2.AppendLine("SB.AppendLine (" & Chr(34) & LA & Chr(34) & ")")
                Next
            End If
            SB2.AppendLine("RichTextBox1.Text = SB.ToString")
            SB2.AppendLine("End Sub")
            SB2.AppendLine("")
        Next
        ' The whole generated text replaces the contents of RTB02_KOD and is also put on the
        ' clipboard.
        RTB02_KOD.Text = SB2.ToString
        Clipboard.SetText(SB2.ToString)
    End Sub
    ''' <summary>
    ''' Takes every file directly inside a chosen folder, not its subfolders, and generates the same
    ''' form code, with one Sub per file that writes the file's lines, read as UTF-8, into
    ''' RichTextBox1.
    ''' </summary>
    Sub DİZİNDEN_DOSYA_İÇERİKLERİ_UTF8()
        ' The dialog serves as a folder picker. Turning off name validation and the file-existence
        ' check lets the user confirm the placeholder name inside any folder, and only the folder
        ' part of the result is kept.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.ShowDialog()
        Dim DİZİN = Path.GetDirectoryName(OpenFileDialog1.FileName)
        If System.IO.Directory.Exists(DİZİN) = False Then Exit Sub
        Dim D1 As New ArrayList
        Dim D2 As New ArrayList
        Dim D3 As New ArrayList
        Dim SB2 As New Text.StringBuilder
        For Each DOSYA In System.IO.Directory.GetFiles(DİZİN)
            D1.Add(DOSYA)
        Next
        D2 = New ArrayList
        For Each DOSYA In D1
            ' List entries are file names without extension, passed through
            ' DOSYA_ADI_DUZELT_TÜRKÇE, so two files whose names differ only in extension give the
            ' same entry.
            D2.Add(DOSYA_ADI_DUZELT_TÜRKÇE(System.IO.Path.GetFileNameWithoutExtension(DOSYA)))
        Next


        SB2.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        SB2.AppendLine("Me.Text = ""DOSYALAR...""")
        SB2.AppendLine("Me.AutoScaleMode = AutoScaleMode.None")
        SB2.AppendLine("Me.Font = New Font(""ARIAL"", 14)")
        SB2.AppendLine("Me.WindowState = FormWindowState.Maximized")
        SB2.AppendLine("ListBox1_ITEMS()")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("Sub ListBox1_ITEMS()")
        SB2.AppendLine("Dim A1 As New ArrayList")
        For a11 = 0 To D2.Count - 1
            SB2.AppendLine("A1.Add(" & Chr(34) & Trim(D2(a11)) & Chr(34) & ")")
        Next
        SB2.AppendLine("ListBox1.DataSource = A1.ToArray")
        SB2.AppendLine("If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")
        SB2.AppendLine("Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged")
        SB2.AppendLine("KOMUT_ÇALIŞTIR()")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")

        SB2.AppendLine("Sub KOMUT_ÇALIŞTIR()")
        For a11 = 0 To D2.Count - 1
            SB2.AppendLine("If ListBox1.Text = " & Chr(34) & D2(a11) & Chr(34) & " Then " & DOSYA_ADI_DUZELT_TÜRKÇE(D2(a11)))
        Next
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")


        For Each DOSYA In D1
            D2 = New ArrayList
            ' Each file is read whole; every one of its lines, blank ones included, becomes one
            ' SB.AppendLine in the generated Sub.
            D2.AddRange(System.IO.File.ReadAllLines(DOSYA, System.Text.Encoding.UTF8))


            SB2.AppendLine("Sub " & DOSYA_ADI_DUZELT_TÜRKÇE(System.IO.Path.GetFileNameWithoutExtension(DOSYA)))
            SB2.AppendLine("Dim SB As New System.Text.StringBuilder")
            If 1 Then
                For Each L In D2
                    Dim LA = L
                    For a11 = 1 To 10
                        LA = Replace(LA, "  ", " ")
                    Next

                    LA = Replace(LA, """", """""")
                    SB2.AppendLine("SB.AppendLine (" & Chr(34) & LA & Chr(34) & ")")
                Next
            End If
            SB2.AppendLine("RichTextBox1.Text = SB.ToString")
            SB2.AppendLine("End Sub")
            SB2.AppendLine("")
        Next
        RTB02_KOD.Text = SB2.ToString
        Clipboard.SetText(SB2.ToString)
    End Sub
    ''' <summary>
    ''' Generates the same code as the UTF-8 variant; the only difference is that files are read
    ''' with Encoding.Default.
    ''' </summary>
    Sub DİZİNDEN_DOSYA_İÇERİKLERİ_DEFAULT()
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.ShowDialog()
        Dim DİZİN = Path.GetDirectoryName(OpenFileDialog1.FileName)
        If System.IO.Directory.Exists(DİZİN) = False Then Exit Sub
        Dim D1 As New ArrayList
        Dim D2 As New ArrayList
        Dim D3 As New ArrayList
        Dim SB2 As New Text.StringBuilder
        For Each DOSYA In System.IO.Directory.GetFiles(DİZİN)
            D1.Add(DOSYA)
        Next
        D2 = New ArrayList
        For Each DOSYA In D1
            D2.Add(DOSYA_ADI_DUZELT_TÜRKÇE(System.IO.Path.GetFileNameWithoutExtension(DOSYA)))
        Next


        SB2.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        SB2.AppendLine("Me.Text = ""DOSYALAR...""")
        SB2.AppendLine("Me.AutoScaleMode = AutoScaleMode.None")
        SB2.AppendLine("Me.Font = New Font(""ARIAL"", 14)")
        SB2.AppendLine("Me.WindowState = FormWindowState.Maximized")
        SB2.AppendLine("ListBox1_ITEMS()")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("Sub ListBox1_ITEMS()")
        SB2.AppendLine("Dim A1 As New ArrayList")
        For a11 = 0 To D2.Count - 1
            SB2.AppendLine("A1.Add(" & Chr(34) & Trim(D2(a11)) & Chr(34) & ")")
        Next
        SB2.AppendLine("ListBox1.DataSource = A1.ToArray")
        SB2.AppendLine("If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")
        SB2.AppendLine("Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged")
        SB2.AppendLine("KOMUT_ÇALIŞTIR()")
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")

        SB2.AppendLine("Sub KOMUT_ÇALIŞTIR()")
        For a11 = 0 To D2.Count - 1
            SB2.AppendLine("If ListBox1.Text = " & Chr(34) & D2(a11) & Chr(34) & " Then " & DOSYA_ADI_DUZELT_TÜRKÇE(D2(a11)))
        Next
        SB2.AppendLine("End Sub")
        SB2.AppendLine("")

        For Each DOSYA In D1
            D2 = New ArrayList
            D2.AddRange(System.IO.File.ReadAllLines(DOSYA, System.Text.Encoding.Default))


            SB2.AppendLine("Sub " & DOSYA_ADI_DUZELT_TÜRKÇE(System.IO.Path.GetFileNameWithoutExtension(DOSYA)))
            SB2.AppendLine("Dim SB As New System.Text.StringBuilder")
            If 1 Then
                For Each L In D2
                    Dim LA = L
                    For a11 = 1 To 10
                        LA = Replace(LA, "  ", " ")
                    Next

                    LA = Replace(LA, """", """""")
                    SB2.AppendLine("SB.AppendLine (" & Chr(34) & LA & Chr(34) & ")")
                Next
            End If
            SB2.AppendLine("RichTextBox1.Text = SB.ToString")
            SB2.AppendLine("End Sub")
            SB2.AppendLine("")
        Next
        RTB02_KOD.Text = SB2.ToString
        Clipboard.SetText(SB2.ToString)
    End Sub
    ''' <summary>
    ''' Fills RTB01_KAYNAK with the names, without extension, of the files directly in a chosen
    ''' folder, one per line. SATIRLARDAN_DOSYA_İÇERİKLERİ reads those same lines and the same
    ''' dialog's file name.
    ''' </summary>
    Sub DİZİNDEN_DOSYA_ADLARINI_AL()
        ' Errors are skipped statement by statement instead of being raised.
        On Error Resume Next
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.ShowDialog()
        Dim DİZİN = Path.GetDirectoryName(OpenFileDialog1.FileName)
        If System.IO.Directory.Exists(DİZİN) = False Then Exit Sub

        Dim SB As New Text.StringBuilder


        For Each DOSYA In System.IO.Directory.GetFiles(DİZİN)
            ' Every name ends with a line break, so the text ends in an empty last line, which the
            ' line routines treat as blank.
            SB.AppendLine(IO.Path.GetFileNameWithoutExtension(DOSYA))
        Next
        RTB01_KAYNAK.Text = SB.ToString

    End Sub
    ''' <summary>
    ''' Builds a fixed tab-separated sheet made of a header row, a row of sample values and then one
    ''' formula assignment per line. It puts the sheet on the clipboard and in RTB01_KAYNAK, and
    ''' returns the same text.
    ''' </summary>
    Function KONİK_DİŞLİ_FORMULLERİ() As String
        Dim sb As New Text.StringBuilder
        sb.AppendLine("TANIM" & vbTab & "FORMÜL" & vbTab & "ÇÖZÜM" & vbTab & "SONUÇ" & vbTab & "BİRİM")
        sb.AppendLine("MA=3" & vbTab & "Z1=30" & vbTab & "Z2=60" & vbTab & "ALFA=45")
        sb.AppendLine("T = Math.PI * MA")
        sb.AppendLine("DT1 = MA * Z1")
        sb.AppendLine("ALFA1 = Math.Atan(Math.Sin(ALFA) / ((Z2 / Z1) + Math.Cos(ALFA)))")
        sb.AppendLine("DA1 = DT1 + 2 * MA * Math.Cos(ALFA1)")
        sb.AppendLine("GAMA1 = Math.Atan((Z1 + 2 * Math.Cos(ALFA1)) / (Z2 - 2 * Math.Sin(ALFA1)))")
        sb.AppendLine("DELTA1 = Math.Atan((1.166 * 2 * Math.Sin(ALFA1)) / Z1)")
        sb.AppendLine("TETA1 = ALFA1 - DELTA1")
        sb.AppendLine("L1 = Math.Atan(DT1 / (2 * Math.Sin(ALFA1)))")
        sb.AppendLine("bmax = MA * Z1 / (6 * Math.Sin(ALFA1))")
        sb.AppendLine("H = 13 / 6 * MA")
        sb.AppendLine("MO = (DT1 - 2 * bmax * Math.Sin(ALFA1)) / Z1")
        sb.AppendLine("b = MO * Z1 / (6 * Math.Sin(ALFA1))")
        sb.AppendLine("Zi1 = Z1 / Math.Cos(ALFA1)")
        sb.AppendLine("a = MA * Math.PI / 2")
        ' Append rather than AppendLine keeps the text from ending in a line break, so
        ' RTB01_KAYNAK gets no empty last line.
        sb.Append("ao = MO * Math.PI")
        Clipboard.SetText(sb.ToString)
        RTB01_KAYNAK.Text = sb.ToString
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Splits each line of RTB01_KAYNAK on tabs. For one zero-based column it then either strips
    ''' all quotes, or strips them and wraps the cell in exactly one pair, and finally joins the
    ''' rows back.
    ''' </summary>
    Sub SÜTUN_TIRNAK_İŞARETİ_İŞLEMİ()
        On Error Resume Next
        Dim D1 As New ArrayList
        Dim D2 As New ArrayList
        Dim SB As New Text.StringBuilder
        For Each L In RTB01_KAYNAK.Lines
            ' The row is split as it is: columns other than the chosen one keep their quotes.
            Dim S = L
            D1.Add(New ArrayList(Split(S, vbTab)))
        Next

        ' Static, so the last column number is offered again as the default on the next call.
        Static STN As Integer = 0

        ' The reply string is converted to Integer on assignment, and any conversion error is
        ' passed over by On Error Resume Next.
        STN = InputBox("SÜTUN SEÇİMİ: ", "BİLGİ GİRİŞİ", STN)
        Dim A = MsgBox("SEÇİLEN SÜTUNDA TIRNAK İŞARETİ VARMI", MsgBoxStyle.YesNo)
        Dim T As String
        ' A Yes answer means the chosen column should carry quotes.
        If A = vbYes Then T = Chr(34) Else T = ""

        For a11 = 0 To D1.Count - 1
            D2 = D1(a11)

            ' Rows with too few cells are left unchanged.
            If STN <= D2.Count - 1 Then
                If T = Chr(34) Then
                    ' Existing quotes are removed first, so quoting twice does not stack them:
                    ' ab"c becomes "abc", and "x" stays "x".
                    D2(STN) = Replace(D2(STN), Chr(34), "")
                    D2(STN) = Chr(34) & D2(STN) & Chr(34)
                Else

                    D2(STN) = Replace(D2(STN), Chr(34), "")
                End If
            End If

            D1(a11) = D2
        Next

        For a11 = 0 To D1.Count - 1
            D2 = D1(a11)
            ' Every row except the last gets a line break, so the rebuilt text has no trailing
            ' line break.
            If a11 <> D1.Count - 1 Then
                SB.AppendLine(Join(D2.ToArray, vbTab))
            Else
                SB.Append(Join(D2.ToArray, vbTab))
            End If
        Next

        RTB01_KAYNAK.Text = SB.ToString

    End Sub
    ''' <summary>
    ''' Removes one zero-based column from every tab-separated row of RTB01_KAYNAK; for example,
    ''' with 1 the row a, b, c joined by tabs becomes a and c joined by a tab.
    ''' </summary>
    Sub SÜTUN_SİL()
        Dim D1 As New ArrayList
        Dim D2 As New ArrayList
        Dim SB As New Text.StringBuilder
        For Each L In RTB01_KAYNAK.Lines
            ' The row is split as it is: the remaining cells keep their quotes unchanged.
            Dim S = L
            D1.Add(New ArrayList(Split(S, vbTab)))
        Next
        ' Cancelling or typing a non-number ends the routine and leaves the text unchanged.
        Dim STN As Integer
        If Not Integer.TryParse(InputBox("SİLİNECEK SÜTUN", "BİLGİ GİRİŞİ", 0), STN) Then Exit Sub
        For a11 = 0 To D1.Count - 1
            D2 = D1(a11)
            ' Rows shorter than the chosen column keep all their cells, which shifts columns
            ' relative to the other rows. On a negative number every row keeps all its cells.
            If D2.Count > STN And STN >= 0 Then D2.RemoveAt(STN)
            D1(a11) = D2
        Next

        For a11 = 0 To D1.Count - 1
            D2 = D1(a11)
            ' As in the quote routine, only the last row is written without a line break.
            If a11 <> D1.Count - 1 Then
                SB.AppendLine(Join(D2.ToArray, vbTab))
            Else
                SB.Append(Join(D2.ToArray, vbTab))
            End If
        Next

        RTB01_KAYNAK.Text = SB.ToString

    End Sub

End Class
