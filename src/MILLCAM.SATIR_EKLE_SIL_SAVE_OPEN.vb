' Adds, removes, saves and loads the rows of DataGridView1, where column 0 holds a 1-based row
' number. SAVE_MILLCAM turns the grid and three dimension boxes into a space-separated PRG file
' with a 15-line header. OPEN_MILLCAM reads that layout back, using a per-line bit mask to place
' values in their columns. OPEN_NC imports letter-addressed word lines, and OPEN_TAB imports
' tab-separated tables. Each file command stores its last path in the current user's registry and
' shows that path in TextBox1.
Imports System.IO
Imports System.Text

Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These three boxes are written space-separated as the PRG file's first line, and OPEN_MILLCAM
    ''' fills them back from that line's first three tokens.
    ''' </summary>
    Friend WithEvents TB03_KALINLIK As TextBox
    Friend WithEvents TB02_DUSEY_BOY As TextBox
    Friend WithEvents TB01_YATAY_BOY As TextBox

    ''' <summary>
    ''' On an empty grid this appends the first row; otherwise it inserts one row below the current
    ''' row.
    ''' </summary>
    Public Sub SATIR_EKLE()
        With DataGridView1
            If .Rows.Count = 0 Then
                .Rows.Add()
            Else
                .Rows.Insert(.CurrentRow.Index + 1, 1)
                ' The insert goes below the current row, so the current row's index does not
                ' change and Index + 1 still names the new row.
                .CurrentCell = .Rows(.CurrentRow.Index + 1).Cells(0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rows are cleared only if the user answers Yes to the warning.
    ''' </summary>
    Public Sub SATIRLARI_SIL()
        With DataGridView1
            Dim SONUC As MsgBoxResult = MsgBox("TÜM SATIRLAR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI")
            If SONUC <> MsgBoxResult.Yes Then Exit Sub
            .Rows.Clear()
        End With
    End Sub

    ''' <summary>
    ''' Returns early when no cell is current, as on an empty grid.
    ''' </summary>
    Public Sub SATIR_SIL()
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub

    ''' <summary>
    ''' Deletes every row that has at least one selected cell.
    ''' </summary>
    Public Sub SEÇİLEN_SATIRLARI_SİL()
        With DataGridView1
            Dim satirAnahtarlari As Collection = New Collection
            Dim satirListesi As ArrayList = New ArrayList
            For Each cell In .SelectedCells
                ' The row index is used as the Collection key, so a row with several selected
                ' cells is listed once.
                If Not satirAnahtarlari.Contains(cell.RowIndex) Then
                    satirAnahtarlari.Add(cell.RowIndex, cell.RowIndex)
                    satirListesi.Add(cell.RowIndex)
                End If
            Next
            ' Rows are removed from the highest index down so earlier removals cannot shift later
            ' targets. Deleting row 2 before row 5 would move row 5 up to index 4.
            satirListesi.Sort()
            satirListesi.Reverse()
            For Each row In satirListesi
                .Rows.RemoveAt(row)
            Next

        End With
    End Sub

    ''' <summary>
    ''' Each row's line holds its non-blank values from columns 1 to 9, followed by a mask of which
    ''' columns the next row fills.
    ''' </summary>
    Public Sub SAVE_MILLCAM()
        With DataGridView1

            ' An empty grid writes nothing and shows no dialog.
            If .Rows.Count = 0 Then Exit Sub

            Dim TABLO As ArrayList = New ArrayList
            Dim STR_Dİzİ As ArrayList = New ArrayList
            Dim TAM_Dİzİ As ArrayList = New ArrayList
            Dim _Dİzİ As ArrayList = New ArrayList
            Dim Çevir_Dİzİ As ArrayList = New ArrayList
            Dim SATIR As ArrayList = New ArrayList
            Dim ADET As Integer


            'NOKTA>VİRGÜL
            Dim SB As New System.Text.StringBuilder


            ' Commas are changed to dots in the grid cells themselves so Val below reads 12,5 as
            ' 12.5, because Val only accepts a dot. The change stays in the grid even if the save
            ' is cancelled.
            For Each Row As DataGridViewRow In .Rows
                For Each Cell As DataGridViewCell In Row.Cells
                    Cell.Value = Replace(Cell.Value, ",", ".")
                Next
            Next

            For Each Row As DataGridViewRow In .Rows
                SATIR = New ArrayList
                For Each Cell As DataGridViewCell In Row.Cells
                    SATIR.Add(Cell.Value)
                Next
                TABLO.Add(SATIR)
            Next
            '------------------ARALIK FORMAT---------------------------------'
            STR_Dİzİ.Add(TB01_YATAY_BOY.Text & " " & TB02_DUSEY_BOY.Text & " " & TB03_KALINLIK.Text)
            ' The remaining header lines are fixed. With the dimension line they make 15 lines,
            ' indexes 0 to 14, and OPEN_MILLCAM starts reading data at index 15.
            STR_Dİzİ.Add("Y " & Chr(1) & " ÿ " & Chr(1))
            STR_Dİzİ.Add("1 1 300 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            STR_Dİzİ.Add("0 0 0 0")
            ' This Double is written as 1 when converted to String. On reload it serves as the
            ' mask for the first data line, so only column 1 of that line is filled.
            STR_Dİzİ.Add(1.0)
            '------------------PARAMETR FORMAT---------------------------------'

            For DİZİ As Integer = 0 To TABLO.Count - 2

                ' The mask is built from the following row: column a sets bit a-1 when it is not
                ' blank. For example, columns 1, 3 and 4 give 1 + 4 + 8 = 13.
                _Dİzİ = TABLO(DİZİ + 1)
                ADET = 0
                For a As Integer = 1 To _Dİzİ.Count - 1
                    If Trim(_Dİzİ(a)) <> "" Then ADET = ADET + 2 ^ (a - 1)
                Next

                ' Blank columns are skipped, so a line's token positions do not identify columns;
                ' the mask on the previous line does.
                TAM_Dİzİ = TABLO(DİZİ)
                Çevir_Dİzİ = New ArrayList
                For i As Integer = 1 To TAM_Dİzİ.Count - 1
                    If Trim(TAM_Dİzİ(i)) <> "" Then
                        If i = 1 Or i = 2 Then Çevir_Dİzİ.Add(TAM_Dİzİ(i))
                        ' Columns 3 to 8 are stored as whole hundredths, so 12.5 becomes 1250.
                        ' Column 9 is rounded to an integer, and columns 1 and 2 are written
                        ' unchanged.
                        If i >= 3 And i <= 8 Then Çevir_Dİzİ.Add(CLng(Val(TAM_Dİzİ(i)) * 100))
                        If i = 9 Then Çevir_Dİzİ.Add(Format(Val(TAM_Dİzİ(i)), "0"))
                    End If
                Next
                Çevir_Dİzİ.Add(ADET)
                ' The mask is the last token of each line, which is why OPEN_MILLCAM leaves each
                ' line's final token out of the cells.
                STR_Dİzİ.Add(Join(Çevir_Dİzİ.ToArray, " "))
            Next

            '----GUİDE------'

            TAM_Dİzİ = TABLO(TABLO.Count - 1)
            Çevir_Dİzİ = New ArrayList
            ' The last row has no successor, so it gets the same conversions and a closing 0 in
            ' place of a mask.
            For i As Integer = 1 To TAM_Dİzİ.Count - 1
                If TAM_Dİzİ(i) <> "" Then
                    If i = 1 Or i = 2 Then Çevir_Dİzİ.Add(TAM_Dİzİ(i))
                    If i >= 3 And i <= 8 Then Çevir_Dİzİ.Add(CLng(Val(TAM_Dİzİ(i)) * 100))
                    If i = 9 Then Çevir_Dİzİ.Add(Format(Val(TAM_Dİzİ(i)), "0"))
                End If
            Next
            Çevir_Dİzİ.Add("0")
            STR_Dİzİ.Add(Join(Çevir_Dİzİ.ToArray, " "))

            '-----------------------
            For Each X As String In STR_Dİzİ
                SB.AppendLine(X)
            Next

            ' The path is stored per form name. On first use, the default ends in a backslash, so
            ' GetDirectoryName returns the startup folder.
            SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SAVE_MILLCAM", Application.StartupPath & "\"))
            SaveFileDialog1.Filter = "PRG|*.PRG|*.*|*.*"
            SaveFileDialog1.FileName = "G"
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SAVE_MILLCAM", SaveFileDialog1.FileName)
            TextBox1.Text = SaveFileDialog1.FileName
            ' FileClose with no argument closes every file opened with FileOpen.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            Print(1, SB.ToString)
            FileClose()

            ' Opens the folder that holds the saved file.
            Process.Start(Path.GetDirectoryName(SaveFileDialog1.FileName))
        End With
    End Sub

    ''' <summary>
    ''' With On Error Resume Next, any failing statement is skipped and loading continues with the
    ''' next one.
    ''' </summary>
    Public Sub OPEN_MILLCAM()
        On Error Resume Next

        With DataGridView1
            .RowTemplate.Height = 32

            Dim dosya As String
            ' This command uses its own registry key. The default "0" has no folder part, so no
            ' initial directory is set.
            dosya = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DOSYA_MILLCAM", "0")
            OpenFileDialog1.Filter = "PRG|*.PRG|*.*|*.*"
            OpenFileDialog1.FileName = "*.PRG"
            OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(dosya)
            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DOSYA_MILLCAM", OpenFileDialog1.FileName)
            TextBox1.Text = OpenFileDialog1.FileName
            .Rows.Clear()

            Dim veriAL As ArrayList = New ArrayList
            Dim _bloklar As ArrayList = New ArrayList
            Dim TAM_Dİzİ As ArrayList = New ArrayList
            Dim Çevir_Dİzİ As ArrayList = New ArrayList
            Dim TABLO As ArrayList = New ArrayList
            Dim ALT_DİZİ As ArrayList = New ArrayList
            For Each X As String In File.ReadAllLines(OpenFileDialog1.FileName)
                ' Semicolons are dropped, and two double-space passes collapse runs of up to four
                ' spaces. Blank lines are skipped, so indexes count only non-empty lines.
                X = X.Replace(";", "")
                X = X.Replace("  ", " ")
                X = X.Replace("  ", " ")
                If Trim(X) <> "" Then
                    veriAL = New ArrayList
                    veriAL.AddRange(Split(X, " "))
                    If veriAL.Count > 0 Then
                        ALT_DİZİ.Add(veriAL)
                    End If
                End If
            Next
            '------------------ARALIK FORMAT---------------------------------'

            TB01_YATAY_BOY.Text = ALT_DİZİ(0)(0)
            TB02_DUSEY_BOY.Text = ALT_DİZİ(0)(1)
            TB03_KALINLIK.Text = ALT_DİZİ(0)(2)

            '------------------PARAMETR FORMAT---------------------------------'
            For X As Integer = 15 To ALT_DİZİ.Count - 1
                Dim _Dİzİ As ArrayList = ALT_DİZİ(X - 1)
                Dim DİZİ As ArrayList = ALT_DİZİ(X)
                Dim _ADET As Integer
                If IsNumeric(_Dİzİ(_Dİzİ.Count - 1)) Then
                    _ADET = CInt(_Dİzİ(_Dİzİ.Count - 1))
                Else
                    _ADET = 0
                End If
                Dim ADET As ArrayList = New ArrayList
                ' Bits are tested from 8 down to 0 and then reversed into ascending order. Mask 13
                ' gives 4, 3, 1, which becomes 1, 3, 4.
                For i As Integer = 8 To 0 Step -1
                    If _ADET >= 2 ^ i Then
                        ADET.Add(i + 1)
                        _ADET -= 2 ^ i
                    End If
                Next
                ADET.Reverse()
                Çevir_Dİzİ = New ArrayList
                Çevir_Dİzİ.AddRange({"", "", "", "", "", "", "", "", "", ""})
                For Y As Integer = 0 To DİZİ.Count - 2
                    Çevir_Dİzİ(ADET(Y)) = DİZİ(Y)
                Next
                For i As Integer = 0 To Çevir_Dİzİ.Count - 1
                    If Çevir_Dİzİ(i) = "-32768" Then Çevir_Dİzİ(i) = "0"
                Next
                ' Hundredths go back to decimals, so 1250 becomes 12.5, and any comma the culture
                ' produces becomes a dot.
                For i As Integer = 3 To 8
                    If Çevir_Dİzİ(i) <> "0" Then Çevir_Dİzİ(i) = Replace(Format(Val(Çevir_Dİzİ(i)) / 100, "##.##"), ",", ".")
                Next
                ' Columns 1 and 2 are zero-padded to two digits, so 1 becomes 01.
                If Çevir_Dİzİ(1) <> "" Then Çevir_Dİzİ(1) = Format(Val(Çevir_Dİzİ(1)), "00")
                If Çevir_Dİzİ(2) <> "" Then Çevir_Dİzİ(2) = Format(Val(Çevir_Dİzİ(2)), "00")
                TABLO.Add(Çevir_Dİzİ)
            Next

            For Each SATIR As ArrayList In TABLO
                .Rows.Add(SATIR.ToArray)
            Next

            For Each Row As DataGridViewRow In .Rows
                Row.Cells(0).Value = Row.Index + 1
            Next

            ' Scrolls so the last row is visible.
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1

        End With
    End Sub

    ''' <summary>
    ''' Each non-blank line becomes a row. Each word's value, without its letter, goes into that
    ''' letter's column.
    ''' </summary>
    Public Sub OPEN_NC()
        With DataGridView1
            .RowTemplate.Height = 32
            OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "OPEN_NC", Application.StartupPath & "\"))
            OpenFileDialog1.Filter = "NC|*.NC|*.*|*.*"
            OpenFileDialog1.FileName = "*.NC"
            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "OPEN_NC", OpenFileDialog1.FileName)
            TextBox1.Text = OpenFileDialog1.FileName
            .Rows.Clear()
            Dim veriAL As ArrayList = New ArrayList
            Dim TABLO As ArrayList = New ArrayList
            For Each X As String In File.ReadAllLines(OpenFileDialog1.FileName)
                X = X.Replace(";", "")
                X = X.Replace("  ", " ")
                X = X.Replace("  ", " ")
                If Trim(X) <> "" Then
                    veriAL = New ArrayList
                    veriAL.AddRange(Split(X, " "))
                    If veriAL.Count > 0 Then
                        TABLO.Add(veriAL)
                    End If
                End If
            Next

            ' Three fixed rows always come first: 90 and 71 in column 1, then 0, 0, 10, 1, 3, 1 in
            ' columns 3 to 8.
            .Rows.Clear()
            .Rows.Add("", "90", "", "", "", "", "", "", "", "")
            .Rows.Add("", "71", "", "", "", "", "", "", "", "")
            .Rows.Add("", "", "", "0", "0", "10", "1", "3", "1", "")

            For Each AR As ArrayList In TABLO
                .Rows.Add("", "", "", "", "", "", "", "", "", "")
                For X As Integer = 0 To AR.Count - 1
                    ' Columns follow the first letter: G 1, M 2, X 3, Y 4, Z 5, I 6, J 7, F 8, S
                    ' 9. Matching is case-sensitive, and Replace strips every copy of the letter.
                    If Mid(AR(X), 1, 1) = "G" Then .Item(1, .Rows.Count - 1).Value = Replace(AR(X), "G", "")
                    If Mid(AR(X), 1, 1) = "M" Then .Item(2, .Rows.Count - 1).Value = Replace(AR(X), "M", "")
                    If Mid(AR(X), 1, 1) = "X" Then .Item(3, .Rows.Count - 1).Value = Replace(AR(X), "X", "")
                    If Mid(AR(X), 1, 1) = "Y" Then .Item(4, .Rows.Count - 1).Value = Replace(AR(X), "Y", "")
                    If Mid(AR(X), 1, 1) = "Z" Then .Item(5, .Rows.Count - 1).Value = Replace(AR(X), "Z", "")
                    If Mid(AR(X), 1, 1) = "I" Then .Item(6, .Rows.Count - 1).Value = Replace(AR(X), "I", "")
                    If Mid(AR(X), 1, 1) = "J" Then .Item(7, .Rows.Count - 1).Value = Replace(AR(X), "J", "")
                    If Mid(AR(X), 1, 1) = "F" Then .Item(8, .Rows.Count - 1).Value = Replace(AR(X), "F", "")
                    If Mid(AR(X), 1, 1) = "S" Then .Item(9, .Rows.Count - 1).Value = Replace(AR(X), "S", "")
                    ' Values 21 and 71 are blanked from column 1.
                    If .Item(1, .Rows.Count - 1).Value = "21" Then .Item(1, .Rows.Count - 1).Value = ""
                    If .Item(1, .Rows.Count - 1).Value = "71" Then .Item(1, .Rows.Count - 1).Value = ""
                Next
                ' A T word adds three rows. The first has 05 in column 2. The second has 06 in
                ' column 2, the T value in column 6, and 3 and 1 in columns 7 and 8. The third has
                ' 03 in column 2 and 1000 in column 9.
                For X As Integer = 0 To AR.Count - 1
                    If Mid(AR(X), 1, 1) = "T" Then
                        .Rows.Add("", "", "05", "", "", "", "", "", "", "")
                        .Rows.Add("", "", "06", "", "", "", Replace(AR(X), "T", ""), "3", "1", "")
                        .Rows.Add("", "", "03", "", "", "", "", "", "", "1000")
                    End If
                Next
            Next
            '-----------------------------------------



            For Each Row As DataGridViewRow In .Rows
                Row.Cells(0).Value = Row.Index + 1
            Next


            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub

    Public Sub OPEN_TAB()
        OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "OPEN_TAB", Application.StartupPath & "\"))
        OpenFileDialog1.Filter = "TAB|*.TAB|*.*|*.*"
        OpenFileDialog1.FileName = "*.TAB"
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "OPEN_TAB", OpenFileDialog1.FileName)
        TextBox1.Text = OpenFileDialog1.FileName
        With DataGridView1
            .RowTemplate.Height = 32
            .Rows.Clear()
            Dim veriAL As ArrayList = New ArrayList
            Dim TABLO As ArrayList = New ArrayList
            For Each X As String In File.ReadAllLines(OpenFileDialog1.FileName)
                X = X.Replace(",", ".")
                If Trim(X) <> "" Then
                    veriAL = New ArrayList
                    veriAL.AddRange(Split(X, vbTab))
                    If veriAL.Count > 0 Then
                        ' The first field is replaced with the 1-based row number; the other
                        ' fields map to columns by position.
                        veriAL(0) = .Rows.Count + 1
                        .Rows.Add(veriAL.ToArray)
                    End If
                End If
            Next
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub


End Class
