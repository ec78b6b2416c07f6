' Lists the .exe files in a folder, sorted by size from smallest to largest, in a checked list,
' and runs the checked ones one after another. DIR_DOSYALAR collects name and size pairs, and
' SIRALA_COLLECTION_ARRAY sorts them in place. The load handler or Button7 then fills ListView1
' with every row checked. Button3 starts Timer1, and each tick launches one checked row until no
' checked row is left. DIZIN is the folder shared by listing, launching and the Explorer button.
Imports System.IO

Public Class KURULUM_VBNET

    ''' <summary>
    ''' Folder currently listed. It is set on load and by Button7, and read when rows are launched
    ''' or Explorer is opened.
    ''' </summary>
    Dim DIZIN As Object

    Public Function DIR_DOSYALAR(DIZIN1 As Object) As Collection
        Dim ADI As String
        Dim DEGER As New Collection
        ' Dir with an argument starts a new listing of plain files. Each later Dir() call returns
        ' the next name, or an empty string when the listing is done.
        ADI = Dir(DIZIN1 & "\", FileAttribute.Normal)
        Do While ADI > ""
            If UCase(Strings.Right(ADI, 4)) = ".EXE" Then
                ' Skips the running program's own file, so it never launches itself.
                If UCase(Path.GetFileName(Application.ExecutablePath)) <> UCase(ADI) Then
                    DEGER.Add(New Object() {ADI, FileLen(DIZIN1 & "\" & ADI)})
                End If
            End If
            ADI = Dir()
        Loop
        Return DEGER
    End Function

    Public Sub SIRALA_COLLECTION_ARRAY(deger As Collection, Optional S1 As Integer = 1)
        If deger.Count <= 0 Then
            Exit Sub
        End If
        Dim SAB As New Collection
        Dim Jeger As Integer
        Dim KEY, i As Integer
        ' Selection sort: each pass moves the smallest remaining item by element S1 into SAB.
        ' Because the test is a strict <, equal values keep their order. Sizes 300, 100, 200 come
        ' out as 100, 200, 300.
        Do Until deger.Count <= 0
            KEY = deger.Count
            For i = 1 To KEY Step 1
                If i = 1 Then Jeger = 1
                ' deger(i) is a 0-based array, so the default S1 = 1 compares file sizes.
                If deger(i)(S1) < deger(Jeger)(S1) Then Jeger = i
            Next
            SAB.Add(deger.Item(Jeger))
            deger.Remove(Jeger)
        Loop
        deger.Clear()
        For Each ITEM1 In SAB
            deger.Add(ITEM1)
        Next
    End Sub


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListView1.View = View.Details
        Dim GELEN As Collection
        Dim S1 As Integer
        DIZIN = Application.StartupPath
        GELEN = DIR_DOSYALAR(DIZIN)
        SIRALA_COLLECTION_ARRAY(GELEN)
        ListView1.Items.Clear()
        Dim SAY As Integer = GELEN.Count
        For S1 = 1 To SAY Step 1
            ' Column 0 holds the bare file name, which Timer1_Tick joins to DIZIN. Column 1 shows
            ' the size with digit grouping.
            ListView1.Items.Add(New ListViewItem(New String() {GELEN(S1)(0), FormatNumber(GELEN(S1)(1), 0)}))
        Next
        Dim I3 As Integer
        For I3 = 0 To ListView1.Items.Count - 1
            ListView1.Items(I3).Checked = True
        Next
        ListView1.Width = Me.Width - ListView1.Left - 100
        ListView1.Height = Me.Height - ListView1.Top - 100
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Shell("EXPLORER " & DIZIN, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The first tick comes after Button3's 1 ms interval, and later launches are spaced 3
        ' seconds apart. Shell does not wait for the previous program to finish.
        Timer1.Interval = 3000
        Dim I1 As Integer
        For I1 = 0 To ListView1.Items.Count - 1
            If ListView1.Items(I1).Checked = True Then
                Shell("cmd /c " & Chr(34) & DIZIN & "\" & ListView1.Items(I1).SubItems(0).Text & Chr(34), AppWinStyle.Hide)
                ListView1.Items(I1).Checked = False
                ListView1.Items(I1).ForeColor = Color.Blue
                ' Only one program starts per tick. Reaching the end of the loop means no row is
                ' checked, so the timer stops.
                Exit Sub
            End If
        Next
        Timer1.Enabled = False
    End Sub


    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'KUR
        Timer1.Enabled = True
        Timer1.Interval = 1
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps a 100-pixel margin at the right and bottom, the same as on load.
        ListView1.Width = Me.Width - ListView1.Left - 100
        ListView1.Height = Me.Height - ListView1.Top - 100
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim I3 As Integer
        For I3 = 0 To ListView1.Items.Count - 1
            ListView1.Items(I3).Checked = True
            ' Clears the blue colour that marks rows already launched.
            ListView1.Items(I3).ForeColor = Me.ForeColor
        Next
        Timer1.Enabled = False
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim I3 As Integer
        For I3 = 0 To ListView1.Items.Count - 1
            ListView1.Items(I3).Checked = False
            ListView1.Items(I3).ForeColor = Me.ForeColor
        Next
        Timer1.Enabled = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Timer1.Enabled = False
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        ' Turning off the name and existence checks lets the dialog accept the placeholder file
        ' name, so it works as a folder picker. Only the directory part of the result is used.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = "DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            DIZIN = Path.GetDirectoryName(OpenFileDialog1.FileName)
            Dim GELEN As Collection
            Dim S1 As Integer
            ListView1.Items.Clear()
            GELEN = DIR_DOSYALAR(DIZIN)
            SIRALA_COLLECTION_ARRAY(GELEN)
            Dim SAY As Integer = GELEN.Count
            For S1 = 1 To SAY Step 1
                ListView1.Items.Add(New ListViewItem(New String() {GELEN(S1)(0), FormatNumber(GELEN(S1)(1), 0)}))
            Next
            Dim I3 As Integer
            For I3 = 0 To ListView1.Items.Count - 1
                ListView1.Items(I3).Checked = True
            Next
        End If
    End Sub
End Class
