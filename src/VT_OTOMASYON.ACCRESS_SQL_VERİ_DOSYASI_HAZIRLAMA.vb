Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

#Region " ACCRESS VERİ TABANI DOSYASINA VERİ YAZMAK İÇİN YAPILAN HAZIRLIK "

    ''' <summary>
    ''' Builds, as one string, the VB.NET source of a whole Windows Forms class that works on an
    ''' Access .accdb table. Field names come from column 0 of DG1_ALANLAR, and the database, table
    ''' and key names from TB2_DATABASE, TB3_TABLOADI and CB2_VBACCDB_PRIMARY. These are written
    ''' into generated routines for insert, update, delete, list, search and create-table. The
    ''' generated class refers to Label1.., TextBox1.., Button1 to Button5, DataGridView1 and
    ''' SaveFileDialog1.
    ''' </summary>
    Function ACCRESS_SQL_VERİ_DOSYASI_HAZIRLAMA() As String
        ' Under On Error Resume Next a failing step is skipped, and the function still returns the
        ' text built up to that point.
        On Error Resume Next

        ' Grid order matters: the field at index k is tied to TextBox(k+1) and parameter @P(k+1)
        ' in every generated routine. The first field goes with TextBox1 and @P1.
        Dim ALAN_listesi As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ALAN_listesi.Add(SATIR.Cells(0).Value)
        Next

        For sayi = 0 To ALAN_listesi.Count - 1
            ALAN_listesi(sayi) = ALAN_listesi(sayi)
        Next

        ' Each field gets a bracketed copy, so "AD SOYAD" becomes "[AD SOYAD]", a usable Access
        ' column name even with spaces. The create-table step at the end overwrites these entries
        ' with column types, so it has to stay after every other use of the bracketed names.
        Dim ALAN_listesi_PLUS As New ArrayList
        For k = 0 To ALAN_listesi.Count - 1
            ALAN_listesi_PLUS.Add("[" & ALAN_listesi(k) & "]")
        Next

        Dim S As New System.Text.StringBuilder
        S.AppendLine("REM ACCESS DOSYALARININ VERİ TABANI OLARAK KULLANILMASI")
        S.AppendLine("")
        S.AppendLine("REM PROJECT>>>PROPERTIES>>>APPLICATION>>>TARGET FRAMEWORK>>> .NET FRAMEWORK 4 SEÇİLİ OLMALIDIR")
        S.AppendLine("")
        S.AppendLine("REM *** VERİ TABANI OLUŞTURMA HATASINI GİDERME***")
        S.AppendLine("REM GEREKİRSE PROJECT>>>>>PROPERTIES>>>>COMPILE>>>>TARGET CPU>>>X86 SEÇİLMELİDİR")
        S.AppendLine("")
        S.AppendLine("REM ***UYARI*** Catalog is not defined hatası çözümü için ADOX tanıtılmalıdır!!!")
        S.AppendLine("REM ***ADOX TANITMA*** PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 for DLL and Security")
        S.AppendLine()
        S.AppendLine("Imports System.Data.OleDb")
        S.AppendLine("Imports ADOX")
        S.AppendLine("")
        S.AppendLine("Public Class Form1")
        S.AppendLine("Function VT() As String")
        ' The text of the boxes is placed between quotes in the generated source. If TB2_DATABASE
        ' holds KAYITLAR, the generated VT() returns "KAYITLAR.accdb", a relative path.
        S.AppendLine("Return """ & TB2_DATABASE.Text & ".accdb""")
        S.AppendLine("End Function")
        S.AppendLine("Function TABLO() As String")
        S.AppendLine("Return """ & TB3_TABLOADI.Text & """")
        S.AppendLine("End Function")
        S.AppendLine("Function PRIMARY() As String")
        S.AppendLine("Return """ & CB2_VBACCDB_PRIMARY.Text & """")
        S.AppendLine("End Function")
        S.AppendLine("")
        S.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        S.AppendLine("REM UYGULAMA BAŞLATILDIĞINDA BURADAKİ KODLAR OTOMATİK ÇALIŞIR...")
        S.AppendLine("On Error Resume Next")
        S.AppendLine("Me.WindowState = FormWindowState.Maximized")
        S.AppendLine("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        S.AppendLine("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        S.AppendLine("DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        S.AppendLine("DataGridView1.AllowUserToAddRows = False")
        ' Labels 1 to N get the field names. Label N+1 gets "ARAMA", so with three fields Label4
        ' is the search label.
        For Each ALAN As String In ALAN_listesi
            S.AppendLine("Label" & ALAN_listesi.IndexOf(ALAN) + 1 & ".Text = """ & ALAN & """")
        Next
        S.AppendLine("Label" & ALAN_listesi.Count + 1 & ".Text = ""ARAMA""")

        ' TextBox1 to TextBox N+1 are emptied. Box N+1 is the search box, handled by the
        ' TextChanged routine generated further down.
        For sıra = 1 To ALAN_listesi.Count + 1
            S.AppendLine("TextBox" & sıra & ".Text = """"")
        Next
        S.AppendLine("Button1.Text = ""EKLE""")
        S.AppendLine("Button2.Text = ""GÜNCELLE""")
        S.AppendLine("Button3.Text = ""SİL""")
        S.AppendLine("Button4.Text = ""GÖZAT""")
        S.AppendLine("Button5.Text = ""VT.accdb HAZIRLAMA""")
        S.AppendLine("Button5.Text = ""Tablo ekle""")
        S.AppendLine("Button5.ForeColor = Color.Red")
        S.AppendLine("Me.Text = "">>>"" & VT() & "">>>"" & TABLO()")
        S.AppendLine("SQL_TÜM_KAYITLARI_LİSTELE()")
        S.AppendLine("End Sub")
        S.AppendLine("")
        S.AppendLine("Private Sub TEMİZLE()")
        S.AppendLine("REM METİN KUTULARINI TEMİZLEMEK")
        For Each ALAN As String In ALAN_listesi
            S.AppendLine("TextBox" & ALAN_listesi.IndexOf(ALAN) + 1 & ".Clear()")
        Next
        S.AppendLine("SQL_TÜM_KAYITLARI_LİSTELE()")
        S.AppendLine("End Sub")
        S.AppendLine("")
        S.AppendLine("Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click")
        S.AppendLine("REM KAYIT EKLEME")
        S.AppendLine("On Error Resume Next")
        S.AppendLine("Dim SQL As New System.Text.StringBuilder")
        ' With three fields this emits insert into [T]([A],[B],[C]) values. OleDb binds ?
        ' placeholders by position, so the parameters only have to be added in field order; their
        ' names @P1.. are not matched.
        S.AppendLine("SQL.AppendLine(""insert into ["" & TABLO() & ""](" & Join(ALAN_listesi_PLUS.ToArray, ",") & ") values"")")
        S.AppendLine("SQL.AppendLine(""("")")
        ' One "?" is added per field and joined with commas, so three fields give "?,?,?".
        Dim aringlist As New ArrayList
        For x = 0 To ALAN_listesi.Count - 1
            aringlist.Add("?")
        Next
        S.AppendLine("SQL.AppendLine(""" & Join(aringlist.ToArray, ",") & """)")
        S.AppendLine("SQL.AppendLine("")"")")
        S.AppendLine()
        S.AppendLine("Dim CNN As New OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source="" & ""'""& VT() & ""'"")")
        S.AppendLine("If IO.File.Exists(CNN.DataSource) = False Then")
        S.AppendLine("MsgBox(CNN.DataSource & "" BULUNAMADI..."")")
        S.AppendLine("Exit Sub")
        S.AppendLine("End If")
        S.AppendLine("CNN.Open()")
        S.AppendLine("Dim komut As New OleDbCommand(SQL.ToString, CNN)")
        For x = 0 To ALAN_listesi.Count - 1
            S.AppendLine("komut.Parameters.AddWithValue(""@P" & x + 1 & """, TextBox" & x + 1 & ".Text)")
        Next
        S.AppendLine("Clipboard.SetText(SQL.ToString)")
        S.AppendLine("komut.ExecuteNonQuery()")
        S.AppendLine("CNN.Close()")
        S.AppendLine()
        ' The generated sub runs under On Error Resume Next, so success is judged by Err.Number
        ' after all steps rather than by a caught exception.
        S.AppendLine("If Err.Number = 0 Then")
        S.AppendLine("MsgBox(""Kayıt başarı ile eklenmiştir..."", MsgBoxStyle.Information, ""BİLGİ"")")
        S.AppendLine("TEMİZLE()")
        S.AppendLine("SQL_TÜM_KAYITLARI_LİSTELE()")
        S.AppendLine("Else")
        S.AppendLine("MsgBox(""Kayıt eklenemedi"", MsgBoxStyle.Critical, ""Problem"")")
        S.AppendLine("End If")
        S.AppendLine("End Sub")
        S.AppendLine("")
        S.AppendLine("Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click")
        S.AppendLine("REM KAYIT GÜNCELLEME")

        ' The key's text box is chosen by CB2_VBACCDB_PRIMARY.SelectedIndex + 1. This relies on
        ' the combo listing the fields in DG1_ALANLAR order, so index 1 maps to TextBox2.
        S.AppendLine("If TextBox" & CB2_VBACCDB_PRIMARY.SelectedIndex + 1 & ".Text = """" Then")
        S.AppendLine("MsgBox(""KAYIT SEÇİMİ YAPILMADI..."")")
        S.AppendLine("Exit Sub")
        S.AppendLine("End If")

        S.AppendLine("Dim SQL As New System.Text.StringBuilder")
        S.AppendLine("SQL.AppendLine(""update ["" & TABLO() & ""] set "")")
        ' Each entry becomes a quoted literal such as "[A]=?" for the generated code.
        Dim AR As New ArrayList
        For k = 0 To ALAN_listesi_PLUS.Count - 1
            AR.Add("""" & ALAN_listesi_PLUS(k) & "=?""")
        Next

        ' Every entry except the last gets & "," appended in the generated line. Three fields
        ' therefore give [A]=?, [B]=?, [C]=? with no trailing comma before the WHERE clause.
        For c = 0 To AR.Count - 1
            If c = AR.Count - 1 Then
                S.AppendLine("SQL.AppendLine(" & AR(c) & ")")
            Else
                S.AppendLine("SQL.AppendLine(" & AR(c) & "& "","" )")
            End If
        Next
        ' The WHERE clause adds one more positional ? after the SET list, matched against the key
        ' column.
        S.AppendLine("SQL.AppendLine("" where "" & ""["" & PRIMARY() & ""] = ?"")")
        S.AppendLine("Clipboard.SetText(SQL.ToString)")
        S.AppendLine()
        S.AppendLine("Dim CNN As New OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='"" & VT() & ""'"")")
        S.AppendLine("If IO.File.Exists(CNN.DataSource) = False Then")
        S.AppendLine("MsgBox(CNN.DataSource & "" BULUNAMADI..."")")
        S.AppendLine("Exit Sub")
        S.AppendLine("End If")
        S.AppendLine("Try")
        S.AppendLine("CNN.Open()")
        S.AppendLine("Dim komut As New OleDbCommand(SQL.ToString, CNN)")
        For k = 0 To ALAN_listesi_PLUS.Count - 1
            S.AppendLine("komut.Parameters.AddWithValue(""@P" & k + 1 & """, TextBox" & k + 1 & ".Text)")
        Next
        ' The extra parameter fills the WHERE placeholder, so it must be added after all SET
        ' parameters. With three fields it is @P4, read from the key's text box.
        S.AppendLine("komut.Parameters.AddWithValue(""@P" & ALAN_listesi_PLUS.Count + 1 & """, TextBox" & CB2_VBACCDB_PRIMARY.SelectedIndex + 1 & ".Text)")
        S.AppendLine("Clipboard.SetText(SQL.ToString)")
        S.AppendLine("komut.ExecuteNonQuery()")
        S.AppendLine("Catch ex As Exception")
        S.AppendLine("MsgBox(ex.Message, MsgBoxStyle.Critical, ""Problem"")")
        S.AppendLine("Exit Sub")
        S.AppendLine("Finally")
        S.AppendLine("CNN.Close()")
        S.AppendLine("End Try")
        S.AppendLine()
        S.AppendLine("TEMİZLE()")
        S.AppendLine("SQL_TÜM_KAYITLARI_LİSTELE()")
        S.AppendLine("MessageBox.Show(""Kayıt güncellendi"", ""Kayıt"")")
        S.AppendLine("End Sub")
        S.AppendLine()
        S.AppendLine("Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click")
        S.AppendLine("REM KAYIT SİLME")
        S.AppendLine("If MsgBox(TextBox1.Text & "" NOLU KAYIT SİLİNECEKTİR!!!"", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, ""UYARI"") <> MsgBoxResult.Yes Then")
        S.AppendLine("Exit Sub")
        S.AppendLine("End If")
        S.AppendLine("Dim SQL As New System.Text.StringBuilder")
        ' Delete filters on the key column with one positional ? and takes the key box's value as
        ' @P1.
        S.AppendLine("SQL.AppendLine(""delete * from ["" & TABLO() & ""]"")")

        S.AppendLine("SQL.Append(""  where ["" & PRIMARY() & ""]=?"")")
        S.AppendLine("Clipboard.SetText(SQL.ToString)")
        S.AppendLine()
        S.AppendLine("Dim CNN As New OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='"" & VT() & ""'"")")
        S.AppendLine("If IO.File.Exists(CNN.DataSource) = False Then")
        S.AppendLine("MsgBox(CNN.DataSource & "" BULUNAMADI..."")")
        S.AppendLine("Exit Sub")
        S.AppendLine("End If")
        S.AppendLine("Try")
        S.AppendLine("CNN.Open()")
        S.AppendLine("Dim komut As New OleDbCommand(SQL.ToString, CNN)")
        S.AppendLine("komut.Parameters.AddWithValue(""@P1"", TextBox" & CB2_VBACCDB_PRIMARY.SelectedIndex + 1 & ".Text)")
        S.AppendLine("Clipboard.SetText(SQL.ToString)")
        S.AppendLine("komut.ExecuteNonQuery()")
        S.AppendLine("Catch ex As Exception")
        S.AppendLine("MsgBox(ex.Message, MsgBoxStyle.Critical, ""Problem"")")
        S.AppendLine("Exit Sub")
        S.AppendLine("Finally")
        S.AppendLine("CNN.Close()")
        S.AppendLine("End Try")
        S.AppendLine()
        S.AppendLine("SQL_TÜM_KAYITLARI_LİSTELE()")
        S.AppendLine("End Sub")
        S.AppendLine("")
        S.AppendLine("Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click")
        S.AppendLine("REM PROGRAM DİZİNİNE GÖZ ATMA")
        S.AppendLine("Shell(""explorer "" & Application.StartupPath, AppWinStyle.MaximizedFocus)")
        S.AppendLine("End Sub")
        S.AppendLine("")
        S.AppendLine("Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click")
        S.AppendLine("MDB_TABLO_KAYDET()")
        S.AppendLine("End Sub")
        S.AppendLine("")
        ' The generated list routine reads every row with select * into a DataTable bound to
        ' DataGridView1. Insert, update, delete and TEMİZLE call it to refresh the grid.
        S.AppendLine("Sub SQL_TÜM_KAYITLARI_LİSTELE()")
        S.AppendLine("REM TÜM KAYITLARI LİSTELEME")
        S.AppendLine("Dim CNN As New OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source="" & VT())")
        S.AppendLine("CNN.Open()")
        S.AppendLine("Try")
        S.AppendLine("Dim adtr As New OleDbDataAdapter(""select * from ["" & TABLO() & ""]"", CNN)")
        S.AppendLine("Dim TB As New DataTable")
        S.AppendLine("adtr.Fill(TB)")
        S.AppendLine("DataGridView1.DataSource = TB")
        S.AppendLine("Finally")
        S.AppendLine("CNN.Close()")
        S.AppendLine("End Try")
        S.AppendLine("End Sub")
        S.AppendLine("")
        ' The handler name is built from N+1, so with three fields it is TextBox4_TextChanged on
        ' the search box.
        S.AppendLine("Private Sub TextBox" & ALAN_listesi.Count + 1 & "_TextChanged(sender As Object, e As EventArgs) Handles TextBox" & ALAN_listesi.Count + 1 & ".TextChanged")
        S.AppendLine("REM KAYITLARI SEÇEREK LİSTELEMEK")
        S.AppendLine("Dim CNN As New OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source="" & VT())")
        S.AppendLine("If IO.File.Exists(CNN.DataSource) = False Then")
        S.AppendLine("MsgBox(CNN.DataSource & "" BULUNAMADI..."")")
        S.AppendLine("Exit Sub")
        S.AppendLine("End If")
        S.AppendLine("CNN.Open()")
        S.AppendLine("Try")
        ' The select statement is written over several generated lines joined with line
        ' continuations, which the loop below completes.
        S.AppendLine("Dim adtr As New OleDbDataAdapter(""select * from ["" & TABLO() & ""] where "" & _")
        ' The first term has no OR and later terms begin with " OR ". The last term closes the
        ' adapter call with ", CNN)". With a single field, the first term is also the last, giving
        ' [A] like ? directly.
        For k = 0 To ALAN_listesi_PLUS.Count - 1
            If k = ALAN_listesi_PLUS.Count - 1 Then
                S.AppendLine("""" & If(k = 0, "", " OR ") & ALAN_listesi_PLUS(k) & " like ?"", CNN)")
            Else
                S.AppendLine("""" & If(k = 0, "", " OR ") & ALAN_listesi_PLUS(k) & " like ?"" & _")
            End If
        Next
        ' Each like ? gets the search text plus "%", so every field is matched as starting with
        ' what was typed. N placeholders need exactly N parameters, added in the same order.
        For k = 0 To ALAN_listesi_PLUS.Count - 1
            S.AppendLine("adtr.SelectCommand.Parameters.AddWithValue(""@P" & k + 1 & """, TextBox" & ALAN_listesi.Count + 1 & ".Text & ""%"")")
        Next
        S.AppendLine("Dim TB As New DataTable")
        S.AppendLine("adtr.Fill(TB)")
        S.AppendLine("DataGridView1.DataSource = TB")
        S.AppendLine("Finally")
        S.AppendLine("CNN.Close()")
        S.AppendLine("End Try")
        S.AppendLine("End Sub")
        S.AppendLine("")
        S.AppendLine("Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick")
        S.AppendLine("REM GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA ÇAĞIRMAK")
        ' Cells are looked up by column name. This works because the list routine fills
        ' DataGridView1 from select *, whose column names are the field names.
        For Each ALAN As String In ALAN_listesi
            S.AppendLine("TextBox" & ALAN_listesi.IndexOf(ALAN) + 1 & ".Text = DataGridView1.CurrentRow.Cells(""" & ALAN & """).Value.ToString")
        Next

        S.AppendLine("End Sub")
        ' The generated MDB_TABLO_KAYDET asks for a file, builds a fresh database there with ADOX
        ' Catalog.Create (Engine Type=5), then runs CREATE TABLE on it through OleDb.
        S.AppendLine("Sub MDB_TABLO_KAYDET()")
        S.AppendLine("On Error Resume Next")
        S.AppendLine("")
        S.AppendLine("REM DOSYA SEÇ")
        S.AppendLine("SaveFileDialog1.Title = VT() & "" adlı veri tabanında "" & TABLO() & "" adlı tablo oluşturulacaktır...""")
        S.AppendLine("SaveFileDialog1.InitialDirectory = Application.StartupPath & ""\""")
        S.AppendLine("SaveFileDialog1.Filter = ""accdb files (*.accdb)|*.accdb|All files (*.*)|*.*""")
        S.AppendLine("SaveFileDialog1.FileName = VT()")
        S.AppendLine("If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub")
        ' An existing file with the chosen name is deleted before creation, so any tables and data
        ' in it are lost.
        S.AppendLine("If IO.File.Exists(SaveFileDialog1.FileName) = True Then IO.File.Delete(SaveFileDialog1.FileName)")
        S.AppendLine("REM Catalog is not defined hatası çözümü!!!")
        S.AppendLine("REM (ADOX TANITMA) PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 For DDL And Security")
        S.AppendLine("Dim MDB As Catalog = New Catalog()")
        S.AppendLine("")
        S.AppendLine("MDB.Create(""Provider=Microsoft.ACE.OLEDB.12.0;"" & _")
        S.AppendLine("""Data Source="" & SaveFileDialog1.FileName & "";"" & _")
        S.AppendLine("""Jet OLEDB:Engine Type=5"")")
        S.AppendLine("MDB = Nothing")
        S.AppendLine("")
        S.AppendLine("REM TABLO EKLE")
        S.AppendLine("Dim CNN As New OleDbConnection(""Provider=Microsoft.ACE.OLEDB.12.0;Data Source='"" & SaveFileDialog1.FileName & ""'"")")
        S.AppendLine("Dim SQL As New System.Text.StringBuilder")
        S.AppendLine("SQL.AppendLine(""CREATE TABLE "" & ""["" & TABLO() & ""]"" & ""("")")

        'HER ALANA UZUNLUK BELİRLE
        For Ç = 0 To ALAN_listesi_PLUS.Count - 1
            ' Every field becomes TEXT(64), and the field whose name equals the key combo's text
            ' also gets PRIMARY KEY, e.g. "[NO] TEXT(64) PRIMARY KEY". This edits
            ' ALAN_listesi_PLUS in place.
            If ALAN_listesi_PLUS(Ç) = "[" & CB2_VBACCDB_PRIMARY.Text & "]" Then
                ALAN_listesi_PLUS(Ç) = ALAN_listesi_PLUS(Ç) & " TEXT(64)" & " PRIMARY KEY"
            Else
                ALAN_listesi_PLUS(Ç) = ALAN_listesi_PLUS(Ç) & " TEXT(64)"
            End If
        Next

        'HER ALAN EKLE
        For Each ALAN As String In ALAN_listesi_PLUS
            ' The first column is emitted alone. Each later one is emitted as "," & "[B]
            ' TEXT(64)", so the generated SQL lists the columns separated by commas inside the
            ' parentheses.
            If ALAN_listesi_PLUS.IndexOf(ALAN) = 0 Then
                S.AppendLine("Sql.AppendLine(""" & ALAN & """)")
            Else
                S.AppendLine("Sql.AppendLine("",""" & " & " & """" & ALAN & """)")
            End If
        Next

        S.AppendLine("SQL.AppendLine("")"")")
        ' The generated program copies the CREATE TABLE text to the clipboard so the user can see
        ' or reuse the exact SQL.
        S.AppendLine("Clipboard.SetText(SQL.ToString)")
        S.AppendLine("MsgBox(TABLO() & "" tablosu oluşturuldu ve SQL hafızaya kopyalandı..."", MsgBoxStyle.Information)")
        S.AppendLine("")
        S.AppendLine("Dim KOMUT As New OleDb.OleDbCommand(SQL.ToString, CNN)")
        S.AppendLine("CNN.Open() : KOMUT.ExecuteNonQuery() : CNN.Close()")
        S.AppendLine("")
        S.AppendLine("Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)")
        S.AppendLine("End Sub")
        S.AppendLine("End Class")

        ' The text is returned as built. Callers decide whether to show it, copy it or colour it.
        Return S.ToString
    End Function

#End Region

#Region " MDB VERİ TABANI İÇİN COLOR IGNIRE YAPILACAKTIR "
    ''' <summary>
    ''' Fills CB1_VBPOST with its single item. The SelectedIndexChanged handler below reacts to that
    ''' selection.
    ''' </summary>
    Sub VT_VBNET()
        CB1_VBPOST.DataSource = New ArrayList(New String() {"VBNET FORM"})
        CB1_VBPOST.SelectedIndex = 0
    End Sub
    Private Sub CB1_VBNET_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_VBPOST.SelectedIndexChanged
        If CB1_VBPOST.Text = "VBNET FORM" Then
            ' VT_VBNET_KAYIT_EKLE is called once for the text box and again for the clipboard, so
            ' its text is built twice per selection.
            RT1_VBNETPOST.Text = VT_VBNET_KAYIT_EKLE()
            Clipboard.SetText(VT_VBNET_KAYIT_EKLE)
        End If

        ' RENKLE runs on RT1_VBNETPOST on every selection change, whichever item is chosen.
        RENKLE(RT1_VBNETPOST)
    End Sub
#End Region

#Region " MYSQL TABLO EKLE "

    ''' <summary>
    ''' Menu items for the MySQL/PHP generator. The handler below maps each item to a generator
    ''' function by its exact text.
    ''' </summary>
    Sub VT_MYSQL()
        CB1_MYSQL.DataSource = New ArrayList(New String() {"TABLO", "CNN.PHP", ".HTACCESS", "TABLOEKLE", "TABLOSİL", "INDEX.HTM", "EKLE.PHP", "OKU.PHP", "UP.PHP", "SQL_EKLE", "TABLO KAYITLAR EKLE", "MYSQL DİZİNİNE GÖZAT", "MYSQL WEB KAYDET"})
        CB1_MYSQL.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each If compares the exact item text. An item that matches no branch leaves RT1_MYSQL
    ''' unchanged. The last two branches run actions rather than producing text.
    ''' </summary>
    Private Sub CB1_MYSQL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_MYSQL.SelectedIndexChanged
        If CB1_MYSQL.Text = "TABLO" Then RT1_MYSQL.Text = VT_MYSQL_TABLE()
        If CB1_MYSQL.Text = "CNN.PHP" Then RT1_MYSQL.Text = VT_MYSQL_CNN_PHP()

        If CB1_MYSQL.Text = ".HTACCESS" Then RT1_MYSQL.Text = VT_MYSQL_HTACCESS()

        If CB1_MYSQL.Text = "TABLOEKLE" Then RT1_MYSQL.Text = VT_MYSQL_TABLE_EKLE()
        If CB1_MYSQL.Text = "TABLOSİL" Then RT1_MYSQL.Text = VT_MYSQL_TABLE_SİL()
        If CB1_MYSQL.Text = "INDEX.HTM" Then RT1_MYSQL.Text = VT_MYSQL_INDEX_HTML()
        If CB1_MYSQL.Text = "EKLE.PHP" Then RT1_MYSQL.Text = VT_MYSQL_EKLEFORM_PHP()

        If CB1_MYSQL.Text = "OKU.PHP" Then RT1_MYSQL.Text = VT_MYSQL_OKU_PHP()
        If CB1_MYSQL.Text = "UP.PHP" Then RT1_MYSQL.Text = VT_MYSQL_UP_PHP()
        If CB1_MYSQL.Text = "SQL_EKLE" Then RT1_MYSQL.Text = VT_MYSQL_SQL_EKLE()
        If CB1_MYSQL.Text = "MYSQL DİZİNİNE GÖZAT" Then VT_MYSQL_DİZİNİNE_GÖZAT()
        If CB1_MYSQL.Text = "MYSQL WEB KAYDET" Then VT_MYSQL_WEB_KAYDET()

    End Sub

    ''' <summary>
    ''' Builds a PHP page that includes cnn.php, which supplies $SERVERNAME, $USERNAME, $USERSIFRE,
    ''' $VERITABANI and $TABLO. The page shows a password form first and drops the table only when
    ''' the posted T1 equals a fixed value.
    ''' </summary>
    Function VT_MYSQL_TABLE_SİL() As String
        Dim S As New System.Text.StringBuilder
        S.AppendLine("<?php include 'cnn.php';?>")
        S.AppendLine("<?php")
        S.AppendLine("")
        ' $T1 falls back to an empty string when nothing was posted, so the first visit shows the
        ' password form.
        S.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1="""";}")
        S.AppendLine("echo ""<meta http-equiv='Content-Language' content='tr'>"";")
        S.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>"";")
        S.AppendLine("// ŞİFRE SORGULAMA")
        S.AppendLine("if ($T1=="""")")
        S.AppendLine("{ ")
        S.AppendLine("echo ""<form method=post>"";")
        S.AppendLine("echo ""<br><br><br><br>"";")
        S.AppendLine("echo ""<p><b><center><font color='RED'> $TABLO Tablosunu silmek için yetkili şifresini giriniz...</CENTER>"";")
        S.AppendLine("echo ""<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        S.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        S.AppendLine("echo ""<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>"";")
        S.AppendLine("echo ""</form>"";")
        S.AppendLine("}// ŞİFRE SORGULAMA")
        S.AppendLine("")
        S.AppendLine("// TABLO SİLME")
        S.AppendLine("if ($T1==""121212"")")
        S.AppendLine("{" & vbTab)
        ' The connection and the drop happen only inside the password branch. A wrong, non-empty
        ' password shows neither the form nor any result.
        S.AppendLine("$conn = new mysqli($SERVERNAME, $USERNAME, $USERSIFRE, $VERITABANI);")
        S.AppendLine("$conn->set_charset(""utf8mb4"");")
        S.AppendLine("")
        S.AppendLine("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        S.AppendLine("")

        Dim ALAN_listesi As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ALAN_listesi.Add(SATIR.Cells(0).Value)
        Next

        ' The table name comes from $TABLO in cnn.php, wrapped in backticks. IF EXISTS makes
        ' dropping a table that is already gone succeed instead of failing.
        S.AppendLine("$sql=""DROP TABLE IF EXISTS "" . ""`"" . $TABLO . ""`""" & ";")
        S.AppendLine("")
        S.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        ' The outcome is judged with === TRUE, the result mysqli::query gives for a statement that
        ' returns no rows. Otherwise the SQL and the connection's error text are echoed.
        S.AppendLine("if ($conn->query($sql) === TRUE) {")
        S.AppendLine("echo ""$TABLO TABLOSU BAŞARI İLE SİLİNDİ..."";")
        S.AppendLine("echo ""<BR><a href='.'> Ana sayfaya Don </a><BR><BR>"";")
        S.AppendLine("} else {")
        S.AppendLine("echo ""Error: $sql <br> $conn->error"";")
        S.AppendLine("}")
        S.AppendLine("$conn->close();")
        S.AppendLine("} // TABLO SİLME")
        S.AppendLine("")
        S.AppendLine("?>")
        S.AppendLine("")
        S.AppendLine("")
        Return S.ToString
    End Function


#End Region

End Class
