' Builds ready-made Visual Basic source snippets as data rather than running them. Each function
' returns a Collection whose first item is a one-element array holding the snippet's title,
' followed by one single-element string array per source line, in output order. The snippets load
' a tab-separated text file into DataGridView1, save the grid back in the same format, group
' consecutive grid rows by their second column, and pick a folder. Empty strings stand for blank
' lines in the emitted code.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Math

Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The VB Collection is 1-based, so item 1 is the title and items 2 onward are the code lines
    ''' of the load routine.
    ''' </summary>
    Function DGV1_DOSYA_AÇ_DEFAULT()
        Dim A As New Collection
        A.Add({"DGV1_DOSYA_AÇ_DEFAULT"})
        A.Add({"Sub DGV1_DOSYA_AÇ_DEFAULT()"})
        A.Add({"On Error Resume Next"})
        ' Doubled quotes inside these literals become single quotes in the emitted line, so this
        ' yields OpenFileDialog1.Filter = "*.*|*.*|TXT|*.TXT".
        A.Add({"OpenFileDialog1.Filter = ""*.*|*.*|TXT|*.TXT"""}) 'sadece uzantısı txt olanları göster
        A.Add({"OpenFileDialog1.FileName = Application.StartupPath & ""\DOSYA.TXT"""}) 'Dosya ismini belirle
        A.Add({"OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)"}) 'Dosya Dizinini belirle
        A.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        A.Add({""})
        ' Both A1 and A2 get New ArrayList here; A2 first holds the seven header names and is
        ' later replaced for each file line.
        A.Add({"Dim DGV As DataGridView = DataGridView1, A1, A2 As New ArrayList"}) 'Arraylist tanımlıyoruz
        A.Add({"DGV.DefaultCellStyle.Font = New Font(""ARIAL"", 11, FontStyle.Regular)"})
        A.Add({"A2 = New ArrayList"})
        A.Add({"A2.AddRange({""BLM"", ""SNF"", ""DERS KODU"", ""DERS"", ""ÖGR.ELM."", ""TARİH"", ""SAAT""})"}) 'Arraylist değerlerini gir
        A.Add({"DGV.Columns.Clear()"})
        A.Add({"For Each S As String In A2 : DGV.Columns.Add(S, S) : Next"}) 'DGV1'e kolonlarını ekle
        'Dosya oku
        A.Add({"REM ***DOSYA OKUMA"})
        A.Add({"A1 = New ArrayList"})
        A.Add({"If IO.File.Exists(OpenFileDialog1.FileName) = True Then"}) '*DOSYA VARMI TEST ET
        A.Add({"For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.Default)"}) 'DOSYADAN SATIR OKU
        A.Add({"A2 = New ArrayList"})
        ' Each line is split on tab into one ArrayList per row, so "a<TAB>b<TAB>c" becomes three
        ' cells filling the first three columns.
        A.Add({"A2.AddRange(Split(line, Chr(9)))"}) 'SEPARATOR
        A.Add({"A1.Add(A2)"}) 'DİZİYE EKLE
        A.Add({"Next"})
        A.Add({"End If"})
        A.Add({"DGV.Rows.Clear()"})
        A.Add({"DGV.RowTemplate.MinimumHeight = 38"})
        ' ToArray turns the row list into the object array that Rows.Add expects.
        A.Add({"For Each R As ArrayList In A1 : DGV.Rows.Add(R.ToArray) : Next"}) 'DİZİDEKİ VERİLERİ GÖRÜNTÜ SATIRI OLARAK GIR
        'SON
        A.Add({""})
        A.Add({"DGV.Width = Me.Width - DGV.Left - 30"})
        A.Add({"DGV.Height = Me.Height - DGV.Top - 50"})
        A.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"}) 'auto
        A.Add({""})
        A.Add({"DGV.AllowUserToAddRows = False"})

        ' Indexes 0 to 3 are valid because seven columns were added just above.
        A.Add({"DGV.Columns(0).Width = 40"})
        A.Add({"DGV.Columns(1).Width = 40"})
        A.Add({"DGV.Columns(2).Width = 60"})
        A.Add({"DGV.Columns(3).Width = 200"})
        A.Add({""})
        A.Add({"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        A.Add({"DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True"})

        A.Add({"REM SATIR NUMARALARINI GÜNCELLEME"})
        A.Add({"DGV.TopLeftHeaderCell.Value = ""S"""})
        A.Add({"DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        A.Add({"DGV.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter"})
        A.Add({"DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft"})
        A.Add({"DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft"})
        ' Row headers show 1-based numbers, so grid row 0 is labelled "1".
        A.Add({"For R = 0 To DGV.Rows.Count - 1"})
        A.Add({"DGV.Rows(R).HeaderCell.Value = (R + 1).ToString"})
        A.Add({"Next"})
        A.Add({"DGV.RowHeadersDefaultCellStyle.Font = New Font(""ARIAL"", 10, FontStyle.Regular)"})
        A.Add({"DGV.RowHeadersWidth = 60"})
        ' The guard skips scrolling on an empty grid, where the last index would be -1.
        A.Add({"If DGV.Rows.Count > 0 Then"}) 'SON SATIRI GÖRÜNTÜLE
        A.Add({"DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        A.Add({"End If"})
        A.Add({"DGV.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter"})
        A.Add({"DGV.EnableHeadersVisualStyles = False"})
        A.Add({"DGV.ColumnHeadersDefaultCellStyle.ForeColor = Color.Red"})
        A.Add({"DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.White"})
        A.Add({"DGV.ColumnHeadersDefaultCellStyle.Font = New Font(""ARIAL"", 12, FontStyle.Regular)"})
        A.Add({"End Sub"})
        Return A
    End Function

    ''' <summary>
    ''' The save snippet writes the grid in the same tab-separated layout the load snippet reads, so
    ''' a saved file reloads into the same cells.
    ''' </summary>
    Function DGV1_DOSYA_KAYDET_DEFAULT()
        Dim A As New Collection

        A.Add({"DGV1_DOSYA_KAYDET_DEFAULT"})
        A.Add({"Sub DGV1_DOSYA_KAYDET_DEFAULT"})
        A.Add({"Dim DGV As DataGridView = DataGridView1"}) 'Arraylist tanımlıyoruz
        A.Add({"SaveFileDialog1.FileName = Application.StartupPath & ""\DOSYA"""}) 'Dosya ismini belirle
        A.Add({"SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)"}) 'Dosya Dizini nin aynısı
        A.Add({"SaveFileDialog1.Filter = ""*.*|*.*|TXT|*.TXT"""}) 'sadece uzantısı txt olanları göster
        A.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        A.Add({"'REGISTRY_SETVALUE()"})
        A.Add({""})
        A.Add({"Dim SB As New System.Text.StringBuilder, S1 As String"})
        A.Add({"For Each R As DataGridViewRow In DGV.Rows"})
        A.Add({"For Each C As DataGridViewCell In R.Cells"})
        ' Tabs, CR and LF are stripped from each cell value so a cell cannot add extra columns or
        ' rows to the file.
        A.Add({"S1 = C.Value"})
        A.Add({"S1 = Replace(S1, Chr(9), """")"}) 'VİRGÜL VE ENTERLARI KALDIR
        A.Add({"S1 = Replace(S1, Chr(13), """")"})
        A.Add({"S1 = Replace(S1, Chr(10), """")"})
        ' The first cell is written bare and every later cell gets a leading tab, so cells
        ' "1","A","X" become "1<TAB>A<TAB>X" followed by a line break.
        A.Add({"If C.ColumnIndex = 0 Then SB.Append(S1)"})
        A.Add({"If C.ColumnIndex <> 0 Then SB.Append(vbTab & S1)"}) ' DEĞİLSE VİRGÜL KOY
        A.Add({"Next"})
        A.Add({"SB.AppendLine()"})
        A.Add({"Next"})
        ' False overwrites any existing file, and Encoding.Default matches the encoding used by
        ' the load snippet's ReadAllLines.
        A.Add({"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)"}) 'STREAMWRİTER KULLANALIM : system.Text.Encoding.Default = ANSİ
        A.Add({"writer.Write(SB.ToString)"})
        A.Add({"writer.Close()"})
        A.Add({""})
        A.Add({"MsgBox(SaveFileDialog1.FileName & vbCrLf & vbCrLf & ""ADLI DOSYA KAYDEDİLDİ...."", MsgBoxStyle.Information, ""BİLGİ"")"})
        A.Add({"End Sub"})
        Return A
    End Function


    ''' <summary>
    ''' The grouping snippet seeds the first group with row 0, then compares each later row's column
    ''' 1 value with that of the newest group's first entry.
    ''' </summary>
    Function DATAGRIDVIEW1_GRUP_COLLECTION()
        Dim A As New Collection

        A.Add({"DATAGRIDVIEW1_GRUP_COLLECTION"})
        A.Add({"Function DATAGRIDVIEW1_GRUP_COLLECTION() As Collection"})
        A.Add({""})
        A.Add({"Dim D1 As New Collection"})
        A.Add({""})
        A.Add({"D1.Add(New Collection)"})
        A.Add({"D1(D1.Count).add({DataGridView1(0, 0).Value, DataGridView1(1, 0).Value})"})
        A.Add({""})
        A.Add({"For R = 1 To DataGridView1.Rows.Count - 1"})
        A.Add({""})
        ' D1(D1.Count)(1)(1) means the last group, its first pair, and element 1 of that 0-based
        ' pair, which is the column 1 value.
        A.Add({"If D1(D1.Count)(1)(1) = DataGridView1(1, R).Value Then"})
        A.Add({"D1(D1.Count).add({DataGridView1(0, R).Value, DataGridView1(1, R).Value})"})
        A.Add({"End If"})
        A.Add({""})
        ' The mismatch case opens a new group, so only consecutive runs merge: column 1 values
        ' X,X,Y,X give three groups of sizes 2, 1 and 1.
        A.Add({"If D1(D1.Count)(1)(1) <> DataGridView1(1, R).Value Then"})
        A.Add({"D1.Add(New Collection)"})
        A.Add({"D1(D1.Count).add({DataGridView1(0, R).Value, DataGridView1(1, R).Value})"})
        A.Add({"End If"})
        A.Add({""})
        A.Add({"Next R"})
        A.Add({""})
        A.Add({"Return D1"})
        A.Add({""})
        A.Add({"End Function"})
        Return A
    End Function

    ''' <summary>
    ''' With ValidateNames and CheckFileExists off, the user can accept the placeholder file name
    ''' inside any folder. GetDirectoryName then removes that name, so "P\Q\DİZİN SEÇİNİZ..." yields
    ''' "P\Q".
    ''' </summary>
    Function DIZIN_SEÇIMI()
        Dim A As New Collection
        A.Add({"DİZİN_SEÇİMİ"})
        A.Add({"OpenFileDialog1.InitialDirectory = Application.StartupPath"})
        A.Add({"OpenFileDialog1.ValidateNames = False"})
        A.Add({"OpenFileDialog1.CheckFileExists = False"})
        A.Add({"OpenFileDialog1.CheckPathExists = True"})
        A.Add({"OpenFileDialog1.FileName = ""DİZİN SEÇİNİZ..."""})
        A.Add({"OpenFileDialog1.Title = ""DİZİN SEÇİNİZ..."""})
        A.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        A.Add({"Dim DIZIN = Path.GetDirectoryName(OpenFileDialog1.FileName)"})
        Return A
    End Function
End Class
