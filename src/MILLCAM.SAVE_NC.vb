' Turns the rows of DataGridView1 into G-code text and saves it to a .NC file the user picks.
' SAVE_NC copies each row's cells into a list. Rows 0 and 1 set the distance and unit modes, and
' row 2 sets the start point. Every later row becomes G and M words by matching cell 1 and cell 2.
' The last saved path is stored in the registry under the form's name and seeds the next dialog.
' Form1_Load fits the grid and text box to the form.
Imports System.IO
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    Public Sub SAVE_NC()
        With DataGridView1
            ' Rows 0 to 2 are read without checks below, so fewer than three rows would index past
            ' the list.
            If .Rows.Count < 3 Then Exit Sub
            Dim _LIST As New ArrayList
            Dim _BUFF As New ArrayList
            Dim _LINES As New ArrayList
            Dim _PARAM As New ArrayList
            Dim _OBJ As New ArrayList
            Dim _STRBUILDER As New Text.StringBuilder
            For Each R As DataGridViewRow In .Rows
                ' A new list per row is needed; reusing one would make every entry of _LIST the
                ' same list.
                _BUFF = New ArrayList
                For Each X As DataGridViewCell In R.Cells
                    _BUFF.Add(X.Value)
                Next
                _LIST.Add(_BUFF)
            Next
            ' Only "90"/"91" in row 0 and "70"/"71" in row 1 emit a word; any other value emits
            ' nothing.
            If _LIST(0)(1) = "91" Then _LINES.Add("G91")
            If _LIST(0)(1) = "90" Then _LINES.Add("G90")
            If _LIST(1)(1) = "70" Then _LINES.Add("G70")
            If _LIST(1)(1) = "71" Then _LINES.Add("G71")
            ' Cells 3, 4 and 5 give X, Y and Z; values 10, 20 and 5 give "G00 X10 Y20 Z5 T1".
            _LINES.Add("G00 X" & _LIST(2)(3) & " Y" & _LIST(2)(4) & " Z" & _LIST(2)(5) & " T1")
            For i = 3 To _LIST.Count - 1
                ' Spindle words are added before the row's motion word, with cell 9 as the speed.
                If _LIST(i)(2) = "03" Then _LINES.Add("M03 S" & _LIST(i)(9))
                If _LIST(i)(2) = "04" Then _LINES.Add("M04 S" & _LIST(i)(9))
                If _LIST(i)(1) = "" Or _LIST(i)(1) = "0" Or _LIST(i)(1) = "00" Then
                    ' A rapid is written only when cells 2 and 6 to 9 are all empty, so a row with
                    ' an M code writes no G00. Blank axes are dropped, so only Z = 2 gives "G00
                    ' Z2".
                    If _LIST(i)(2) & _LIST(i)(6) & _LIST(i)(7) & _LIST(i)(8) & _LIST(i)(9) = "" Then
                        _LINES.Add("G00")
                        If Trim(_LIST(i)(3)) <> "" Then _LINES(_LINES.Count - 1) &= " X" & _LIST(i)(3)
                        If Trim(_LIST(i)(4)) <> "" Then _LINES(_LINES.Count - 1) &= " Y" & _LIST(i)(4)
                        If Trim(_LIST(i)(5)) <> "" Then _LINES(_LINES.Count - 1) &= " Z" & _LIST(i)(5)
                    End If
                End If
                If _LIST(i)(1) = "01" Or _LIST(i)(1) = "1" Then
                    _LINES.Add("G01")
                    ' Unlike the rapid branch, nothing is trimmed here, and F from cell 8 is
                    ' always appended.
                    If _LIST(i)(3) <> "" Then _LINES(_LINES.Count - 1) &= " X" & _LIST(i)(3)
                    If _LIST(i)(4) <> "" Then _LINES(_LINES.Count - 1) &= " Y" & _LIST(i)(4)
                    If _LIST(i)(5) <> "" Then _LINES(_LINES.Count - 1) &= " Z" & _LIST(i)(5)
                    _LINES(_LINES.Count - 1) &= " F" & _LIST(i)(8)
                End If
                If _LIST(i)(1) = "81" Then
                    _LINES.Add("G81")
                    _LINES(_LINES.Count - 1) &= " Z" & _LIST(i)(5)
                    _LINES(_LINES.Count - 1) &= " F" & _LIST(i)(8)
                End If
                ' Arcs always write X, Y, I (cell 6), J (cell 7) and F, even when blank; only "02"
                ' and "03" match, not "2" or "3".
                If _LIST(i)(1) = "02" Then
                    _LINES.Add("G02")
                    _LINES(_LINES.Count - 1) &= " X" & _LIST(i)(3)
                    _LINES(_LINES.Count - 1) &= " Y" & _LIST(i)(4)
                    _LINES(_LINES.Count - 1) &= " I" & _LIST(i)(6)
                    _LINES(_LINES.Count - 1) &= " J" & _LIST(i)(7)
                    _LINES(_LINES.Count - 1) &= " F" & _LIST(i)(8)
                End If
                If _LIST(i)(1) = "03" Then
                    _LINES.Add("G03")
                    _LINES(_LINES.Count - 1) &= " X" & _LIST(i)(3)
                    _LINES(_LINES.Count - 1) &= " Y" & _LIST(i)(4)
                    _LINES(_LINES.Count - 1) &= " I" & _LIST(i)(6)
                    _LINES(_LINES.Count - 1) &= " J" & _LIST(i)(7)
                    _LINES(_LINES.Count - 1) &= " F" & _LIST(i)(8)
                End If
                If _LIST(i)(1) = "25" Then
                    _LINES.Add("G25 S" & _LIST(i)(9))
                End If
                If _LIST(i)(1) = "26" Then
                    _LINES.Add("G26")
                End If
                If _LIST(i)(1) = "91" Then
                    _LINES.Add("G91")
                End If
                If _LIST(i)(1) = "90" Then
                    _LINES.Add("G90")
                End If
                ' These M words follow any G word from the same row.
                If _LIST(i)(2) = "05" Then
                    _LINES.Add("M05")
                End If
                If _LIST(i)(2) = "08" Then
                    _LINES.Add("M08")
                End If
                If _LIST(i)(2) = "09" Then
                    _LINES.Add("M09")
                End If
                If _LIST(i)(2) = "30" Then
                    _LINES.Add("M30")
                End If
                If _LIST(i)(2) = "02" Then
                    _LINES.Add("M02")
                End If
            Next
            For Each _LINE In _LINES
                _STRBUILDER.AppendLine(_LINE)
            Next
            ' The stored value is a full file path, cut back to its folder; with no stored value,
            ' the startup folder is used.
            SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SAVE_NC", Application.StartupPath & "\"))
            SaveFileDialog1.Filter = "NC|*.NC|*.*|*.*"
            SaveFileDialog1.FileName = System.IO.Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' The path is stored before the file is written.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SAVE_NC", SaveFileDialog1.FileName)
            TextBox1.Text = SaveFileDialog1.FileName
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            Print(1, _STRBUILDER.ToString)
            ' FileClose with no argument closes every file opened with FileOpen.
            FileClose()
            ' Opens the saved file through Explorer.
            Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
        End With
    End Sub
#Region "Initialize"

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Leaves a 50-pixel margin on the right and bottom.
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        TextBox1.Width = Me.Width - TextBox1.Left - 50
    End Sub
#End Region

End Class
