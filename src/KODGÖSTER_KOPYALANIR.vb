''' <summary>
''' Shows text in a RichTextBox and lets the user copy it, save it as RTF, search forward and
''' backward, jump between "SUB " occurrences and apply keyword coloring. Each right-click rebuilds
''' the context menu and binds its items to the public methods, while F3, F4 and Ctrl+F call the
''' search methods directly. The search methods share P1 as the point where the next search starts
''' or ends, so repeated calls step from match to match. Callers set the shared FORM_CALL before the
''' form loads, and it appears in the title, the save menu label and the default file name.
''' </summary>
Public Class KODGÖSTER_KOPYALANIR
    Public Shared FORM_CALL As String
    ''' <summary>
    ''' Last search text, offered again as the default in the input box and used by both search
    ''' directions.
    ''' </summary>
    Dim ARA_TEXT As String = ""
    ''' <summary>
    ''' Forward searches start here and reverse searches end here. Its first value of 1 means the
    ''' first forward search begins after character 0.
    ''' </summary>
    Dim P1 As Integer = 1
    Private Sub RichTextBox1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip1.Font = New Font("ARIAL", 14)
            ' Clearing first stops handlers and items from piling up over repeated right-clicks.
            ' Each AddHandler binds to item Count - 1, the one just added.
            Me.ContextMenuStrip1.Items.Clear()

            Me.ContextMenuStrip1.Items.Add("SEÇİMİ KOPYALA(RTF)")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.RTB1_RTF_COPY()
            Me.ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.RTB1_KOPYALA()
            Me.ContextMenuStrip1.Items.Add("SAVE (" & FORM_CALL & ".doc)")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.RTB1_SAVE_DOC()

            Me.ContextMenuStrip1.Items.Add("Arama Aşağı(F3)")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.ARAMA_F3()
            Me.ContextMenuStrip1.Items.Add("Arama Yukarı (F4)")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.ARAMA_F4()
            Me.ContextMenuStrip1.Items.Add("ARAMA_F3_SUB")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.ARAMA_F3_SUB()
            Me.ContextMenuStrip1.Items.Add("ARAMA_F4_SUB")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.ARAMA_F4_SUB()
            Me.ContextMenuStrip1.Items.Add("RENKLE")
            AddHandler Me.ContextMenuStrip1.Items.Item(Me.ContextMenuStrip1.Items.Count - 1).Click, Sub() Me.RENKLE()

            ' MousePosition is in screen coordinates, so the menu opens at the pointer.
            Me.ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    Private Sub RichTextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles RichTextBox1.TextChanged
    End Sub
    ''' <summary>
    ''' A non-empty selection becomes the search text, otherwise the user is prompted. After a match
    ''' at 10, P1 becomes 11, so the next call finds the following match instead of the same one.
    ''' </summary>
    Public Sub ARAMA_F3()
        If RichTextBox1.SelectionLength <> 0 Then
            ARA_TEXT = RichTextBox1.SelectedText
        End If
        If RichTextBox1.SelectionLength = 0 Then
            ARA_TEXT = InputBox("ARAMA METNİNİ GİRİNİZ", "METİN ARAMA", ARA_TEXT)
        End If
        ' Without MatchCase the search ignores case, and Find also selects the match it returns.
        Dim N As Integer = RichTextBox1.Find(ARA_TEXT, P1, RichTextBox1.TextLength, RichTextBoxFinds.None)
        If N >= 0 Then RichTextBox1.Select(N, ARA_TEXT.Length)
        ' If nothing was found, P1 comes from the current caret.
        P1 = RichTextBox1.SelectionStart + 1
        RichTextBox1.ScrollToCaret()
    End Sub
    Public Sub ARAMA_F4()
        If RichTextBox1.SelectionLength <> 0 Then
            ARA_TEXT = RichTextBox1.SelectedText
        End If
        If RichTextBox1.SelectionLength = 0 Then
            ARA_TEXT = InputBox("ARAMA METNİNİ GİRİNİZ", "METİN ARAMA", ARA_TEXT)
        End If
        ' Searches backward in the range from 1 to P1. After a match at 10, P1 becomes 9, so the
        ' next reverse call ends before that match.
        Dim N As Integer = RichTextBox1.Find(ARA_TEXT, 1, P1, RichTextBoxFinds.Reverse)
        If N >= 0 Then RichTextBox1.Select(N, ARA_TEXT.Length)
        P1 = RichTextBox1.SelectionStart - 1
        RichTextBox1.ScrollToCaret()
    End Sub
    Public Sub ARAMA_F3_SUB()
        ' The fixed text "SUB " is searched case-insensitively, so "Sub " also matches. The
        ' four-character selection covers it.
        Dim N As Integer = RichTextBox1.Find("SUB ", P1, RichTextBox1.TextLength, RichTextBoxFinds.None)
        If N >= 0 Then RichTextBox1.Select(N, 4)
        P1 = RichTextBox1.SelectionStart + 1
        RichTextBox1.ScrollToCaret()
    End Sub
    Public Sub ARAMA_F4_SUB()
        Dim N As Integer = RichTextBox1.Find("SUB ", 1, P1, RichTextBoxFinds.Reverse)
        If N >= 0 Then RichTextBox1.Select(N, 4)
        P1 = RichTextBox1.SelectionStart - 1
        RichTextBox1.ScrollToCaret()
    End Sub
    Public Sub RTB1_SAVE_DOC()
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "DOC|*.DOC|*.*|*.*"
        SaveFileDialog1.FileName = FORM_CALL & ".doc"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' RichText makes the .doc file hold RTF text whatever its extension.
            RichTextBox1.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.RichText) 'kaydediliyor
            ' Explorer opens the saved file with whatever program the system associates with its
            ' extension.
            Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
        End If
    End Sub
    Public Sub RTB1_RTF_COPY()
        ' Copies only the current selection, keeping its formatting.
        RichTextBox1.Copy()
    End Sub
    Public Sub RTB1_SEÇİLENİ_KOPYALA()
        Clipboard.Clear()
        ' RichTextBox text uses LF line endings, which are turned into CRLF for plain-text
        ' clipboard consumers.
        Dim kayit As String = Replace(RichTextBox1.SelectedText, vbLf, vbCrLf)
        Clipboard.SetText(kayit)
    End Sub
    Public Sub RTB1_KOPYALA()
        On Error Resume Next
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
        ' Collapses the selection again so the whole text does not stay highlighted after copying.
        RichTextBox1.SelectionLength = 0
    End Sub
    Private Sub KOD_GÖSTER_RTF_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Name & "(" & FORM_CALL & ")"  'FORM İSMİNİ TEXT PROPERTİSİNE ÇAĞIRMAMDA GELEN SATIR TEXTİ YAZILIYOR
        ' Needed for LinkClicked to fire on URLs in the text.
        RichTextBox1.DetectUrls = True
    End Sub

    Private Sub RichTextBox1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            ' The link text goes to explorer, which opens it with the default handler.
            Shell("explorer """ & e.LinkText & """", AppWinStyle.MaximizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RichTextBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        If e.KeyCode = Keys.F3 Then ARAMA_F3()
        If e.KeyCode = Keys.F4 Then ARAMA_F4()
        If My.Computer.Keyboard.CtrlKeyDown = True And e.KeyCode = Keys.F Then ARAMA_F3()
    End Sub

    ''' <summary>
    ''' Colors a hidden copy of the text and then writes its RTF back in one assignment. Later
    ''' passes override earlier colors where they overlap: red, then blue, then green comments, then
    ''' magenta strings.
    ''' </summary>
    Public Sub RENKLE()
        On Error Resume Next
        Dim RTB = RichTextBox1

        Dim vRTB As New RichTextBox
        vRTB.Font = RTB.Font
        vRTB.Rtf = RTB.Rtf
        Dim RTBpos, RTBpos2, spos As Integer
        ' Assigning Rtf at the end resets zoom and caret, so both are saved here.
        Dim vz As Double = RTB.ZoomFactor
        Dim MyEditText As New System.Text.StringBuilder
        spos = RTB.SelectionStart
        vRTB.Visible = False
        MyEditText.Append(vRTB.Text)
        vRTB.Clear()
        ' Round-tripping through Text leaves only plain text, which removes any earlier coloring
        ' before recoloring.
        vRTB.Text = MyEditText.ToString

        Dim Parameters As ArrayList = New ArrayList
        Parameters.AddRange(New String() {"(", ")", "C:"})
        For Each tmp As String In Parameters
            RTBpos = vRTB.Find(tmp, 0, vRTB.Text.Length, RichTextBoxFinds.None)
            ' When Find returns -1, the +1 step makes RTBpos 0 and the loop exits. After a match
            ' at 5, the next search starts at 6.
            Do While RTBpos <> -1 And RTBpos <> vRTB.Text.Length
                RTBpos = vRTB.Find(tmp, RTBpos, vRTB.Text.Length, RichTextBoxFinds.None)
                vRTB.SelectionLength = tmp.Length
                vRTB.SelectionColor = Color.Red
                RTBpos = RTBpos + 1
                If RTBpos = 0 Then Exit Do
            Loop
        Next

        Dim Blue As ArrayList = New ArrayList
        Blue.AddRange(New String() {"Public", "Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
        Blue.AddRange(New String() {"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
        Blue.AddRange(New String() {"With", "End With", "True", "If", "Then"})
        Blue.AddRange(New String() {"For", "to", "Each", "Next", "End If", "Range"})
        Blue.AddRange(New String() {".Select", ".Count", "Public Class", "Private", " As Object"})
        Blue.AddRange(New String() {"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
        Blue.AddRange(New String() {"While", " Not", "Loop", "End If", "Range"})
        Blue.AddRange(New String() {"End", "Function", "Handles", "Else", "Elseif"})
        Blue.AddRange(New String() {"ArrayList", " String", " Integer", " Double", "Exit Do"})
        For Each add As String In Blue
            ' WholeWord keeps "Do" from matching inside "Double". Entries with spaces, such as
            ' "End Sub", are still found as phrases.
            RTBpos = vRTB.Find(add, 0, vRTB.Text.Length, RichTextBoxFinds.WholeWord)
            Do While RTBpos <> -1 And RTBpos <> vRTB.Text.Length
                RTBpos = vRTB.Find(add, RTBpos, vRTB.Text.Length, RichTextBoxFinds.WholeWord)
                vRTB.SelectionLength = add.Length
                vRTB.SelectionColor = Color.Blue
                RTBpos = RTBpos + 1
                If RTBpos = 0 Then Exit Do
            Loop
        Next

        Dim Commands As ArrayList = New ArrayList
        Commands.AddRange(New String() {"'", "REM "})

        For Each cmnd As String In Commands
            RTBpos = vRTB.Find(cmnd, 0, vRTB.Text.Length, RichTextBoxFinds.None)
            Do While RTBpos <> -1 And RTBpos <> vRTB.Text.Length
                RTBpos = vRTB.Find(cmnd, RTBpos, vRTB.Text.Length, RichTextBoxFinds.None)
                vRTB.SelectionLength = cmnd.Length
                If RTBpos >= 0 Then
                    ' The distance to the next LF sets how far the green runs. With a marker at 20
                    ' and an LF at 35, RTBpos2 is 15 and the length is 16, covering up to the LF.
                    ' With no LF afterwards RTBpos2 is negative, so only the marker is colored.
                    RTBpos2 = vRTB.Text.IndexOf(vbLf, RTBpos) - RTBpos
                    If RTBpos2 > 0 Then
                        vRTB.SelectionStart = RTBpos
                        vRTB.SelectionLength = Math.Min(cmnd.Length, 1) + RTBpos2
                    End If
                End If
                vRTB.SelectionColor = Color.Green
                RTBpos = RTBpos + 1
                If RTBpos = 0 Then Exit Do
            Loop
        Next

        Dim alPattern As ArrayList = New ArrayList
        Dim alIndex As ArrayList = New ArrayList
        ' Every double-quote position is collected, then consecutive pairs (0-1, 2-3, …) are
        ' colored from the opening to the closing quote.
        alPattern.AddRange(New String() {"""" _
                                              })
        For Each tmp As String In alPattern
            RTBpos = vRTB.Find(tmp, 0, vRTB.Text.Length, RichTextBoxFinds.None)
            Do While RTBpos <> -1 And RTBpos <> vRTB.Text.Length
                RTBpos = vRTB.Find(tmp, RTBpos, vRTB.Text.Length, RichTextBoxFinds.None)
                If RTBpos <> -1 Then alIndex.Add(RTBpos)
                RTBpos = RTBpos + 1
                If RTBpos = 0 Then Exit Do
            Loop
            ' For quotes at 4 and 9, the selection starts at 4 with length 6. With an odd count
            ' the last quote stays unpaired.
            For tmp2 As Integer = 0 To alIndex.Count - 2 Step 2
                vRTB.SelectionStart = alIndex(tmp2)
                vRTB.SelectionLength = alIndex(tmp2 + 1) - alIndex(tmp2) + 1
                vRTB.SelectionColor = Color.Magenta
            Next
        Next

        RTB.Rtf = vRTB.Rtf
        vRTB.Dispose()
        ' Setting 1 first makes the assignment of vz a real change, even when the property already
        ' reports that value.
        RTB.ZoomFactor = 1
        RTB.ZoomFactor = vz
        ' Restores the caret saved before recoloring, with no selection.
        RTB.SelectionStart = spos
        RTB.SelectionLength = 0
        RTB.Select()

    End Sub

End Class
