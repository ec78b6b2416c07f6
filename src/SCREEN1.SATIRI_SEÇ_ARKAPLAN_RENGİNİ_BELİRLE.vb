' Highlights one line at a time in whichever of three rich text boxes the selected tab shows. It
' also sets text and background colours through ColorDialog1, writes each chosen colour as an ARGB
' value under HKEY_CURRENT_USER\SOFTWARE\VBNET\<form name>, and calls RTF_GÖSTER after every
' change. The previous and next routines keep the highlighted 1-based line number in the box's Tag
' and take the highlight colour from ButtonÖNCEKİ.BackColor. That colour is set by
' ARKAPLAN_SEÇİM_RENGİNİ_BELİRLE. A timer polls for Ctrl+Oem8 to show the program again.
Imports System.Runtime.InteropServices
Imports System.Media
Imports System.Math
Partial Public Class SCREEN1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its BackColor is read by both line-stepping routines as the highlight colour.
    ''' </summary>
    Friend WithEvents ButtonÖNCEKİ As System.Windows.Forms.Button
    Friend WithEvents ButtonSONRAKİ As System.Windows.Forms.Button

    ''' <summary>
    ''' A negative result means the high bit is set, so the key is down at the moment of the call.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Private Shared Function GetAsyncKeyState(ByVal vKey As Integer) As Short
    End Function
    ''' <summary>
    ''' Moves the highlight up one line: Tag 3 becomes 2, so TList(1), the second line, is painted.
    ''' </summary>
    Sub ÖNCEKİ_SATIRI_SEÇ()
        ' Any failure, such as a non-numeric Tag, skips the failing statement instead of stopping.
        On Error Resume Next
        Dim RTB1 As New RichTextBox

        If TabControl1.SelectedIndex = 0 Then RTB1 = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB1 = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB1 = RichTextBox3

        Dim I = RTB1.Tag - 1
        ' A Tag of 0 would step to -1, so it is reset to 1 here.
        If I < 0 Then I = 1
        RTB1.Tag = I
        Dim BC As Color = ButtonÖNCEKİ.BackColor
        Dim J As Integer = 0
        Dim O As Object = I

        If IsNumeric(O) Then
            ' This turns the 1-based line number into a TList index; Tag 1 gives I = 0 and J = -1,
            ' which is raised to 0 below.
            J = CInt(O) - 1
            I = J - 1
        Else
            J = 1
            I = 1
        End If

        Dim TList As New ArrayList
        Dim ListIndex As Integer = 0
        For i0 = 0 To RTB1.Lines.Length - 1
            ' Each entry holds the line number, the character offset where the line starts, and
            ' its length; the +1 skips the line break, so lines "ab" and "cde" give [1,0,2] and
            ' [2,3,3].
            TList.Add(New ArrayList(New Integer() {i0 + 1, ListIndex, RTB1.Lines(i0).Length}))
            ListIndex += RTB1.Lines(i0).Length + 1
        Next

        ' Painting the whole text with the box's own background clears the previous highlight, so
        ' only one line stays marked.
        RTB1.SelectAll()
        RTB1.SelectionBackColor = RTB1.BackColor
        If J > 0 Then
        Else
            J = 0
        End If

        If J <= TList.Count - 1 Then
            RTB1.SelectionStart = TList(J)(1)
            RTB1.SelectionLength = TList(J)(2)
        Else
            RTB1.SelectionLength = 0
        End If

        ' A highlight in the box's background colour would be invisible, so the user is asked for
        ' a colour first.
        If BC = RTB1.BackColor Then
            ColorDialog1.Color = BC
            ColorDialog1.ShowDialog()
            BC = ColorDialog1.Color
        End If
        RTB1.SelectionBackColor() = BC
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER" & "\SOFTWARE\VBNET\" & Me.Name, RTB1.Name + ".SelectionBackColor.ToArgb", BC.ToArgb) 'REGISTRY YAZIYORUZ
        RTB1.SelectionLength = 0
        ' This moves the caret one character before the line start; at offset 0, Abs turns -1 into
        ' 1.
        RTB1.SelectionStart = Abs(RTB1.SelectionStart - 1)
        RTF_GÖSTER()
    End Sub
    ''' <summary>
    ''' Moves the highlight down one line: Tag 2 becomes 3, so TList(2), the third line, is painted.
    ''' </summary>
    Sub SONRAKİ_SATIRI_SEÇ()
        On Error Resume Next
        Dim RTB1 As New RichTextBox

        If TabControl1.SelectedIndex = 0 Then RTB1 = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB1 = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB1 = RichTextBox3

        Dim I = RTB1.Tag + 1
        ' The line number is capped at the line count, so repeated presses stay on the last line.
        If I > RTB1.Lines.Count Then I = RTB1.Lines.Count
        RTB1.Tag = I
        Dim BC As Color = ButtonÖNCEKİ.BackColor
        Dim J As Integer = 0
        Dim O As Object = I

        If IsNumeric(O) Then
            J = CInt(O) - 1
            I = J + 1
        Else
            J = 1
            I = 1
        End If

        Dim TList As New ArrayList
        Dim ListIndex As Integer = 0
        For i0 = 0 To RTB1.Lines.Length - 1
            TList.Add(New ArrayList(New Integer() {i0 + 1, ListIndex, RTB1.Lines(i0).Length}))
            ListIndex += RTB1.Lines(i0).Length + 1
        Next
        RTB1.SelectAll()
        RTB1.SelectionBackColor = RTB1.BackColor

        If J <= TList.Count - 1 Then
            RTB1.SelectionStart = TList(J)(1)
            RTB1.SelectionLength = TList(J)(2)
        Else
            RTB1.SelectionLength = 0
        End If
        If BC = RTB1.BackColor Then
            ColorDialog1.Color = BC
            ColorDialog1.ShowDialog()
            BC = ColorDialog1.Color
        End If
        RTB1.SelectionBackColor() = BC
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER" & "\SOFTWARE\VBNET\" & Me.Name, RTB1.Name + ".SelectionBackColor.ToArgb", BC.ToArgb) 'REGISTRY YAZIYORUZ
        RTB1.SelectionLength = 0
        RTB1.SelectionStart = Abs(RTB1.SelectionStart - 1)
        RTF_GÖSTER()
    End Sub
    ''' <summary>
    ''' This paints the whole line under the caret red, but only when some text is selected.
    ''' </summary>
    Sub SEÇİLEN_RENGİ_KIRMIZI()
        Dim RTB1 As New RichTextBox

        If TabControl1.SelectedIndex = 0 Then RTB1 = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB1 = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB1 = RichTextBox3

        If RTB1.SelectionLength = 0 Then
            Exit Sub
        End If
        ' Find searches from the start of the caret line, so that line itself is the one
        ' coloured red.
        RTB1.Find(RTB1.Lines(RTB1.GetLineFromCharIndex(RTB1.SelectionStart)).ToString, RTB1.GetFirstCharIndexFromLine(RTB1.GetLineFromCharIndex(RTB1.SelectionStart)), RichTextBoxFinds.None)
        RTB1.SelectionColor() = Color.Red
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER" & "\SOFTWARE\VBNET\" & Me.Name, RTB1.Name + ".ForeColor.ToArgb", Color.Red.ToArgb) 'REGISTRY YAZIYORUZ
        RTB1.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    ''' <summary>
    ''' This changes the whole box's background, not the line highlight, and stores it under a
    ''' separate .BackColor key.
    ''' </summary>
    Sub ARKAPLAN_RENGİNİ_BELİRLE()
        Dim RTB1 As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then RTB1 = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB1 = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB1 = RichTextBox3
        ColorDialog1.Color = RTB1.BackColor
        ColorDialog1.ShowDialog()
        RTB1.BackColor = ColorDialog1.Color
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER" & "\SOFTWARE\VBNET\" & Me.Name, RTB1.Name + ".BackColor.ToArgb", ColorDialog1.Color.ToArgb) 'REGISTRY YAZIYORUZ
        RTF_GÖSTER()
    End Sub
    Sub ARKAPLAN_SATIR_RENGİNİ_BELİRLE()
        Static I As Object = 0
        I += 1
        Dim RTB1 As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then RTB1 = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB1 = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB1 = RichTextBox3
        ' The colour is taken from the box current at the first call only; after that it remembers
        ' the last colour picked.
        Static BC As Color = RTB1.BackColor
        GETİR_ALTA()
        Dim O As String
        Dim J As Integer = 0
        ' An empty reply, as from Cancel, is not numeric, so the code below falls back to index 1,
        ' the second line.
        O = InputBox("SATIR SAYISI" & " (" & RTB1.Lines.Length & ")", "SATIR SEÇİMİ ", I, Location.X, Location.Y)

        GETİR_ÜSTE()
        If IsNumeric(O) Then
            J = CInt(O) - 1
            I = J + 1
        Else
            J = 1
            I = 1
        End If

        Dim TList As New ArrayList
        Dim ListIndex As Integer = 0
        For i0 = 0 To RTB1.Lines.Length - 1
            TList.Add(New ArrayList(New Integer() {i0 + 1, ListIndex, RTB1.Lines(i0).Length}))
            ListIndex += RTB1.Lines(i0).Length + 1
        Next
        RTB1.SelectAll()
        RTB1.SelectionBackColor = RTB1.BackColor
        ' Both bounds are checked here, so entering 0 or a number past the last line paints
        ' nothing.
        If J >= 0 AndAlso J <= TList.Count - 1 Then
            RTB1.SelectionStart = TList(J)(1)
            RTB1.SelectionLength = TList(J)(2)
        Else
            RTB1.SelectionLength = 0
        End If
        ColorDialog1.Color = BC
        ColorDialog1.ShowDialog()
        BC = ColorDialog1.Color
        RTB1.SelectionBackColor() = BC
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER" & "\SOFTWARE\VBNET\" & Me.Name, RTB1.Name + ".SelectionBackColor.ToArgb", ColorDialog1.Color.ToArgb) 'REGISTRY YAZIYORUZ
        RTB1.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Sub ARKAPLAN_SEÇİM_RENGİNİ_BELİRLE()
        Dim RTB1 As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then RTB1 = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB1 = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB1 = RichTextBox3
        Dim i0 As Color = RTB1.BackColor
        ColorDialog1.Color = i0
        ColorDialog1.ShowDialog()
        i0 = ColorDialog1.Color
        ' The selection is saved because SelectAll, needed to clear old highlights, replaces it.
        Dim TList As New ArrayList
        TList.Add(RTB1.SelectionStart)
        TList.Add(RTB1.SelectionLength)
        RTB1.SelectAll()
        RTB1.SelectionBackColor = RTB1.BackColor
        RTB1.SelectionStart = TList(0)
        RTB1.SelectionLength = TList(1)
        RTB1.SelectionBackColor = ColorDialog1.Color
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER" & "\SOFTWARE\VBNET\" & Me.Name, RTB1.Name + ".SelectionBackColor.ToArgb", ColorDialog1.Color.ToArgb) 'REGISTRY YAZIYORUZ
        ' Copying the colour onto both buttons is how the previous and next routines learn the new
        ' highlight colour.
        ButtonSONRAKİ.BackColor = i0
        ButtonÖNCEKİ.BackColor = i0
        RTF_GÖSTER()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Polled on a timer because the key state is read globally. The modifiers must equal
        ' Control alone, so Ctrl+Shift does not count.
        ' Mono: user32 has no GetAsyncKeyState; uncaught, the tick's exception closes every form.
        Try
        If Control.ModifierKeys = (Keys.Control) AndAlso GetAsyncKeyState(Keys.Oem8) < 0 Then 'CTRL+OEM8 TUŞUNA BASILIRSA PROGRAMI TEKRAR AÇ
            ' After PROGRAM_GÖSTER_M1 runs, Activate gives this form the focus.
            PROGRAM_GÖSTER_M1()
            Me.Activate()
        End If
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub
    ''' <summary>
    ''' A right click on either navigation button passes A2() to FARESAĞ_FORM_LİSTBOX_GÖSTER.
    ''' </summary>
    Private Sub ButtonSONRAKİ_MouseDown(sender As Object, e As MouseEventArgs) Handles ButtonÖNCEKİ.MouseDown, ButtonSONRAKİ.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then FARESAĞ_FORM_LİSTBOX_GÖSTER(A2())
    End Sub
End Class
