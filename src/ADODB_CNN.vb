' Keeps a PERSONEL table in an Access file in a grid. The grid is edited through six text boxes
' and searched through a seventh. The form can also create that file with its table and show a
' colored code listing. Every record operation opens its own connection to the file named by VT
' and opens the table named by TABLO as a keyset recordset. It does its work, closes both, and the
' writing operations then call KAYIT_LISTELE to rebuild the grid. Fields are reached by position,
' so TextBox1 to TextBox6 follow the column order that MDB_TABLO_KAYDET creates. A double-click
' copies a grid row back into those boxes by column name, and update and delete find their record
' by filtering the first field on TextBox1.
Imports ADOX

''' <summary>
''' The form keeps no fields between operations, so the database file, the text boxes and the grid
''' are the only state its methods share, and each method reads what it needs from them at the
''' moment it runs.
''' </summary>
Public Class ADODB_CNN
    ''' <summary>
    ''' This is a relative file name, and IO.File.Exists resolves it against the process's current
    ''' directory. Each record method checks it first and returns without a message when the file is
    ''' missing.
    ''' </summary>
    Function VT() As String
        Return "VT.accdb"
    End Function
    ''' <summary>
    ''' Recordset.Open gets this table name as its source in every record method, and the CREATE
    ''' TABLE statement uses it too. The file's table must carry this name for the recordsets to
    ''' open it.
    ''' </summary>
    Function TABLO() As String
        Return "PERSONEL"
    End Function
    ''' <summary>
    ''' Only the CREATE TABLE statement uses this key column name. The record methods reach the key
    ''' as field 0, and the double-click handler looks it up by the literal name ID.
    ''' </summary>
    Function PRIMARY() As String
        Return "ID"
    End Function
    ''' <summary>
    ''' With On Error Resume Next, a failing step here is skipped. An error raised inside
    ''' KAYIT_LISTELE, which has no handler, ends that call and comes back here, so the form still
    ''' opens, perhaps with an empty or partly filled grid, when the table cannot be read.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.Text = "ACCESS VERİ TABANI UYGULAMASI (ADODB.Connection)"
        Me.WindowState = FormWindowState.Maximized
        ' The grid is sized to stop 50 pixels short of the form's right and bottom edges. For
        ' example, a form 1280 wide with the grid at Left 20 gives a grid width of 1280 - 20 - 50
        ' = 1210, and the height works the same way from Top.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        ' Fill mode stretches the columns to share the grid's full width, whatever the length of
        ' their content, and this holds after KAYIT_LISTELE rebuilds the columns.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With no empty new-row at the bottom, every grid row was added from a record. So Rows.Add
        ' and the double-click handler only ever meet rows that hold table values.
        DataGridView1.AllowUserToAddRows = False
        Label1.Text = "ID"
        Label2.Text = "AD"
        Label3.Text = "SOYAD"
        Label4.Text = "ADRES"
        Label5.Text = "TELEFON"
        Label6.Text = "EMAIL"
        Label7.Text = "ARAMA"
        Button1.Text = "EKLE"
        Button2.Text = "GÜNCELLE"
        Button3.Text = "SİL"
        Button4.Text = "GÖZAT"
        Button5.Text = "VT.accdb HAZIRLAMA"
        ' If no file exists at VT yet, this returns at once, and the grid has no columns until a
        ' later call finds the file.
        KAYIT_LISTELE()
    End Sub
    ''' <summary>
    ''' Columns come from the recordset's field names in field order, and each record becomes one
    ''' row of its values in the same order. The writing methods call this after closing their own
    ''' recordset, so the grid shows what was stored, including records written by any other means.
    ''' </summary>
    Sub KAYIT_LISTELE()
        ' A missing file is not reported, and the grid keeps whatever it showed before.
        If IO.File.Exists(VT()) = False Then Exit Sub
        Dim cnn As New ADODB.Connection
        cnn.Open("Provider='Microsoft.ACE.OLEDB.12.0';" & "Data Source= '" & VT() & "';")
        Dim Rs As New ADODB.Recordset
        ' Opening the bare table name returns every row of the table. The keyset cursor with
        ' optimistic locking is the same setup that the writing methods use, though this method
        ' only reads.
        Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Clearing the columns also empties the grid's rows, so nothing from an earlier listing or
        ' search survives. Rebuilding the columns from the field names is what lets the
        ' double-click handler find cells by ID, AD, SOYAD and the rest.
        DataGridView1.Columns.Clear()
        For Each C In Rs.Fields
            ' Each field name serves as both the column's name and its header text, so a renamed
            ' table field renames the grid column as well.
            DataGridView1.Columns.Add(C.NAME, C.NAME)
        Next
        Dim R As New ArrayList
        Do Until Rs.EOF
            ' Each record gets a new list, and ToArray turns it into an object array with one
            ' value per field. For a record with ID 3 and five text fields, that is a six-element
            ' array whose first element is 3.
            R = New ArrayList
            For Each x In Rs.Fields
                R.Add(x.value())
            Next
            ' Rows.Add receives the array as its list of cell values, so element i fills column i.
            ' This only lines up because the columns were added from the same Fields collection in
            ' the same order.
            DataGridView1.Rows.Add(R.ToArray)
            ' Without MoveNext the loop would never reach EOF and would keep adding the first
            ' record. With it, each record is visited once.
            Rs.MoveNext()
        Loop
        ' The recordset is closed before the connection it was opened on.
        Rs.Close()
        cnn.Close()
    End Sub
    ''' <summary>
    ''' Appends one record built from TextBox1 to TextBox6, written to fields 0 to 5 by position.
    ''' The boxes must therefore follow the table's column order, ID, AD, SOYAD, ADRES, TELEFON,
    ''' EMAIL, as MDB_TABLO_KAYDET creates them. The grid is refreshed afterwards whether the insert
    ''' succeeded or not.
    ''' </summary>
    Sub KAYIT_EKLE()
        ' Clicking Button1 while the file is missing does nothing and shows nothing.
        If IO.File.Exists(VT()) = False Then Exit Sub
        Dim cnn As New ADODB.Connection
        cnn.Open("Provider='Microsoft.ACE.OLEDB.12.0';" & "Data Source= '" & VT() & "';")
        Dim Rs As New ADODB.Recordset
        Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Empty, non-numeric or duplicate ID text makes Update raise an error, because ID is an
        ' INTEGER PRIMARY KEY. The error is shown in a message, and the recordset and connection
        ' are still closed.
        Try
            ' AddNew opens a buffer for a new record at the end of the keyset. The values set on
            ' its fields stay pending until Update writes them together.
            Rs.AddNew()
            Rs.Fields(0).Value = TextBox1.Text
            ' In the table as created, the five text fields are TEXT(64), so a box holding more
            ' than 64 characters cannot be stored and the whole insert fails in the Catch below.
            Rs.Fields(1).Value = TextBox2.Text
            Rs.Fields(2).Value = TextBox3.Text
            Rs.Fields(3).Value = TextBox4.Text
            Rs.Fields(4).Value = TextBox5.Text
            Rs.Fields(5).Value = TextBox6.Text
            ' Update sends the whole buffered record as one row, so a failure on any field stores
            ' none of the six values.
            Rs.Update()
        Catch ex As Exception
            ' CancelUpdate throws away the pending new record, so the Close below does not meet a
            ' recordset still in add mode. The EditMode test skips it when no buffer is pending,
            ' for instance when AddNew itself failed.
            If Rs.EditMode <> ADODB.EditModeEnum.adEditNone Then Rs.CancelUpdate()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Rs.Close()
        cnn.Close()
        ' This refresh lists every record even if TextBox7 still holds search text. The grid then
        ' no longer matches the search box until the text changes again.
        KAYIT_LISTELE()
    End Sub
    ''' <summary>
    ''' Deletes the record whose first field equals TextBox1's text, using an ADO Filter on the
    ''' whole table rather than a SQL statement, and then rebuilds the grid. TextBox1 is usually
    ''' filled by double-clicking a row.
    ''' </summary>
    Sub KAYIT_SİL()
        If IO.File.Exists(VT()) = False Then Exit Sub
        Dim cnn As New ADODB.Connection
        cnn.Open("Provider='Microsoft.ACE.OLEDB.12.0';" & "Data Source= '" & VT() & "';")
        Dim Rs As New ADODB.Recordset
        Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' For TextBox1 "12" this builds the filter ID='12'. Single quotes in the text are doubled,
        ' so O'B becomes 'O''B' and cannot end the quoted value early. The field name is read from
        ' the recordset, so the filter follows whatever the first column is called.
        Rs.Filter = Rs.Fields(0).Name & "=" & "'" & TextBox1.Text.Replace("'", "''") & "'"
        ' Delete acts on the current record, which is the first one that passes the filter. With
        ' no match the recordset is at EOF, and nothing is deleted.
        If Not Rs.EOF Then Rs.Delete()
        Rs.Close()
        cnn.Close()
        ' The grid is rebuilt even when nothing matched and nothing was deleted.
        KAYIT_LISTELE()
    End Sub
    ''' <summary>
    ''' Overwrites all six fields of the record whose first field matches TextBox1 with the six text
    ''' boxes, then rebuilds the grid. Field 0 is written with the same TextBox1 text used to find
    ''' the record, so the key never changes here. Giving a record another ID takes a delete
    ''' followed by an add.
    ''' </summary>
    Sub KAYIT_UPDATE()
        If IO.File.Exists(VT()) = False Then Exit Sub
        Dim cnn As New ADODB.Connection
        cnn.Open("Provider='Microsoft.ACE.OLEDB.12.0';" & "Data Source= '" & VT() & "';")
        Dim Rs As New ADODB.Recordset
        Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' If no record matches, the recordset is at EOF, so it is closed and nothing is written,
        ' because there is no current record.
        Rs.Filter = Rs.Fields(0).Name & "=" & "'" & TextBox1.Text.Replace("'", "''") & "'"
        If Rs.EOF Then
            Rs.Close()
            cnn.Close()
            Exit Sub
        End If
        ' Assigning to the current record's fields starts an edit on it, and nothing reaches the
        ' file until Update. Only the first filtered record is touched, and since ID is the
        ' primary key, at most one record can match.
        Rs.Fields(0).Value = TextBox1.Text
        Rs.Fields(1).Value = TextBox2.Text
        Rs.Fields(2).Value = TextBox3.Text
        Rs.Fields(3).Value = TextBox4.Text
        Rs.Fields(4).Value = TextBox5.Text
        Rs.Fields(5).Value = TextBox6.Text
        Rs.Update()
        Rs.Close()
        cnn.Close()
        KAYIT_LISTELE()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid like KAYIT_LISTELE, but when TextBox7 has text, the recordset is first
    ''' narrowed to records whose second or third field starts with that text. It runs on every
    ''' change to TextBox7 and opens and closes a connection each time.
    ''' </summary>
    Sub KAYIT_ARAMA()
        If IO.File.Exists(VT()) = False Then Exit Sub
        Dim cnn As New ADODB.Connection
        cnn.Open("Provider='Microsoft.ACE.OLEDB.12.0';" & "Data Source= '" & VT() & "';")
        Dim Rs As New ADODB.Recordset
        Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        ' Empty search text sets no filter, so clearing the box lists every record again.
        If TextBox7.Text <> "" Then
            ' Builds a prefix match with the * wildcard of ADO filters. Typing Ka gives AD LIKE
            ' 'Ka*' OR SOYAD LIKE 'Ka*', with the names read from field positions 1 and 2, which
            ' are AD and SOYAD in the table as created. Quotes in the search text are doubled, as
            ' in the delete and update filters.
            Rs.Filter = Rs.Fields(1).Name & " LIKE " & "'" & TextBox7.Text.Replace("'", "''") & "*'" &
                        " OR " & Rs.Fields(2).Name & " LIKE " & "'" & TextBox7.Text.Replace("'", "''") & "*'"
        End If
        ' The columns are rebuilt on every keystroke as well, and clearing them removes the
        ' previous rows first.
        DataGridView1.Columns.Clear()
        For Each C In Rs.Fields
            DataGridView1.Columns.Add(C.NAME, C.NAME)
        Next
        Dim R As New ArrayList
        ' Once a filter is set, the recordset sits on its first match. When nothing matches, EOF
        ' is already true, and the grid shows headers with no rows.
        Do Until Rs.EOF
            R = New ArrayList
            For Each x In Rs.Fields
                R.Add(x.value())
            Next
            DataGridView1.Rows.Add(R.ToArray)
            Rs.MoveNext()
        Loop
        Rs.Close()
        cnn.Close()
    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Copies the current row into TextBox1 to TextBox6, which prepares KAYIT_UPDATE and KAYIT_SİL,
    ''' since both find their record through TextBox1. The columns carry these names only because
    ''' the listing methods name them after the table's fields, so a table with other field names
    ''' would make Cells(name) throw.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        'GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA ÇAĞIRMAK
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Each cell value is an object that is turned into text on assignment. An integer key 12,
        ' for example, becomes "12" and then matches the filter ID='12' that the update and delete
        ' methods build.
        TextBox1.Text = DataGridView1.CurrentRow.Cells("ID").Value
        TextBox2.Text = DataGridView1.CurrentRow.Cells("AD").Value
        TextBox3.Text = DataGridView1.CurrentRow.Cells("SOYAD").Value
        TextBox4.Text = DataGridView1.CurrentRow.Cells("ADRES").Value
        TextBox5.Text = DataGridView1.CurrentRow.Cells("TELEFON").Value
        ' Cells are found here by column name, while the record methods use field position. Both
        ' the names and the order must stay as MDB_TABLO_KAYDET creates them.
        TextBox6.Text = DataGridView1.CurrentRow.Cells("EMAIL").Value
    End Sub

    ''' <summary>
    ''' KAYIT_EKLE shows its errors in a message. The update and delete handlers have no error
    ''' handling, so other errors raised in KAYIT_UPDATE or KAYIT_SİL reach these event handlers.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        KAYIT_EKLE()
    End Sub

    ''' <summary>
    ''' The grid plays no part here. The record updated is whichever one matches TextBox1 when the
    ''' button is pressed, even if the boxes were typed by hand.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        KAYIT_UPDATE()
    End Sub

    ''' <summary>
    ''' The delete runs without a confirmation prompt, the record is chosen by TextBox1 alone, and
    ''' the other boxes are ignored.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        KAYIT_SİL()
    End Sub

    ''' <summary>
    ''' The startup folder is put in double quotes so that a path with spaces reaches Explorer as a
    ''' single argument, for example EXPLORER "C:\Program Files\App".
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Shell("EXPLORER """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' This fires on every edit of the search box, including the edit that clears it, so the grid
    ''' follows the text as it is typed.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        KAYIT_ARAMA()
    End Sub

    ''' <summary>
    ''' The grid is not reloaded afterwards. Later record operations read the new file only if it
    ''' was saved under the VT name in the current directory.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        MDB_TABLO_KAYDET()
    End Sub

    ''' <summary>
    ''' Asks for a path and replaces any file there with a new empty Access database made through an
    ''' ADOX Catalog. It then opens that file with OleDb and runs one CREATE TABLE statement. The
    ''' column order and names of that table are what the record methods and the double-click
    ''' handler rely on. On success the new file is opened with the program associated with it.
    ''' </summary>
    Sub MDB_TABLO_KAYDET()
        ' A failing step does not stop the following steps, and the failure is reported before the
        ' file would be opened. For example, if Delete fails, Create and CREATE TABLE are still
        ' attempted on the same path.
        On Error Resume Next

        'DOSYA SEÇ
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        ' The filter offers .accdb files first and all files second, and the first entry is
        ' selected unless FilterIndex is changed.
        SaveFileDialog1.Filter = "accdb files (*.accdb)|*.accdb|All files (*.*)|*.*"
        ' The suggested name is VT's, so accepting the default in the startup folder writes the
        ' file that the record methods open when the current directory is that folder.
        SaveFileDialog1.FileName = VT()
        ' Cancel leaves everything as it was, and any other result goes on with the chosen path.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Any file already at the path is deleted first, because Catalog.Create does not overwrite
        ' an existing file. Its records are lost, with no prompt beyond the save dialog's own
        ' overwrite question.
        If IO.File.Exists(SaveFileDialog1.FileName) = True Then IO.File.Delete(SaveFileDialog1.FileName)
        'MDB KAYDET
        Dim MDB As Catalog = New Catalog()
        ' Create writes a new database file that contains no tables, which is why the table is
        ' added in a separate step over a new connection.
        MDB.Create("Provider=Microsoft.ACE.OLEDB.12.0;" &
        "Data Source=" & SaveFileDialog1.FileName & ";" &
        "Jet OLEDB:Engine Type=5")
        MDB = Nothing

        'TABLO EKLE
        Dim CNN As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & SaveFileDialog1.FileName & "'")
        ' The statement is built line by line, and the line breaks from AppendLine act only as
        ' whitespace to the SQL parser.
        Dim SQL As New System.Text.StringBuilder
        ' With TABLO returning PERSONEL and PRIMARY returning ID, the text reads CREATE TABLE
        ' PERSONEL( then ID  INTEGER PRIMARY KEY, then ,AD  TEXT(64) and so on. Each comma leads
        ' the next column, and a closing parenthesis ends the statement.
        SQL.AppendLine("CREATE TABLE " & TABLO() & "(")
        ' The key is an integer, so KAYIT_EKLE needs a whole number in TextBox1, and the primary
        ' key refuses a second record with the same ID.
        SQL.AppendLine(PRIMARY() & "  INTEGER PRIMARY KEY")
        ' Each text column holds at most 64 characters. Their order, AD, SOYAD, ADRES, TELEFON,
        ' EMAIL, fixes field positions 1 to 5, which the insert, update and search code depend on.
        SQL.AppendLine("," & "AD  TEXT(64)")
        SQL.AppendLine("," & "SOYAD  TEXT(64)")
        SQL.AppendLine("," & "ADRES  TEXT(64)")
        SQL.AppendLine("," & "TELEFON  TEXT(64)")
        SQL.AppendLine("," & "EMAIL  TEXT(64)")
        SQL.AppendLine(")")
        Dim KOMUT As New OleDb.OleDbCommand(SQL.ToString, CNN)
        CNN.Open() : KOMUT.ExecuteNonQuery() : CNN.Close()

        ' The first On Error statement clears Err, and Err then keeps the most recent error raised
        ' in this method. A zero therefore means no step failed, and otherwise the message shows
        ' the last failure among all the steps.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Opens the new file with the program associated with its extension.
        Process.Start(SaveFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Builds an RTF document in a StringBuilder and passes it to the KODGÖSTER_KOPYALANIR form for
    ''' display. The first lines set up the font and color tables, and each later line is one line
    ''' of a Visual Basic listing ended with \par. Control words such as \cf switch color-table
    ''' entries to color parts of the text.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim S As New System.Text.StringBuilder
        ' The brace opened here starts the RTF document and its font table. Only the lone brace
        ' appended near the end closes it, so every line in between must stay inside that group.
        S.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' In the text, \cfN picks the Nth color of this table, counting from 1 after the empty
        ' first entry, and \cf0 selects the automatic color.
        S.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue0;\red0\green0\blue255;\red43\green145\blue175;\red163\green21\blue21;}")
        S.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' AppendLine adds CR LF, which RTF does not show as a break, so the visible line breaks
        ' come only from \par.
        S.AppendLine("\pard\cf1\f0\fs19 REM ACCESS DOSYALARININ VER\f1\u304? TABANI OLARAK KULLANILMASI\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 Imports\cf2  System.Data.OleDb\par")
        S.AppendLine("\cf1 REM (PROJECT>>>>>ADD REFERENCE) Microsoft Activex Data Object 6.0 Library\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 Imports\cf2  ADOX\par")
        S.AppendLine("\cf1 REM (PROJECT>>>>>ADD REFERENCE) Microsoft ADO Ext. 6.0 for DDL and Security 6.0\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 Public\cf2  \cf3 Class\cf2  \cf4 ADODB_CNN\cf2\par")
        S.AppendLine(" \cf3 Function\cf2  VT() \cf3 As\cf2  \cf3 String\cf2\par")
        ' Inside a VB string literal, a doubled quote stands for one quote character, so the
        ' listing shows the quoted text exactly as it appears in code.
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""VT.accdb""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine(" \cf3 Function\cf2  TABLO() \cf3 As\cf2  \cf3 String\cf2\par")
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""PERSONEL""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine(" \cf3 Function\cf2  PRIMARY() \cf3 As\cf2  \cf3 String\cf2\par")
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""ID""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Form1_Load(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  \cf3 MyBase\cf2 .Load\par")
        S.AppendLine("  \cf3 On\cf2  \cf3 Error\cf2  \cf3 Resume\cf2  \cf3 Next\cf2\par")
        S.AppendLine("  \cf3 Me\cf2 .Text = \cf5 ""ACCESS VER\u304? TABANI UYGULAMASI (ADODB.Connection)""\cf2\par")
        S.AppendLine("  \cf3 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        S.AppendLine("  DataGridView1.Width = \cf3 Me\cf2 .Width - DataGridView1.Left - 50\par")
        S.AppendLine("  DataGridView1.Height = \cf3 Me\cf2 .Height - DataGridView1.Top - 50\par")
        S.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        S.AppendLine("  DataGridView1.AllowUserToAddRows = \cf3 False\cf2\par")
        S.AppendLine("  Label1.Text = \cf5 ""ID""\cf2\par")
        S.AppendLine("  Label2.Text = \cf5 ""AD""\cf2\par")
        S.AppendLine("  Label3.Text = \cf5 ""SOYAD""\cf2\par")
        S.AppendLine("  Label4.Text = \cf5 ""ADRES""\cf2\par")
        S.AppendLine("  Label5.Text = \cf5 ""TELEFON""\cf2\par")
        S.AppendLine("  Label6.Text = \cf5 ""EMAIL""\cf2\par")
        S.AppendLine("  Label7.Text = \cf5 ""ARAMA""\cf2\par")
        S.AppendLine("  Button1.Text = \cf5 ""EKLE""\cf2\par")
        ' A \' escape writes a character by its byte value in the current font's code page, and
        ' the \f switches change fonts around such characters.
        S.AppendLine("  Button2.Text = \cf5 ""G\f2\'dcNCELLE""\cf2\par")
        S.AppendLine("  Button3.Text = \cf5 ""S\f1\u304?L""\cf2\par")
        S.AppendLine("  Button4.Text = \cf5 ""G\f2\'d6ZAT""\cf2\par")
        S.AppendLine("  Button5.Text = \cf5 ""VT.accdb HAZIRLAMA""\cf2\par")
        S.AppendLine("  KAYIT_LISTELE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  KAYIT_LISTELE()\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(VT()) = \cf3 False\cf2  \cf3 Then\cf2  \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  cnn \cf3 As\cf2  \cf3 New\cf2  ADODB.Connection\par")
        S.AppendLine("  cnn.Open(\cf5 ""Provider='Microsoft.ACE.OLEDB.12.0';""\cf2  & \cf5 ""Data Source= '""\cf2  & VT() & \cf5 ""';""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  Rs \cf3 As\cf2  \cf3 New\cf2  ADODB.Recordset\par")
        S.AppendLine("  Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)\par")
        S.AppendLine("  DataGridView1.Columns.Clear()\par")
        S.AppendLine("  \cf3 For\cf2  \cf3 Each\cf2  C \cf3 In\cf2  Rs.Fields\par")
        S.AppendLine("   DataGridView1.Columns.Add(C.NAME, C.NAME)\par")
        S.AppendLine("  \cf3 Next\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  R \cf3 As\cf2  \cf3 New\cf2  ArrayList\par")
        S.AppendLine("  \cf3 Do\cf2  \cf3 Until\cf2  Rs.EOF\par")
        S.AppendLine("   R = \cf3 New\cf2  ArrayList\par")
        S.AppendLine("   \cf3 For\cf2  \cf3 Each\cf2  x \cf3 In\cf2  Rs.Fields\par")
        S.AppendLine("    R.Add(x.value())\par")
        S.AppendLine("   \cf3 Next\cf2\par")
        S.AppendLine("   DataGridView1.Rows.Add(R.ToArray)\par")
        S.AppendLine("   Rs.MoveNext()\par")
        S.AppendLine("  \cf3 Loop\cf2\par")
        S.AppendLine("  Rs.Close()\par")
        S.AppendLine("  cnn.Close()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  KAYIT_EKLE()\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(VT()) = \cf3 False\cf2  \cf3 Then\cf2  \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  cnn \cf3 As\cf2  \cf3 New\cf2  ADODB.Connection\par")
        S.AppendLine("  cnn.Open(\cf5 ""Provider='Microsoft.ACE.OLEDB.12.0';""\cf2  & \cf5 ""Data Source= '""\cf2  & VT() & \cf5 ""';""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  Rs \cf3 As\cf2  \cf3 New\cf2  ADODB.Recordset\par")
        S.AppendLine("  Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)\par")
        S.AppendLine("  Rs.AddNew()\par")
        S.AppendLine("  Rs.Fields(0).Value = TextBox1.Text\par")
        S.AppendLine("  Rs.Fields(1).Value = TextBox2.Text\par")
        S.AppendLine("  Rs.Fields(2).Value = TextBox3.Text\par")
        S.AppendLine("  Rs.Fields(3).Value = TextBox4.Text\par")
        S.AppendLine("  Rs.Fields(4).Value = TextBox5.Text\par")
        S.AppendLine("  Rs.Fields(5).Value = TextBox6.Text\par")
        S.AppendLine("  Rs.Update()\par")
        S.AppendLine("  Rs.Close()\par")
        S.AppendLine("  cnn.Close()\par")
        S.AppendLine("  KAYIT_LISTELE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  KAYIT_S\f1\u304?L()\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(VT()) = \cf3 False\cf2  \cf3 Then\cf2  \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  cnn \cf3 As\cf2  \cf3 New\cf2  ADODB.Connection\par")
        S.AppendLine("  cnn.Open(\cf5 ""Provider='Microsoft.ACE.OLEDB.12.0';""\cf2  & \cf5 ""Data Source= '""\cf2  & VT() & \cf5 ""';""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  Rs \cf3 As\cf2  \cf3 New\cf2  ADODB.Recordset\par")
        S.AppendLine("  Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)\par")
        S.AppendLine("  Rs.Filter = Rs.Fields(0).Name & \cf5 ""=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2\par")
        S.AppendLine("  Rs.Delete()\par")
        S.AppendLine("  Rs.Close()\par")
        S.AppendLine("  cnn.Close()\par")
        S.AppendLine("  KAYIT_LISTELE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  KAYIT_UPDATE()\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(VT()) = \cf3 False\cf2  \cf3 Then\cf2  \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  cnn \cf3 As\cf2  \cf3 New\cf2  ADODB.Connection\par")
        S.AppendLine("  cnn.Open(\cf5 ""Provider='Microsoft.ACE.OLEDB.12.0';""\cf2  & \cf5 ""Data Source= '""\cf2  & VT() & \cf5 ""';""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  Rs \cf3 As\cf2  \cf3 New\cf2  ADODB.Recordset\par")
        S.AppendLine("  Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)\par")
        S.AppendLine("  Rs.Filter = Rs.Fields(0).Name & \cf5 ""=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2\par")
        S.AppendLine("  Rs.Fields(0).Value = TextBox1.Text\par")
        S.AppendLine("  Rs.Fields(1).Value = TextBox2.Text\par")
        S.AppendLine("  Rs.Fields(2).Value = TextBox3.Text\par")
        S.AppendLine("  Rs.Fields(3).Value = TextBox4.Text\par")
        S.AppendLine("  Rs.Fields(4).Value = TextBox5.Text\par")
        S.AppendLine("  Rs.Fields(5).Value = TextBox6.Text\par")
        S.AppendLine("  Rs.Update()\par")
        S.AppendLine("  Rs.Close()\par")
        S.AppendLine("  cnn.Close()\par")
        S.AppendLine("  KAYIT_LISTELE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  KAYIT_ARAMA()\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(VT()) = \cf3 False\cf2  \cf3 Then\cf2  \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  cnn \cf3 As\cf2  \cf3 New\cf2  ADODB.Connection\par")
        S.AppendLine("  cnn.Open(\cf5 ""Provider='Microsoft.ACE.OLEDB.12.0';""\cf2  & \cf5 ""Data Source= '""\cf2  & VT() & \cf5 ""';""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  Rs \cf3 As\cf2  \cf3 New\cf2  ADODB.Recordset\par")
        S.AppendLine("  Rs.Open(TABLO(), cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)\par")
        S.AppendLine("  \cf3 If\cf2  TextBox7.Text <> \cf5 """"\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   Rs.Filter = Rs.Fields(1).Name & \cf5 "" LIKE ""\cf2  & \cf5 ""'""\cf2  & TextBox7.Text & \cf5 ""*'""\cf2  &\par")
        S.AppendLine("    \cf5 "" OR ""\cf2  & Rs.Fields(2).Name & \cf5 "" LIKE ""\cf2  & \cf5 ""'""\cf2  & TextBox7.Text & \cf5 ""*'""\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  DataGridView1.Columns.Clear()\par")
        S.AppendLine("  \cf3 For\cf2  \cf3 Each\cf2  C \cf3 In\cf2  Rs.Fields\par")
        S.AppendLine("   DataGridView1.Columns.Add(C.NAME, C.NAME)\par")
        S.AppendLine("  \cf3 Next\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  R \cf3 As\cf2  \cf3 New\cf2  ArrayList\par")
        S.AppendLine("  \cf3 Do\cf2  \cf3 Until\cf2  Rs.EOF\par")
        S.AppendLine("   R = \cf3 New\cf2  ArrayList\par")
        S.AppendLine("   \cf3 For\cf2  \cf3 Each\cf2  x \cf3 In\cf2  Rs.Fields\par")
        S.AppendLine("    R.Add(x.value())\par")
        S.AppendLine("   \cf3 Next\cf2\par")
        S.AppendLine("   DataGridView1.Rows.Add(R.ToArray)\par")
        S.AppendLine("   Rs.MoveNext()\par")
        S.AppendLine("  \cf3 Loop\cf2\par")
        S.AppendLine("  Rs.Close()\par")
        S.AppendLine("  cnn.Close()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  DataGridView1_CellContentClick(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  DataGridViewCellEventArgs) \cf3 Handles\cf2  DataGridView1.CellContentClick\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  DataGridView1_CellDoubleClick(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  DataGridViewCellEventArgs) \cf3 Handles\cf2  DataGridView1.CellDoubleClick\par")
        S.AppendLine("  \cf1 REM G\f2\'dcNCELLEME AMACIYLA SATIR VER\f1\u304?LER\u304?N\u304? MET\u304?N KUTULARINA \f2\'c7A\f1\u286?IRMAK\cf2\par")
        S.AppendLine("  TextBox1.Text = DataGridView1.CurrentRow.Cells(\cf5 ""ID""\cf2 ).Value\par")
        S.AppendLine("  TextBox2.Text = DataGridView1.CurrentRow.Cells(\cf5 ""AD""\cf2 ).Value\par")
        S.AppendLine("  TextBox3.Text = DataGridView1.CurrentRow.Cells(\cf5 ""SOYAD""\cf2 ).Value\par")
        S.AppendLine("  TextBox4.Text = DataGridView1.CurrentRow.Cells(\cf5 ""ADRES""\cf2 ).Value\par")
        S.AppendLine("  TextBox5.Text = DataGridView1.CurrentRow.Cells(\cf5 ""TELEFON""\cf2 ).Value\par")
        S.AppendLine("  TextBox6.Text = DataGridView1.CurrentRow.Cells(\cf5 ""EMAIL""\cf2 ).Value\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button1_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button1.Click\par")
        S.AppendLine("  KAYIT_EKLE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button2_Click_1(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button2.Click\par")
        S.AppendLine("  KAYIT_UPDATE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button3_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button3.Click\par")
        S.AppendLine("  KAYIT_S\u304?L()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button4_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button4.Click\par")
        S.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf2  & Application.StartupPath, AppWinStyle.MaximizedFocus)\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TextBox7_TextChanged(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  TextBox7.TextChanged\par")
        S.AppendLine("  KAYIT_ARAMA()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button5_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button5.Click\par")
        S.AppendLine("  MDB_TABLO_KAYDET()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine(" \cf3 Sub\cf2  MDB_TABLO_KAYDET()\par")
        S.AppendLine("  \cf3 On\cf2  \cf3 Error\cf2  \cf3 Resume\cf2  \cf3 Next\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf1 REM DOSYA SE\f2\'c7\cf2\par")
        ' The VB text \\ becomes the RTF control symbol \\, which displays as a single backslash.
        S.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf5 ""\\""\cf2\par")
        S.AppendLine("  SaveFileDialog1.Filter = \cf5 ""accdb files (*.accdb)|*.accdb|All files (*.*)|*.*""\cf2\par")
        S.AppendLine("  SaveFileDialog1.FileName = VT()\par")
        S.AppendLine("  \cf3 If\cf2  SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel \cf3 Then\cf2  \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(SaveFileDialog1.FileName) = \cf3 True\cf2  \cf3 Then\cf2  IO.File.Delete(SaveFileDialog1.FileName)\par")
        S.AppendLine("  \cf1 REM MDB KAYDET\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  MDB \cf3 As\cf2  Catalog = \cf3 New\cf2  Catalog()\par")
        S.AppendLine("  MDB.Create(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;""\cf2  &\par")
        S.AppendLine("  \cf5 ""Data Source=""\cf2  & SaveFileDialog1.FileName & \cf5 "";""\cf2  &\par")
        S.AppendLine("  \cf5 ""Jet OLEDB:Engine Type=5""\cf2 )\par")
        S.AppendLine("  MDB = \cf3 Nothing\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf1 REM TABLO EKLE\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='""\cf2  & SaveFileDialog1.FileName & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""CREATE TABLE ""\cf2  & TABLO() & \cf5 ""(""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(PRIMARY() & \cf5 ""  INTEGER PRIMARY KEY""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""AD  TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""SOYAD  TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""ADRES  TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""TELEFON  TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""EMAIL  TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "")""\cf2 )\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  KOMUT \cf3 As\cf2  \cf3 New\cf2  OleDb.OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  CNN.Open() : KOMUT.ExecuteNonQuery() : CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  Process.Start(SaveFileDialog1.FileName, MaximizeBox)\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 End\cf2  \cf3 Class\cf2\par")
        S.AppendLine("\cf1\f0 REM ACCESS DOSYALARININ VER\f1\u304? TABANI OLARAK KULLANILMASI\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf1 REM PROJECT>>>PROPERTIES>>>APPLICATION>>>TARGET FRAMEWORK>>> .NET FRAMEWORK 4 SE\f2\'c7\f1\u304?L\u304? OLMALIDIR\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf1 REM *** VER\u304? TABANI OLU\'aaTURMA HATASINI G\u304?DERME***\cf2\par")
        S.AppendLine("\cf1 REM GEREK\u304?RSE PROJECT>>>>>PROPERTIES>>>>COMPILE>>>>TARGET CPU>>>X86 SE\f2\'c7\f1\u304?LMEL\u304?D\u304?R\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf1 REM ***UYARI*** Catalog is not defined hatas\u305? \f2\'e7\'f6z\'fcm\'fc i\'e7in ADOX tan\f1\u305?t\u305?lmal\u305?d\u305?r!!!\cf2\par")
        S.AppendLine("\cf1 REM ***ADOX TANITMA*** PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 for DLL and Security\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 Imports\cf2  System.Data.OleDb\par")
        S.AppendLine("\cf3 Imports\cf2  ADOX\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 Public\cf2  \cf3 Class\cf2  \cf4 VT_MDB\cf2\par")
        S.AppendLine(" \cf3 Function\cf2  VT() \cf3 As\cf2  \cf3 String\cf2\par")
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""telattk1_db.accdb""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine(" \cf3 Function\cf2  TABLO() \cf3 As\cf2  \cf3 String\cf2\par")
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""PERSONEL""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine(" \cf3 Function\cf2  PRIMARY() \cf3 As\cf2  \cf3 String\cf2\par")
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""TC NO""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Form1_Load(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  \cf3 MyBase\cf2 .Load\par")
        S.AppendLine("  \cf1 REM UYGULAMA BA\'aaLATILDI\u286?INDA BURADAK\u304? KODLAR OTOMAT\u304?K \f2\'c7ALI\f1\'aaIR...\cf2\par")
        S.AppendLine("  \cf3 On\cf2  \cf3 Error\cf2  \cf3 Resume\cf2  \cf3 Next\cf2\par")
        S.AppendLine("  \cf3 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        S.AppendLine("  DataGridView1.Width = \cf3 Me\cf2 .Width - DataGridView1.Left - 50\par")
        S.AppendLine("  DataGridView1.Height = \cf3 Me\cf2 .Height - DataGridView1.Top - 50\par")
        S.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        S.AppendLine("  DataGridView1.AllowUserToAddRows = \cf3 False\cf2\par")
        S.AppendLine("  Label1.Text = \cf5 ""TC NO""\cf2\par")
        S.AppendLine("  Label2.Text = \cf5 ""AD""\cf2\par")
        S.AppendLine("  Label3.Text = \cf5 ""SOYAD""\cf2\par")
        S.AppendLine("  Label4.Text = \cf5 ""ADRES""\cf2\par")
        S.AppendLine("  Label5.Text = \cf5 ""TELEFON""\cf2\par")
        S.AppendLine("  Label6.Text = \cf5 ""EMA\u304?L""\cf2\par")
        S.AppendLine("  Label7.Text = \cf5 ""ARAMA""\cf2\par")
        S.AppendLine("  TextBox1.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox2.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox3.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox4.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox5.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox6.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox7.Text = \cf5 """"\cf2\par")
        S.AppendLine("  Button1.Text = \cf5 ""EKLE""\cf2\par")
        S.AppendLine("  Button2.Text = \cf5 ""G\f2\'dcNCELLE""\cf2\par")
        S.AppendLine("  Button3.Text = \cf5 ""S\f1\u304?L""\cf2\par")
        S.AppendLine("  Button4.Text = \cf5 ""G\f2\'d6ZAT""\cf2\par")
        S.AppendLine("  Button5.Text = \cf5 ""VT.MDB HAZIRLAMA""\cf2\par")
        S.AppendLine("  Button5.Text = \cf5 ""Tablo ekle""\cf2\par")
        S.AppendLine("  Button5.ForeColor = Color.Red\par")
        S.AppendLine("  \cf3 Me\cf2 .Text = \cf5 "">>>""\cf2  & VT() & \cf5 "">>>""\cf2  & TABLO()\par")
        S.AppendLine("  SQL_T\'dcM_KAYITLARI_L\f1\u304?STELE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TEM\u304?ZLE()\par")
        S.AppendLine("  \cf1 REM MET\u304?N KUTULARINI TEM\u304?ZLEMEK\cf2\par")
        S.AppendLine("  TextBox1.Clear()\par")
        S.AppendLine("  TextBox2.Clear()\par")
        S.AppendLine("  TextBox3.Clear()\par")
        S.AppendLine("  TextBox4.Clear()\par")
        S.AppendLine("  TextBox5.Clear()\par")
        S.AppendLine("  TextBox6.Clear()\par")
        S.AppendLine("  SQL_T\f2\'dcM_KAYITLARI_L\f1\u304?STELE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button1_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button1.Click\par")
        S.AppendLine("  \cf1 REM KAYIT EKLEME\cf2\par")
        S.AppendLine("  \cf3 On\cf2  \cf3 Error\cf2  \cf3 Resume\cf2  \cf3 Next\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""insert into [""\cf2  & TABLO() & \cf5 ""]([TC NO],[AD],[SOYAD],[ADRES],[TELEFON],[EMA\u304?L]) values""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""(""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox2.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox3.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox4.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox5.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox6.Text & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "")""\cf2 )\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""\cf2  & \cf5 ""'""\cf2  & VT() & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  komut \cf3 As\cf2  \cf3 New\cf2  OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("  komut.ExecuteNonQuery()\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 If\cf2  Err.Number = 0 \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(\cf5 ""Kay\u305?t ba\'baar\u305? ile eklenmi\'batir...""\cf2 , MsgBoxStyle.Information, \cf5 ""B\u304?LG\u304?""\cf2 )\par")
        S.AppendLine("   TEM\u304?ZLE()\par")
        S.AppendLine("   SQL_T\f2\'dcM_KAYITLARI_L\f1\u304?STELE()\par")
        S.AppendLine("  \cf3 Else\cf2\par")
        S.AppendLine("   MsgBox(\cf5 ""Kay\u305?t eklenemedi""\cf2 , MsgBoxStyle.Critical, \cf5 ""Problem""\cf2 )\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button2_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button2.Click\par")
        S.AppendLine("  \cf1 REM KAYIT G\f2\'dcNCELLEME\cf2\par")
        S.AppendLine("  \cf3 If\cf2  TextBox1.Text = \cf5 """"\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(\cf5 ""KAYIT SE\'c7\f1\u304?M\u304? YAPILMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""update [""\cf2  & TABLO() & \cf5 ""] set ""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""[TC NO]=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""[AD]=""\cf2  & \cf5 ""'""\cf2  & TextBox2.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""[SOYAD]=""\cf2  & \cf5 ""'""\cf2  & TextBox3.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""[ADRES]=""\cf2  & \cf5 ""'""\cf2  & TextBox4.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""[TELEFON]=""\cf2  & \cf5 ""'""\cf2  & TextBox5.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""[EMA\u304?L]=""\cf2  & \cf5 ""'""\cf2  & TextBox6.Text & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "" where ""\cf2  & \cf5 ""[""\cf2  & PRIMARY() & \cf5 ""] = '""\cf2  & TextBox1.Text & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='""\cf2  & VT() & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  komut \cf3 As\cf2  \cf3 New\cf2  OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("  komut.ExecuteNonQuery()\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  TEM\u304?ZLE()\par")
        S.AppendLine("  SQL_T\f2\'dcM_KAYITLARI_L\f1\u304?STELE()\par")
        S.AppendLine("  MessageBox.Show(\cf5 ""Kay\u305?t g\f2\'fcncellendi""\cf2 , \cf5 ""Kay\f1\u305?t""\cf2 )\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button3_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button3.Click\par")
        S.AppendLine("  \cf1 REM KAYIT S\u304?LME\cf2\par")
        S.AppendLine("  \cf3 If\cf2  MsgBox(TextBox1.Text & \cf5 "" NOLU KAYIT S\u304?L\u304?NECEKT\u304?R!!!""\cf2 , MsgBoxStyle.YesNo \cf3 Or\cf2  MsgBoxStyle.Critical, \cf5 ""UYARI""\cf2 ) <> MsgBoxResult.Yes \cf3 Then\cf2\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""delete * from [""\cf2  & TABLO() & \cf5 ""]""\cf2 )\par")
        S.AppendLine("  SQL.Append(\cf5 ""  where [""\cf2  & PRIMARY() & \cf5 ""]=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='""\cf2  & VT() & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  komut \cf3 As\cf2  \cf3 New\cf2  OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("  komut.ExecuteNonQuery()\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  SQL_T\f2\'dcM_KAYITLARI_L\f1\u304?STELE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button4_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button4.Click\par")
        S.AppendLine("  \cf1 REM PROGRAM D\u304?Z\u304?N\u304?NE G\f2\'d6Z ATMA\cf2\par")
        S.AppendLine("  Shell(\cf5 ""explorer ""\cf2  & Application.StartupPath, AppWinStyle.MaximizedFocus)\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button5_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button5.Click\par")
        S.AppendLine("  MDB_TABLO_KAYDET()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  SQL_T\'dcM_KAYITLARI_L\f1\u304?STELE()\par")
        S.AppendLine("  \cf1 REM T\f2\'dcM KAYITLARI L\f1\u304?STELEME\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""\cf2  & VT())\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  adtr \cf3 As\cf2  \cf3 New\cf2  OleDbDataAdapter(\cf5 ""select * from [""\cf2  & TABLO() & \cf5 ""]""\cf2 , CNN)\par")
        S.AppendLine("  \cf3 Dim\cf2  TB \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        S.AppendLine("  adtr.Fill(TB)\par")
        S.AppendLine("  DataGridView1.DataSource = TB\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TextBox7_TextChanged(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  TextBox7.TextChanged\par")
        S.AppendLine("  \cf1 REM KAYITLARI SE\f2\'c7EREK L\f1\u304?STELEMEK\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""\cf2  & VT())\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  CNN.Open()\par")
        ' The listed statement breaks at this \par, and the next AppendLine continues the same
        ' listed string on a new displayed line.
        S.AppendLine("  \cf3 Dim\cf2  adtr \cf3 As\cf2  \cf3 New\cf2  OleDbDataAdapter(\cf5 ""select * from [""\cf2  & TABLO() & \cf5 ""] where\par")
        S.AppendLine("[TC NO] like '""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2  &\par")
        S.AppendLine("  \cf5 "" OR [AD] like '""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2  &\par")
        S.AppendLine("  \cf5 "" OR [SOYAD] like '""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2 , CNN)\par")
        S.AppendLine("  \cf3 Dim\cf2  TB \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        S.AppendLine("  adtr.Fill(TB)\par")
        S.AppendLine("  DataGridView1.DataSource = TB\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  DataGridView1_CellDoubleClick(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  DataGridViewCellEventArgs) \cf3 Handles\cf2  DataGridView1.CellDoubleClick\par")
        S.AppendLine("  \cf1 REM G\f2\'dcNCELLEME AMACIYLA SATIR VER\f1\u304?LER\u304?N\u304? MET\u304?N KUTULARINA \f2\'c7A\f1\u286?IRMAK\cf2\par")
        S.AppendLine("  TextBox1.Text = DataGridView1.CurrentRow.Cells(\cf5 ""TC NO""\cf2 ).Value.ToString\par")
        S.AppendLine("  TextBox2.Text = DataGridView1.CurrentRow.Cells(\cf5 ""AD""\cf2 ).Value.ToString\par")
        S.AppendLine("  TextBox3.Text = DataGridView1.CurrentRow.Cells(\cf5 ""SOYAD""\cf2 ).Value.ToString\par")
        S.AppendLine("  TextBox4.Text = DataGridView1.CurrentRow.Cells(\cf5 ""ADRES""\cf2 ).Value.ToString\par")
        S.AppendLine("  TextBox5.Text = DataGridView1.CurrentRow.Cells(\cf5 ""TELEFON""\cf2 ).Value.ToString\par")
        S.AppendLine("  TextBox6.Text = DataGridView1.CurrentRow.Cells(\cf5 ""EMA\u304?L""\cf2 ).Value.ToString\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine(" \cf3 Sub\cf2  MDB_TABLO_KAYDET()\par")
        S.AppendLine("  \cf3 On\cf2  \cf3 Error\cf2  \cf3 Resume\cf2  \cf3 Next\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf1 REM DOSYA SE\f2\'c7\cf2\par")
        S.AppendLine("  SaveFileDialog1.Title = VT() & \cf5 "" adl\f1\u305? veri taban\u305?nda ""\cf2  & TABLO() & \cf5 "" adl\u305? tablo olu\'baturulacakt\u305?r...""\cf2\par")
        S.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf5 ""\\""\cf2\par")
        S.AppendLine("  SaveFileDialog1.Filter = \cf5 ""accdb files (*.accdb)|*.accdb|All files (*.*)|*.*""\cf2\par")
        S.AppendLine("  SaveFileDialog1.FileName = VT()\par")
        S.AppendLine("  \cf3 If\cf2  SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel \cf3 Then\cf2  \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(SaveFileDialog1.FileName) = \cf3 True\cf2  \cf3 Then\cf2  IO.File.Delete(SaveFileDialog1.FileName)\par")
        S.AppendLine("  \cf1 REM Catalog is not defined hatas\u305? \f2\'e7\'f6z\'fcm\'fc!!!\cf2\par")
        S.AppendLine("  \cf1 REM (ADOX TANITMA) PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 For DDL And Security\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  MDB \cf3 As\cf2  Catalog = \cf3 New\cf2  Catalog()\par")
        S.AppendLine("\par")
        S.AppendLine("  MDB.Create(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;""\cf2  &\par")
        S.AppendLine("  \cf5 ""Data Source=""\cf2  & SaveFileDialog1.FileName & \cf5 "";""\cf2  &\par")
        S.AppendLine("  \cf5 ""Jet OLEDB:Engine Type=5""\cf2 )\par")
        S.AppendLine("  MDB = \cf3 Nothing\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf1 REM TABLO EKLE\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='""\cf2  & SaveFileDialog1.FileName & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""CREATE TABLE ""\cf2  & \cf5 ""[""\cf2  & TABLO() & \cf5 ""]""\cf2  & \cf5 ""(""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""[TC NO] TEXT(64) PRIMARY KEY""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""[AD] TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""[SOYAD] TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""[ADRES] TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""[TELEFON] TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "",""\cf2  & \cf5 ""[EMA\f1\u304?L] TEXT(64)""\cf2 )\par")
        S.AppendLine("  SQL.AppendLine(\cf5 "")""\cf2 )\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("  MsgBox(TABLO() & \cf5 "" tablosu olu\'baturuldu ve SQL haf\u305?zaya kopyaland\u305?...""\cf2 , MsgBoxStyle.Information)\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  KOMUT \cf3 As\cf2  \cf3 New\cf2  OleDb.OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  CNN.Open() : KOMUT.ExecuteNonQuery() : CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  Process.Start(SaveFileDialog1.FileName, MaximizeBox)\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 End\cf2  \cf3 Class\cf2\par")
        ' This resets to the automatic color and the last font, with \fs29 setting the size for
        ' the final empty paragraph.
        S.AppendLine("\cf0\f3\fs29\par")
        ' This lone brace closes the group opened at the very start of the document.
        S.AppendLine("}")
        S.AppendLine("")


        ' Setting Rtf parses the whole document, and RichTextBox raises an ArgumentException when
        ' the text is not valid RTF.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = S.ToString
        ' A ZoomFactor of 1.5 shows the text at one and a half times the size the RTF gives it.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' The suggested save name follows this form's Name, so a form named ADODB_CNN gives
        ' ADODB_CNN.DOC.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' The other form is reached by its name with no New, so each click fills and shows that
        ' same form again.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
