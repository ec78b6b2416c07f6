' Generates random staff-style records (full name, city, phone, age, salary, entry date) and saves
' them in one of three forms: a tab-separated file, a new Access database table, or an SQL script
' in one of three date formats. It can then load a tab-separated file into a DataTable and show it
' in the grid through a DataView whose RowFilter is whatever expression the combo box holds. Every
' generator draws from the lists returned by C1_ADLAR, C1_SOYAD and C1_İLLER, and removes each
' drawn full-name entry from its pool so it can't be drawn twice. DATATABLE1 fixes the column
' order and types that both the loader and the prepared filter list rely on. Label1 carries the
' current file path from the tab export to the loader. Button6 fills a second form's rich text box
' with a colour-coded RTF listing of VB source text.
Imports ADOX 'REM MUTLAKA İŞARETLE (PROJECT-Add Referance-[x]Microsoft ADO ext.6.0 for DLL and security
Imports System.Data.OleDb
Imports System.Text.Encoding
Imports System.IO
''' <summary>
''' Each export resets the shared SaveFileDialog1's FileName and Filter before showing it.
''' InitialDirectory is set by every export except the Access one, which keeps whatever an earlier
''' export left there.
''' </summary>
Public Class SQL_TAB_DOSYALAR

  ''' <summary>
  ''' Runs once when the form loads. It stretches the grid and the combo box to the form's current
  ''' size with a 50-pixel margin, fills the filter list, then sets captions and a larger bold font.
  ''' </summary>
  Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
  'REM PROGRAM AÇILIĞINDA OTOMATİK ÇALIŞAN SATIRLAR
    DataGridView1.Width = Me.Width - DataGridView1.Left - 50
    DataGridView1.Height = Me.Height - DataGridView1.Top - 50
    ComboBox1.Width = Me.Width - ComboBox1.Left - 50
  ' Filled before any file is loaded. Its first, empty entry ends up selected, so pressing the run
  ' button without choosing anything shows every row.
  COMBO1_SQL_LİSTESİ_YÜKLEME()
  Me.Text = "SEKME BÖLMELİ DOSYALARDA SQL KULLANMA"
  ' Automatic scaling is switched off before the font is replaced, so the larger font does not
  ' also rescale the sizes and positions of the controls set above.
  Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
  ' Child controls that have no font of their own take the form's font, so the buttons, label,
  ' combo box and grid all switch to 14-point bold Arial.
  Me.Font = New Font("Arial", 14, FontStyle.Bold)
  Button1.Text = "KAYDET (ELEMANLAR.tab)"
  Button2.Text = "KAYDET (fabrika.mdb)"
  Button3.Text = "KAYDET (fabrika.sql)"
  Button4.Text = "GÖZAT"
  Button5.Text = "SQL ÇALIŞTIR"
  ' Label1 doubles as the path holder. DATATABLE_FILTER treats its text as a file path, and this
  ' caption is not an existing file, so the first run always asks for a file.
  Label1.Text = "DOSYA ADI"
 End Sub

 ''' <summary>
 ''' Writes a random tab-separated file, whose path then sits in Label1 ready for the run button.
 ''' </summary>
 Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
  'REM SORGULAMA DOSYASI OLUŞTURULUR
  KAYDET_TAB()
 End Sub

 Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
  'REM ACCESS DOSYASINA KAYDEDER
  KAYDET_DB2003()
 End Sub



 ''' <summary>
 ''' Opens the program's startup folder in Windows Explorer. The path is wrapped in double quotes so
 ''' a folder name with spaces stays one argument.
 ''' </summary>
 Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
  'REM PROGRAM DİZİNİ AÇILIR
  Shell("explorer """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
 End Sub

 ''' <summary>
 ''' Whatever is in the combo box, chosen from the list or typed by hand, is passed on as a DataView
 ''' row filter. It must therefore follow DataColumn expression syntax: only the condition part,
 ''' with bracketed column names.
 ''' </summary>
 Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
  'REM SORGU ÇALIŞTIRILIR
  DATATABLE_FILTER(ComboBox1.Text)
 End Sub

 ''' <summary>
 ''' Builds ADET random rows in memory as six-value lists and writes each as one tab-joined line in
 ''' UTF-8, with no header line. The field order (name, city, phone, age, salary, date) is the order
 ''' DATATABLE_FILTER expects after its own running number. Cancelling the dialog leaves everything
 ''' unchanged.
 ''' </summary>
 Sub KAYDET_TAB()
  'REM SORGULAMA DOSYASI OLUŞTURULUR
  SaveFileDialog1.FileName = "ELEMANLAR"
  SaveFileDialog1.InitialDirectory = Application.StartupPath
  SaveFileDialog1.Filter = "TAB (*.tab)|*.tab|All files (*.*)|*.*"
  ' This second assignment replaces the first, so the dialog proposes the name with its .tab
  ' extension.
  SaveFileDialog1.FileName = "ELEMANLAR.tab"
  If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
  ' Storing the chosen path here is what lets the run button load this same file without asking
  ' again.
  Label1.Text = SaveFileDialog1.FileName

  ' Each helper builds a fresh Collection on every call, so the removals below never touch the
  ' source lists.
  Dim AD As Collection = C1_ADLAR()
  Dim SOYAD As Collection = C1_SOYAD()
  Dim İL As Collection = C1_İLLER()

  ' Pairs every first name with every surname. With A first names and B surnames the pool holds
  ' A*B entries; for example, 3 and 4 give 12 candidate full names.
  Dim ADSOYADLAR As New Collection
  For M = 1 To AD.Count
   For N = 1 To SOYAD.Count
    ADSOYADLAR.Add(AD(M) & " " & SOYAD(N))
   Next
  Next

  ' The InputBox answer is text converted to Integer, with 2000 offered as the default. An empty
  ' answer (which is what Cancel returns) or a non-numeric answer leaves ADET at 0.
  Dim ADET As Integer : Integer.TryParse(InputBox("KAYIT SAYISI", "UYARI", "2000"), ADET)
  Dim A1, S1 As New ArrayList

  ' With ADET at 0 the loop body never runs and the file is written with no lines.
  For K = 1 To ADET
   ' Rnd returns a value from 0 up to but not including 1, so Int(Rnd*Count) is 0..Count-1 and the
   ' +1 moves it into the 1-based range a Collection uses. With 12 names left and Rnd at 0.5, the
   ' pick is Int(6)+1 = 7.
   Dim SEC As Integer = Int(Rnd() * ADSOYADLAR.Count) + 1
   ' Removing by index drops the drawn entry and shifts later ones down. The next draw therefore
   ' sees Count one smaller, and the same pool entry is never drawn twice in one run.
   Dim AD1SOY1 As String = ADSOYADLAR(SEC) : ADSOYADLAR.Remove(SEC)
   ' The city is drawn with replacement, so cities repeat freely between rows.
   Dim İL1 As String = İL(Int(Rnd() * İL.Count) + 1)
   ' Because + binds tighter than &, the second digit is Int(Rnd*9)+1 (1..9) while the other three
   ' are Int(Rnd*9) (0..8). Draws of 3, 4, 0 and 7 give "212 35 07". Every result is exactly nine
   ' characters, matching the TEXT(9) phone column of the Access table.
   Dim TELEFON As String = "212 " & Int(Rnd() * (9)) & Int(Rnd() * (9)) + 1 & " " & Int(Rnd() * (9)) & Int(Rnd() * (9))
   ' Age runs 16..35 and is kept as text. For example, a draw of Int(Rnd*20) = 4 gives 20.
   Dim YAS As String = Int(Rnd() * 20) + 16
   ' Salary runs 600..10599. For example, Int(Rnd*10000) = 1400 gives 2000.
   Dim MAAS As String = Int(Rnd() * 10000) + 600
   ' Goes back a number of days equal to the product of two draws, 0..364 and 0..19, so anywhere
   ' from 0 to 6916 days before today. Draws of 100 and 3 give 300 days back, and a zero in either
   ' draw gives today.
   Dim TARIH As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)
   ' A new list per row is needed. Reusing one ArrayList would make every entry of A1 refer to the
   ' same list, holding only the last row.
   S1 = New ArrayList
   ' The Date is stored as an object and only becomes text when the row is joined below.
   S1.AddRange({AD1SOY1, İL1, TELEFON, YAS, MAAS, TARIH})
   A1.Add(S1)
  Next

  ' Passing False overwrites any existing file, and UTF-8 keeps the Turkish letters in names and
  ' cities intact.
  Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
  Dim SATIR As New ArrayList
  For Each R As ArrayList In A1
   ' Chr(9) is the tab character, so each row becomes one line of six tab-separated fields.
   writer.WriteLine(Join(R.ToArray, Chr(9)))
  Next
  ' Closing flushes the buffered text; until then the file on disk may be incomplete.
  writer.Close()

  ' Hands the path to Explorer, which opens the file with whatever program is associated with its
  ' extension.
  Shell("explorer " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
 End Sub
 ''' <summary>
 ''' Creates a fresh Access database file, adds the ELEMANLAR table with [AD SOYAD] as its primary
 ''' key, and inserts ADET random rows through parameterised commands on one open connection. On
 ''' Error Resume Next is active for the whole method, so a statement that fails is skipped and
 ''' execution carries on with the next one.
 ''' </summary>
 Sub KAYDET_DB2003()
  On Error Resume Next
  SaveFileDialog1.FileName = "fabrika"
  SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
  If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
  ' An existing file with the chosen name is deleted first, because the catalog below creates a
  ' new database file rather than opening one.
  If Dir(SaveFileDialog1.FileName) <> "" Then Kill(SaveFileDialog1.FileName)

  ' ADOX Catalog.Create makes the empty database file from the connection string. The catalog is
  ' dropped straight after, since all further work goes through the OleDb connection.
  Dim cat As Catalog = New Catalog()
  cat.Create("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;" & _
  "Data Source=" & "'" & SaveFileDialog1.FileName & "'")
  cat = Nothing

  ' Uses the same provider and path as the catalog. The path is wrapped in single quotes inside
  ' the connection string so spaces in it stay part of the value.
  Dim baglanti As New OleDbConnection _
      ("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source='" & SaveFileDialog1.FileName & "'")

  ' The primary key on [AD SOYAD] is why each drawn full name is removed from the pool before the
  ' next draw. TEXT(9) matches the fixed nine-character phone text built in the loop.
  Dim sql As New String("CREATE TABLE " & "ELEMANLAR" & "(" &
                        "[AD SOYAD]  TEXT(50) PRIMARY KEY,[ŞEHİR] TEXT(50)," &
                        "[TELEFON] TEXT(9),[YAŞ] SHORT,[MAAŞ] CURRENCY,[GİRİŞ] DATE" & ")")

  Dim komutnesnesi As New OleDb.OleDbCommand(sql, baglanti)
  baglanti.Open()
  ' The table has to exist before the insert loop, so this first command runs as soon as the
  ' connection is open.
  komutnesnesi.ExecuteNonQuery()

  Dim AD As Collection = C1_ADLAR()
  Dim SOYAD As Collection = C1_SOYAD()
  ' The lists and the pool are rebuilt on every call, so each press of the button starts with a
  ' full pool.
  Dim İL As Collection = C1_İLLER()

  Dim ADSOYADLAR As New Collection
  For M = 1 To AD.Count
   For N = 1 To SOYAD.Count
    ADSOYADLAR.Add(AD(M) & " " & SOYAD(N))
   Next
  Next

  ' Unlike KAYDET_TAB, the answer is converted to Integer directly rather than through TryParse,
  ' with 2000 pre-filled.
  Dim ADET As Integer = InputBox("KAYIT SAYISI", "UYARI", "2000")
  For K = 1 To ADET
   Dim SEC As Integer = Int(Rnd() * ADSOYADLAR.Count) + 1 : Dim AD1SOY1 As String = ADSOYADLAR(SEC) : ADSOYADLAR.Remove(SEC)
   Dim İL1 As String = İL(Int(Rnd() * İL.Count) + 1)
   Dim TELEFON As String = "212 " & Int(Rnd() * (9)) & Int(Rnd() * (9)) + 1 & " " & Int(Rnd() * (9)) & Int(Rnd() * (9))
   Dim YAS As String = Int(Rnd() * 20) + 16
   Dim MAAS As String = Int(Rnd() * 10000) + 600
   Dim TARIH As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)
   ' OleDb matches ? placeholders by position only. The six AddWithValue calls must therefore stay
   ' in the same order as the column list; their @ names are labels and are not matched against
   ' the SQL.
   sql = "INSERT INTO ELEMANLAR ([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ])VALUES(?, ?, ?, ?, ?, ?)"
   ' A new command per row starts with an empty parameter list. Reusing the previous command would
   ' keep adding six more parameters on every pass.
   komutnesnesi = New OleDb.OleDbCommand(sql, baglanti)
   komutnesnesi.Parameters.AddWithValue("@ADSOYAD", AD1SOY1)
   komutnesnesi.Parameters.AddWithValue("@SEHIR", İL1)
   komutnesnesi.Parameters.AddWithValue("@TELEFON", TELEFON)
   komutnesnesi.Parameters.AddWithValue("@YAS", YAS)
   komutnesnesi.Parameters.AddWithValue("@MAAS", MAAS)
   ' The entry date goes in as a Date value, so no text date format is involved here, unlike the
   ' SQL script exports.
   komutnesnesi.Parameters.AddWithValue("@GIRIS", TARIH)
   komutnesnesi.ExecuteNonQuery()
  Next

  ' Closing the connection releases the database file before it is handed to another program.
  baglanti.Close()
  ' Process.Start with a file path opens it in whatever program Windows associates with its
  ' extension.
  Process.Start(SaveFileDialog1.FileName)
 End Sub



 ''' <summary>
 ''' Returns a new empty table whose seven columns define the layout the rest of the form relies on.
 ''' Index 0, SIRA, is a running number the loader adds; indexes 1 to 6 take the six fields of a
 ''' file line in order. COMBO1_SQL_LİSTESİ_YÜKLEME addresses columns by these indexes, so
 ''' reordering or inserting a column changes which column each prepared filter names.
 ''' </summary>
 Function DATATABLE1() As DataTable
  'REM DATATABLE HAZIRLANIR
  Dim DT1 As New DataTable
  DT1.Columns.Add("SIRA", GetType(Long))
  DT1.Columns.Add("AD SOYAD", GetType(String))
  DT1.Columns.Add("İL", GetType(String))
  DT1.Columns.Add("TELEFON", GetType(String))
  ' YAŞ is kept as String, unlike the numeric MAAŞ. The loader's numeric check covers only Double
  ' columns, so it applies to MAAŞ alone.
  DT1.Columns.Add("YAŞ", GetType(String))
  DT1.Columns.Add("MAAŞ", GetType(Double))
  ' Values for GİRİŞ arrive as text from the file and are converted to Date as each row is added.
  DT1.Columns.Add("GİRİŞ", GetType(Date))
  Return DT1
 End Function

 ''' <summary>
 ''' Builds the prepared row filters from the column captions of a fresh DATATABLE1, so the
 ''' bracketed names match the loader's columns. Captions that were never set fall back to the
 ''' column names, so these are the names given in DATATABLE1.
 ''' </summary>
 Sub COMBO1_SQL_LİSTESİ_YÜKLEME()
  'REM AÇILIR COMOBOX NESNESİNE SQL SORGULARI YÜKLENİR
  Dim DT1 As DataTable = DATATABLE1()
  Dim C1 As New Collection
  ' The empty first entry means no filter, because an empty RowFilter lets every row through.
  C1.Add("")
  ' Column 1 is AD SOYAD, so this matches full names starting with the quoted text. The brackets
  ' are required because the column name contains a space.
  C1.Add("[" & DT1.Columns(1).Caption & "]" & " LIKE 'TELAT%'")
  C1.Add("[" & DT1.Columns(1).Caption & "]" & " LIKE 'AL%'")
  ' OR joins two complete conditions, and each one names the column again.
  C1.Add("[" & DT1.Columns(1).Caption & "]" & " LIKE 'TELAT%' OR [" & DT1.Columns(1).Caption & "] LIKE 'ALİ%'")


  ' Column 2 is İL. Here = is an exact match on the whole city text.
  C1.Add("[" & DT1.Columns(2).Caption & "]" & " = 'BİLECİK'")
  C1.Add("[" & DT1.Columns(2).Caption & "]" & " = 'BİLECİK' OR [" & DT1.Columns(2).Caption & "] = 'ZONGULDAK'")
  ' LIKE with a trailing % matches any city beginning with the given letters.
  C1.Add("[" & DT1.Columns(2).Caption & "]" & " LIKE 'Bİ%'")
  C1.Add("[" & DT1.Columns(2).Caption & "]" & " LIKE 'ZO%'")
  C1.Add("[" & DT1.Columns(2).Caption & "]" & " LIKE 'Bİ%' OR [" & DT1.Columns(2).Caption & "]" & " LIKE 'ZO%'")

  ' Column 4 is YAŞ. Of the generated range 16..35, this keeps ages 16 to 19.
  C1.Add("[" & DT1.Columns(4).Caption & "]" & "<=19")
  C1.Add("[" & DT1.Columns(4).Caption & "]" & ">=33")
  ' Both bounds are inclusive, so ages 30, 31 and 32 pass.
  C1.Add("[" & DT1.Columns(4).Caption & "]" & " >= 30 AND [" & DT1.Columns(4).Caption & "] <= 32")
  C1.Add("[" & DT1.Columns(4).Caption & "]" & " = 20 OR [" & DT1.Columns(4).Caption & "] = 30")

  ' Column 5 is MAAŞ, where generated salaries run 600..10599.
  C1.Add("[" & DT1.Columns(5).Caption & "]" & "<=2000")
  C1.Add("[" & DT1.Columns(5).Caption & "]" & ">=4000")

  ' Column 6 is GİRİŞ. The two quoted dates bound a single calendar year, with both ends included.
  C1.Add("[" & DT1.Columns(6).Caption & "]" &
         ">='1.1.2020' AND [" & DT1.Columns(6).Caption & "]" & "<='31.12.2020'")

  ' Clearing first stops a second call from duplicating the list.
  ComboBox1.Items.Clear()
  For Each R As String In C1 : ComboBox1.Items.Add(R) : Next
  ' Index 0 puts the empty no-filter entry in the box.
  ComboBox1.SelectedIndex = 0
 End Sub

 ''' <summary>
 ''' Reads the tab file named in Label1, or one picked in a dialog, and loads every line into a new
 ''' DATATABLE1 with a running number in front. It then binds the grid to a DataView filtered by
 ''' SQL. The file is reread on every call, so nothing is cached between runs and changes to the
 ''' file show up on the next one.
 ''' </summary>
 Sub DATATABLE_FILTER(Optional SQL As String = "")
  'REM DOSYADAN SQL SORGUSU ÇALIŞTIRILIR
  Dim dgv1 As DataGridView = DataGridView1

  ' If Label1 does not hold an existing file path, as with its initial caption, the user picks a
  ' file. Cancelling leaves the grid as it was.
  If Not File.Exists(Label1.Text) Then
   OpenFileDialog1.Filter = "TAB (*.tab)|*.tab|All files (*.*)|*.*"
   OpenFileDialog1.FileName = "ELEMANLAR"
   If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
   Label1.Text = OpenFileDialog1.FileName
  Else
   ' Otherwise the stored path is copied into the dialog's FileName, which the reading loop uses
   ' in both branches.
   OpenFileDialog1.FileName = Label1.Text
  End If

  ' The wait cursor stays until the end of the method, covering the read, the load and the
  ' filtering.
  Cursor = Cursors.WaitCursor
  dgv1.AutoGenerateColumns = False
  ' The data source has to be detached before Rows.Clear, because a bound grid does not allow its
  ' rows to be cleared directly.
  dgv1.DataSource = Nothing : dgv1.Rows.Clear() : dgv1.Refresh()
  ' Column generation is switched back on so that binding the view below creates one grid column
  ' per table column.
  dgv1.AutoGenerateColumns = True

  ' D1 collects one ArrayList of raw text fields per file line.
  Dim D1 As New Collection : Dim S1 As New ArrayList
  ' ReadAllLines returns one string per line without its line ending.
  For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName)
   S1 = New ArrayList
   ' A vertical bar is treated as a second field separator, so files split by | or by tabs load
   ' the same way.
   line = line.Replace("|", Chr(9))
   ' Split keeps empty fields, so two separators in a row give an empty value rather than shifting
   ' the later fields.
   S1.AddRange(Split(line, Chr(9)))
   D1.Add(S1)
  Next

  'REM ***VERİLERİ YÜKLE
  Dim DT1 As DataTable = DATATABLE1()
  'REM ***VERİLERİ YÜKLEME SEÇME
  DT1.Rows.Clear() : Dim S2 As New ArrayList
  ' Each row list gets the running number first and then the file fields, so file field k lands in
  ' table column k+1.
  For Each S In D1
   ' The running number is the table's row count before this row, plus one, so rows are numbered
   ' 1, 2, 3 in file order. After filtering, the numbers keep their file positions, and gaps show
   ' which lines were left out.
   S2 = New ArrayList : S2.Add(DT1.Rows.Count + 1) : For Each P In S : S2.Add(P) : Next
   ' Drops any values past the table's column count, working from the end so the indexes stay
   ' valid. A line with 8 fields makes S2 hold 9 values, and the loop removes indexes 8 and 7,
   ' leaving 7. With 7 or fewer values the loop does not run.
   For R = S2.Count - 1 To DT1.Columns.Count Step -1 : S2.RemoveAt(R) : Next
   For R = 0 To S2.Count - 1
    ' Only Double columns are checked, which in DATATABLE1 means MAAŞ alone. A value IsNumeric
    ' rejects, such as a heading word or an empty field, is replaced by Nothing rather than passed
    ' to the numeric column.
    If DT1.Columns(R).DataType.Name = "Double" Then
     If IsNumeric(S2(R)) = False Then S2(R) = Nothing
    End If
   Next
   ' The array's positions map onto the columns in order. Text for MAAŞ and GİRİŞ is converted to
   ' Double and Date as the row is added.
   DT1.Rows.Add(S2.ToArray)
  Next
  'REM ***VERİLERİ YÜKLEME SEÇME
  dgv1.Columns.Clear()
  ' The view wraps the freshly loaded table and does the filtering itself, so the table keeps
  ' every line of the file.
  Dim DV As DataView = New DataView(DT1)
  ' An empty string shows every row. Any other text is parsed as a DataColumn expression when
  ' assigned, so a malformed one throws at this point.
  DV.RowFilter = SQL

  ' Binding the view rather than the table makes the grid show only the rows that pass the filter.
  dgv1.DataSource = DV
  ' Fill spreads the columns across the grid width. The first column, the running number, is then
  ' given 100 pixels.
  dgv1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
  dgv1.Columns(0).Width = 100
  dgv1.AllowUserToAddRows = False
  dgv1.RowHeadersVisible = False
  ' Scrolls so the last matching row is shown. The check skips this when the filter matched
  ' nothing, as there is then no row to scroll to.
  If dgv1.Rows.Count > 0 Then dgv1.FirstDisplayedScrollingRowIndex = dgv1.Rows.Count - 1
  Cursor = Cursors.Default
 End Sub

 ''' <summary>
 ''' A mouse press on the button opens a menu offering the three SQL script date formats. The menu
 ''' is rebuilt on every press, and clearing the items first stops earlier entries from piling up.
 ''' </summary>
 Private Sub Button3_MouseDown(sender As Object, e As MouseEventArgs) Handles Button3.MouseDown
  ContextMenuStrip1.Items.Clear()
  ContextMenuStrip1.Items.Add("KAYDET_fabrika_sql(yyyyMMdd")
  ' The handler is attached to the item just added, found at the last index. The target Sub takes
  ' no parameters, which VB accepts for a Click event through relaxed delegate conversion.
  AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_fabrika_sql_yyyyMMdd
  ContextMenuStrip1.Items.Add("KAYDET_fabrika_sql(yyyy-MM-dd")
  AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_fabrika_sql_yyyy_MM_dd
  ContextMenuStrip1.Items.Add("KAYDET_fabrika_sql(dd-MM-yyyy")
  AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_fabrika_sql_dd_MM_yyyy
  ' MousePosition is in screen coordinates, which is what this Show overload expects, so the menu
  ' opens at the pointer.
  ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
 End Sub

 ''' <summary>
 ''' Writes an SQL script: a CREATE TABLE for ELEMANLAR followed by one INSERT per random row, with
 ''' the entry date written day first. The script is built in a StringBuilder, saved as UTF-8,
 ''' copied to the clipboard and opened through Explorer. The other two script exporters differ only
 ''' in the date format, the proposed file name and the GİRİŞ column width. On Error Resume Next is
 ''' active throughout.
 ''' </summary>
 Sub KAYDET_fabrika_sql_dd_MM_yyyy()
   On Error Resume Next
   SaveFileDialog1.FileName = "fabrika_dd_MM_yyyy"
  SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
  SaveFileDialog1.Filter = "sql files (*.sql)|*.sql|All files (*.*)|*.*"
  If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
  If Dir(SaveFileDialog1.FileName) <> "" Then Kill(SaveFileDialog1.FileName)

  Dim sb As New System.Text.StringBuilder
  ' The table definition comes first in the script, so running the script top to bottom creates
  ' the table before the inserts reach it.
  sb.AppendLine("CREATE TABLE [ELEMANLAR](")
  sb.AppendLine("[AD SOYAD] [varchar](50) NOT NULL,")
  sb.AppendLine("[ŞEHİR] [varchar](50) NULL,")
  sb.AppendLine("[TELEFON] [varchar](50) NULL,")
  sb.AppendLine("[YAŞ] [int] NULL,")
  sb.AppendLine("[MAAŞ] [real] NULL,")
  ' GİRİŞ is text sized to the ten characters of dd-MM-yyyy: two digits, a dash, two digits, a
  ' dash and four digits.
  sb.AppendLine("[GİRİŞ] [varchar](10) NULL)")


  Dim AD As Collection = C1_ADLAR()
  Dim SOYAD As Collection = C1_SOYAD()
  Dim İL As Collection = C1_İLLER()

  ' The pool is rebuilt on every export, so separate exports can reuse the same names. Within one
  ' export each entry is still drawn at most once.
  Dim ADSOYADLAR As New Collection
  For M = 1 To AD.Count
   For N = 1 To SOYAD.Count
     ADSOYADLAR.Add(AD(M) & " " & SOYAD(N))
   Next
  Next

  ' The row count comes straight from the prompt, with 2000 pre-filled.
  Dim ADET As Integer = InputBox("KAYIT SAYISI", "UYARI", "2000")
  For K = 1 To ADET
   Dim SEC As Integer = Int(Rnd() * ADSOYADLAR.Count) + 1 : Dim AD1SOY1 As String = ADSOYADLAR(SEC) : ADSOYADLAR.Remove(SEC)
   Dim İL1 As String = İL(Int(Rnd() * İL.Count) + 1)
   Dim TELEFON As String = "212 " & Int(Rnd() * (9)) & Int(Rnd() * (9)) + 1 & " " & Int(Rnd() * (9)) & Int(Rnd() * (9))
   Dim YAS As String = Int(Rnd() * 20) + 16
   Dim MAAS As String = Int(Rnd() * 10000) + 600
   Dim TARIH As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)
    ' Every value, numbers included, is written between single quotes inside the statement text.
    ' In the dd-MM-yyyy pattern the dashes are literal characters, so they do not change with the
    ' culture's date separator.
    sb.AppendLine("INSERT INTO ELEMANLAR([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ]) VALUES('" & AD1SOY1 & "', '" & İL1 & "', '" & TELEFON & "', '" & YAS & "', '" & MAAS & "', '" & Format(TARIH, "dd-MM-yyyy") & "')")
 Next

  ' Passing False overwrites, and UTF-8 keeps the Turkish letters in column names and values
  ' intact.
  Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
  writer.WriteLine(sb.ToString)
  writer.Close()
  ' The same text also goes to the clipboard, so it can be pasted elsewhere without opening the
  ' file.
  Clipboard.SetText(sb.ToString)
  ' Explorer opens the saved script with the program associated with its extension.
  Shell("explorer " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
 End Sub
 ''' <summary>
 ''' Same as the dd-MM-yyyy exporter, but the entry date is written year first with dashes, again
 ''' ten characters long.
 ''' </summary>
 Sub KAYDET_fabrika_sql_yyyy_MM_dd()
   On Error Resume Next
   SaveFileDialog1.FileName = "fabrika_yyyy_MM_dd"
  SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
  SaveFileDialog1.Filter = "sql files (*.sql)|*.sql|All files (*.*)|*.*"
  If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
  If Dir(SaveFileDialog1.FileName) <> "" Then Kill(SaveFileDialog1.FileName)

  Dim sb As New System.Text.StringBuilder
  sb.AppendLine("CREATE TABLE [ELEMANLAR](")
  sb.AppendLine("[AD SOYAD] [varchar](50) NOT NULL,")
  sb.AppendLine("[ŞEHİR] [varchar](50) NULL,")
  sb.AppendLine("[TELEFON] [varchar](50) NULL,")
  sb.AppendLine("[YAŞ] [int] NULL,")
  sb.AppendLine("[MAAŞ] [real] NULL,")
  sb.AppendLine("[GİRİŞ] [varchar](10) NULL)")


  Dim AD As Collection = C1_ADLAR()
  Dim SOYAD As Collection = C1_SOYAD()
  Dim İL As Collection = C1_İLLER()

  Dim ADSOYADLAR As New Collection
  For M = 1 To AD.Count
   For N = 1 To SOYAD.Count
    ADSOYADLAR.Add(AD(M) & " " & SOYAD(N))
   Next
  Next

  Dim ADET As Integer = InputBox("KAYIT SAYISI", "UYARI", "2000")
  For K = 1 To ADET
   Dim SEC As Integer = Int(Rnd() * ADSOYADLAR.Count) + 1 : Dim AD1SOY1 As String = ADSOYADLAR(SEC) : ADSOYADLAR.Remove(SEC)
   Dim İL1 As String = İL(Int(Rnd() * İL.Count) + 1)
   Dim TELEFON As String = "212 " & Int(Rnd() * (9)) & Int(Rnd() * (9)) + 1 & " " & Int(Rnd() * (9)) & Int(Rnd() * (9))
   Dim YAS As String = Int(Rnd() * 20) + 16
   Dim MAAS As String = Int(Rnd() * 10000) + 600
   Dim TARIH As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)
   ' yyyy-MM-dd puts year, month and day in descending order, so sorting the text also sorts the
   ' rows by date.
   sb.AppendLine("INSERT INTO ELEMANLAR([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ]) VALUES('" & AD1SOY1 & "', '" & İL1 & "', '" & TELEFON & "', '" & YAS & "', '" & MAAS & "', '" & Format(TARIH, "yyyy-MM-dd") & "')")
  Next

  Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
  writer.WriteLine(sb.ToString)
  writer.Close()
  Clipboard.SetText(sb.ToString)
  Shell("explorer " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
 End Sub
 ''' <summary>
 ''' Same script again, with the date written as eight digits and no separators.
 ''' </summary>
 Sub KAYDET_fabrika_sql_yyyyMMdd()
   On Error Resume Next
   SaveFileDialog1.FileName = "fabrika_yyyyMMdd"
  SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
  SaveFileDialog1.Filter = "sql files (*.sql)|*.sql|All files (*.*)|*.*"
  If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
  If Dir(SaveFileDialog1.FileName) <> "" Then Kill(SaveFileDialog1.FileName)

  Dim sb As New System.Text.StringBuilder
  sb.AppendLine("CREATE TABLE [ELEMANLAR](")
  sb.AppendLine("[AD SOYAD] [varchar](50) NOT NULL,")
  sb.AppendLine("[ŞEHİR] [varchar](50) NULL,")
  sb.AppendLine("[TELEFON] [varchar](50) NULL,")
  sb.AppendLine("[YAŞ] [int] NULL,")
  sb.AppendLine("[MAAŞ] [real] NULL,")
  ' Eight characters fit yyyyMMdd exactly, unlike the ten allowed in the other two scripts.
  sb.AppendLine("[GİRİŞ] [varchar](8) NULL)")


  Dim AD As Collection = C1_ADLAR()
  Dim SOYAD As Collection = C1_SOYAD()
  Dim İL As Collection = C1_İLLER()

  Dim ADSOYADLAR As New Collection
  For M = 1 To AD.Count
   For N = 1 To SOYAD.Count
    ADSOYADLAR.Add(AD(M) & " " & SOYAD(N))
   Next
  Next

  Dim ADET As Integer = InputBox("KAYIT SAYISI", "UYARI", "2000")
  For K = 1 To ADET
   Dim SEC As Integer = Int(Rnd() * ADSOYADLAR.Count) + 1 : Dim AD1SOY1 As String = ADSOYADLAR(SEC) : ADSOYADLAR.Remove(SEC)
   Dim İL1 As String = İL(Int(Rnd() * İL.Count) + 1)
   Dim TELEFON As String = "212 " & Int(Rnd() * (9)) & Int(Rnd() * (9)) + 1 & " " & Int(Rnd() * (9)) & Int(Rnd() * (9))
   Dim YAS As String = Int(Rnd() * 20) + 16
   Dim MAAS As String = Int(Rnd() * 10000) + 600
   Dim TARIH As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)
   ' yyyyMMdd has no separators at all, so the text is the same whatever the culture's date
   ' separator.
   sb.AppendLine("INSERT INTO ELEMANLAR([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ]) VALUES('" & AD1SOY1 & "', '" & İL1 & "', '" & TELEFON & "', '" & YAS & "', '" & MAAS & "', '" & Format(TARIH, "yyyyMMdd") & "')")
  Next

  Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
  writer.WriteLine(sb.ToString)
  writer.Close()
  Clipboard.SetText(sb.ToString)
  Shell("explorer " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
 End Sub


 ''' <summary>
 ''' Returns a new Collection of city names on every call. Callers index it from 1 and draw from it
 ''' with replacement.
 ''' </summary>
 Function C1_İLLER() As Collection
  Dim C1 As New Collection
  C1.Add("ADANA")
  C1.Add("ADIYAMAN")
  C1.Add("AFYON")
  C1.Add("AĞRI")
  C1.Add("AKSARAY")
  C1.Add("AMASYA")
  C1.Add("ANKARA")
  C1.Add("ANTALYA")
  C1.Add("ARDAHAN")
  C1.Add("ARTVİN")
  C1.Add("AYDIN")
  C1.Add("BALIKESİR")
  C1.Add("BARTIN")
  C1.Add("BATMAN")
  C1.Add("BAYBURT")
  C1.Add("BİLECİK")
  C1.Add("BİNGÖL")
  C1.Add("BİTLİS")
  C1.Add("BOLU")
  C1.Add("BURDUR")
  C1.Add("BURSA")
  C1.Add("ÇANAKKALE")
  C1.Add("ÇANKIRI")
  C1.Add("ÇORUM")
  C1.Add("DENİZLİ")
  C1.Add("DİYARBAKIR")
  C1.Add("DÜZCE")
  C1.Add("EDİRNE")
  C1.Add("ELAZIĞ")
  C1.Add("ERZİNCAN")
  C1.Add("ERZURUM")
  C1.Add("ESKİŞEHİR")
  C1.Add("GAZİANTEP")
  C1.Add("GİRESUN")
  C1.Add("GÜMÜŞHANE")
  C1.Add("HAKKARİ")
  C1.Add("HATAY")
  C1.Add("IĞDIR")
  C1.Add("ISPARTA")
  C1.Add("İÇEL")
  C1.Add("İSTANBUL")
  C1.Add("İZMİR")
  C1.Add("KAHRAMANMARAŞ")
  C1.Add("KARABÜK")
  C1.Add("KARAMAN")
  C1.Add("KARS")
  C1.Add("KASTAMONU")
  C1.Add("KAYSERİ")
  C1.Add("KIBRIS")
  C1.Add("KIRIKKALE")
  C1.Add("KIRKLARELİ")
  C1.Add("KIRŞEHİR")
  C1.Add("KİLİS")
  C1.Add("KOCAELİ")
  C1.Add("KONYA")
  C1.Add("KÜTAHYA")
  C1.Add("MALATYA")
  C1.Add("MANİSA")
  C1.Add("MARDİN")
  C1.Add("MUĞLA")
  C1.Add("MUŞ")
  C1.Add("NEVŞEHİR")
  C1.Add("NİĞDE")
  C1.Add("ORDU")
  C1.Add("OSMANİYE")
  C1.Add("RİZE")
  C1.Add("SAKARYA")
  C1.Add("SAMSUN")
  C1.Add("SİİRT")
  C1.Add("SİNOP")
  C1.Add("SİVAS")
  C1.Add("ŞANLIURFA")
  C1.Add("ŞIRNAK")
  C1.Add("TEKİRDAĞ")
  C1.Add("TOKAT")
  C1.Add("TRABZON")
  C1.Add("TUNCELİ")
  C1.Add("UŞAK")
  C1.Add("VAN")
  C1.Add("YALOVA")
  C1.Add("YOZGAT")
  C1.Add("YURT DIŞI")
  C1.Add("ZONGULDAK")
  Return C1
 End Function

 ''' <summary>
 ''' Returns the first-name list. Each entry is paired with every surname to build the pool of full
 ''' names, so adding one name here adds one candidate per surname.
 ''' </summary>
 Function C1_ADLAR() As Collection
  Dim C1 As New Collection
  C1.Add("ABDULKADİR")
  C1.Add("ABDULLAH")
  C1.Add("ABDURRAHMAN")
  C1.Add("ADALET")
  C1.Add("ADEM")
  C1.Add("ADNAN")
  C1.Add("AHMET")
  C1.Add("AKİF")
  C1.Add("ALEV")
  C1.Add("ALİ")
  C1.Add("ALİCAN")
  C1.Add("ALPAY")
  C1.Add("ALPER")
  C1.Add("ARİF")
  C1.Add("ARZU")
  C1.Add("ASLI")
  C1.Add("ASLIHAN")
  C1.Add("ATAKAN")
  C1.Add("AYDOĞAN")
  C1.Add("AYHAN")
  C1.Add("AYKUT")
  C1.Add("AYLİN")
  C1.Add("AYŞE")
  C1.Add("AYŞEN")
  C1.Add("AYTAÇ")
  C1.Add("BAHAR")
  C1.Add("BARAN")
  C1.Add("BARBAROS")
  C1.Add("BARIŞ")
  C1.Add("BASRİ")
  C1.Add("BATUHAN")
  C1.Add("BERK")
  C1.Add("BERKAY")
  C1.Add("BETÜL")
  C1.Add("BEYHAN")
  C1.Add("BİLAL")
  C1.Add("BİROL")
  C1.Add("BUĞRA")
  C1.Add("BUKET")
  C1.Add("BURAK")
  C1.Add("BURCU")
  C1.Add("BURHAN")
  C1.Add("BÜLENT")
  C1.Add("BÜŞRA")
  C1.Add("CAN")
  C1.Add("CANER")
  C1.Add("CANSIN")
  C1.Add("CANSU")
  C1.Add("CEBRAİL")
  C1.Add("CELAL")
  C1.Add("CEMAL")
  C1.Add("CENGİZ")
  C1.Add("CEREN")
  C1.Add("CEYDA")
  C1.Add("CEYLAN")
  C1.Add("CİHAD")
  C1.Add("CİHAN")
  C1.Add("COŞKUN")
  C1.Add("CÜNEYT")
  C1.Add("ÇAĞDAŞ")
  C1.Add("ÇETİN")
  C1.Add("ÇİĞDEM")
  C1.Add("DAMLA")
  C1.Add("DAVUT")
  C1.Add("DENİZ")
  C1.Add("DERYA")
  C1.Add("DEVRİM")
  C1.Add("DOĞUCAN")
  C1.Add("DUYGU")
  C1.Add("EBRU")
  C1.Add("EBU")
  C1.Add("ECENUR")
  C1.Add("EDİZ")
  C1.Add("EFTAL")
  C1.Add("EGEMEN")
  C1.Add("EKİN")
  C1.Add("EKREM")
  C1.Add("ELİF")
  C1.Add("ELİFE")
  C1.Add("ELMAS")
  C1.Add("ELVAN")
  C1.Add("EMEL")
  C1.Add("EMİNE")
  C1.Add("EMİR")
  C1.Add("EMRAH")
  C1.Add("EMRE")
  C1.Add("ENES")
  C1.Add("ENGİN")
  C1.Add("ERAY")
  C1.Add("ERCAN")
  C1.Add("ERHAN")
  C1.Add("ERKAN")
  C1.Add("ERSİN")
  C1.Add("ESMA")
  C1.Add("EVRİM")
  C1.Add("EYÜP")
  C1.Add("EZGİ")
  C1.Add("FADİME")
  C1.Add("FAHRİ")
  C1.Add("FATİH")
  C1.Add("FATMA")
  C1.Add("FERHAT")
  C1.Add("FEYZULLAH")
  C1.Add("FİGEN")
  C1.Add("FİLİZ")
  C1.Add("FURKAN")
  C1.Add("GALİP")
  C1.Add("GAMZE")
  C1.Add("GİZEM")
  C1.Add("GÖKHAN")
  C1.Add("GÖZDE")
  C1.Add("GÜLLÜ")
  C1.Add("GÜLSEN")
  C1.Add("GÜLSER")
  C1.Add("GÜNAY")
  C1.Add("GÜNCE")
  C1.Add("GÜNNUR")
  C1.Add("GÜRKAN")
  C1.Add("HACI")
  C1.Add("HAKAN")
  C1.Add("HALDUN")
  C1.Add("HALİL")
  C1.Add("HALİME")
  C1.Add("HAMZA")
  C1.Add("HANIM")
  C1.Add("HANİFE")
  C1.Add("HARUN")
  C1.Add("HASAN")
  C1.Add("HATİCE")
  C1.Add("HAVAGÜL")
  C1.Add("HAYRİ")
  C1.Add("HAZEL")
  C1.Add("HÜSEYİN")
  C1.Add("İBRAHİM")
  C1.Add("İDRİS")
  C1.Add("İLKAY")
  C1.Add("İLKER")
  C1.Add("İLYAS")
  C1.Add("İMRAN")
  C1.Add("İPEK")
  C1.Add("İSLAM")
  C1.Add("İSMAİL")
  C1.Add("İZZET")
  C1.Add("KADİR")
  C1.Add("KADRİYE")
  C1.Add("KASIM")
  C1.Add("KENAN")
  C1.Add("KEREM")
  C1.Add("KERİM")
  C1.Add("LEVENT")
  C1.Add("LEYLA")
  C1.Add("MAHMUT")
  C1.Add("MEHMET")
  C1.Add("MEHTAP")
  C1.Add("MELİKE")
  C1.Add("MELTEM")
  C1.Add("MERT")
  C1.Add("MERVE")
  C1.Add("MERYEM")
  C1.Add("MESUT")
  C1.Add("METİN")
  C1.Add("MUAZZEZ")
  C1.Add("MUHAMMED")
  C1.Add("MUHAMMET")
  C1.Add("MURAT")
  C1.Add("MUSTAFA")
  C1.Add("MUZAFFER")
  C1.Add("MÜCAHİT")
  C1.Add("MÜJDE")
  C1.Add("NAGEHAN")
  C1.Add("NAMIK")
  C1.Add("NAZİF")
  C1.Add("NAZLI")
  C1.Add("NECMETTİN")
  C1.Add("NERMİN")
  C1.Add("NEŞAT")
  C1.Add("NEVİN")
  C1.Add("NİHAT")
  C1.Add("NUMAN")
  C1.Add("NURAY")
  C1.Add("OGÜN")
  C1.Add("OĞUZ")
  C1.Add("OKAN")
  C1.Add("OKTAY")
  C1.Add("OLCAY")
  C1.Add("ONUR")
  C1.Add("ORÇUN")
  C1.Add("OSMAN")
  C1.Add("OZAN")
  C1.Add("ÖMER")
  C1.Add("ÖZCAN")
  C1.Add("ÖZGE")
  C1.Add("ÖZGÜR")
  C1.Add("ÖZKAN")
  C1.Add("ÖZLEM")
  C1.Add("PELİN")
  C1.Add("RAMAZAN")
  C1.Add("RAMİ")
  C1.Add("RASİM")
  C1.Add("REHA")
  C1.Add("RESUL")
  C1.Add("RIDVAN")
  C1.Add("RIZA")
  C1.Add("SABRİ")
  C1.Add("SALİH")
  C1.Add("SAMET")
  C1.Add("SAYGIN")
  C1.Add("SEHER")
  C1.Add("SELÇUK")
  C1.Add("SELİM")
  C1.Add("SEMİH")
  C1.Add("SERAP")
  C1.Add("SERCAN")
  C1.Add("SERDAR")
  C1.Add("SERHAN")
  C1.Add("SERHAT")
  C1.Add("SERKAN")
  C1.Add("SERPİL")
  C1.Add("SERTAN")
  C1.Add("SEVDA")
  C1.Add("SEVİL")
  C1.Add("SEVİNÇ")
  C1.Add("SİBEL")
  C1.Add("SİNAN")
  C1.Add("SONER")
  C1.Add("SONGÜL")
  C1.Add("SUAT")
  C1.Add("SÜLEYMAN")
  C1.Add("ŞAHİN")
  C1.Add("ŞENGÜL")
  C1.Add("ŞERİF")
  C1.Add("ŞEVKET")
  C1.Add("ŞEYMA")
  C1.Add("ŞULE")
  C1.Add("TAHİR")
  C1.Add("TALAT")
  C1.Add("TALİP")
  C1.Add("TAMER")
  C1.Add("TANER")
  C1.Add("TANJU")
  C1.Add("TELAT")
  C1.Add("TOLGA")
  C1.Add("TUBA")
  C1.Add("TUĞBA")
  C1.Add("TUNAHAN")
  C1.Add("TURGUT")
  C1.Add("UFUK")
  C1.Add("UĞUR")
  C1.Add("UMMAHAN")
  C1.Add("UMUT")
  C1.Add("ÜMİT")
  C1.Add("ÜMMÜNUR")
  C1.Add("ÜNAL")
  C1.Add("VELİ")
  C1.Add("VEYSEL")
  C1.Add("VİLDAN")
  C1.Add("VOLKAN")
  C1.Add("YALÇIN")
  C1.Add("YASEMİN")
  C1.Add("YASİN")
  C1.Add("YAŞAR")
  C1.Add("YAVUZ")
  C1.Add("YEŞİM")
  C1.Add("YILDIRAY")
  C1.Add("YİĞİT")
  C1.Add("YUNUS")
  C1.Add("YUSUF")
  C1.Add("YÜCEL")
  C1.Add("ZAFER")
  C1.Add("ZEYNEP")
  C1.Add("ZİYA")
  C1.Add("ZUHAL")
  Return C1
 End Function

 ''' <summary>
 ''' Returns the surname list. Each entry is paired with every first name in the pool, and the
 ''' Access table's primary key is on the combined text.
 ''' </summary>
 Function C1_SOYAD() As Collection
  Dim C1 As New Collection
  C1.Add("ABLAK")
  C1.Add("AÇIKGÖZ")
  C1.Add("ADA")
  C1.Add("ADALI")
  C1.Add("AKBAL")
  C1.Add("AKDAĞ")
  C1.Add("AKGÜL")
  C1.Add("AKGÜN")
  C1.Add("AKIN")
  C1.Add("AKINCI")
  C1.Add("AKKAŞ")
  C1.Add("AKSOY")
  C1.Add("AKSOYLU")
  C1.Add("AKSU")
  C1.Add("AKTAŞ")
  C1.Add("AKYÜZ")
  C1.Add("ALAGÖZ")
  C1.Add("ALAN")
  C1.Add("ALATAŞ")
  C1.Add("ALAY")
  C1.Add("ALEMDAR")
  C1.Add("ALKUŞ")
  C1.Add("ALP")
  C1.Add("ALPTEKİN")
  C1.Add("ALTIN")
  C1.Add("ALTUN")
  C1.Add("ALTUNKAYIK")
  C1.Add("ARABACI")
  C1.Add("ARABACIOĞLU")
  C1.Add("ARACI")
  C1.Add("ARI")
  C1.Add("ARICI")
  C1.Add("ARSLAN")
  C1.Add("ARTIK")
  C1.Add("ARUCU")
  C1.Add("ASLAN")
  C1.Add("ATASAYAR")
  C1.Add("ATEŞ")
  C1.Add("AVCI")
  C1.Add("AYDEMİR")
  C1.Add("AYDIN")
  C1.Add("AYDINMAKİNA")
  C1.Add("AYİK")
  C1.Add("AYTÜRE")
  C1.Add("BAĞDAT")
  C1.Add("BAĞIŞ")
  C1.Add("BAHAR")
  C1.Add("BAHTİYAR")
  C1.Add("BAKAN")
  C1.Add("BAKIRCI")
  C1.Add("BAKMAZ")
  C1.Add("BAL")
  C1.Add("BARAZ")
  C1.Add("BARBAY")
  C1.Add("BAŞAR")
  C1.Add("BAŞKAYA")
  C1.Add("BAŞTÜRK")
  C1.Add("BATAN")
  C1.Add("BATTAL")
  C1.Add("BAVBEK")
  C1.Add("BAYIR")
  C1.Add("BAYRAK")
  C1.Add("BAYSAL")
  C1.Add("BEKDEMİR")
  C1.Add("BEKER")
  C1.Add("BERBER")
  C1.Add("BERKMAN")
  C1.Add("BEŞTAŞ")
  C1.Add("BİLGE")
  C1.Add("BİLİM")
  C1.Add("BOZ")
  C1.Add("BOZAN")
  C1.Add("BÖR")
  C1.Add("BRAVO")
  C1.Add("BUĞDAYCI")
  C1.Add("BULUT")
  C1.Add("BURGAZ")
  C1.Add("BÜYÜKKİBAR")
  C1.Add("CABAR")
  C1.Add("CAN")
  C1.Add("CANPOLAT")
  C1.Add("CEBECİ")
  C1.Add("CERİTOĞLU")
  C1.Add("CEYLAN")
  C1.Add("CİRİK")
  C1.Add("COŞAR")
  C1.Add("CÖMERD")
  C1.Add("ÇAĞAN")
  C1.Add("ÇAĞLAN")
  C1.Add("ÇAĞLAYAN")
  C1.Add("ÇAKICI")
  C1.Add("ÇAKIR")
  C1.Add("ÇALIK")
  C1.Add("ÇALIŞ")
  C1.Add("ÇALIŞKAN")
  C1.Add("ÇAMLI")
  C1.Add("ÇANCILAR")
  C1.Add("ÇATAL")
  C1.Add("ÇAYIR")
  C1.Add("ÇELİK")
  C1.Add("ÇETİN")
  C1.Add("ÇETİNER")
  C1.Add("ÇİÇEK")
  C1.Add("ÇİFCİ")
  C1.Add("ÇİL")
  C1.Add("ÇİLİNGİR")
  C1.Add("ÇOLAK")
  C1.Add("DAĞ")
  C1.Add("DALGIÇ")
  C1.Add("DEGE")
  C1.Add("DEĞİRMENCİ")
  C1.Add("DEMİR")
  C1.Add("DEMİRAL")
  C1.Add("DEMİRCİ")
  C1.Add("DEMİRKAPU")
  C1.Add("DEMİRPOLAT")
  C1.Add("DENİZ")
  C1.Add("DEREKÖYLÜ")
  C1.Add("DERELİ")
  C1.Add("DERİNCE")
  C1.Add("DİLSİZ")
  C1.Add("DOĞAN")
  C1.Add("DOĞRU")
  C1.Add("DUMAN")
  C1.Add("DUNDAR")
  C1.Add("DURAN")
  C1.Add("DURMUŞOĞLU")
  C1.Add("DURSUN")
  C1.Add("DUT")
  C1.Add("DÜNDAR")
  C1.Add("DÜZEN")
  C1.Add("ECEVİT")
  C1.Add("EFE")
  C1.Add("EKER")
  C1.Add("ELİZ")
  C1.Add("EMİR")
  C1.Add("ERAYDIN")
  C1.Add("ERDİL")
  C1.Add("ERDOĞAN")
  C1.Add("ERDOĞDU")
  C1.Add("EREL")
  C1.Add("ERGİN")
  C1.Add("ERGÜL")
  C1.Add("ERGÜLER")
  C1.Add("ERİM")
  C1.Add("ERKOÇ")
  C1.Add("EROĞLU")
  C1.Add("ESKİ")
  C1.Add("FİLİZ")
  C1.Add("FURUNCU")
  C1.Add("GALİP")
  C1.Add("GEÇGİN")
  C1.Add("GENÇ")
  C1.Add("GENİŞOĞLU")
  C1.Add("GETMEZ")
  C1.Add("GEZKİN")
  C1.Add("GİRGİN")
  C1.Add("GÖÇEROĞLU")
  C1.Add("GÖK")
  C1.Add("GÖKDEMİR")
  C1.Add("GÖKOĞLU")
  C1.Add("GÖKŞEN")
  C1.Add("GÜLER")
  C1.Add("GÜLEŞ")
  C1.Add("GÜLMEZ")
  C1.Add("GÜLSEROĞLU")
  C1.Add("GÜMÜŞ")
  C1.Add("GÜMÜŞSOY")
  C1.Add("GÜNAY")
  C1.Add("GÜNDÜZ")
  C1.Add("GÜNER")
  C1.Add("GÜNEŞ")
  C1.Add("GÜNEŞGİL")
  C1.Add("GÜNEY")
  C1.Add("GÜNHAN")
  C1.Add("GÜRE")
  C1.Add("GÜREL")
  C1.Add("GÜRSOY")
  C1.Add("GÜVENİR")
  C1.Add("GÜZEL")
  C1.Add("HAS")
  C1.Add("HAYTA")
  C1.Add("HOROZ")
  C1.Add("HORUZ")
  C1.Add("IRKIN")
  C1.Add("IRMAK")
  C1.Add("IŞIK")
  C1.Add("IŞIKTAŞ")
  C1.Add("İKİZEK")
  C1.Add("İLDEMİR")
  C1.Add("İRTEM")
  C1.Add("İZ")
  C1.Add("KABLAN")
  C1.Add("KAÇIKOĞLU")
  C1.Add("KAHVECİ")
  C1.Add("KALYONCU")
  C1.Add("KANDEMİR")
  C1.Add("KAPTAN")
  C1.Add("KARA")
  C1.Add("KARAASLAN")
  C1.Add("KARABIYIK")
  C1.Add("KARACA")
  C1.Add("KARAÇAYIR")
  C1.Add("KARADENİZ")
  C1.Add("KARAGÖZ")
  C1.Add("KARAHAN")
  C1.Add("KARAKURT")
  C1.Add("KARAMAN")
  C1.Add("KARANLIK")
  C1.Add("KARATAŞ")
  C1.Add("KARAYİĞİT")
  C1.Add("KARDEŞ")
  C1.Add("KARGI")
  C1.Add("KARİPARDUÇ")
  C1.Add("KAŞIKÇI")
  C1.Add("KAVAK")
  C1.Add("KAVAS")
  C1.Add("KAYA")
  C1.Add("KAYALI")
  C1.Add("KAYGISIZ")
  C1.Add("KAYHAN")
  C1.Add("KELEŞ")
  C1.Add("KEPEZ")
  C1.Add("KERMAN")
  C1.Add("KESKİN")
  C1.Add("KESKİNOĞLU")
  C1.Add("KETENCİ")
  C1.Add("KILIÇ")
  C1.Add("KINIK")
  C1.Add("KIRAN")
  C1.Add("KIRAY")
  C1.Add("KIRIK")
  C1.Add("KIRMIZ")
  C1.Add("KIZMAZ")
  C1.Add("KOCAMAN")
  C1.Add("KOCAOĞLU")
  C1.Add("KOCATAŞ")
  C1.Add("KOÇ")
  C1.Add("KOÇYİĞİT")
  C1.Add("KOLAŞALI")
  C1.Add("KORKMAZ")
  C1.Add("KOŞUN")
  C1.Add("KÖKKIRAN")
  C1.Add("KÖKSAL")
  C1.Add("KÖSEM")
  C1.Add("KÖSEOĞLU")
  C1.Add("KÖSTERİT")
  C1.Add("KULAKSIZOĞLU")
  C1.Add("KURAL")
  C1.Add("KURNAZ")
  C1.Add("KURT")
  C1.Add("KUŞ")
  C1.Add("KUTLU")
  C1.Add("KÜÇÜKÇAKIR")
  C1.Add("KÜPELİ")
  C1.Add("LATİF")
  C1.Add("MACUN")
  C1.Add("MEDE")
  C1.Add("MENTEŞOĞLU")
  C1.Add("MEŞELİ")
  C1.Add("MİKYAS")
  C1.Add("MOLLA")
  C1.Add("MUTAFOĞLU")
  C1.Add("MÜLAYİM")
  C1.Add("MÜSLİM")
  C1.Add("NALBANT")
  C1.Add("NAMLU")
  C1.Add("OCAK")
  C1.Add("ODABAŞ")
  C1.Add("OĞURLU")
  C1.Add("OK")
  C1.Add("OKATAN")
  C1.Add("OKUR")
  C1.Add("ORHAN")
  C1.Add("OVALI")
  C1.Add("ÖDÜBEK")
  C1.Add("ÖNCEL")
  C1.Add("ÖRS")
  C1.Add("ÖZ")
  C1.Add("ÖZCAN")
  C1.Add("ÖZÇELİK")
  C1.Add("ÖZDEMİR")
  C1.Add("ÖZDEN")
  C1.Add("ÖZEL")
  C1.Add("ÖZER")
  C1.Add("ÖZGEL")
  C1.Add("ÖZHIDIROĞLU")
  C1.Add("ÖZKAYA")
  C1.Add("ÖZTURAN")
  C1.Add("ÖZTÜRK")
  C1.Add("PAKALIN")
  C1.Add("PALA")
  C1.Add("PARLADAN")
  C1.Add("PASİNLİ")
  C1.Add("PEKER")
  C1.Add("POTUR")
  C1.Add("POYRAZ")
  C1.Add("PÜSKÜL")
  C1.Add("REHBER")
  C1.Add("SAĞLIK")
  C1.Add("SAKARYA")
  C1.Add("SAMSUN")
  C1.Add("SAN")
  C1.Add("SAPAZ")
  C1.Add("SARI")
  C1.Add("SARIBIYIK")
  C1.Add("SARICI")
  C1.Add("SARIKAYA")
  C1.Add("SARIOĞLU")
  C1.Add("SARISAKAL")
  C1.Add("SAYIN")
  C1.Add("SAZAK")
  C1.Add("SEÇKİN")
  C1.Add("SELÇUK")
  C1.Add("SERGİCİ")
  C1.Add("SERT")
  C1.Add("SEVEN")
  C1.Add("SEVER")
  C1.Add("SEVİNÇ")
  C1.Add("SEZER")
  C1.Add("SEZGİN")
  C1.Add("SİVASLIOÖLU")
  C1.Add("SORAN")
  C1.Add("SOYDEMİR")
  C1.Add("SOYLU")
  C1.Add("SUBAŞI")
  C1.Add("SUNMEZ")
  C1.Add("SÜER")
  C1.Add("SÜRÜM")
  C1.Add("ŞAHİN")
  C1.Add("ŞEN")
  C1.Add("ŞENAY")
  C1.Add("ŞENOCAK")
  C1.Add("ŞENOL")
  C1.Add("ŞİMŞEK")
  C1.Add("ŞİŞMAN")
  C1.Add("ŞİT")
  C1.Add("TALMAÇ")
  C1.Add("TAMTÜRK")
  C1.Add("TANGUR")
  C1.Add("TANRIKULU")
  C1.Add("TARAKÇI")
  C1.Add("TAŞ")
  C1.Add("TAŞCI")
  C1.Add("TATLI")
  C1.Add("TEKE")
  C1.Add("TEKİN")
  C1.Add("TEMÜRLENK")
  C1.Add("TERZİBALİ")
  C1.Add("TESTERE")
  C1.Add("TETİK")
  C1.Add("TİRSİ")
  C1.Add("TOK")
  C1.Add("TONGUROĞLU")
  C1.Add("TOPAL")
  C1.Add("TOPLU")
  C1.Add("TORLAK")
  C1.Add("TÖREN")
  C1.Add("TUĞRUL")
  C1.Add("TUNALI")
  C1.Add("TUNÇ")
  C1.Add("TURAN")
  C1.Add("TURCAN")
  C1.Add("TUTUCU")
  C1.Add("TÜRK")
  C1.Add("TÜRKTEN")
  C1.Add("TÜRKYILMAZ")
  C1.Add("TÜYSÜZ")
  C1.Add("TÜZÜN")
  C1.Add("UÇAR")
  C1.Add("ULUER")
  C1.Add("ULUSAL")
  C1.Add("UYMAZ")
  C1.Add("UYSAL")
  C1.Add("UZ")
  C1.Add("UZUN")
  C1.Add("ÜĞÜTÜCÜ")
  C1.Add("ÜNAL")
  C1.Add("ÜNAY")
  C1.Add("ÜNSAL")
  C1.Add("ÜZGÖZ")
  C1.Add("VARLICA")
  C1.Add("VATANSEVER")
  C1.Add("VERİM")
  C1.Add("VURAL")
  C1.Add("YALÇIN")
  C1.Add("YALÇINKAYA")
  C1.Add("YALMAN")
  C1.Add("YANGIN")
  C1.Add("YARDAK")
  C1.Add("YAŞAR")
  C1.Add("YAVUZ")
  C1.Add("YAYLA")
  C1.Add("YAYLI")
  C1.Add("YAZICI")
  C1.Add("YENER")
  C1.Add("YEŞİL")
  C1.Add("YILDIRIM")
  C1.Add("YILDIZ")
  C1.Add("YILMAZ")
  C1.Add("YILMAZER")
  C1.Add("YİĞİT")
  C1.Add("YOLDAŞ")
  C1.Add("YOZGATLIOĞLU")
  C1.Add("YÜCEL")
  C1.Add("YÜKSEL")
  C1.Add("YÜRNÜK")
  C1.Add("ZAYİM")
  C1.Add("ZER")
  C1.Add("ZİLİFLİ")
  Return C1
 End Function

 ''' <summary>
 ''' Assembles an RTF document line by line, holding a colour-coded listing of VB source text, and
 ''' hands it to the KODGÖSTER_KOPYALANIR form for display. Each AppendLine adds a line break that
 ''' an RTF reader ignores, so the visible line ends come only from the \par control word closing
 ''' each piece.
 ''' </summary>
 Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
  ' The whole document is collected first and handed over in one assignment at the end, so the
  ' rich text box parses it once.
  Dim rtf As New System.Text.StringBuilder
  ' The header opens the document group that the final closing brace ends. It also declares a font
  ' table with three Arial entries, which the text later switches between with \f0, \f1 and \f2.
  rtf.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset162 Arial;}{\f1\fnil\fcharset238 Arial;}{\f2\fnil\fcharset0 Arial;}}")
  ' Colour table: entry 0 is the default, and entries 1 to 4 are selected with \cf1 to \cf4. In
  ' the listing, \cf1 is used for REM comments, \cf2 for keywords, \cf3 for brackets and \cf4 for
  ' string literals, and \cf0 returns to the default colour.
  rtf.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue255;\red255\green0\blue0;\red255\green0\blue255;}")
  rtf.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
  rtf.AppendLine("\pard\f0\fs29\lang1055 Imports ADOX \cf1 REM MUTLAKA \f1\u304?\'aaARETLE (PROJECT-Add Referance-[x]Microsoft ADO ext.6.0 for DLL and security\par")
  rtf.AppendLine("\cf0 Imports System.Data.OleDb\par")
  rtf.AppendLine("Imports System.Reflection\par")
  rtf.AppendLine("Imports System.Text.Encoding\par")
  rtf.AppendLine("Imports System.IO\par")
  rtf.AppendLine("\cf2 Public Class\cf0  SQL_TAB_DOSYALAR\par")
  rtf.AppendLine("\par")
  ' Keywords are wrapped as \cf2 then \cf0, so only the keyword itself takes the keyword colour.
  rtf.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Form1_Load\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  MyBase.Load\par")
  rtf.AppendLine("  \cf1 REM PROGRAM A\f2\lang1033\'c7ILI\f1\'aaINDA OTOMAT\u304?K \f2\'c7ALI\f1\'aaAN SATIRLAR\par")
  rtf.AppendLine("\cf0   DataGridView1.Width = Me.Width - DataGridView1.Left - 50\par")
  rtf.AppendLine("  DataGridView1.Height = Me.Height - DataGridView1.Top - 50\par")
  rtf.AppendLine("  ComboBox1.Width = Me.Width - ComboBox1.Left - 50\par")
  rtf.AppendLine("  COMBO1_SQL_L\u304?STES\u304?_Y\f2\'dcKLEME\cf3 ()\cf0\par")
  ' Each doubled quote inside the VB literal becomes one quote character in the RTF text, which is
  ' how string literals in the listing keep their quotes.
  rtf.AppendLine("  Me.Text = \cf4 ""SEKME B\'d6LMEL\f1\u304? DOSYALARDA SQL KULLANMA""\cf0\par")
  rtf.AppendLine("  Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None\par")
  rtf.AppendLine("  Me.Font = \cf2 New\cf0  Font\cf3 (\cf4 ""Arial""\cf0 , 14, FontStyle.Bold\cf3 )\cf0\par")
  rtf.AppendLine("  Button1.Text = \cf4 ""KAYDET (ELEMANLAR.tab)""\cf0\par")
  rtf.AppendLine("  Button2.Text = \cf4 ""KAYDET (fabrika.mdb)""\cf0\par")
  rtf.AppendLine("  Button3.Text = \cf4 ""KAYDET (fabrika.sql)""\cf0\par")
  rtf.AppendLine("  Button4.Text = \cf4 ""G\f2\'d6ZAT""\cf0\par")
  rtf.AppendLine("  Button5.Text = \cf4 ""SQL \'c7ALI\f1\'aaTIR""\cf0\par")
  rtf.AppendLine("  Label1.Text = \cf4 ""DOSYA ADI""\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button1_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button1.Click\par")
  rtf.AppendLine("  \cf1 REM SORGULAMA DOSYASI OLU\'aaTURULUR\par")
  rtf.AppendLine("\cf0   KAYDET_TAB\cf3 ()\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button2_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button2.Click\par")
  rtf.AppendLine("  \cf1 REM ACCESS DOSYASINA KAYDEDER\par")
  rtf.AppendLine("\cf0   KAYDET_DB2003\cf3 ()\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button4_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button4.Click\par")
  rtf.AppendLine("  \cf1 REM PROGRAM D\u304?Z\u304?N\u304? A\f2\'c7ILIR\par")
  rtf.AppendLine("\cf0   Shell\cf3 (\cf4 ""explorer ""\cf0  & Application.StartupPath, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button5_Click_1\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button5.Click\par")
  rtf.AppendLine("  \cf1 REM SORGU \'c7ALI\f1\'aaTIRILIR\par")
  rtf.AppendLine("\cf0   DATATABLE_FILTER\cf3 (\cf0 ComboBox1.Text\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Sub\cf0  KAYDET_TAB\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf1 REM SORGULAMA DOSYASI OLU\'aaTURULUR\par")
  rtf.AppendLine("\cf0   SaveFileDialog1.FileName = \cf4 ""ELEMANLAR""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath\par")
  rtf.AppendLine("  SaveFileDialog1.Filter = \cf4 ""TAB (*.tab)|*.tab|All files (*.*)|*.*""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.FileName = \cf4 ""ELEMANLAR.tab""\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  <> Windows.Forms.DialogResult.OK \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
  rtf.AppendLine("  Label1.Text = SaveFileDialog1.FileName\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  AD As Collection = C1_ADLAR\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  SOYAD As Collection = C1_SOYAD\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  \u304?L As Collection = C1_\u304?LLER\cf3 ()\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADSOYADLAR As \cf2 New\cf0  Collection\par")
  rtf.AppendLine("  \cf2 For\cf0  M = 1 \cf2 To\cf0  AD.Count\par")
  rtf.AppendLine("   \cf2 For\cf0  N = 1 \cf2 To\cf0  SOYAD.Count\par")
  rtf.AppendLine("    ADSOYADLAR.Add\cf3 (\cf0 AD\cf3 (\cf0 M\cf3 )\cf0  & \cf4 "" ""\cf0  & SOYAD\cf3 (\cf0 N\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Next\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  ' Leading spaces inside each piece stay in the RTF text as visible indentation of the listed
  ' code.
  rtf.AppendLine("  \cf2 Dim\cf0  ADET As Integer = InputBox\cf3 (\cf4 ""KAYIT SAYISI""\cf0 , \cf4 ""UYARI""\cf0 , \cf4 ""2000""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  A1, S1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 For\cf0  K = 1 \cf2 To\cf0  ADET\par")
  rtf.AppendLine("   \cf2 Dim\cf0  SEC As Integer = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * ADSOYADLAR.Count\cf3 )\cf0  + 1\par")
  rtf.AppendLine("   \cf2 Dim\cf0  AD1SOY1 As String = ADSOYADLAR\cf3 (\cf0 SEC\cf3 )\cf0  : ADSOYADLAR.Remove\cf3 (\cf0 SEC\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  \u304?L1 As String = \u304?L\cf3 (\cf0 Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \u304?L.Count\cf3 )\cf0  + 1\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TELEFON As String = \cf4 ""212 ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  + 1 & \cf4 "" ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  YAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0  + 16\par")
  rtf.AppendLine("   \cf2 Dim\cf0  MAAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 10000\cf3 )\cf0  + 600\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TARIH As Date = DateAdd\cf3 (\cf4 ""D""\cf0 , -1 * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 365\cf3 )\cf0  * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0 , Today\cf3 )\cf0\par")
  rtf.AppendLine("   S1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
  ' Braces in the listed code are escaped as \{ and \}, because bare braces would open and close
  ' RTF groups.
  rtf.AppendLine("   S1.AddRange\cf3 (\cf0\{AD1SOY1, \u304?L1, TELEFON, YAS, MAAS, TARIH\}\cf3 )\cf0\par")
  rtf.AppendLine("   A1.Add\cf3 (\cf0 S1\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  SATIR As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  R As \cf2 ArrayList\cf0  In A1\par")
  rtf.AppendLine("   writer.WriteLine\cf3 (\cf0 Join\cf3 (\cf0 R.ToArray, Chr\cf3 (\cf0 9\cf3 )))\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("  writer.Close\cf3 ()\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Sub\cf0  KAYDET_DB2003\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 On Error Resume Next\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.FileName = \cf4 ""fabrika""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.Filter = \cf4 ""mdb files (*.mdb)|*.mdb|All files (*.*)|*.*""\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  cat As Catalog = \cf2 New\cf0  Catalog\cf3 ()\cf0\par")
  rtf.AppendLine("  cat.Create\cf3 (\cf4 ""Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;""\cf0  &\par")
  rtf.AppendLine("  \cf4 ""Data Source=""\cf0  & \cf4 ""'""\cf1  & SaveFileDialog1.FileName & \cf4 ""'""\cf1 )\par")
  rtf.AppendLine("\cf0   cat = Nothing\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  baglanti As \cf2 New\cf0  OleDbConnection _\par")
  rtf.AppendLine("      \cf3 (\cf4 ""Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source='""\cf1  & SaveFileDialog1.FileName & \cf4 ""'""\cf1 )\par")
  rtf.AppendLine("\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  sql As \cf2 New\cf0  String\cf3 (\cf4 ""CREATE TABLE ""\cf0  & \cf4 ""ELEMANLAR""\cf0  & \cf4 ""(""\cf0  &\par")
  rtf.AppendLine("                        \cf4 ""[AD SOYAD]  TEXT(50) PRIMARY KEY,[\'aaEH\u304?R] TEXT(50),""\cf0  &\par")
  rtf.AppendLine("                        \cf4 ""[TELEFON] TEXT(9),[YA\'aa] SHORT,[MAA\'aa] CURRENCY,[G\u304?R\u304?\'aa] DATE""\cf0  & \cf4 "")""\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  komutnesnesi As \cf2 New\cf0  OleDb.OleDbCommand\cf3 (\cf0 sql, baglanti\cf3 )\cf0\par")
  rtf.AppendLine("  baglanti.Open\cf3 ()\cf0\par")
  rtf.AppendLine("  komutnesnesi.ExecuteNonQuery\cf3 ()\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  AD As Collection = C1_ADLAR\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  SOYAD As Collection = C1_SOYAD\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  \u304?L As Collection = C1_\u304?LLER\cf3 ()\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADSOYADLAR As \cf2 New\cf0  Collection\par")
  rtf.AppendLine("  \cf2 For\cf0  M = 1 \cf2 To\cf0  AD.Count\par")
  rtf.AppendLine("   \cf2 For\cf0  N = 1 \cf2 To\cf0  SOYAD.Count\par")
  rtf.AppendLine("    ADSOYADLAR.Add\cf3 (\cf0 AD\cf3 (\cf0 M\cf3 )\cf0  & \cf4 "" ""\cf0  & SOYAD\cf3 (\cf0 N\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Next\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADET As Integer = InputBox\cf3 (\cf4 ""KAYIT SAYISI""\cf0 , \cf4 ""UYARI""\cf0 , \cf4 ""2000""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  K = 1 \cf2 To\cf0  ADET\par")
  rtf.AppendLine("   \cf2 Dim\cf0  SEC As Integer = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * ADSOYADLAR.Count\cf3 )\cf0  + 1 : \cf2 Dim\cf0  AD1SOY1 As String = ADSOYADLAR\cf3 (\cf0 SEC\cf3 )\cf0  : ADSOYADLAR.Remove\cf3 (\cf0 SEC\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  \u304?L1 As String = \u304?L\cf3 (\cf0 Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \u304?L.Count\cf3 )\cf0  + 1\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TELEFON As String = \cf4 ""212 ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  + 1 & \cf4 "" ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  YAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0  + 16\par")
  rtf.AppendLine("   \cf2 Dim\cf0  MAAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 10000\cf3 )\cf0  + 600\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TARIH As Date = DateAdd\cf3 (\cf4 ""D""\cf0 , -1 * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 365\cf3 )\cf0  * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0 , Today\cf3 )\cf0\par")
  rtf.AppendLine("   sql = \cf4 ""INSERT INTO ELEMANLAR ([AD SOYAD],[\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa])VALUES(""\cf0  _\par")
  rtf.AppendLine("   & \cf4 "" '""\cf1  & AD1SOY1 & \cf4 "" ',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & \u304?L1 & \cf4 "" ',""\cf1  &\par")
  rtf.AppendLine("\cf0    \cf4 "" '""\cf1  & TELEFON & \cf4 "" ',""\cf1  &\par")
  rtf.AppendLine("\cf0    \cf4 "" '""\cf1  & YAS & \cf4 "" ',""\cf1  &\par")
  rtf.AppendLine("\cf0    \cf4 "" '""\cf1  & MAAS & \cf4 "" ',""\cf1  &\par")
  rtf.AppendLine("\cf0    \cf4 "" '""\cf1  & TARIH & \cf4 "" '""\cf1  &\par")
  rtf.AppendLine("\cf0    \cf4 "")""\cf0\par")
  rtf.AppendLine("   komutnesnesi = \cf2 New\cf0  OleDb.OleDbCommand\cf3 (\cf0 sql, baglanti\cf3 )\cf0\par")
  rtf.AppendLine("   komutnesnesi.ExecuteNonQuery\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  baglanti.Close\cf3 ()\cf0\par")
  rtf.AppendLine("  Process.Start\cf3 (\cf0 SaveFileDialog1.FileName, MaximizeBox\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Function\cf0  DATATABLE1\cf3 ()\cf2  As\cf0  DataTable\par")
  rtf.AppendLine("  \cf1 REM DATATABLE HAZIRLANIR\par")
  rtf.AppendLine("\cf0   \cf2 Dim\cf0  DT1 As \cf2 New\cf0  DataTable\par")
  rtf.AppendLine("  DT1.Columns.Add\cf3 (\cf4 ""SIRA""\cf0 , GetType\cf3 (\cf0 Long\cf3 ))\cf0\par")
  rtf.AppendLine("  DT1.Columns.Add\cf3 (\cf4 ""AD SOYAD""\cf0 , GetType\cf3 (\cf0 String\cf3 ))\cf0\par")
  rtf.AppendLine("  DT1.Columns.Add\cf3 (\cf4 ""\u304?L""\cf0 , GetType\cf3 (\cf0 String\cf3 ))\cf0\par")
  rtf.AppendLine("  DT1.Columns.Add\cf3 (\cf4 ""TELEFON""\cf0 , GetType\cf3 (\cf0 String\cf3 ))\cf0\par")
  rtf.AppendLine("  DT1.Columns.Add\cf3 (\cf4 ""YA\'aa""\cf0 , GetType\cf3 (\cf0 String\cf3 ))\cf0\par")
  rtf.AppendLine("  DT1.Columns.Add\cf3 (\cf4 ""MAA\'aa""\cf0 , GetType\cf3 (\cf0 Double\cf3 ))\cf0\par")
  rtf.AppendLine("  DT1.Columns.Add\cf3 (\cf4 ""G\u304?R\u304?\'aa""\cf0 , GetType\cf3 (\cf0 Date\cf3 ))\cf0\par")
  rtf.AppendLine("  Return DT1\par")
  rtf.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Sub\cf0  COMBO1_SQL_L\u304?STES\u304?_Y\f2\'dcKLEME\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf1 REM A\'c7ILIR COMOBOX NESNES\f1\u304?NE SQL SORGULARI Y\f2\'dcKLEN\f1\u304?R\par")
  rtf.AppendLine("\cf0   \cf2 Dim\cf0  DT1 As DataTable = DATATABLE1\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  C1 As \cf2 New\cf0  Collection\par")
  ' Four quotes in a row inside the VB literal give two quote characters in the RTF, which shows
  ' an empty string literal in the listing.
  rtf.AppendLine("  C1.Add\cf3 (\cf4 """"\cf3 )\cf0\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 1\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" LIKE 'TELAT%'""\cf1 )\par")
  rtf.AppendLine("\cf0   C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 1\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" LIKE 'AL%'""\cf1 )\par")
  rtf.AppendLine("\cf0   C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 1\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" LIKE 'TELAT%' OR [""\cf1  & DT1.Columns(1).Caption & \cf4 ""] LIKE 'AL\u304?%'""\cf1 )\par")
  rtf.AppendLine("\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 2\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" = 'B\u304?LEC\u304?K'""\cf1 )\par")
  rtf.AppendLine("\cf0   C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 2\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" = 'B\u304?LEC\u304?K' OR [""\cf1  & DT1.Columns(2).Caption & \cf4 ""] = 'ZONGULDAK'""\cf1 )\par")
  rtf.AppendLine("\cf0   C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 2\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" LIKE 'B\u304?%'""\cf1 )\par")
  rtf.AppendLine("\cf0   C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 2\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" LIKE 'ZO%'""\cf1 )\par")
  rtf.AppendLine("\cf0   C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 2\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "" LIKE 'B\u304?%' OR [""\cf1  & DT1.Columns(2).Caption & \cf4 ""]""\cf1  & \cf4 "" LIKE 'ZO%'""\cf1 )\par")
  rtf.AppendLine("\cf0\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 4\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 ""<=19""\cf3 )\cf0\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 4\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "">=33""\cf3 )\cf0\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 4\cf3 )\cf0 .Caption & \cf4 ""] >= 30 AND [""\cf0  & DT1.Columns\cf3 (\cf0 4\cf3 )\cf0 .Caption & \cf4 ""] <= 32""\cf3 )\cf0\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 4\cf3 )\cf0 .Caption & \cf4 ""] = 20 OR [""\cf0  & DT1.Columns\cf3 (\cf0 4\cf3 )\cf0 .Caption & \cf4 ""] = 30""\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 5\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 ""<=2000""\cf3 )\cf0\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 5\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  & \cf4 "">=4000""\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  C1.Add\cf3 (\cf4 ""[""\cf0  & DT1.Columns\cf3 (\cf0 6\cf3 )\cf0 .Caption & \cf4 ""]""\cf0  &\par")
  rtf.AppendLine("         \cf4 "">='1.1.2020' AND [""\cf1  & DT1.Columns(6).Caption & \cf4 ""]""\cf1  & \cf4 ""<='31.12.2020'""\cf1 )\par")
  rtf.AppendLine("\cf0\par")
  rtf.AppendLine("  ComboBox1.Items.Clear\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  R As String In C1 : ComboBox1.Items.Add\cf3 (\cf0 R\cf3 )\cf0  : \cf2 Next\cf0\par")
  rtf.AppendLine("  ComboBox1.SelectedIndex = 0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Sub\cf0  DATATABLE_FILTER\cf3 (\cf0 Optional SQL As String = \cf4 """"\cf3 )\cf0\par")
  rtf.AppendLine("  \cf1 REM DOSYADAN SQL SORGUSU \f2\'c7ALI\f1\'aaTIRILIR\par")
  rtf.AppendLine("\cf0   \cf2 Dim\cf0  dgv1 As DataGridView = DataGridView1\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 If\cf0  Not File.Exists\cf3 (\cf0 Label1.Text\cf3 )\cf0  \cf2 Then\cf0\par")
  rtf.AppendLine("   OpenFileDialog1.Filter = \cf4 ""TAB (*.tab)|*.tab|All files (*.*)|*.*""\cf0\par")
  rtf.AppendLine("   OpenFileDialog1.FileName = \cf4 ""ELEMANLAR""\cf0\par")
  rtf.AppendLine("   \cf2 If\cf0  OpenFileDialog1.ShowDialog\cf3 ()\cf0  <> Windows.Forms.DialogResult.OK \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
  rtf.AppendLine("   Label1.Text = OpenFileDialog1.FileName\par")
  rtf.AppendLine("  \cf2 Else\cf0\par")
  rtf.AppendLine("   OpenFileDialog1.FileName = Label1.Text\par")
  rtf.AppendLine("  \cf2 End If\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  Cursor = Cursors.WaitCursor\par")
  rtf.AppendLine("  dgv1.AutoGenerateColumns = False\par")
  rtf.AppendLine("  dgv1.DataSource = Nothing : dgv1.Rows.Clear\cf3 ()\cf0  : dgv1.Refresh\cf3 ()\cf0\par")
  rtf.AppendLine("  dgv1.AutoGenerateColumns = \cf2 True\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  D1 As \cf2 New\cf0  Collection : \cf2 Dim\cf0  S1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  line As String In System.IO.File.ReadAllLines\cf3 (\cf0 OpenFileDialog1.FileName\cf3 )\cf0\par")
  rtf.AppendLine("   S1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
  rtf.AppendLine("   line = line.Replace\cf3 (\cf4 ""|""\cf0 , Chr\cf3 (\cf0 9\cf3 ))\cf0\par")
  rtf.AppendLine("   S1.AddRange\cf3 (\cf0 Split\cf3 (\cf0 line, Chr\cf3 (\cf0 9\cf3 )))\cf0\par")
  rtf.AppendLine("   D1.Add\cf3 (\cf0 S1\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf1 REM ***VER\u304?LER\u304? Y\f2\'dcKLE\par")
  rtf.AppendLine("\cf0   \cf2 Dim\cf0  DT1 As DataTable = DATATABLE1\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf1 REM ***VER\f1\u304?LER\u304? Y\f2\'dcKLE\par")
  rtf.AppendLine("\cf0   DT1.Rows.Clear\cf3 ()\cf0  : \cf2 Dim\cf0  S2 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  S In D1\par")
  rtf.AppendLine("   S2 = \cf2 New\cf0  \cf2 ArrayList\cf0  : S2.Add\cf3 (\cf0 DT1.Rows.Count + 1\cf3 )\cf0  : \cf2 For\cf0  \cf2 Each\cf0  P In S : S2.Add\cf3 (\cf0 P\cf3 )\cf0  : \cf2 Next\cf0\par")
  rtf.AppendLine("   \cf2 For\cf0  R = S2.Count - 1 \cf2 To\cf0  DT1.Columns.Count Step -1 : S2.RemoveAt\cf3 (\cf0 R\cf3 )\cf0  : \cf2 Next\cf0\par")
  rtf.AppendLine("   \cf2 For\cf0  R = 0 \cf2 To\cf0  S2.Count - 1\par")
  rtf.AppendLine("    \cf2 If\cf0  DT1.Columns\cf3 (\cf0 R\cf3 )\cf0 .DataType.Name = \cf4 ""Double""\cf0  \cf2 Then\cf0\par")
  rtf.AppendLine("     \cf2 If\cf0  IsNumeric\cf3 (\cf0 S2\cf3 (\cf0 R\cf3 ))\cf0  = False \cf2 Then\cf0  S2\cf3 (\cf0 R\cf3 )\cf0  = Nothing\par")
  rtf.AppendLine("    \cf2 End If\cf0\par")
  rtf.AppendLine("   \cf2 Next\cf0\par")
  rtf.AppendLine("   DT1.Rows.Add\cf3 (\cf0 S2.ToArray\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("  \cf1 REM ***VER\f1\u304?LER\u304? Y\f2\'dcKLEME SE\'c7ME\par")
  rtf.AppendLine("\cf0   dgv1.Columns.Clear\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  DV As DataView = \cf2 New\cf0  DataView\cf3 (\cf0 DT1\cf3 )\cf0\par")
  rtf.AppendLine("  DV.RowFilter = SQL\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  dgv1.DataSource = DV\par")
  rtf.AppendLine("  dgv1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
  rtf.AppendLine("  dgv1.Columns\cf3 (\cf0 0\cf3 )\cf0 .Width = 100\par")
  rtf.AppendLine("  dgv1.AllowUserToAddRows = False\par")
  rtf.AppendLine("  dgv1.RowHeadersVisible = False\par")
  rtf.AppendLine("  \cf2 If\cf0  dgv1.Rows.Count > 0 \cf2 Then\cf0  dgv1.FirstDisplayedScrollingRowIndex = dgv1.Rows.Count - 1\par")
  rtf.AppendLine("  Cursor = Cursors.Default\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button3_MouseDown\cf3 (\cf0 sender As \cf2 Object\cf0 , e As MouseEventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button3.MouseDown\par")
  rtf.AppendLine("  ContextMenuStrip1.Items.Clear\cf3 ()\cf0\par")
  rtf.AppendLine("  ContextMenuStrip1.Items.Add\cf3 (\cf4 ""KAYDET_fabrika_sql(yyyyMMdd""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf KAYDET_fabrika_sql_yyyyMMdd\par")
  rtf.AppendLine("  ContextMenuStrip1.Items.Add\cf3 (\cf4 ""KAYDET_fabrika_sql(yyyy-MM-dd""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf KAYDET_fabrika_sql_yyyy_MM_dd\par")
  rtf.AppendLine("  ContextMenuStrip1.Items.Add\cf3 (\cf4 ""KAYDET_fabrika_sql(dd-MM-yyyy""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf KAYDET_fabrika_sql_dd_MM_yyyy\par")
  rtf.AppendLine("  ContextMenuStrip1.Show\cf3 (\cf0 Control.MousePosition.X, Control.MousePosition.Y\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine(" \cf2 Sub\cf0  KAYDET_fabrika_sql_dd_MM_yyyy\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 On Error Resume Next\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.FileName = \cf4 ""fabrika_dd_MM_yyyy""\cf0\par")
  ' In RTF, \\ stands for one backslash, since a bare backslash would start a control word.
  rtf.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.Filter = \cf4 ""sql files (*.sql)|*.sql|All files (*.*)|*.*""\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""CREATE TABLE [ELEMANLAR](""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[AD SOYAD] [varchar](50) NOT NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[\f1\'aaEH\u304?R] [varchar](50) NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[TELEFON] [varchar](50) NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[YA\'aa] [int] NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[MAA\'aa] [real] NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[G\u304?R\u304?\'aa] [varchar](8) NULL)""\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  AD As Collection = C1_ADLAR\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  SOYAD As Collection = C1_SOYAD\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  \u304?L As Collection = C1_\u304?LLER\cf3 ()\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADSOYADLAR As \cf2 New\cf0  Collection\par")
  rtf.AppendLine("  \cf2 For\cf0  M = 1 \cf2 To\cf0  AD.Count\par")
  rtf.AppendLine("   \cf2 For\cf0  N = 1 \cf2 To\cf0  SOYAD.Count\par")
  rtf.AppendLine("    ADSOYADLAR.Add\cf3 (\cf0 AD\cf3 (\cf0 M\cf3 )\cf0  & \cf4 "" ""\cf0  & SOYAD\cf3 (\cf0 N\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Next\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADET As Integer = InputBox\cf3 (\cf4 ""KAYIT SAYISI""\cf0 , \cf4 ""UYARI""\cf0 , \cf4 ""2000""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  K = 1 \cf2 To\cf0  ADET\par")
  rtf.AppendLine("   \cf2 Dim\cf0  SEC As Integer = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * ADSOYADLAR.Count\cf3 )\cf0  + 1 : \cf2 Dim\cf0  AD1SOY1 As String = ADSOYADLAR\cf3 (\cf0 SEC\cf3 )\cf0  : ADSOYADLAR.Remove\cf3 (\cf0 SEC\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  \u304?L1 As String = \u304?L\cf3 (\cf0 Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \u304?L.Count\cf3 )\cf0  + 1\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TELEFON As String = \cf4 ""212 ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  + 1 & \cf4 "" ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  YAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0  + 16\par")
  rtf.AppendLine("   \cf2 Dim\cf0  MAAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 10000\cf3 )\cf0  + 600\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TARIH As Date = DateAdd\cf3 (\cf4 ""D""\cf0 , -1 * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 365\cf3 )\cf0  * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0 , Today\cf3 )\cf0\par")
  rtf.AppendLine("   sb.AppendLine\cf3 (\cf4 ""INSERT INTO ELEMANLAR([AD SOYAD],[\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa]) VALUES(""\cf0  _\par")
  rtf.AppendLine("    & \cf4 ""'""\cf1  & AD1SOY1 & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0      \cf4 "" '""\cf1  & \u304?L1 & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & TELEFON & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & YAS & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & MAAS & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & Format(TARIH, \cf4 ""dd-MM-yyyy""\cf1 ) & \cf4 ""'""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "")""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8\cf3 )\cf0\par")
  rtf.AppendLine("  writer.WriteLine\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
  rtf.AppendLine("  writer.Close\cf3 ()\cf0\par")
  rtf.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
  rtf.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine(" \cf2 Sub\cf0  KAYDET_fabrika_sql_yyyy_MM_dd\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 On Error Resume Next\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.FileName = \cf4 ""fabrika_yyyy_MM_dd""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.Filter = \cf4 ""sql files (*.sql)|*.sql|All files (*.*)|*.*""\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""CREATE TABLE [ELEMANLAR](""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[AD SOYAD] [varchar](50) NOT NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[\'aaEH\u304?R] [varchar](50) NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[TELEFON] [varchar](50) NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[YA\'aa] [int] NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[MAA\'aa] [real] NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[G\u304?R\u304?\'aa] [varchar](8) NULL)""\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  AD As Collection = C1_ADLAR\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  SOYAD As Collection = C1_SOYAD\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  \u304?L As Collection = C1_\u304?LLER\cf3 ()\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADSOYADLAR As \cf2 New\cf0  Collection\par")
  rtf.AppendLine("  \cf2 For\cf0  M = 1 \cf2 To\cf0  AD.Count\par")
  rtf.AppendLine("   \cf2 For\cf0  N = 1 \cf2 To\cf0  SOYAD.Count\par")
  rtf.AppendLine("    ADSOYADLAR.Add\cf3 (\cf0 AD\cf3 (\cf0 M\cf3 )\cf0  & \cf4 "" ""\cf0  & SOYAD\cf3 (\cf0 N\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Next\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADET As Integer = InputBox\cf3 (\cf4 ""KAYIT SAYISI""\cf0 , \cf4 ""UYARI""\cf0 , \cf4 ""2000""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  K = 1 \cf2 To\cf0  ADET\par")
  rtf.AppendLine("   \cf2 Dim\cf0  SEC As Integer = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * ADSOYADLAR.Count\cf3 )\cf0  + 1 : \cf2 Dim\cf0  AD1SOY1 As String = ADSOYADLAR\cf3 (\cf0 SEC\cf3 )\cf0  : ADSOYADLAR.Remove\cf3 (\cf0 SEC\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  \u304?L1 As String = \u304?L\cf3 (\cf0 Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \u304?L.Count\cf3 )\cf0  + 1\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TELEFON As String = \cf4 ""212 ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  + 1 & \cf4 "" ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  YAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0  + 16\par")
  rtf.AppendLine("   \cf2 Dim\cf0  MAAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 10000\cf3 )\cf0  + 600\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TARIH As Date = DateAdd\cf3 (\cf4 ""D""\cf0 , -1 * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 365\cf3 )\cf0  * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0 , Today\cf3 )\cf0\par")
  rtf.AppendLine("   sb.AppendLine\cf3 (\cf4 ""INSERT INTO ELEMANLAR([AD SOYAD],[\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa]) VALUES(""\cf0  _\par")
  rtf.AppendLine("    & \cf4 ""'""\cf1  & AD1SOY1 & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0      \cf4 "" '""\cf1  & \u304?L1 & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & TELEFON & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & YAS & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & MAAS & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & Format(TARIH, \cf4 ""yyyy-MM-dd""\cf1 ) & \cf4 ""'""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "")""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8\cf3 )\cf0\par")
  rtf.AppendLine("  writer.WriteLine\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
  rtf.AppendLine("  writer.Close\cf3 ()\cf0\par")
  rtf.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
  rtf.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine(" \cf2 Sub\cf0  KAYDET_fabrika_sql_yyyyMMdd\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 On Error Resume Next\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.FileName = \cf4 ""fabrika_yyyyMMdd""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
  rtf.AppendLine("  SaveFileDialog1.Filter = \cf4 ""sql files (*.sql)|*.sql|All files (*.*)|*.*""\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
  rtf.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""CREATE TABLE [ELEMANLAR](""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[AD SOYAD] [varchar](50) NOT NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[\'aaEH\u304?R] [varchar](50) NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[TELEFON] [varchar](50) NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[YA\'aa] [int] NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[MAA\'aa] [real] NULL,""\cf3 )\cf0\par")
  rtf.AppendLine("  sb.AppendLine\cf3 (\cf4 ""[G\u304?R\u304?\'aa] [varchar](8) NULL)""\cf3 )\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  AD As Collection = C1_ADLAR\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  SOYAD As Collection = C1_SOYAD\cf3 ()\cf0\par")
  rtf.AppendLine("  \cf2 Dim\cf0  \u304?L As Collection = C1_\u304?LLER\cf3 ()\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADSOYADLAR As \cf2 New\cf0  Collection\par")
  rtf.AppendLine("  \cf2 For\cf0  M = 1 \cf2 To\cf0  AD.Count\par")
  rtf.AppendLine("   \cf2 For\cf0  N = 1 \cf2 To\cf0  SOYAD.Count\par")
  rtf.AppendLine("    ADSOYADLAR.Add\cf3 (\cf0 AD\cf3 (\cf0 M\cf3 )\cf0  & \cf4 "" ""\cf0  & SOYAD\cf3 (\cf0 N\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Next\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  ADET As Integer = InputBox\cf3 (\cf4 ""KAYIT SAYISI""\cf0 , \cf4 ""UYARI""\cf0 , \cf4 ""2000""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 For\cf0  K = 1 \cf2 To\cf0  ADET\par")
  rtf.AppendLine("   \cf2 Dim\cf0  SEC As Integer = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * ADSOYADLAR.Count\cf3 )\cf0  + 1 : \cf2 Dim\cf0  AD1SOY1 As String = ADSOYADLAR\cf3 (\cf0 SEC\cf3 )\cf0  : ADSOYADLAR.Remove\cf3 (\cf0 SEC\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  \u304?L1 As String = \u304?L\cf3 (\cf0 Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \u304?L.Count\cf3 )\cf0  + 1\cf3 )\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TELEFON As String = \cf4 ""212 ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  + 1 & \cf4 "" ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0\par")
  rtf.AppendLine("   \cf2 Dim\cf0  YAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0  + 16\par")
  rtf.AppendLine("   \cf2 Dim\cf0  MAAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 10000\cf3 )\cf0  + 600\par")
  rtf.AppendLine("   \cf2 Dim\cf0  TARIH As Date = DateAdd\cf3 (\cf4 ""D""\cf0 , -1 * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 365\cf3 )\cf0  * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0 , Today\cf3 )\cf0\par")
  rtf.AppendLine("   sb.AppendLine\cf3 (\cf4 ""INSERT INTO ELEMANLAR([AD SOYAD],[\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa]) VALUES(""\cf0  _\par")
  rtf.AppendLine("    & \cf4 ""'""\cf1  & AD1SOY1 & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0      \cf4 "" '""\cf1  & \u304?L1 & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & TELEFON & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & YAS & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & MAAS & \cf4 ""',""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "" '""\cf1  & Format(TARIH, \cf4 ""yyyyMMdd""\cf1 ) & \cf4 ""'""\cf1  &\par")
  rtf.AppendLine("\cf0     \cf4 "")""\cf3 )\cf0\par")
  rtf.AppendLine("  \cf2 Next\cf0\par")
  rtf.AppendLine("\par")
  rtf.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8\cf3 )\cf0\par")
  rtf.AppendLine("  writer.WriteLine\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
  rtf.AppendLine("  writer.Close\cf3 ()\cf0\par")
  rtf.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
  rtf.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
  rtf.AppendLine(" \cf2 End Sub\cf0\par")
  ' Ends the listing by switching back to the default colour, the first font and the starting
  ' language before the last paragraph mark.
  rtf.AppendLine("\cf2 End Class\cf0\f0\lang1055\par")
  ' Closes the group opened by {\rtf1 on the first line. The brace structure has to stay balanced
  ' for the text to be read as RTF.
  rtf.AppendLine("}")
  rtf.AppendLine("")

  ' Setting Rtf makes the rich text box parse the markup. Text that is not valid RTF raises an
  ' exception instead of being shown as plain text.
  KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = rtf.ToString()
  ' Resets any earlier zoom so the listing shows at the font size set in the markup.
  KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1
  ' Proposes this form's name plus .DOC as the file name in the other form's save dialog.
  KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
  ' This form's name is also stored in the other form's FORM_CALL member.
  KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
  ' Show is modeless, so this form stays usable while the listing is open.
  KODGÖSTER_KOPYALANIR.Show()
 End Sub
End Class
