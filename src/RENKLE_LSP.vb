''' <summary>
''' A form that shows Lisp-style source in RichTextBox1 and colours its syntax: parentheses and "C:"
''' red, listed function names blue, quoted text magenta, and ";" comments green to the end of the
''' line. RENKLE does all the colouring on a hidden copy of the box and copies the result's RTF
''' back, then restores the zoom and caret. It runs on load, on Button2, after certain keys, after a
''' paste and after a reset. A right-click menu offers copy all, copy selection, paste, replace all,
''' and a reset that loads a sample program.
''' </summary>
Public Class RENKLE_LSP

    ''' <summary>
    ''' Colours the designer's starting text, then sizes the box from the form's outer size, leaving
    ''' 50 pixels on the right and bottom.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RENKLE()
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 50
        RichTextBox1.Height = Me.Height - RichTextBox1.Top - 50
    End Sub

    Sub RENKLE()
        Dim VEYA_SCH As RichTextBox = RichTextBox1
        ' Working on an off-screen copy means the many selection changes made by Find and the
        ' colouring never move the visible box's caret; only the final RTF is copied back.
        Dim VEYA_SCH2 As New RichTextBox
        VEYA_SCH2.Font = VEYA_SCH.Font
        VEYA_SCH2.Rtf = VEYA_SCH.Rtf
        Dim zoomFactor As Double = VEYA_SCH.ZoomFactor
        Dim secPosition As Integer = VEYA_SCH.SelectionStart

        Dim index As Integer
        Dim selectEnd As Integer
        ' ARALARI TARA
        VEYA_SCH2.Visible = False

        Dim SB As New System.Text.StringBuilder
        SB.Append(VEYA_SCH2.Text)
        VEYA_SCH2.Clear()
        ' Putting back only the plain text removes every earlier colour, so each run starts from
        ' uncoloured text.
        VEYA_SCH2.Text = SB.ToString

        ' PARANTEKİ KELİMELERI OBJEGE AKTAR
        Dim A_PARANTEZ As New ArrayList
        ' Without MatchCase, Find ignores case, so "C:" also matches the "c:" in "defun c:E1".
        A_PARANTEZ.AddRange({"(", ")", "C:"})

        For Each OB As String In A_PARANTEZ
            index = VEYA_SCH2.Find(OB, 0, VEYA_SCH2.Text.Length, RichTextBoxFinds.None)
            While index <> -1 And index <> VEYA_SCH2.Text.Length
                ' Find selects the match it returns. On the first pass this finds the same match
                ' again. Adding 1 then resumes the search one character further on. When no match
                ' is left, Find gives -1, index becomes 0 and the loop ends.
                index = VEYA_SCH2.Find(OB, index, VEYA_SCH2.Text.Length, RichTextBoxFinds.None)
                VEYA_SCH2.SelectionLength = OB.Length
                VEYA_SCH2.SelectionColor = Color.Red
                index += 1
                If index = 0 Then Exit While
            End While
        Next
        ' PARANTEZ BITTI

        Dim A_TAM_KELIME_MAVI As New ArrayList
        A_TAM_KELIME_MAVI.AddRange({"setQ", "STRCAT", "PRINC", "foreach", "startapp", "SETVAR", "COMMAND"})
        A_TAM_KELIME_MAVI.AddRange({"vl-filename-base", "getvar", "REPEAT", "SSLENGTH"})
        A_TAM_KELIME_MAVI.AddRange({"ENTGET", "SSNAME", "princ", "print", "TEXTSCR", "RTOS"})
        A_TAM_KELIME_MAVI.AddRange({"open", "ssget", "DEFUN", "car", "cadr", "cdr", "assoc"})
        For Each OB As String In A_TAM_KELIME_MAVI
            ' WholeWord combined with ignored case lets "setQ" colour both "setq" and "SETQ", but
            ' not a name that sits inside a longer word.
            index = VEYA_SCH2.Find(OB, 0, VEYA_SCH2.Text.Length, RichTextBoxFinds.WholeWord)
            While index <> -1 And index <> VEYA_SCH2.Text.Length
                index = VEYA_SCH2.Find(OB, index, VEYA_SCH2.Text.Length, RichTextBoxFinds.WholeWord)
                VEYA_SCH2.SelectionLength = OB.Length
                VEYA_SCH2.SelectionColor = Color.Blue
                index += 1
                If index = 0 Then Exit While
            End While
        Next

        ' TIRNAK  "COMMAND" ITEMLERI
        Dim A_ITEMS As New ArrayList
        Dim A_MAGENTA As New ArrayList
        ' Quotes are not coloured one by one. Their positions are collected first and then paired
        ' in order.
        A_ITEMS.AddRange({""""})
        For Each OB As String In A_ITEMS
            index = VEYA_SCH2.Find(OB, 0, VEYA_SCH2.Text.Length, RichTextBoxFinds.None)
            While index <> -1 And index <> VEYA_SCH2.Text.Length
                index = VEYA_SCH2.Find(OB, index, VEYA_SCH2.Text.Length, RichTextBoxFinds.None)
                If index <> -1 Then A_MAGENTA.Add(index)
                index += 1
                If index = 0 Then Exit While
            End While
            ' Quotes are paired as first-second, third-fourth, and so on. With quotes at 10 and
            ' 20, the span starts at 10 with length 11, covering both quotes. An odd last quote
            ' stays uncoloured.
            For I As Integer = 1 To A_MAGENTA.Count - 1 Step 2
                VEYA_SCH2.SelectionStart = A_MAGENTA.Item(I - 1)
                VEYA_SCH2.SelectionLength() = (A_MAGENTA.Item(I) - A_MAGENTA.Item(I - 1)) + 1
                VEYA_SCH2.SelectionColor = Color.Magenta
            Next
        Next
        ' YORUM BLOCKLARINI ANALIZ ET
        Dim A_YORUM As New ArrayList
        A_YORUM.AddRange({";"})
        ' The comment pass runs last, so its green overwrites any red, blue or magenta earlier in
        ' the line. A ";" inside quotes also turns the rest of that line green.
        For Each OB As String In A_YORUM
            index = VEYA_SCH2.Find(OB, 0, VEYA_SCH2.Text.Length, RichTextBoxFinds.None)
            While index <> -1 And index <> VEYA_SCH2.Text.Length
                index = VEYA_SCH2.Find(OB, index, VEYA_SCH2.Text.Length, RichTextBoxFinds.None)
                VEYA_SCH2.SelectionLength = OB.Length
                If index >= 0 Then
                    ' When no vbLf follows, IndexOf gives -1 and selectEnd is negative, so only the
                    ' semicolon is coloured.
                    selectEnd = VEYA_SCH2.Text.IndexOf(vbLf, index) - index
                    If selectEnd > 0 Then
                        VEYA_SCH2.SelectionStart = index
                        ' With ";" at 5 and the next line feed at 12, selectEnd is 7 and the
                        ' length is 8. This colours positions 5 through 12, including the line
                        ' feed.
                        VEYA_SCH2.SelectionLength = OB.Length + selectEnd
                    End If
                End If
                VEYA_SCH2.SelectionColor = Color.Green
                index += 1
                If index = 0 Then Exit While
            End While

        Next

        'YORUM BLOCKLARINI ANALIZ ET BITTI


        VEYA_SCH.Rtf = VEYA_SCH2.Rtf
        VEYA_SCH2.Dispose()

        ' Setting 1.0 first makes the next assignment an actual change, so the saved zoom is
        ' applied again after the RTF is replaced.
        VEYA_SCH.ZoomFactor = 1.0F
        VEYA_SCH.ZoomFactor = zoomFactor
        ' Only colours change, never the text, so the saved caret offset still points to the same
        ' character.
        VEYA_SCH.SelectionStart = secPosition
        VEYA_SCH.SelectionLength = 0
        VEYA_SCH.Select()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RENKLE()
    End Sub

    Private Sub RichTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyUp

        ' Ordinary letters do not trigger recolouring. New text stays uncoloured until space,
        ' Enter or an arrow key is released.
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            RENKLE()
        End If
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
    End Sub

    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' Clearing and re-adding the items on each right-click means every handler is attached to
        ' a new item. Handlers never pile up on old ones.
        With ContextMenuStrip1
            .Items.Clear()
            .Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler .Items(.Items.Count - 1).Click, AddressOf RTB1_RTF_TÜMÜ_COPY

            .Items.Add("SEÇİMİ KOPYALA")
            AddHandler .Items(.Items.Count - 1).Click, AddressOf RTB1_RTF_COPY

            .Items.Add("YAPIŞTIR")
            AddHandler .Items(.Items.Count - 1).Click, AddressOf RTB1_RTF_YAPIŞTIR

            .Items.Add("TÜMÜNÜ DEĞİŞTİR")
            AddHandler .Items(.Items.Count - 1).Click, AddressOf RTB1_RTF_DEĞİŞTİR

            .Items.Add("RESET")
            AddHandler .Items(.Items.Count - 1).Click, AddressOf RTB1_RESET

            .Font = Me.Font
            .Show(MousePosition.X, MousePosition.Y)

        End With

    End Sub
    ''' <summary>
    ''' Replaces the box's text with a sample program and recolours it. The sample writes each
    ''' selected entity's data to a .txt file named after the drawing and then opens that file.
    ''' </summary>
    Public Sub RTB1_RESET()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("(defun c:E1()")
        SB.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"")")
        SB.AppendLine("(vl-filename-base (getvar ""dwgname"")) "".txt""))")
        SB.AppendLine("")
        SB.AppendLine("(setq F1(open (STRCAT DOSYA1) ""w""))")
        SB.AppendLine("")
        SB.AppendLine("(setq da (ssget))")
        SB.AppendLine("(SETQ SIRA 0)")
        SB.AppendLine("(REPEAT (IF DA (SSLENGTH DA) 0)")
        SB.AppendLine("(setq E1(ENTGET(SSNAME da SIRA)))")
        SB.AppendLine("(foreach o E1")
        SB.AppendLine("(print o)")
        SB.AppendLine("(print o F1)")
        SB.AppendLine(");foreach")
        SB.AppendLine("(PRINC ""\n"")(PRINC ""\n"" F1)(SETQ SIRA(+ SIRA 1))")
        SB.AppendLine(");repeat")
        SB.AppendLine("(IF F1 (CLOSE F1))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        SB.AppendLine("(TEXTSCR)")
        SB.AppendLine("(startapp (strcat ""explorer "" (chr 34) DOSYA1 (chr 34)))")
        SB.AppendLine("(princ)")
        SB.AppendLine(")")
        RichTextBox1.Text = SB.ToString
        RENKLE()
    End Sub
    ''' <summary>
    ''' Copies the whole text, colours included, and then drops the selection.
    ''' </summary>
    Public Sub RTB1_RTF_TÜMÜ_COPY()
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
        RichTextBox1.SelectionLength = 0
    End Sub

    Public Sub RTB1_RTF_COPY()
        RichTextBox1.Copy()
    End Sub

    Public Sub RTB1_RTF_YAPIŞTIR()
        RichTextBox1.Paste()
        RENKLE()
    End Sub

    ''' <summary>
    ''' Replaces all of the text with the clipboard contents and then recolours it.
    ''' </summary>
    Public Sub RTB1_RTF_DEĞİŞTİR()
        RichTextBox1.Clear()
        RichTextBox1.Paste()
        RENKLE()
    End Sub

End Class
