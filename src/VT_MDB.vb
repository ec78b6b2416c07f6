' Keeps personnel records in an Access database table and lets the user list, search, add, update
' and delete them from one Windows Forms screen. Three functions supply the database file name,
' the table name and the key column. Each data method takes the table name from TABLO(), opens its
' own OleDbConnection, runs its command and closes the connection again. Values typed into
' TextBox1 to TextBox6 go into positional OleDb parameters, and each successful insert, update or
' delete ends by reloading the whole grid through KAYITLAR_TÜMÜNÜ_GÖRÜNTÜLE. Double-clicking a
' grid row copies that row back into the text boxes, and update and delete act on whatever
' TextBox1 then holds. Button1 creates a fresh database file with the table, and Button6 shows a
' colored code listing in another form.
Imports System.Data.OleDb
Imports ADOX

''' <summary>
''' The file name, table name and key column are each defined once in the three functions below, but
''' the column names inside the SQL text and the grid lookups are written out literally and must be
''' kept in step by hand.
''' </summary>
Public Class VT_MDB

    ' VT SINIFI

    Function VT() As String
        ' A bare file name with no folder, so File.Exists resolves it against the process's
        ' current directory; a database saved through Button1 in another folder or under another
        ' name is not the one the other methods look for.
        Return ("telattk1_db.accdb")
    End Function

    Function TABLO() As String
        ' Every query wraps this name in square brackets, so a table name with spaces or reserved
        ' words still parses.
        Return "PERSONEL"
    End Function

    Function PRIMARY() As String
        ' Used only in the WHERE clauses of update and delete; the name contains a space, which is
        ' why it is bracketed wherever it appears in SQL.
        Return "TC NO"
    End Function

    ''' <summary>
    ''' Sizes and captions the screen, then fills the grid with every stored record.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' UYGULAMA BAŞLATILDIĞINDA BURADAKI KODLAR OTOMATİK ÇALIŞIR...

        On Error Resume Next

        ' The grid sizes below are read from Me.Width and Me.Height at this point only; nothing in
        ' this class recalculates them when the form is resized later.
        WindowState = FormWindowState.Maximized

        ' Leaves a 50-pixel margin on the right and bottom: a form 1200 wide with the grid's Left
        ' at 20 gives a grid 1200 - 20 - 50 = 1130 wide.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With no blank new row, CurrentRow in the double-click handler always refers to a row
        ' that came from the table.
        DataGridView1.AllowUserToAddRows = False

        ' The captions match the table's column names, and TextBox1 to TextBox6 hold those fields
        ' in the same order.
        Label1.Text = "TC NO" : Label2.Text = "AD" : Label3.Text = "SOYAD" : Label4.Text = "ADRES" : Label5.Text = "TELEFON" : Label6.Text = "EMAİL" : Label7.Text = "ARAMA"

        ' TextBox7 is the search field whose TextChanged event runs KAYIT_ARAMA; the other six
        ' hold one record.
        TextBox1.Text = "" : TextBox2.Text = "" : TextBox3.Text = "" : TextBox4.Text = "" : TextBox5.Text = "" : TextBox6.Text = "" : TextBox7.Text = ""

        Button2.Text = "EKLE" : Button3.Text = "GÜNCELLE" : Button4.Text = "SİL" : Button5.Text = "GÖZAT"
        Button1.Text = "VT.MDB HAZIRLAMA" : Button1.Text = "Veri tabanı ve Tablo oluştur" : Button1.ForeColor = Color.Red

        ' Window title built from the two names, for example ">>>telattk1_db.accdb>>>PERSONEL".
        Me.Text = ">>>" & VT() & ">>>" & TABLO()

        ' The On Error Resume Next above also covers this call, so when the database file or table
        ' is missing the grid stays empty and the form still opens.
        KAYITLAR_TÜMÜNÜ_GÖRÜNTÜLE()

    End Sub

    ''' <summary>
    ''' Clears only the six record fields, not the search box, and then reloads the full list, which
    ''' drops any search filter shown in the grid.
    ''' </summary>
    Private Sub TEMİZLE()
        ' METİN KUTULARINI TEMİZLEMEK
        TextBox1.Clear() : TextBox2.Clear() : TextBox3.Clear() : TextBox4.Clear() : TextBox5.Clear() : TextBox6.Clear()
        KAYITLAR_TÜMÜNÜ_GÖRÜNTÜLE()
    End Sub

    ''' <summary>
    ''' Creates the database in two stages: ADOX Catalog.Create makes an empty file at the chosen
    ''' path, then a separate OleDb connection to that file runs CREATE TABLE. Under On Error Resume
    ''' Next a failing step is skipped and the next one still runs.
    ''' </summary>
    Sub KAYIT_MDB_VERİTABANI_VE_TABLOSUNU_KAYDETME()

        On Error Resume Next

        ' DOSYA SEÇİMİ
        SaveFileDialog1.Title = VT() & " adlı veri tabanında " & TABLO() & " adlı tablo oluşturulacaktır..."
        ' The dialog opens in the program's own folder.
        SaveFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\"
        SaveFileDialog1.Filter = "accdb files (*.accdb)|*.accdb|All files (*.*)|*.*"
        ' Accepting the suggested name saves the file under the same name that VT() gives the
        ' other methods.
        SaveFileDialog1.FileName = VT()
        ' Cancel returns before anything on disk is touched.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Catalog.Create fails when the target file already exists, so an existing file with the
        ' chosen name is deleted first, together with any records it held.
        If IO.File.Exists(SaveFileDialog1.FileName) = True Then IO.File.Delete(SaveFileDialog1.FileName)

        ' NOT: Catalog is not defined hatası çözümü için...
        ' (ADOX TANITMA) PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 For DDL And Security
        Dim MDB As Catalog = New Catalog()

        MDB.Create("Provider=Microsoft.ACE.OLEDB.12.0;" &
        "Data Source=" & SaveFileDialog1.FileName & ";" &
        "Jet OLEDB:Engine Type=5")
        ' The Catalog is not used again; the table is added through OleDb below.
        MDB = Nothing

        ' TABLO EKLE

        Dim SQL As New System.Text.StringBuilder
        ' Produces CREATE TABLE [PERSONEL]( [TC NO] TEXT(64) PRIMARY KEY ,[AD] TEXT(64) ... ),
        ' where the comma leading each later line separates it from the column before.
        SQL.AppendLine("CREATE TABLE " & "[" & TABLO() & "]" & "(")
        ' As primary key, TC NO must be unique, so inserting a number that already exists is
        ' rejected; KAYIT_EKLEME then reports "Kayıt eklenemedi".
        SQL.AppendLine("[TC NO] TEXT(64) PRIMARY KEY")
        SQL.AppendLine("," & "[AD] TEXT(64)")
        SQL.AppendLine("," & "[SOYAD] TEXT(64)")
        SQL.AppendLine("," & "[ADRES] TEXT(64)")
        SQL.AppendLine("," & "[TELEFON] TEXT(64)")
        ' This column name has a dotted capital İ; KAYIT_EKLEME, KAYIT_GÜNCELLEME and the
        ' double-click handler spell it the same way and must keep matching it.
        SQL.AppendLine("," & "[EMAİL] TEXT(64)")
        SQL.AppendLine(")")
        Clipboard.SetText(SQL.ToString)

        ' Single quotes around the path keep characters such as semicolons in the chosen path from
        ' ending the Data Source value.
        Dim CNN As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & SaveFileDialog1.FileName & "'")
        Dim CM As New OleDb.OleDbCommand(SQL.ToString, CNN)
        ' When Open fails, Resume Next lets ExecuteNonQuery fail as well and Close still runs.
        CNN.Open() : CM.ExecuteNonQuery() : CNN.Close()
        If Err.Number = 0 Then
            MsgBox(TABLO() & " tablosu oluşturuldu ve SQL hafızaya kopyalandı...", vbInformation)
        Else
            MsgBox(TABLO() & " tablosu oluşturulamadı: " & Err.Description, MsgBoxStyle.Critical, "Problem")
        End If

        ' Opens the new file with the program Windows associates with its extension; this runs
        ' whether or not the table was created.
        Process.Start(SaveFileDialog1.FileName)

    End Sub

    ''' <summary>
    ''' Replaces the grid's DataSource with a new DataTable holding every row. There is no error
    ''' handler here: a missing file or table throws to the caller, where Form1_Load and
    ''' KAYIT_EKLEME absorb it with On Error Resume Next, while calls from the update and delete
    ''' paths let it reach the button's Click handler.
    ''' </summary>
    Sub KAYITLAR_TÜMÜNÜ_GÖRÜNTÜLE()
        ' TÜM KAYITLARI LİSTELEME
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("select * from [" & TABLO() & "]")
        Dim CNN As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VT())
        ' Open sits outside the Try, so the Finally runs only once the connection is open, and a
        ' failed Open leaves nothing to close.
        CNN.Open()
        Try
            Dim DA As New OleDbDataAdapter(SQL.ToString, CNN)
            Dim DT As New DataTable
            ' Fill names the DataTable columns after the table's columns, and the double-click
            ' handler looks the cells up by those names.
            DA.Fill(DT)
            DataGridView1.DataSource = DT
        Finally
            CNN.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row from TextBox1 to TextBox6. Apart from the missing-file check, which exits
    ''' with its own message, every failure is absorbed by On Error Resume Next and summed up by the
    ''' Err.Number test at the end.
    ''' </summary>
    Private Sub KAYIT_EKLEME()
        ' KAYIT EKLEME
        On Error Resume Next
        Dim SQL As New System.Text.StringBuilder
        ' The finished text reads insert into [PERSONEL]([TC NO],...,[EMAİL]) values ( ?, ?, ?, ?,
        ' ?, ? ).
        SQL.AppendLine("insert into " & "[" & TABLO() & "]([TC NO],[AD],[SOYAD],[ADRES],[TELEFON],[EMAİL]) values")
        SQL.AppendLine("(")
        ' OleDb ignores parameter names and binds the ? markers by position, so the AddWithValue
        ' calls below must stay in the same order as the column list above.
        SQL.AppendLine("?" & ",")
        SQL.AppendLine("?" & ",")
        SQL.AppendLine("?" & ",")
        SQL.AppendLine("?" & ",")
        SQL.AppendLine("?" & ",")
        SQL.AppendLine("?")
        SQL.AppendLine(")")
        ' Only the SQL with ? markers goes to the clipboard; the typed values are not part of it.
        Clipboard.SetText(SQL.ToString) ' SQL HAFIZAYA KOPYALANDI
        Dim CNN As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & VT() & "'")
        ' Checks the Data Source value against the file system before opening, so a missing file
        ' gives a message naming it instead of an OleDb error.
        If System.IO.File.Exists(CNN.DataSource) = False Then
            MsgBox(CNN.DataSource & " BULUNAMADI...")
            Exit Sub
        End If
        CNN.Open()
        Dim CM As New OleDbCommand(SQL.ToString, CNN)
        ' Each field is sent as the text exactly as typed; an empty box sends an empty string, not
        ' a null.
        CM.Parameters.AddWithValue("@TCNO", TextBox1.Text)
        CM.Parameters.AddWithValue("@AD", TextBox2.Text)
        CM.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
        CM.Parameters.AddWithValue("@ADRES", TextBox4.Text)
        CM.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
        CM.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
        Clipboard.SetText(SQL.ToString)
        ' A duplicate TC NO makes this fail on the primary key; Resume Next carries on to Close,
        ' and the error shows up in the Err.Number test below.
        CM.ExecuteNonQuery()
        CNN.Close()
        If Err.Number = 0 Then
            MsgBox("Kayıt başarı ile eklenmiştir...", MsgBoxStyle.Information, "BİLGİ")
            ' TEMİZLE empties the fields and already reloads the grid, so the list shows the new
            ' row afterwards.
            TEMİZLE()
            KAYITLAR_TÜMÜNÜ_GÖRÜNTÜLE()
        Else
            MsgBox("Kayıt eklenemedi", MsgBoxStyle.Critical, "Problem")
        End If
    End Sub

    ''' <summary>
    ''' Updates the row whose TC NO equals TextBox1. The new TC NO value and the WHERE key both come
    ''' from TextBox1, so this can rewrite the other five fields but cannot renumber a record.
    ''' Example: row 123 is loaded and TextBox1 is changed to 124; the statement then targets TC NO
    ''' 124, giving N = 0 and the not-found message, or rewriting row 124 if one exists.
    ''' </summary>
    Private Sub KAYIT_GÜNCELLEME()
        ' KAYIT GÜNCELLEME
        If TextBox1.Text = "" Then
            MsgBox("KAYIT SEÇİMİ YAPILMADI...")
            Exit Sub
        End If
        Dim SQL As New System.Text.StringBuilder

        ' Produces update [PERSONEL] set [TC NO]=?, [AD]=?, ... [EMAİL]=? where [TC NO] = ?, with
        ' seven markers in total.
        SQL.AppendLine("update " & "[" & TABLO() & "]" & " set ")

        SQL.AppendLine("[TC NO]=" & "?" & ",")
        SQL.AppendLine("[AD]=" & "?" & ",")
        SQL.AppendLine("[SOYAD]=" & "?" & ",")
        SQL.AppendLine("[ADRES]=" & "?" & ",")
        SQL.AppendLine("[TELEFON]=" & "?" & ",")
        SQL.AppendLine("[EMAİL]=" & "?")

        SQL.AppendLine(" where " & "[" & PRIMARY() & "]" & " = ?")
        Clipboard.SetText(SQL.ToString) ' SQL HAFIZAYA KOPYALANDI

        Dim CNN As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & VT() & "'")
        If System.IO.File.Exists(CNN.DataSource) = False Then
            MsgBox(CNN.DataSource & " BULUNAMADI...")
            Exit Sub
        End If
        CNN.Open()
        Dim CM As New OleDbCommand(SQL.ToString, CNN)
        ' Positional binding again: the six SET values come first in column order, and the seventh
        ' parameter, added last, fills the WHERE marker.
        CM.Parameters.AddWithValue("@TCNO", TextBox1.Text)
        CM.Parameters.AddWithValue("@AD", TextBox2.Text)
        CM.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
        CM.Parameters.AddWithValue("@ADRES", TextBox4.Text)
        CM.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
        CM.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
        CM.Parameters.AddWithValue("@KEY", TextBox1.Text)
        Clipboard.SetText(SQL.ToString)
        ' Receives the number of rows changed, which is 0 or 1 because the key is unique.
        Dim N As Integer
        Try
            ' The Finally closes the connection even if ExecuteNonQuery throws; with no On Error
            ' in this method the exception then propagates to the Click handler.
            N = CM.ExecuteNonQuery()
        Finally
            CNN.Close()
        End Try
        ' No row had that TC NO; the fields stay in the boxes so the user can correct them and try
        ' again.
        If N = 0 Then
            MessageBox.Show(TextBox1.Text & " NOLU KAYIT BULUNAMADI...", "Kayıt")
            Exit Sub
        End If

        TEMİZLE()
        KAYITLAR_TÜMÜNÜ_GÖRÜNTÜLE()
        MessageBox.Show("Kayıt güncellendi", "Kayıt")

    End Sub

    ''' <summary>
    ''' Deletes the row whose TC NO equals TextBox1, but only after the user confirms. This method
    ''' has no error handler, so any OleDb failure propagates to the Click handler.
    ''' </summary>
    Private Sub KAYIT_SİLME()
        ' KAYIT SİLME
        If MsgBox(TextBox1.Text & " NOLU KAYIT SİLİNECEKTİR!!!", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "UYARI") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("delete * from " & "[" & TABLO() & "]")
        ' Append rather than AppendLine ends the text; the single ? is bound from TextBox1 below.
        SQL.Append("  where " & "[" & PRIMARY() & "]" & "=" & "?")
        Clipboard.SetText(SQL.ToString) ' SQL HAFIZAYA KOPYALANDI

        Dim CNN As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & VT() & "'")

        If System.IO.File.Exists(CNN.DataSource) = False Then
            MsgBox(CNN.DataSource & " BULUNAMADI...")
            Exit Sub
        End If
        CNN.Open()
        Dim CM As New OleDbCommand(SQL.ToString, CNN)
        CM.Parameters.AddWithValue("@KEY", TextBox1.Text)
        Clipboard.SetText(SQL.ToString)
        ' The affected-row count is not read, so a key that matches no row passes without a
        ' message and the grid is simply reloaded.
        CM.ExecuteNonQuery()
        CNN.Close()

        ' Unlike update, this does not call TEMİZLE, so the deleted record's values stay in the
        ' boxes.
        KAYITLAR_TÜMÜNÜ_GÖRÜNTÜLE()
    End Sub

    ''' <summary>
    ''' Narrows the grid to rows whose TC NO, AD or SOYAD begins with the text in TextBox7.
    ''' </summary>
    Private Sub KAYIT_ARAMA()
        ' KAYITLARI SEÇEREK LİSTELEMEK
        Dim CNN As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VT())
        If System.IO.File.Exists(CNN.DataSource) = False Then
            MsgBox(CNN.DataSource & " BULUNAMADI...")
            Exit Sub
        End If
        CNN.Open()
        ' The three conditions are joined with OR, so a row is kept when any one of the columns
        ' matches.
        Dim DA As New OleDbDataAdapter("select * from " & "[" & TABLO() & "]" & " where" & vbCrLf &
            "[TC NO] like ?" & " OR [AD] like ?" & " OR [SOYAD] like ?", CNN)
        ' Each ? gets the same pattern, and % matches any run of characters: typing "Ah" sends
        ' "Ah%" and keeps rows where one of the three columns starts with Ah, while an empty box
        ' sends "%" and lists every row, because the primary key gives each row a TC NO.
        DA.SelectCommand.Parameters.AddWithValue("@TCNO", TextBox7.Text & "%")
        DA.SelectCommand.Parameters.AddWithValue("@AD", TextBox7.Text & "%")
        DA.SelectCommand.Parameters.AddWithValue("@SOYAD", TextBox7.Text & "%")
        Dim DT As New DataTable
        Try
            ' Only OleDbException is caught; other exceptions from Fill still propagate.
            DA.Fill(DT)
            DataGridView1.DataSource = DT
        Catch ex As OleDbException
            ' The grid keeps the previous list while the typed pattern cannot be run.
        Finally
            ' Runs whether Fill succeeded or failed, so the connection opened above is always
            ' closed.
            CNN.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs one full query per keystroke, and clearing the box restores the complete list.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        KAYIT_ARAMA()
    End Sub

    ''' <summary>
    ''' Loads the selected row into the six boxes, which is how update and delete learn which record
    ''' to act on.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA ÇAĞIRMAK
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Cells are looked up by the column names that Fill produced, so renaming a table column
        ' breaks these lines; a database null comes through as DBNull, whose ToString gives an
        ' empty string.
        TextBox1.Text = DataGridView1.CurrentRow.Cells("TC NO").Value.ToString
        TextBox2.Text = DataGridView1.CurrentRow.Cells("AD").Value.ToString
        TextBox3.Text = DataGridView1.CurrentRow.Cells("SOYAD").Value.ToString
        TextBox4.Text = DataGridView1.CurrentRow.Cells("ADRES").Value.ToString
        TextBox5.Text = DataGridView1.CurrentRow.Cells("TELEFON").Value.ToString
        TextBox6.Text = DataGridView1.CurrentRow.Cells("EMAİL").Value.ToString
    End Sub

    ''' <summary>
    ''' Buttons 1 to 5 only forward to the methods above; their captions are set in Form1_Load.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        KAYIT_MDB_VERİTABANI_VE_TABLOSUNU_KAYDETME()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        KAYIT_EKLEME()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        KAYIT_GÜNCELLEME()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        KAYIT_SİLME()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        DİZİNE_GÖZ_ATMA()
    End Sub

    ''' <summary>
    ''' The quotes around the startup path keep a folder name with spaces as a single argument to
    ''' explorer, which opens maximized and focused.
    ''' </summary>
    Private Sub DİZİNE_GÖZ_ATMA()
        ' PROGRAM DİZİNİNE GÖZ ATMA
        Shell("explorer """ & System.Windows.Forms.Application.StartupPath & """", vbMaximizedFocus)
    End Sub

    ''' <summary>
    ''' Builds a complete RTF document of a colored code listing in a StringBuilder and hands it to
    ''' the KODGÖSTER_KOPYALANIR form for display.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim S As New System.Text.StringBuilder

        ' RTF header and font table; the \f0 to \f3 switches on later lines select fonts from it
        ' by number.
        S.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' Color table; the \cf1 to \cf5 switches below select its entries by position, and \cf0
        ' selects the default color.
        S.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue0;\red0\green0\blue255;\red43\green145\blue175;\red163\green21\blue21;}")
        S.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' Each listed line ends with \par because RTF ignores the newlines that AppendLine adds;
        ' only \par starts a new line in the RichTextBox.
        S.AppendLine("\pard\cf1\f0\fs19 REM ACCESS DOSYALARININ VER\f1\u304? TABANI OLARAK KULLANILMASI\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf1 REM GEREK\u304?RSE...\cf2\par")
        S.AppendLine("\cf1 REM PROJECT>>>PROPERTIES>>>APPLICATION>>>TARGET FRAMEWORK>>> .NET FRAMEWORK 4 SE\f2\'c7\f1\u304?L\u304? OLMALIDIR\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf1 REM ***UYARI*** Catalog is not defined hatas\u305? \f2\'e7\'f6z\'fcm\'fc i\'e7in ADOX tan\f1\u305?t\u305?lmal\u305?d\u305?r!!!\cf2\par")
        S.AppendLine("\cf1 REM ***ADOX TANITMA*** PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 for DLL and Security\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 Imports\cf2  System.Data.OleDb\par")
        S.AppendLine("\cf3 Imports\cf2  ADOX\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 Public\cf2  \cf3 Class\cf2  \cf4 VT_MDB\cf2\par")
        S.AppendLine(" \cf3 Function\cf2  VT() \cf3 As\cf2  \cf3 String\cf2\par")
        ' A doubled quote in a VB string literal yields one quote character, so the listing shows
        ' the name as a quoted string.
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""telattk1_db.accdb""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Function\cf2  TABLO() \cf3 As\cf2  \cf3 String\cf2\par")
        S.AppendLine("  \cf3 Return\cf2  \cf5 ""PERSONEL""\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        S.AppendLine("\par")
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
        ' Four quotes in the VB literal become two in the RTF, so the listing shows an empty
        ' string literal.
        S.AppendLine("  TextBox1.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox2.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox3.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox4.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox5.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox6.Text = \cf5 """"\cf2\par")
        S.AppendLine("  TextBox7.Text = \cf5 """"\cf2\par")
        S.AppendLine("  Button2.Text = \cf5 ""EKLE""\cf2\par")
        S.AppendLine("  Button3.Text = \cf5 ""G\f2\'dcNCELLE""\cf2\par")
        S.AppendLine("  Button4.Text = \cf5 ""S\f1\u304?L""\cf2\par")
        S.AppendLine("  Button5.Text = \cf5 ""G\f2\'d6ZAT""\cf2\par")
        S.AppendLine("  Button1.Text = \cf5 ""VT.MDB HAZIRLAMA""\cf2\par")
        S.AppendLine("  Button1.Text = \cf5 ""Veri taban\f1\u305? ve Tablo olu\'batur""\cf2\par")
        S.AppendLine("  Button1.ForeColor = Color.Red\par")
        S.AppendLine("  \cf3 Me\cf2 .Text = \cf5 "">>>""\cf2  & VT() & \cf5 "">>>""\cf2  & TABLO()\par")
        S.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_G\'d6R\'dcNT\'dcLE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TEM\f1\u304?ZLE()\par")
        S.AppendLine("  \cf1 REM MET\u304?N KUTULARINI TEM\u304?ZLEMEK\cf2\par")
        S.AppendLine("  TextBox1.Clear()\par")
        S.AppendLine("  TextBox2.Clear()\par")
        S.AppendLine("  TextBox3.Clear()\par")
        S.AppendLine("  TextBox4.Clear()\par")
        S.AppendLine("  TextBox5.Clear()\par")
        S.AppendLine("  TextBox6.Clear()\par")
        S.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_G\'d6R\'dcNT\'dcLE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  KAYIT_MDB_VER\f1\u304?TABANI_VE_TABLOSUNU_KAYDETME()\par")
        S.AppendLine("  \cf3 On\cf2  \cf3 Error\cf2  \cf3 Resume\cf2  \cf3 Next\cf2\par")
        S.AppendLine("  \cf1 REM DOSYA SE\f2\'c7\f1\u304?M\u304?\cf2\par")
        S.AppendLine("  SaveFileDialog1.Title = VT() & \cf5 "" adl\u305? veri taban\u305?nda ""\cf2  & TABLO() & \cf5 "" adl\u305? tablo olu\'baturulacakt\u305?r...""\cf2\par")
        ' In RTF a backslash starts a control word, so \\ is how one literal backslash is
        ' displayed.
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
        S.AppendLine("\par")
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
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='""\cf2  & SaveFileDialog1.FileName & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 Dim\cf2  CM \cf3 As\cf2  \cf3 New\cf2  OleDb.OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  CNN.Open() : CM.ExecuteNonQuery() : CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  Process.Start(SaveFileDialog1.FileName, MaximizeBox)\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Sub\cf2  KAYITLAR_T\f2\'dcM\'dcN\'dc_G\'d6R\'dcNT\'dcLE()\par")
        S.AppendLine("  \cf1 REM T\'dcM KAYITLARI L\f1\u304?STELEME\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""select * from [""\cf2  & TABLO() & \cf5 ""]""\cf2 )\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString) \cf1 REM SQL HAFIZAYA KOPYALANDI\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""\cf2  & VT())\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  DA \cf3 As\cf2  \cf3 New\cf2  OleDbDataAdapter(SQL.ToString, CNN)\par")
        S.AppendLine("  \cf3 Dim\cf2  DT \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        S.AppendLine("  DA.Fill(DT)\par")
        S.AppendLine("  DataGridView1.DataSource = DT\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  KAYIT_EKLEME()\par")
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
        S.AppendLine("  Clipboard.SetText(SQL.ToString) \cf1 REM SQL HAFIZAYA KOPYALANDI\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""\cf2  & \cf5 ""'""\cf2  & VT() & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  CM \cf3 As\cf2  \cf3 New\cf2  OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("  CM.ExecuteNonQuery()\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 If\cf2  Err.Number = 0 \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(\cf5 ""Kay\u305?t ba\'baar\u305? ile eklenmi\'batir...""\cf2 , MsgBoxStyle.Information, \cf5 ""B\u304?LG\u304?""\cf2 )\par")
        S.AppendLine("   TEM\u304?ZLE()\par")
        S.AppendLine("   KAYITLAR_T\f2\'dcM\'dcN\'dc_G\'d6R\'dcNT\'dcLE()\par")
        S.AppendLine("  \cf3 Else\cf2\par")
        S.AppendLine("   MsgBox(\cf5 ""Kay\f1\u305?t eklenemedi""\cf2 , MsgBoxStyle.Critical, \cf5 ""Problem""\cf2 )\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  KAYIT_G\f2\'dcNCELLEME()\par")
        S.AppendLine("  \cf1 REM KAYIT G\'dcNCELLEME\cf2\par")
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
        S.AppendLine("  Clipboard.SetText(SQL.ToString) \cf1 REM SQL HAFIZAYA KOPYALANDI\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='""\cf2  & VT() & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  CM \cf3 As\cf2  \cf3 New\cf2  OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("  CM.ExecuteNonQuery()\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  TEM\u304?ZLE()\par")
        S.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_G\'d6R\'dcNT\'dcLE()\par")
        S.AppendLine("  MessageBox.Show(\cf5 ""Kay\f1\u305?t g\f2\'fcncellendi""\cf2 , \cf5 ""Kay\f1\u305?t""\cf2 )\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  KAYIT_S\u304?LME()\par")
        S.AppendLine("  \cf1 REM KAYIT S\u304?LME\cf2\par")
        S.AppendLine("  \cf3 If\cf2  MsgBox(TextBox1.Text & \cf5 "" NOLU KAYIT S\u304?L\u304?NECEKT\u304?R!!!""\cf2 , MsgBoxStyle.YesNo \cf3 Or\cf2  MsgBoxStyle.Critical, \cf5 ""UYARI""\cf2 ) <> MsgBoxResult.Yes \cf3 Then\cf2\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        S.AppendLine("  SQL.AppendLine(\cf5 ""delete * from [""\cf2  & TABLO() & \cf5 ""]""\cf2 )\par")
        S.AppendLine("  SQL.Append(\cf5 ""  where [""\cf2  & PRIMARY() & \cf5 ""]=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString) \cf1 REM SQL HAFIZAYA KOPYALANDI\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='""\cf2  & VT() & \cf5 ""'""\cf2 )\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  CM \cf3 As\cf2  \cf3 New\cf2  OleDbCommand(SQL.ToString, CNN)\par")
        S.AppendLine("  Clipboard.SetText(SQL.ToString)\par")
        S.AppendLine("  CM.ExecuteNonQuery()\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine("\par")
        S.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_G\'d6R\'dcNT\'dcLE()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  KAYIT_ARAMA()\par")
        S.AppendLine("  \cf1 REM KAYITLARI SE\'c7EREK L\f1\u304?STELEMEK\cf2\par")
        S.AppendLine("  \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  OleDbConnection(\cf5 ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""\cf2  & VT())\par")
        S.AppendLine("  \cf3 If\cf2  IO.File.Exists(CNN.DataSource) = \cf3 False\cf2  \cf3 Then\cf2\par")
        S.AppendLine("   MsgBox(CNN.DataSource & \cf5 "" BULUNAMADI...""\cf2 )\par")
        S.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        S.AppendLine("  CNN.Open()\par")
        S.AppendLine("  \cf3 Dim\cf2  DA \cf3 As\cf2  \cf3 New\cf2  OleDbDataAdapter(\cf5 ""select * from [""\cf2  & TABLO() & \cf5 ""] where\par")
        S.AppendLine("[TC NO] like '""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2  &\par")
        S.AppendLine("  \cf5 "" OR [AD] like '""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2  &\par")
        S.AppendLine("  \cf5 "" OR [SOYAD] like '""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2 , CNN)\par")
        S.AppendLine("  \cf3 Dim\cf2  DT \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        S.AppendLine("  DA.Fill(DT)\par")
        S.AppendLine("  DataGridView1.DataSource = DT\par")
        S.AppendLine("  CNN.Close()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TextBox7_TextChanged(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  TextBox7.TextChanged\par")
        S.AppendLine("  KAYIT_ARAMA()\par")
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
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button1_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button1.Click\par")
        S.AppendLine("  KAYIT_MDB_VER\u304?TABANI_VE_TABLOSUNU_KAYDETME()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button2_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button2.Click\par")
        S.AppendLine("  KAYIT_EKLEME()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button3_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button3.Click\par")
        S.AppendLine("  KAYIT_G\f2\'dcNCELLEME()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button4_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button4.Click\par")
        S.AppendLine("  KAYIT_S\f1\u304?LME()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button5_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button5.Click\par")
        S.AppendLine("  D\u304?Z\u304?NE_G\f2\'d6Z_ATMA()\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  D\f1\u304?Z\u304?NE_G\f2\'d6Z_ATMA()\par")
        S.AppendLine("  \cf1 REM PROGRAM D\f1\u304?Z\u304?N\u304?NE G\f2\'d6Z ATMA\cf2\par")
        S.AppendLine("  Shell(\cf5 ""explorer ""\cf2  & Application.StartupPath, AppWinStyle.MaximizedFocus)\par")
        S.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        S.AppendLine("\par")
        S.AppendLine("\par")
        S.AppendLine("\cf3 End\cf2  \cf3 Class\cf2\par")
        ' Switches to the last font in the table for a closing empty paragraph.
        S.AppendLine("\cf0\f3\fs29\par")
        S.AppendLine("}")
        S.AppendLine("")

        ' Assigning Rtf parses the whole string, and the RichTextBox rejects text that is not
        ' valid RTF by throwing.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = S.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' Suggests a save name built from this form's Name; a form named VT_MDB would get
        ' VT_MDB.DOC.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Uses the VB default form instance and shows it without blocking, so this form stays
        ' usable and repeated clicks refill the same listing window while it is open.
        KODGÖSTER_KOPYALANIR.Show()

    End Sub

End Class
