' Turns SubRip subtitle lines into rows of DataGridView1, one row per cue. Each row holds the
' start hour, minute and second as read, the cue length in whole seconds, and up to ten text lines
' in the columns from index 4 on. ALTYAZI_AÇ reads the lines from a file the user picks.
' ALTYAZI_TERMİNATÖR takes them from SRT_Terminatör and clears the grid before anything else. Both
' run the same parsing loop, then number the row headers and size the first four columns.
Partial Public Class ALTYAZI

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "ALTYAZI_AÇ"
    ''' <summary>
    ''' Asks for an .srt file and fills the grid with one row per cue. The grid is cleared only
    ''' once a file is chosen, so cancelling leaves it as it was.
    ''' </summary>
    Private Sub ALTYAZI_AÇ()

        On Error Resume Next
        Me.OpenFileDialog1.DefaultExt = "srt"
        Me.OpenFileDialog1.Filter = "(*.srt)|*.srt"
        Me.OpenFileDialog1.FileName = "ALTYAZI"

        If Me.OpenFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Me.DataGridView1.Rows.Clear()
        Dim Altyazi_ArrayList As New ArrayList(System.IO.File.ReadAllLines(Me.OpenFileDialog1.FileName))
        Dim Bas, Son, Bolum As String()
        Dim DoublebaşZaman, DoubleSonZaman, Sure As Integer
        Dim Satır, i, k As Integer
        Dim Strr As String

        For i = 0 To Altyazi_ArrayList.Count - 1
            Strr = Altyazi_ArrayList(i)
            If InStr(Strr, "-->") > 0 Then
                ' Err is cleared for each cue so that an earlier failure does not cause this cue
                ' to be skipped at the check below.
                Err.Clear()
                Bolum = Split(Strr, " --> ")
                ' Milliseconds after the comma are dropped. For example, "00:01:05,500 -->
                ' 00:01:08,200" gives Bas = 00, 01, 05 and Son = 00, 01, 08.
                Bas = Split(Split(Bolum(0), ",")(0), ":")
                Son = Split(Split(Bolum(1), ",")(0), ":")

                DoublebaşZaman = CDbl(Bas(0)) * 3600 + CDbl(Bas(1)) * 60 + CDbl(Bas(2))
                DoubleSonZaman = CDbl(Son(0)) * 3600 + CDbl(Son(1)) * 60 + CDbl(Son(2))
                ' The duration is in whole seconds: for the example above, 68 - 65 gives 3.
                Sure = DoubleSonZaman - DoublebaşZaman
                ' A cue whose time line could not be read is not added to the grid.
                If Err.Number <> 0 Then Continue For
                Me.DataGridView1.Rows.Add(Bas(0), Bas(1), Bas(2), Sure)

                ' Takes at most ten text lines into columns 4 to 13, stopping at a blank line or
                ' the end of the list. Because i advances here, the outer loop resumes after the
                ' cue's text.
                For k = 1 To 10
                    If i + 1 > Altyazi_ArrayList.Count - 1 Then Exit For
                    i = i + 1 : Strr = Altyazi_ArrayList(i)
                    If Trim(Strr) = "" Then Exit For
                    Me.DataGridView1(k + 3, Me.DataGridView1.RowCount - 1).Value = Strr
                Next
            End If
        Next

        For Satır = 0 To Me.DataGridView1.Rows.Count - 1
            ' Headers show 1-based cue numbers, so the first row reads 1.
            Me.DataGridView1.Rows(Satır).HeaderCell.Value = (Satır + 1).ToString
        Next

        For i = 0 To 3
            Me.DataGridView1.Columns(i).Width = 100
        Next

    End Sub
#End Region

#Region "ALTYAZI_TERMİNATÖR"
    Private Sub ALTYAZI_TERMİNATÖR()
        On Error Resume Next
        ' Unlike ALTYAZI_AÇ, this clears the grid unconditionally, before the lines are fetched.
        Me.DataGridView1.Rows.Clear()
        Dim Altyazi_ArrayList As ArrayList

        Dim Bas, Son, Bolum As String()
        Dim DoublebaşZaman, DoubleSonZaman, Sure As Integer
        Dim Satır, i, k As Integer
        Dim Strr As String


        Altyazi_ArrayList = SRT_Terminatör()


        For i = 0 To Altyazi_ArrayList.Count - 1
            Strr = Altyazi_ArrayList(i)
            ' This parsing matches ALTYAZI_AÇ line for line, so a change to the cue layout must be
            ' made in both loops.
            If InStr(Strr, "-->") > 0 Then
                Err.Clear()
                Bolum = Split(Strr, " --> ")
                Bas = Split(Split(Bolum(0), ",")(0), ":")
                Son = Split(Split(Bolum(1), ",")(0), ":")

                DoublebaşZaman = CDbl(Bas(0)) * 3600 + CDbl(Bas(1)) * 60 + CDbl(Bas(2))
                DoubleSonZaman = CDbl(Son(0)) * 3600 + CDbl(Son(1)) * 60 + CDbl(Son(2))
                Sure = DoubleSonZaman - DoublebaşZaman
                If Err.Number <> 0 Then Continue For
                Me.DataGridView1.Rows.Add(Bas(0), Bas(1), Bas(2), Sure)

                For k = 1 To 10
                    If i + 1 > Altyazi_ArrayList.Count - 1 Then Exit For
                    i = i + 1 : Strr = Altyazi_ArrayList(i)
                    If Trim(Strr) = "" Then Exit For
                    Me.DataGridView1(k + 3, Me.DataGridView1.RowCount - 1).Value = Strr
                Next
            End If
        Next

        For Satır = 0 To Me.DataGridView1.Rows.Count - 1
            Me.DataGridView1.Rows(Satır).HeaderCell.Value = (Satır + 1).ToString
        Next

        For i = 0 To 3
            Me.DataGridView1.Columns(i).Width = 100
        Next

    End Sub
#End Region
End Class
