' Turns the field list in the DG1_ALANLAR grid into Visual Basic source text. That text is either
' a sub that refills the grid for a named table, or a sub that creates an Access database file and
' one table through ADOX and OleDb, for .mdb under Jet 4.0, .mdb under ACE 12.0 or .accdb. Every
' generator copies its text to the clipboard and shows it in KODGÖSTER_KOPYALANIR. Smaller helpers
' remove the selected grid rows and copy the current row's first cell into TB4_PRIMARY_KEY. A
' right-click popup lists commands and passes the chosen entry to KOMUTÇALIŞTIR_LB_DG1; the popup
' form sits in the field F1_LB_DG1, which the show routine and its three handlers share.
Imports System.Text


Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form


#Region "SUBS"

    ''' <summary>
    ''' Removes every grid row that holds at least one selected cell, whatever column the cell is
    ''' in. Each row index is gathered once, then the rows are removed from the highest index to the
    ''' lowest.
    ''' </summary>
    Sub SATIRLARIN_SEÇİLENLERİNİ_SİL()
        ' The Collection is used as a set keyed by row index, so several selected cells in one row
        ' lead to a single removal. The ArrayList holds the same indices so they can be sorted.
        Dim COLLECTION As New Collection()
        Dim ALIST As New ArrayList
        For Each ÖGE As Object In DG1_ALANLAR.SelectedCells
            If COLLECTION.Contains(ÖGE.RowIndex) = False Then
                COLLECTION.Add(ÖGE.RowIndex, ÖGE.RowIndex)
                ALIST.Add((ÖGE.RowIndex))
            End If
        Next
        ' Sorting and then reversing gives descending order. Example: with cells selected in rows
        ' 1 and 3, row 3 goes first and then row 1. Ascending order would remove row 1 first,
        ' shift the old row 3 to index 2, and then remove the wrong row.
        ALIST.Sort()
        ALIST.Reverse()
        For Each LINE As Object In ALIST
            DG1_ALANLAR.Rows.RemoveAt(LINE)
        Next
    End Sub

    ''' <summary>
    ''' Builds source text for a sub that sets the table-name and primary-key boxes and refills
    ''' DG1_ALANLAR with this grid's current column-0 values, so running that sub later restores the
    ''' same field list.
    ''' </summary>
    Sub SUB_YENİ_TABLO_TANIMLAMA()
        Dim TABLOADI_ As String = InputBox("YENİ TABLO ADINI YAZINIZ", "TABLO ADI GİRİŞİ", TB3_TABLOADI.Text)
        ' An empty answer, which includes a cancelled prompt, becomes "TABLO". The name then
        ' passes through DOSYA_ADI_DUZELT_TÜRKÇE before it goes into the sub name, the texts and
        ' the save-file name.
        If TABLOADI_ = "" Then TABLOADI_ = "TABLO"
        TABLOADI_ = DOSYA_ADI_DUZELT_TÜRKÇE(TABLOADI_)

        Dim ATABLOADLARI As New ArrayList
        ' Only column 0 of each row is collected. The order of rows is kept, so the generated
        ' Rows.Add calls rebuild the grid in the same order.
        For Each drRow As DataGridViewRow In DG1_ALANLAR.Rows
            ATABLOADLARI.Add((drRow.Cells(0).Value))
        Next
        Dim sbKOD As StringBuilder = New StringBuilder
        sbKOD.AppendLine("Private Sub TABLO00_" & TABLOADI_ & "()")
        sbKOD.AppendLine("Dim DGV As DataGridView = DG1_ALANLAR")
        sbKOD.AppendLine("TB2_TABLO_ADI.Text = """ & TABLOADI_ & """")
        ' The primary key written here is the first row's column-0 value with spaces turned into
        ' underscores, not the current text of TB4_PRIMARY_KEY. With an empty grid, Item(0, 0)
        ' throws before anything reaches the clipboard.
        sbKOD.AppendLine("TB4_PRIMARY_KEY.Text = """ & Replace(DG1_ALANLAR.Item(0, 0).Value, " ", "_") & """")
        sbKOD.AppendLine("DGV.RowTemplate.MinimumHeight = 32")
        sbKOD.AppendLine("DGV.Columns(0).HeaderText = """ & TABLOADI_ & """")
        sbKOD.AppendLine("DGV.Rows.Clear()")
        For Each TABLO_SATIRI In ATABLOADLARI
            ' Each value is placed between double quotes exactly as it is, so the generated line
            ' compiles only if the value itself holds no double quote.
            sbKOD.AppendLine("DGV.Rows.Add(""" & TABLO_SATIRI & """)")
        Next
        sbKOD.AppendLine("DGV.AutoResizeColumns()")
        sbKOD.AppendLine("End Sub")
        ' The same text goes to the clipboard and to the viewer. RENKLE is called after the text
        ' is in place, and FORM_CALL records this form's name. The three generators below end with
        ' the same steps but name the save file after Me.Name.
        Clipboard.SetText(sbKOD.ToString)
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = sbKOD.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = TABLOADI_ & ".DOC"
        KODGÖSTER_KOPYALANIR.RENKLE()
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub

    ''' <summary>
    ''' Builds a sub for a .mdb file through the Jet 4.0 provider. The generated sub asks for a file
    ''' name and creates an empty database with an ADOX catalog only when that file does not exist
    ''' yet. It then runs a single CREATE TABLE command through OleDb.
    ''' </summary>
    Sub SUB_SAVE_MDB_2002_X86()
        Dim sbKOD As StringBuilder = New StringBuilder
        sbKOD.AppendLine("Private Sub SAVE_" & TB2_DATABASE.Text & "_mdb_2002_X86()")
        sbKOD.AppendLine("REM PROJECT>>>ADD REFERENCE>>>Microsoft ADO Ext. 6.0 for DDL and Security 6.0")
        sbKOD.AppendLine("REM PROJECT>>>PROPERTIES>>>COMPILE>>>X86 VEYA 32 BIT TERCİHLİ OLMALIDIR")
        ' Under On Error Resume Next no failing step stops the generated sub. Err.Number is read
        ' only once, after CNN.Close, so any error raised before that point shows the message and
        ' exits before Process.Start.
        sbKOD.AppendLine("On Error Resume Next")
        sbKOD.AppendLine("SaveFileDialog1.Filter = ""mdb files (*.mdb)|*.mdb|All files (*.*)|*.*""")
        sbKOD.AppendLine("SaveFileDialog1.FileName = """ & TB2_DATABASE.Text & ".mdb""")
        sbKOD.AppendLine("If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub")
        ' An existing file is kept, and CREATE TABLE then runs against it. If that table is
        ' already there the command fails, and the message tells the user to delete the file
        ' first.
        sbKOD.AppendLine("If IO.File.Exists(SaveFileDialog1.FileName) <> True Then")
        sbKOD.AppendLine("Dim cat As New ADOX.Catalog()")
        sbKOD.AppendLine("cat.Create(""Provider=Microsoft.JET.OLEDB.4.0;Data Source="" & SaveFileDialog1.FileName)")
        sbKOD.AppendLine("cat = Nothing")
        sbKOD.AppendLine("End If")
        sbKOD.AppendLine("")
        Dim ATABLOADLARI As New ArrayList
        Dim ASQLLINES As New ArrayList
        For Each drRow As DataGridViewRow In DG1_ALANLAR.Rows
            ATABLOADLARI.Add((drRow.Cells(0).Value))
        Next
        ' The table name comes from TB3_TABLOADI, while the sub name and the default file name
        ' come from TB2_DATABASE.
        ASQLLINES.Add("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        ' The first row becomes the primary key. Example: rows ID, AD, SOYAD and table KISI give
        ' "CREATE TABLE [KISI](", "[ID]  TEXT(64) PRIMARY KEY", ",[AD]  TEXT(64)", ",[SOYAD]
        ' TEXT(64)" and ")". With no rows, ATABLOADLARI(0) throws an out-of-range exception.
        ASQLLINES.Add("[" & ATABLOADLARI(0) & "]" & "  TEXT(64) PRIMARY KEY")
        For Each TABLO_SATIRI_ As String In ATABLOADLARI
            ' IndexOf returns the first equal entry, so the loop skips the first row and also any
            ' later row whose text equals it. Any other repeated name is emitted each time it
            ' appears.
            If ATABLOADLARI.IndexOf(TABLO_SATIRI_) <> 0 Then
                ASQLLINES.Add(",[" & TABLO_SATIRI_ & "]" & "  TEXT(64)")
            End If
        Next
        ASQLLINES.Add(")")
        sbKOD.AppendLine("Dim SQL As New System.Text.StringBuilder")
        For Each SQLSATIRI In ASQLLINES
            ' Each SQL line becomes a SQL.AppendLine call in the generated code, so the SQL text
            ' is rebuilt at run time one line per column. The values are quoted as they are, as in
            ' the table sub above.
            sbKOD.AppendLine("SQL.AppendLine(""" & SQLSATIRI & """)")
        Next
        sbKOD.AppendLine()
        sbKOD.AppendLine("Dim CNN As New OleDb.OleDbConnection(""Provider=Microsoft.JET.OLEDB.4.0;Data Source="" & SaveFileDialog1.FileName & "";Persist Security Info=True"")")
        sbKOD.AppendLine("CNN.Open()")
        sbKOD.AppendLine("Dim KOMUT As New OleDb.OleDbCommand("""", CNN)")
        sbKOD.AppendLine("KOMUT.CommandText = SQL.ToString")
        sbKOD.AppendLine("KOMUT.ExecuteNonQuery()")
        sbKOD.AppendLine("CNN.Close()")
        sbKOD.AppendLine("If Err.Number <> 0 Then")
        sbKOD.AppendLine("Dim SB As New System.Text.StringBuilder")
        sbKOD.AppendLine("SB.AppendLine(""HATA KODU: "" & Err.Number)")
        sbKOD.AppendLine("SB.AppendLine(""DÜZELTMEK İÇİN:"")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""Aynı adda dosya varsa veritabanı oluşturma öncesi silinmelidir..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>Application>>>Target Framework>>>4.8 veya uyumlu olan olmalıdır..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>COMPILE>>>AnyCPU>>>Prefer 32-bit"")")
        sbKOD.AppendLine("SB.AppendLine(""İşaretli olmalıdır..."")")
        sbKOD.AppendLine("MsgBox(SB.ToString, MsgBoxStyle.Critical, ""UYARI"")")
        sbKOD.AppendLine("Exit Sub")
        sbKOD.AppendLine("End If")
        ' If no error was recorded, the generated sub opens the saved file with Process.Start and
        ' passes the host form's MaximizeBox value as the argument.
        sbKOD.AppendLine("Process.Start(SaveFileDialog1.FileName, MaximizeBox)")
        sbKOD.AppendLine("End Sub")
        Clipboard.SetText(sbKOD.ToString)
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = sbKOD.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.RENKLE()
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub

    ''' <summary>
    ''' Same as the generator above except that the catalog and the connection use the ACE 12.0
    ''' provider, and the connection adds Jet OLEDB:Engine Type=5. The notes and the error text ask
    ''' for a 64-bit build with Prefer 32-bit cleared.
    ''' </summary>
    Sub SUB_SAVE_MDB_2002_X64()
        Dim sbKOD As StringBuilder = New StringBuilder
        sbKOD.AppendLine("Private Sub SAVE_" & TB2_DATABASE.Text & "_MDB_2002_X64()")
        sbKOD.AppendLine("REM PROJECT>>>ADD REFERENCE>>>Microsoft ADO Ext. 6.0 for DDL and Security 6.0")
        sbKOD.AppendLine("REM VERİTABANI OLUŞTURABİLMEK İÇİN 64 BIT OFFICE YÜKLÜ OLMALIDIR")
        sbKOD.AppendLine("REM PROJECT>>>PROPERTIES>>>COMPILE>>>ANYCPU OLMALIDIR")
        sbKOD.AppendLine("On Error Resume Next")
        sbKOD.AppendLine("SaveFileDialog1.Filter = ""mdb files (*.mdb)|*.mdb|All files (*.*)|*.*""")
        sbKOD.AppendLine("SaveFileDialog1.FileName = """ & TB2_DATABASE.Text & ".mdb""")
        sbKOD.AppendLine("If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub")
        sbKOD.AppendLine("If IO.File.Exists(SaveFileDialog1.FileName) <> True Then")
        sbKOD.AppendLine("Dim cat As New ADOX.Catalog()")
        sbKOD.AppendLine("cat.Create(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source="" & SaveFileDialog1.FileName)")
        sbKOD.AppendLine("cat = Nothing")
        sbKOD.AppendLine("End If")
        sbKOD.AppendLine("")
        Dim ATABLOADLARI As New ArrayList
        Dim ASQLLINES As New ArrayList
        For Each drRow As DataGridViewRow In DG1_ALANLAR.Rows
            ATABLOADLARI.Add((drRow.Cells(0).Value))
        Next
        ASQLLINES.Add("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        ' The primary-key rule, the skip of duplicates of the first name and the exception on an
        ' empty grid are the same as in the .mdb generator above.
        ASQLLINES.Add("[" & ATABLOADLARI(0) & "]" & "  TEXT(64) PRIMARY KEY")
        For Each TABLO_SATIRI_ As String In ATABLOADLARI
            If ATABLOADLARI.IndexOf(TABLO_SATIRI_) <> 0 Then
                ASQLLINES.Add(",[" & TABLO_SATIRI_ & "]" & "  TEXT(64)")
            End If
        Next
        ASQLLINES.Add(")")
        sbKOD.AppendLine("Dim SQL As New System.Text.StringBuilder")
        For Each SQLSATIRI In ASQLLINES
            sbKOD.AppendLine("SQL.AppendLine(""" & SQLSATIRI & """)")
        Next
        sbKOD.AppendLine()
        sbKOD.AppendLine("Dim CNN As New OleDb.OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source="" & SaveFileDialog1.FileName & "";Persist Security Info=True"")")
        sbKOD.AppendLine("CNN.Open()")
        sbKOD.AppendLine("Dim KOMUT As New OleDb.OleDbCommand("""", CNN)")
        sbKOD.AppendLine("KOMUT.CommandText = SQL.ToString")
        sbKOD.AppendLine("KOMUT.ExecuteNonQuery()")
        sbKOD.AppendLine("CNN.Close()")
        sbKOD.AppendLine("If Err.Number <> 0 Then")
        sbKOD.AppendLine("Dim SB As New System.Text.StringBuilder")
        sbKOD.AppendLine("SB.AppendLine(""HATA KODU: "" & Err.Number)")
        sbKOD.AppendLine("SB.AppendLine(""DÜZELTMEK İÇİN:"")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""Aynı adda dosya varsa veritabanı oluşturma öncesi silinmelidir..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""Office programının 64 bit versiyonu yüklenmelidir..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>Application>>>Target Framework>>>4.8 veya uyumlu olan olmalıdır..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>COMPILE>>>AnyCPU>>>AnyCpu veya X64"")")
        sbKOD.AppendLine("SB.AppendLine(""seçili olmalıdır..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>COMPILE>>>AnyCPU>>>Prefer 32-bit"")")
        sbKOD.AppendLine("SB.AppendLine(""İşaretli olmamalıdır..."")")
        sbKOD.AppendLine("MsgBox(SB.ToString, MsgBoxStyle.Critical, ""UYARI"")")
        sbKOD.AppendLine("Exit Sub")
        sbKOD.AppendLine("End If")
        sbKOD.AppendLine("Process.Start(SaveFileDialog1.FileName, MaximizeBox)")
        sbKOD.AppendLine("End Sub")
        Clipboard.SetText(sbKOD.ToString)
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = sbKOD.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.RENKLE()
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub

    ''' <summary>
    ''' Same as the 64-bit .mdb generator but for .accdb. The dialog filter and the default
    ''' extension change, and the connection string has no Engine Type setting.
    ''' </summary>
    Sub SUB_SAVE_ACCDB_2013_X64()
        Dim sbKOD As StringBuilder = New StringBuilder
        sbKOD.AppendLine("Private Sub SAVE_" & TB2_DATABASE.Text & "_ACCDB_2013_X64()")
        sbKOD.AppendLine("REM PROJECT>>>ADD REFERENCE>>>Microsoft ADO Ext. 6.0 for DDL and Security 6.0")
        sbKOD.AppendLine("REM VERİTABANI OLUŞTURABİLMEK İÇİN 64 BIT OFFICE YÜKLÜ OLMALIDIR")
        sbKOD.AppendLine("REM PROJECT>>>PROPERTIES>>>COMPILE>>>ANYCPU OLMALIDIR")
        sbKOD.AppendLine("On Error Resume Next")
        sbKOD.AppendLine("SaveFileDialog1.Filter = ""accdb files (*.accdb)|*.accdb|All files (*.*)|*.*""")
        sbKOD.AppendLine("SaveFileDialog1.FileName = """ & TB2_DATABASE.Text & ".accdb""")
        sbKOD.AppendLine("If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub")
        sbKOD.AppendLine("If IO.File.Exists(SaveFileDialog1.FileName) <> True Then")
        sbKOD.AppendLine("Dim cat As New ADOX.Catalog()")
        sbKOD.AppendLine("cat.Create(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source="" & SaveFileDialog1.FileName)")
        sbKOD.AppendLine("cat = Nothing")
        sbKOD.AppendLine("End If")
        sbKOD.AppendLine("")
        Dim ATABLOADLARI As New ArrayList
        Dim ASQLLINES As New ArrayList
        For Each drRow As DataGridViewRow In DG1_ALANLAR.Rows
            ATABLOADLARI.Add((drRow.Cells(0).Value))
        Next
        ASQLLINES.Add("CREATE TABLE [" & TB3_TABLOADI.Text & "](")

        ASQLLINES.Add("[" & ATABLOADLARI(0) & "]" & "  TEXT(64) PRIMARY KEY")
        For Each TABLO_SATIRI_ As String In ATABLOADLARI
            If ATABLOADLARI.IndexOf(TABLO_SATIRI_) <> 0 Then
                ASQLLINES.Add(",[" & TABLO_SATIRI_ & "]" & "  TEXT(64)")
            End If
        Next
        ASQLLINES.Add(")")
        sbKOD.AppendLine("Dim SQL As New System.Text.StringBuilder")
        For Each SQLSATIRI In ASQLLINES
            sbKOD.AppendLine("SQL.AppendLine(""" & SQLSATIRI & """)")
        Next
        sbKOD.AppendLine()
        sbKOD.AppendLine("Dim CNN As New OleDb.OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source="" & SaveFileDialog1.FileName & "";Persist Security Info=True"")")
        sbKOD.AppendLine("CNN.Open()")
        sbKOD.AppendLine("Dim KOMUT As New OleDb.OleDbCommand("""", CNN)")
        sbKOD.AppendLine("KOMUT.CommandText = SQL.ToString")
        sbKOD.AppendLine("KOMUT.ExecuteNonQuery()")
        sbKOD.AppendLine("CNN.Close()")
        sbKOD.AppendLine("If Err.Number <> 0 Then")
        sbKOD.AppendLine("Dim SB As New System.Text.StringBuilder")
        sbKOD.AppendLine("SB.AppendLine(""HATA KODU: "" & Err.Number)")
        sbKOD.AppendLine("SB.AppendLine(""DÜZELTMEK İÇİN:"")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""Aynı adda dosya varsa veritabanı oluşturma öncesi silinmelidir..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""Office programının 64 bit versiyonu yüklenmelidir..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>Application>>>Target Framework>>>4.8 veya uyumlu olan olmalıdır..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>COMPILE>>>AnyCPU>>>AnyCpu veya X64"")")
        sbKOD.AppendLine("SB.AppendLine(""seçili olmalıdır..."")")
        sbKOD.AppendLine("SB.AppendLine()")
        sbKOD.AppendLine("SB.AppendLine(""PROJECT>>>PROPERTIES>>>COMPILE>>>AnyCPU>>>Prefer 32-bit"")")
        sbKOD.AppendLine("SB.AppendLine(""İşaretli olmamalıdır..."")")
        sbKOD.AppendLine("MsgBox(SB.ToString, MsgBoxStyle.Critical, ""UYARI"")")
        sbKOD.AppendLine("Exit Sub")
        sbKOD.AppendLine("End If")
        sbKOD.AppendLine("Process.Start(SaveFileDialog1.FileName, MaximizeBox)")
        sbKOD.AppendLine("End Sub")
        Clipboard.SetText(sbKOD.ToString)
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = sbKOD.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.RENKLE()
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
    ''' <summary>
    ''' Copies column 0 of the row that holds the current cell into TB4_PRIMARY_KEY, whichever
    ''' column is current. When no cell is current, nothing changes.
    ''' </summary>
    Sub PRIMARY_KEY_OLARAK_AYARLA()
        If DG1_ALANLAR.CurrentCell Is Nothing Then Exit Sub
        Dim PRIMARY_KEY As String = DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentCell.RowIndex).Value
        TB4_PRIMARY_KEY.Text = PRIMARY_KEY
    End Sub


#End Region

#Region "LB_LOCATION FARE SAĞ TIK"

    ''' <summary>
    ''' Shows A1 as a list in a small popup form placed beside the mouse pointer. Every call creates
    ''' a new form and overwrites F1_LB_DG1, so the handlers always act on the popup shown last.
    ''' </summary>
    Sub FARESAĞ_FORM_LİSTBOX_LB_DG1_GÖSTER(ByVal A1 As ArrayList)
        Dim LSTBX1_LB_DG1 As New ListBox
        LSTBX1_LB_DG1.Font = New Font("ARIAL", 14)
        F1_LB_DG1 = New Form
        F1_LB_DG1.AutoScaleMode = Windows.Forms.AutoScaleMode.None
        F1_LB_DG1.ShowIcon = False
        F1_LB_DG1.ControlBox = False
        F1_LB_DG1.Text = "KOMUTLAR"
        F1_LB_DG1.WindowState = FormWindowState.Normal
        LSTBX1_LB_DG1.Parent = F1_LB_DG1
        LSTBX1_LB_DG1.Dock = DockStyle.Fill
        ' The bitmap, sized to this form, only supplies a Graphics object for MeasureString. Both
        ' are disposed as soon as the sizes are known.
        Dim FORM_BITMAP As New Drawing.Bitmap(Me.Width, Me.Height)
        Dim FORM_GRAPHIC As Drawing.Graphics = Drawing.Graphics.FromImage(FORM_BITMAP)
        Dim FORM_WIDTH As Integer = 0
        For A = 0 To A1.Count - 1
            ' Each entry is measured in the list box's 14-point font, and the widest one sets the
            ' width. MeasureString returns a Single, which is rounded when it is stored in the
            ' Integer.
            FORM_WIDTH = Math.Max(FORM_WIDTH, FORM_GRAPHIC.MeasureString(A1.Item(A), LSTBX1_LB_DG1.Font).Width)
        Next
        ' Width is the widest entry plus 40. Height is the number of entries times the height of
        ' "A", plus 50, capped at this form's height. Example: 4 entries with "A" 22 pixels high
        ' give 4 × 22 + 50 = 138.
        F1_LB_DG1.Width = FORM_WIDTH + 40
        F1_LB_DG1.Height = Math.Min(A1.Count * FORM_GRAPHIC.MeasureString("A", LSTBX1_LB_DG1.Font).Height + 50, Me.Height)
        FORM_GRAPHIC.Dispose()
        FORM_BITMAP.Dispose()
        Dim WORKING_AREA As Size = Screen.AllScreens(0).WorkingArea.Size
        ' The left edge starts at the pointer's X, and the popup is centred vertically on the
        ' pointer's Y before the clamping below.
        Dim FORM_LOCATION As Point = New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y - F1_LB_DG1.Height \ 2)
        F1_LB_DG1.StartPosition = FormStartPosition.Manual
        F1_LB_DG1.Location = FORM_LOCATION
        ' Clamping uses the first screen's working area. A popup taller than the working area
        ' less 100 is first stretched to the full working-area height, then the bottom edge is
        ' pulled in, and last a negative top is reset to 10.
        If F1_LB_DG1.Height > WORKING_AREA.Height - 100 Then F1_LB_DG1.Height = WORKING_AREA.Height
        If F1_LB_DG1.Top + F1_LB_DG1.Height > WORKING_AREA.Height Then F1_LB_DG1.Top = WORKING_AREA.Height - F1_LB_DG1.Height
        If F1_LB_DG1.Left + F1_LB_DG1.Width > WORKING_AREA.Width Then F1_LB_DG1.Left = WORKING_AREA.Width - F1_LB_DG1.Width
        If F1_LB_DG1.Top < 0 Then F1_LB_DG1.Top = 10
        ' The handlers are attached to this popup's own list box and form, and each of them
        ' disposes F1_LB_DG1 to close it.
        AddHandler LSTBX1_LB_DG1.MouseUp, AddressOf LSTBX1_LB_DG1_MouseUp
        AddHandler LSTBX1_LB_DG1.KeyDown, AddressOf LSTBX1_LB_DG1_KeyDown
        AddHandler F1_LB_DG1.Deactivate, AddressOf F1_LB_DG1_Deactivate
        ' ClearSelected leaves nothing selected, so a click or Enter before choosing an entry is
        ' ignored by the SelectedIndex checks below.
        LSTBX1_LB_DG1.DataSource = A1.ToArray()
        LSTBX1_LB_DG1.ClearSelected()
        F1_LB_DG1.Show()
        F1_LB_DG1.Select()
    End Sub

    ''' <summary>
    ''' When the popup loses focus, for example on a click elsewhere, it is disposed, so it closes
    ''' without running any command.
    ''' </summary>
    Public Sub F1_LB_DG1_Deactivate(sender As Form, e As EventArgs)
        F1_LB_DG1.Dispose()
    End Sub

    ''' <summary>
    ''' A release with nothing selected is ignored. Otherwise the popup is disposed first, and
    ''' KOMUTÇALIŞTIR_LB_DG1 then receives the list box that holds the chosen entry.
    ''' </summary>
    Public Sub LSTBX1_LB_DG1_MouseUp(sender As ListBox, e As EventArgs)
        If sender.SelectedIndex = -1 Then Exit Sub
        F1_LB_DG1.Dispose()
        KOMUTÇALIŞTIR_LB_DG1(sender)
    End Sub

    Public Sub LSTBX1_LB_DG1_KeyDown(sender As ListBox, e As KeyEventArgs)
        ' 27 is Escape and 13 is Enter. Escape closes the popup also while no entry is selected.
        If e.KeyCode = 27 Then F1_LB_DG1.Dispose() : Exit Sub
        ' Keys other than Escape and Enter do nothing here, so arrow keys keep moving the list box
        ' selection as usual. Enter runs the selected entry the same way a mouse release does.
        If sender.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = 13 Then
            F1_LB_DG1.Dispose()
            KOMUTÇALIŞTIR_LB_DG1(sender)
        End If
    End Sub

#End Region


End Class
