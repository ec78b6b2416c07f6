' Gives a RichTextBox simple syntax coloring for Visual Basic-style code. RENKLE rebuilds the
' box's content in a hidden RichTextBox, colors brackets, keywords, comments and quoted strings in
' that order, and copies the result back. Form load, a button, certain key releases and the paste,
' replace and reset menu actions all call RENKLE, so coloring is refreshed after each of them. A
' right-click menu built on demand offers copy, paste, replace-all and a reset that loads a fixed
' macro sample. The shared state is the visible RichTextBox, whose zoom and caret RENKLE saves and
' restores.
Imports System.Text

Public Class RENKLE_VB
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RENKLE()
        ' Sizes the box from the form's outer width and height, leaving a 50-pixel gap to the
        ' right and bottom edges.
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 50
        RichTextBox1.Height = Me.Height - RichTextBox1.Top - 50
    End Sub

    Private Sub RENKLE()
        ' Any runtime error in this routine is ignored and execution continues with the next
        ' statement.
        On Error Resume Next
        With Me.RichTextBox1
            ' All coloring happens in a hidden copy, so the visible box is replaced only once, at
            ' the end.
            Dim RanText1 As New RichTextBox
            RanText1.Font = .Font
            RanText1.Rtf = .Rtf

            Dim intResultado As Integer
            Dim intZoom As Integer
            Dim intSelStart As Integer
            Dim dblZoomFactor As Double

            dblZoomFactor = .ZoomFactor
            intSelStart = .SelectionStart

            RanText1.Visible = False
            ' Round-tripping through plain text drops every earlier color, so each call starts
            ' from uncolored text.
            Dim sb As New StringBuilder
            sb.Append(RanText1.Text)
            RanText1.Clear()
            RanText1.Text = sb.ToString
            Dim dr2 As New ArrayList
            dr2.AddRange(({"(", ")", "C:"}))
            ' The passes run red, blue, green, then magenta, and later passes recolor earlier
            ' ones, so a keyword inside a comment or string ends up green or magenta.
            For Each earlystr1 As String In dr2

                ' Find selects each match in RanText1, so SelectionColor applies to it. Searching
                ' again from match+1 moves past it, and when Find returns -1 the increment gives 0
                ' and Exit While ends the loop.
                intResultado = RanText1.Find(earlystr1, 0, RanText1.Text.Length, RichTextBoxFinds.None)
                While Not intResultado = -1 And Not intResultado = RanText1.Text.Length
                    intResultado = RanText1.Find(earlystr1, intResultado, RanText1.Text.Length, RichTextBoxFinds.None)
                    RanText1.SelectionLength = earlystr1.Length
                    RanText1.SelectionColor = Color.Red
                    intResultado += 1
                    If intResultado = 0 Then Exit While
                End While
            Next

            Dim dr3 As New ArrayList
            dr3.AddRange(({"Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"}))
            dr3.AddRange(({"End Sub", "Dim", " As", "New", "Variant", "AddHandler"}))
            dr3.AddRange(({"With", "End With", "True", "If", "Then"}))
            dr3.AddRange(({"For", "to", "Each", "Next", "End If", "Range"}))
            dr3.AddRange(({".Select", ".Count", "Public Class", "Private", " As Object"}))
            dr3.AddRange(({"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"}))
            dr3.AddRange(({"While", " Not", "Loop", "End If", "Range"}))
            dr3.AddRange(({"End", "Function", "Handles", "Else", "Elseif"}))
            dr3.AddRange(({"ArrayList", " String", " Integer", " Double", "Exit Do"}))

            For Each earlystr As String In dr3

                ' WholeWord keeps a keyword from matching inside a longer word; the search loop is
                ' the same as in the bracket pass.
                intResultado = RanText1.Find(earlystr, 0, RanText1.Text.Length, RichTextBoxFinds.WholeWord)
                While Not intResultado = -1 And Not intResultado = RanText1.Text.Length
                    intResultado = RanText1.Find(earlystr, intResultado, RanText1.Text.Length, RichTextBoxFinds.WholeWord)
                    RanText1.SelectionLength = earlystr.Length
                    RanText1.SelectionColor = Color.Blue
                    intResultado += 1
                    If intResultado = 0 Then Exit While
                End While
            Next
            Dim kol3 As New ArrayList
            kol3.AddRange(({"'", "REM "}))
            For Each str1 As String In kol3

                ' Comment markers are found case-sensitively anywhere, including inside quoted
                ' text.
                intResultado = RanText1.Find(str1, 0, RanText1.Text.Length, RichTextBoxFinds.None)
                While Not intResultado = -1 And Not intResultado = RanText1.Text.Length
                    intResultado = RanText1.Find(str1, intResultado, RanText1.Text.Length, RichTextBoxFinds.None)
                    RanText1.SelectionLength = str1.Length
                    If intResultado >= 0 Then
                        ' Extends the color to the end of the line: with a marker at 2 and the
                        ' next line feed at 6, intZoom is 4 and the selection covers indices 2
                        ' through 6, line feed included. With no later line feed, IndexOf gives
                        ' -1, intZoom is negative and only the marker keeps its selection.
                        intZoom = RanText1.Text.IndexOf(vbLf, intResultado) - intResultado
                        If intZoom > 0 Then
                            RanText1.SelectionStart = intResultado
                            RanText1.SelectionLength = Math.Min(str1.Length, 1) + intZoom
                        End If
                    End If
                    RanText1.SelectionColor = Color.Green
                    intResultado += 1
                    If intResultado = 0 Then Exit While
                End While
            Next
            Dim an2 As New ArrayList
            Dim an3 As New ArrayList
            ' Double quotes are not colored as they are found; their positions are collected in
            ' an3 and paired afterwards.
            an2.AddRange(({""""}))
            For Each str As String In an2
                intResultado = RanText1.Find(str, 0, RanText1.Text.Length, RichTextBoxFinds.None)
                While Not intResultado = -1 And Not intResultado = RanText1.Text.Length
                    intResultado = RanText1.Find(str, intResultado, RanText1.Text.Length, RichTextBoxFinds.None)
                    If Not intResultado = -1 Then an3.Add(intResultado)
                    intResultado += 1
                    If intResultado = 0 Then Exit While
                End While

                ' Pairs quote positions in order, first with second, third with fourth. Quotes at
                ' 4 and 9 give start 4 and length 6, coloring both quotes and the text between.
                ' With an odd count, the last quote stays uncolored.
                For i As Integer = 1 To an3.Count - 1 Step 2
                    RanText1.SelectionStart = an3(i - 1)
                    RanText1.SelectionLength = an3(i) - an3(i - 1) + 1
                    RanText1.SelectionColor = Color.Magenta
                Next
            Next

            ' Copying the RTF back replaces the visible content with the colored version in one
            ' step.
            .Rtf = RanText1.Rtf
            RanText1.Dispose()
            ' Assigning 1 first makes the next assignment a real change, so the saved zoom is
            ' applied again after the content was replaced.
            .ZoomFactor = 1
            .ZoomFactor = dblZoomFactor
            ' Restores the caret saved before coloring, with nothing selected, and returns focus
            ' to the box.
            .SelectionStart = intSelStart
            .SelectionLength = 0
            .Select()
        End With

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RENKLE()
    End Sub

    Private Sub RichTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyUp

        ' Recoloring runs only on release of space, Enter or an arrow key. Other keys leave new
        ' text in whatever color it was typed with until one of these keys is released.
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or
            e.KeyCode = Keys.Up Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            RENKLE()
        End If
    End Sub


    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu is cleared and rebuilt on every right-click, so each handler is attached
            ' once, to a fresh item.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_RTF_TÜMÜ_COPY
            ContextMenuStrip1.Items.Add("SEÇİMİ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_RTF_COPY
            ContextMenuStrip1.Items.Add("YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_RTF_YAPIŞTIR
            ContextMenuStrip1.Items.Add("TÜMÜNÜ DEĞİŞTİR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_RTF_DEĞİŞTİR
            ContextMenuStrip1.Items.Add("RESET")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_RESET
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the content with a fixed sample spreadsheet macro that picks JPG files and inserts
    ''' each picture into a cell, then colors it.
    ''' </summary>
    Public Sub RTB1_RESET()

        Dim sb As New StringBuilder
        sb.AppendLine("Sub RESİMLERİ_AL()")
        sb.AppendLine("Dim FSO As Object")
        sb.AppendLine("Set FSO = CreateObject(""scripting.filesystemobject"")")
        sb.AppendLine("Dim D1 As New Collection")
        sb.AppendLine("Dim FD As Office.FileDialog")
        sb.AppendLine("Dim file As Variant")
        sb.AppendLine("Set FD = Application.FileDialog(msoFileDialogFilePicker)")
        sb.AppendLine("With FD")
        sb.AppendLine(".Title = ""Please select a folder""")
        sb.AppendLine(".AllowMultiSelect = True")
        sb.AppendLine(".Filters.Clear")
        sb.AppendLine(".Filters.Add ""JPG Files"", ""*.JPG""")
        sb.AppendLine("If .Show = True Then")
        sb.AppendLine("For Each file In .SelectedItems")
        sb.AppendLine("D1.Add (file)")
        sb.AppendLine("Next")
        sb.AppendLine("End If")
        sb.AppendLine("End With")
        sb.AppendLine("Set FD = Nothing")
        sb.AppendLine("Dim R As Integer")
        sb.AppendLine("Dim res As Picture")
        sb.AppendLine("For R = 1 To D1.Count")
        sb.AppendLine("Range(""B"" & R).Select")
        sb.AppendLine("Range(""A"" & R).Value = FSO.GetBaseName(D1(R))")
        sb.AppendLine("With Range(""B"" & R)")
        sb.AppendLine("Set res = ActiveSheet.Pictures.Insert(D1(R))")
        sb.AppendLine(".RowHeight = res.Height")
        sb.AppendLine("res.Top = .Top")
        sb.AppendLine("res.Left = .Left")
        sb.AppendLine("res.Placement = xlMoveAndSize")
        sb.AppendLine("End With")
        sb.AppendLine("Next")
        sb.AppendLine("End Sub")
        ' Setting Text discards all formatting, so RENKLE runs next to color the sample.
        RichTextBox1.Text = sb.ToString
        RENKLE()
    End Sub
    Public Sub RTB1_RTF_TÜMÜ_COPY()
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
        ' Copies the whole content with its colors, then collapses the selection so the text does
        ' not stay highlighted.
        RichTextBox1.SelectionLength = 0
    End Sub
    Public Sub RTB1_RTF_COPY()
        RichTextBox1.Copy()
    End Sub

    Public Sub RTB1_RTF_YAPIŞTIR()
        ' Pastes at the caret or over the current selection, then recolors everything, including
        ' the pasted text.
        RichTextBox1.Paste()
        RENKLE()
    End Sub

    Public Sub RTB1_RTF_DEĞİŞTİR()
        RichTextBox1.SelectAll()
        ' Selecting all first makes the paste replace the entire content before recoloring.
        RichTextBox1.Paste()
        RENKLE()
    End Sub


End Class
