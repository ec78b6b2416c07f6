''' <summary>
''' A whiteboard form with one RichTextBox, whose right-click menu pastes, copies, closes the form
''' or syntax-colours the text. The box is placed at load, and Ctrl+arrow keys then shift it by 10
''' pixels while its size is recomputed from the form's size. Colouring runs on a hidden copy in
''' four passes: brackets and drive marks red, keywords blue, comment marks to line end green,
''' quoted spans magenta. Each later pass overrides earlier colours, and the result is then written
''' back with zoom and caret restored.
''' </summary>
Public Class BEYAZ_TAHTA

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        RichTextBox1.Left = 20
        RichTextBox1.Top = 20
        ' Size comes from the form's outer size, which leaves a 20-pixel margin on the right and
        ' bottom too.
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 20
        RichTextBox1.Height = Me.Height - RichTextBox1.Top - 20


    End Sub

    Private Sub RENKLE()

        ' Errors are skipped, so a failed Find or selection does not stop the remaining passes.
        On Error Resume Next
        Dim RTB1 As RichTextBox = RichTextBox1

        Dim RTB2 As New RichTextBox

        RTB2.Font = RTB1.Font
        RTB2.Rtf = RTB1.Rtf

        Dim which As String
        Dim index As Integer
        Dim left As Integer
        Dim Zoom As Double

        ' Zoom and caret are saved here so they can be restored after the Rtf is replaced at the
        ' end.
        Zoom = RTB1.ZoomFactor
        Dim pos As Integer
        pos = RTB1.SelectionStart
        RTB2.Visible = False

        Dim tempSb As New System.Text.StringBuilder()
        ' Reloading the copy with its own plain text drops the previous colours, so each run
        ' starts from uncoloured text.
        tempSb.Append(RTB2.Text)
        RTB2.Clear()
        RTB2.Text = tempSb.ToString()

    
        Dim alSpecials As New ArrayList
        alSpecials.AddRange({"(", ")", "C:"})
        For Each which In alSpecials
            index = RTB2.Find(which, 0, RTB2.Text.Length, RichTextBoxFinds.None)
            ' Find selects each match it returns. A miss returns -1, which the increment turns
            ' into 0, and the index = 0 check then ends the loop.
            While index <> -1 And index <> RTB2.Text.Length
                index = RTB2.Find(which, index, RTB2.Text.Length, RichTextBoxFinds.None)
                RTB2.SelectionLength = which.Length
                RTB2.SelectionColor = Color.Red
                index += 1
                If index = 0 Then
                    Exit While
                End If
            End While
        Next

        Dim alKelimeler As New ArrayList

        ' Matched as whole words. Repeated entries such as Dim and Handles only recolour the same
        ' spans.
        alKelimeler.AddRange({"Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
        alKelimeler.AddRange({"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
        alKelimeler.AddRange({"With", "End With", "True", "If", "Then"})
        alKelimeler.AddRange({"For", "to", "Each", "Next", "End If", "Range"})
        alKelimeler.AddRange({".Select", ".Count", "Public Class", "Private", " As Object"})
        alKelimeler.AddRange({"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
        alKelimeler.AddRange({"While", " Not", "Loop", "End If", "Range"})
        alKelimeler.AddRange({"End", "Function", "Handles", "Else", "Elseif"})
        alKelimeler.AddRange({"ArrayList", " String", " Integer", " Double", "Exit Do"})

        For Each which In alKelimeler
            index = RTB2.Find(which, 0, RTB2.Text.Length, RichTextBoxFinds.WholeWord)
            While index <> -1 And index <> RTB2.Text.Length
                index = RTB2.Find(which, index, RTB2.Text.Length, RichTextBoxFinds.WholeWord)
                RTB2.SelectionLength = which.Length
                RTB2.SelectionColor = Color.Blue
                index += 1
                If index = 0 Then
                    Exit While
                End If
            End While
        Next

        Dim alRems As New ArrayList

        ' This pass runs after the keywords, so a commented line turns green even where it
        ' contains keywords.
        alRems.AddRange({"'", "REM "})

        For Each which In alRems
            index = RTB2.Find(which, 0, RTB2.Text.Length, RichTextBoxFinds.None)
            While index <> -1 And index <> RTB2.Text.Length
                index = RTB2.Find(which, index, RTB2.Text.Length, RichTextBoxFinds.None)
                RTB2.SelectionLength = which.Length
                ' A mark at position 0 skips this block, so only the mark itself, as selected by
                ' Find, turns green.
                If index >= 1 Then
                    ' If no Lf follows, IndexOf gives -1 and left is negative, so only the mark is
                    ' coloured.
                    left = RTB2.Text.IndexOf(ControlChars.Lf, index) - index
                    If left > 0 Then
                        RTB2.SelectionStart = index
                        ' Covers the mark through the Lf: a mark at 10 with Lf at 14 gives 1 + 4 =
                        ' 5 characters.
                        RTB2.SelectionLength = Math.Min(which.Length, 1) + left
                    End If
                End If
                RTB2.SelectionColor = Color.Green
                index += 1
                If index = 0 Then
                    Exit While
                End If
            End While
        Next

        Dim alStrings As New ArrayList
        Dim Stringler As New ArrayList

        alStrings.AddRange({""""})

        For Each which In alStrings
            index = RTB2.Find(which, 0, RTB2.Text.Length, RichTextBoxFinds.None)
            While index <> -1 And index <> RTB2.Text.Length
                index = RTB2.Find(which, index, RTB2.Text.Length, RichTextBoxFinds.None)
                If index <> -1 Then
                    Stringler.Add(index)
                End If
                index += 1
                If index = 0 Then
                    Exit While
                End If
            End While

            ' Quotes are paired first with second, third with fourth, and so on. Quotes at 5 and 9
            ' give start 5 and length 9 - 5 + 1 = 5, which covers both quotes. An odd final quote
            ' stays unpaired.
            For i = 1 To Stringler.Count - 1 Step 2
                RTB2.SelectionStart = Stringler(i - 1)
                RTB2.SelectionLength = Stringler(i) - Stringler(i - 1) + 1
                RTB2.SelectionColor = Color.Magenta
            Next

        Next

        RTB1.Rtf = RTB2.Rtf
        RTB2.Dispose()

        ' Setting 1.0 first makes the next assignment a real change, so the saved zoom applies to
        ' the reloaded content.
        RTB1.ZoomFactor = 1.0F
        RTB1.ZoomFactor = Zoom

        RTB1.SelectionStart = pos
        RTB1.SelectionLength = 0
        RTB1.Select()

    End Sub

    Private Sub RichTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+arrow does nothing. Each move is
        ' followed by a resize that keeps a 10-pixel gap, not the 20 used at load.
        If e.KeyCode = Keys.Left And e.Modifiers = Keys.Control Then
            With RichTextBox1
                RichTextBox1.Left -= 10
                RichTextBox1.Width = Me.Width - RichTextBox1.Left - 10
                RichTextBox1.Height = Me.Height - RichTextBox1.Top - 10
            End With
        End If
        If e.KeyCode = Keys.Right And e.Modifiers = Keys.Control Then
            With RichTextBox1
                RichTextBox1.Left += 10
                RichTextBox1.Width = Me.Width - RichTextBox1.Left - 10
                RichTextBox1.Height = Me.Height - RichTextBox1.Top - 10
            End With
        End If
        If e.KeyCode = Keys.Down And e.Modifiers = Keys.Control Then
            With RichTextBox1
                RichTextBox1.Top += 10
                RichTextBox1.Width = Me.Width - RichTextBox1.Left - 10
                RichTextBox1.Height = Me.Height - RichTextBox1.Top - 10
            End With
        End If
        If e.KeyCode = Keys.Up And e.Modifiers = Keys.Control Then
            With RichTextBox1
                RichTextBox1.Top -= 10
                RichTextBox1.Width = Me.Width - RichTextBox1.Left - 10
                RichTextBox1.Height = Me.Height - RichTextBox1.Top - 10
            End With
        End If
        If e.KeyCode = Keys.Escape Then
            ' Hiding instead of closing keeps the form instance and its text for the next time it
            ' is shown.
            Me.Hide()
        End If
    End Sub

    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The menu is rebuilt on every right click. Clearing first drops the old items along
            ' with their Click handlers, so no action runs twice. Each handler attaches to the
            ' item just added, the last one in the collection.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Items.Add("KAPAT")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAPAT
            ContextMenuStrip1.Items.Add("RTB1_RTF_YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_RTF_YAPIŞTIR
            ContextMenuStrip1.Items.Add("RTB1_TEXT_YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TEXT_YAPIŞTIR
            ContextMenuStrip1.Items.Add("RTB1_SEÇİLENİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİLENİ_KOPYALA
            ContextMenuStrip1.Items.Add("RTB1_TÜMÜNÜ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA
            ContextMenuStrip1.Items.Add("RENKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKLE
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    Sub RTB1_SEÇİLENİ_KOPYALA()
        ' Clearing first means an empty selection leaves the clipboard empty instead of holding
        ' older content.
        Clipboard.Clear()
        Dim kopya As String
        ' The box stores line breaks as Lf alone, so "a" Lf "b" becomes "a" CrLf "b" for other
        ' programs.
        kopya = Replace(RichTextBox1.SelectedText, vbLf, Chr(13) + vbLf)
        If kopya <> "" Then
            Clipboard.SetText(kopya)
        End If
    End Sub

    Sub RTB1_TÜMÜNÜ_KOPYALA()

        On Error Resume Next

        ' The text is copied with its formatting, and all of it stays selected afterwards.
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()

    End Sub

    Sub KAPAT()
        Me.Close()
    End Sub

    Sub RTB1_RTF_YAPIŞTIR()

        On Error Resume Next

        ' Clipboard RTF replaces the selection or is inserted at the caret. The caret then moves
        ' to the start, and the zoom becomes 1.5 whatever it was before.
        RichTextBox1.SelectedRtf = Clipboard.GetData(DataFormats.Rtf)
        RichTextBox1.SelectionStart = 0
        RichTextBox1.SelectionLength = 0
        RichTextBox1.ZoomFactor = 1.5

    End Sub

    Sub RTB1_TEXT_YAPIŞTIR()

        On Error Resume Next

        ' Plain text replaces the selection and takes the formatting at the insertion point; any
        ' failure is skipped.
        RichTextBox1.SelectedText = Clipboard.GetText()

    End Sub

End Class
