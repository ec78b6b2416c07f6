' Gives a form for typing or picking SQL statements to run against a server, and for generating
' seed scripts of random employee rows. Each connection setting is read from a text box and falls
' back to a fixed default when the box is empty. VT and VTDB join those settings into
' semicolon-separated connection strings. On load the form sizes its controls, restores the server
' name from the current user's registry, and fills two combo boxes with sample statements. A menu
' built when the mouse goes down on Button1 offers exports, each writing a CREATE TABLE followed
' by N random INSERT lines to a chosen file.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Partial Public Class SQL_SERVER
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-declared controls; WithEvents is what lets the Handles clauses below bind their
    ''' events.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TB4_USER As System.Windows.Forms.TextBox
    Friend WithEvents TB5_PWD As System.Windows.Forms.TextBox
    Friend WithEvents TB1_SERVER As System.Windows.Forms.TextBox
    Friend WithEvents TB2_DATABASE As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB3_TABLOADI As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button

    ''' <summary>
    ''' Returns the server box text, or this machine's name when the box is empty. VT and VTDB read
    ''' TB1_SERVER directly rather than through this getter.
    ''' </summary>
    Public Function SERVER() As String
        If TB1_SERVER.Text <> "" Then
            Return TB1_SERVER.Text
        Else
            Return My.Computer.Name
        End If
    End Function
    ''' <summary>
    ''' Same empty-means-default pattern as SERVER. A box holding only spaces counts as non-empty
    ''' and is returned as it is.
    ''' </summary>
    Public Function DATABASE() As String
        If TB2_DATABASE.Text <> "" Then
            Return TB2_DATABASE.Text
        Else
            Return "prirevia_db"
        End If
    End Function
    Public Function USER() As String
        If TB4_USER.Text <> "" Then
            Return TB4_USER.Text
        Else
            Return "prirevia_User1"
        End If
    End Function
    Public Function PWD() As String
        If TB5_PWD.Text <> "" Then
            Return TB5_PWD.Text
        Else
            Return "<PASSWORD>"
        End If
    End Function
    Public Function TABLO_ADI() As String
        If TB3_TABLOADI.Text <> "" Then
            Return TB3_TABLOADI.Text
        Else
            Return "ELEMANLAR"
        End If
    End Function
    ''' <summary>
    ''' Always writes this machine's name as the first Server entry, and adds a second one whenever
    ''' the box differs from it. Example: machine "PC1" with box "DBHOST" gives
    ''' "Server=PC1;Server=DBHOST;Database=prirevia_db;User=...;Pwd=...;". An empty box also differs
    ''' from the name, so "Server=;" is appended.
    ''' </summary>
    Public Function VT() As String
        Dim SB_VT As New StringBuilder
        SB_VT.Append("Server=" & My.Computer.Name & ";")
        If TB1_SERVER.Text <> My.Computer.Name Then
            SB_VT.Append("Server=" & TB1_SERVER.Text & ";")
        End If
        SB_VT.Append("Database=" & DATABASE() & ";")
        SB_VT.Append("User=" & USER() & ";")
        SB_VT.Append("Pwd=" & PWD() & ";")
        Return SB_VT.ToString
    End Function
    ''' <summary>
    ''' Same as VT but without a Database entry, so the string is not tied to the database named in
    ''' TB2_DATABASE.
    ''' </summary>
    Public Function VTDB() As String
        Dim SB_VT As New StringBuilder
        SB_VT.Append("Server=" & My.Computer.Name & ";")
        If TB1_SERVER.Text <> My.Computer.Name Then
            SB_VT.Append("Server=" & TB1_SERVER.Text & ";")
        End If
        SB_VT.Append("User=" & USER() & ";")
        SB_VT.Append("Pwd=" & PWD() & ";")
        Return SB_VT.ToString
    End Function
    ''' <summary>
    ''' Widths are taken from the form width with a 50-pixel right margin. Example: form 800 wide,
    ''' control Left 120, giving a width of 630.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Width = Me.Width - ComboBox1.Left - 50
        ComboBox2.Width = Me.Width - ComboBox2.Left - 50
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        ' If the value is missing, the machine name is used as the default. If the key itself is
        ' absent, GetValue returns Nothing, which leaves the box empty and makes the test below
        ' prompt for a reset.
        Dim SERVER_NAME As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "SERVER_NAME", My.Computer.Name)
        TB1_SERVER.Text = SERVER_NAME
        ' Any stored name other than this machine's prompts the user to store the machine name
        ' instead.
        If SERVER_NAME <> My.Computer.Name Then
            SERVER_ADINI_RESETLE()
        End If
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 50
        RichTextBox1.ForeColor = Color.Red
        RichTextBox2.Width = Me.Width - RichTextBox2.Left - 50
        RichTextBox2.ForeColor = Color.Red
        Button1.Text = "KAYDET (SQL)"
        Button2.Text = "SQL (SEÇME)"
        Button3.Text = "SQL (GÜNCELLEME)"
        Button4.Text = "SQL SERVER' A KAYIT EKLE"
        Label6.Text = "SQL SERVER ADI"
        Label2.Text = "KAYIT SAYISI"
        ' The lists are filled last. Assigning DataSource can raise SelectedIndexChanged, and for
        ' ComboBox1 that sends its first query during load.
        ComboBox1_ADD()
        ComboBox2_ADD()
        Me.Text = "SQL SERVER SORGULAMA VE GÜNCELEME"
    End Sub
    ''' <summary>
    ''' Clears the menu first because ContextMenuStrip1 is shared with Button1's export items, then
    ''' shows the single reset entry at the cursor.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ContextMenuStrip1.Items.Clear()
        ContextMenuStrip1.Items.Add("SERVER ADINI RESETLE")
        ' Items.Count - 1 addresses the item just added, so the handler attaches to that item
        ' only.
        AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_ADINI_RESETLE
        ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub
    ''' <summary>
    ''' Rebuilds the menu on every mouse down, so each showing holds exactly the four export
    ''' entries, each with one freshly attached handler.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        ContextMenuStrip1.Items.Clear()
        ContextMenuStrip1.Items.Add("KAYDET_fabrika_sql (yyyyMMdd)")
        AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_fabrika_sql_yyyyMMdd
        ContextMenuStrip1.Items.Add("KAYDET_fabrika_sql (yyyy-MM-dd)")
        AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_fabrika_sql_yyyy_MM_dd
        ContextMenuStrip1.Items.Add("KAYDET_fabrika_sql (dd-MM-yyyy)")
        AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_fabrika_sql_dd_MM_yyyy
        ContextMenuStrip1.Items.Add("KAYDET_fabrika_mdb (dd-MM-yyyy)")
        AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_DB2003
        ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
    End Sub
    ''' <summary>
    ''' Answering Yes writes the machine name to both the registry and the box. Answering No leaves
    ''' both unchanged.
    ''' </summary>
    Sub SERVER_ADINI_RESETLE()
        Dim choice As MsgBoxResult = MsgBox(My.Computer.Name & vbCrLf & "OLAN BİLGİSAYAR ADI" & vbCrLf & "SERVER ADI OLARAK TANIMLANMALIDIR!!!", MsgBoxStyle.YesNo, "UYARI")
        If choice = MsgBoxResult.Yes Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "SERVER_NAME", My.Computer.Name)
            TB1_SERVER.Text = My.Computer.Name
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call CNN_KAYIT_SEÇİMİ(RichTextBox1.Text)
    End Sub
    ''' <summary>
    ''' The update runs first and the query box runs second, so the grid shows the rows as they are
    ''' after the change.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call CNN_KAYIT_GÜNCELLE(RichTextBox2.Text)
        Call CNN_KAYIT_SEÇİMİ(RichTextBox1.Text)
    End Sub
    ''' <summary>
    ''' Sample queries are fixed strings that always name the ELEMANLAR table, whatever TABLO_ADI
    ''' returns.
    ''' </summary>
    Sub ComboBox1_ADD()
        Dim AL1 As New ArrayList
        AL1.Add("SELECT * FROM [ELEMANLAR]")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [AD SOYAD]='KEMAL ARSLAN'")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [AD SOYAD] LIKE 'KEMAL%'")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [AD SOYAD] LIKE 'B%'")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [ŞEHİR] LIKE 'Z%'")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [ŞEHİR]='BİLECİK'")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [ŞEHİR]='BİLECİK'AND [YAŞ]>25 ORDER BY [YAŞ]")
        AL1.Add("SELECT TOP 5 * FROM [ELEMANLAR] ORDER BY [MAAŞ]")
        AL1.Add("SELECT TOP 5 * FROM [ELEMANLAR] ORDER BY [MAAŞ] DESC")
        AL1.Add("SELECT DISTINCT [YAŞ] FROM [ELEMANLAR]")
        AL1.Add("SELECT DISTINCT [ŞEHİR] FROM [ELEMANLAR]")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [ŞEHİR]='BİLECİK'OR [ŞEHİR]='ZONGULDAK'")
        AL1.Add("SELECT * FROM [ELEMANLAR] ORDER BY [GİRİŞ]")
        AL1.Add("SELECT * FROM [ELEMANLAR] ORDER BY [GİRİŞ] ASC")
        AL1.Add("SELECT * FROM [ELEMANLAR] ORDER BY [GİRİŞ] DESC")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [GİRİŞ] BETWEEN '2005-01-01' AND '2010-12-31' ORDER BY [GİRİŞ]")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [GİRİŞ] BETWEEN '2005-01-01' AND '2010-12-31' ORDER BY [GİRİŞ] DESC")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [GİRİŞ]>= '2000-01-01' AND [GİRİŞ]<= '2004-31-12' ORDER BY [GİRİŞ]")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [GİRİŞ]>= '2000-01-01' AND [GİRİŞ]<= '2004-31-12' ORDER BY [GİRİŞ] DESC")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [YAŞ] BETWEEN 18 AND 22 ORDER BY [YAŞ]")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [YAŞ] BETWEEN 24 AND 30 ORDER BY [YAŞ] DESC")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [YAŞ]>= 32 AND [YAŞ]<= 34 ORDER BY [YAŞ]")
        AL1.Add("SELECT * FROM [ELEMANLAR] WHERE [YAŞ]>= 25 AND [YAŞ]<=29 ORDER BY [YAŞ] DESC")
        AL1.Add("SELECT SUM ([MAAŞ])FROM [ELEMANLAR]")
        AL1.Add("SELECT COUNT([MAAŞ])FROM [ELEMANLAR]")
        AL1.Add("SELECT COUNT([MAAŞ])FROM [ELEMANLAR] WHERE [ŞEHİR]='BİLECİK'")
        AL1.Add("SELECT [ŞEHİR],COUNT([MAAŞ]),SUM([MAAŞ]),AVG([YAŞ]) FROM [ELEMANLAR] GROUP BY [ŞEHİR]")
        AL1.Add("SELECT [ŞEHİR],'SAYI'=COUNT([MAAŞ]),'TOP'=SUM([MAAŞ]), 'ORT' = AVG([YAŞ]) FROM [ELEMANLAR] GROUP BY [ŞEHİR]")
        AL1.Add("SELECT [ŞEHİR],COUNT([MAAŞ]),SUM([MAAŞ]),AVG([YAŞ]) FROM [ELEMANLAR] GROUP BY [ŞEHİR] HAVING AVG([YAŞ])>20")
        AL1.Add("SELECT [ŞEHİR],'SAYI'=COUNT([MAAŞ]),'TOPLAM'=SUM([MAAŞ]),'ORTALAMA'=AVG([YAŞ]) FROM [ELEMANLAR] GROUP BY [ŞEHİR] HAVING AVG([YAŞ])>20")
        AL1.Add("SELECT MIN([MAAŞ])FROM [ELEMANLAR]")
        AL1.Add("SELECT MAX([MAAŞ])FROM [ELEMANLAR]")
        AL1.Add("SELECT AVG([YAŞ])FROM [ELEMANLAR]")
        AL1.Add("SELECT AVG([YAŞ])FROM [ELEMANLAR] WHERE [ŞEHİR]='BİLECİK'")
        ' ToArray gives an Object array, which the combo box binds to and shows through each
        ' item's string text.
        ComboBox1.DataSource = AL1.ToArray
    End Sub
    ''' <summary>
    ''' Statements in this list change data or schema. Picking one never runs it; only Button3 does.
    ''' </summary>
    Sub ComboBox2_ADD()
        Dim AL2 As New ArrayList
        AL2.Add("SELECT * INTO [ELEMANLAR1] FROM [ELEMANLAR]")
        AL2.Add("SELECT * INTO [ELEMANLAR2] FROM [ELEMANLAR] WHERE [AD SOYAD] LIKE 'KEMAL%'")
        AL2.Add("SELECT [AD SOYAD],[ŞEHİR] INTO [ELEMANLAR3] FROM [ELEMANLAR] WHERE [AD SOYAD] LIKE 'KEMAL%'")
        AL2.Add("INSERT INTO [ELEMANLAR] ([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ]) VALUES('KEMAL ARSLAN', 'KARAMAN', '212 53 26', '16', '8207', '20081223')")
        AL2.Add("UPDATE [ELEMANLAR] SET [YAŞ]=[YAŞ]+1")
        AL2.Add("UPDATE [ELEMANLAR] SET [YAŞ]=[YAŞ]-1")
        AL2.Add("UPDATE [ELEMANLAR] SET [MAAŞ]=[MAAŞ]*120/100")
        AL2.Add("UPDATE [ELEMANLAR] SET [MAAŞ]=[MAAŞ]*100/120")
        AL2.Add("UPDATE [ELEMANLAR] SET [MAAŞ]=[MAAŞ]*0.8")
        AL2.Add("UPDATE [ELEMANLAR] SET [YAŞ]=[YAŞ]+1 WHERE [AD SOYAD] LIKE 'KEMAL%'")
        AL2.Add("UPDATE [ELEMANLAR] SET [YAŞ]=[YAŞ]-1 WHERE [AD SOYAD] LIKE 'KEMAL%'")
        AL2.Add("UPDATE [ELEMANLAR] SET [YAŞ]=30 WHERE [AD SOYAD]='KEMAL ARSLAN'")
        AL2.Add("UPDATE [ELEMANLAR] SET [YAŞ]=0")
        AL2.Add("DROP TABLE [ELEMANLAR1]")
        AL2.Add("DROP TABLE [ELEMANLAR2]")
        AL2.Add("DROP TABLE [ELEMANLAR3]")
        AL2.Add("DROP INDEX NewIndex ON [ELEMANLAR]")
        AL2.Add("CREATE TABLE [ELEMANLAR]([AD SOYAD] [varchar](50) NOT NULL,[ŞEHİR] [varchar](50) NULL,[TELEFON] [varchar](50) NULL,[YAŞ] [int] NULL,[MAAŞ] [real] NULL,[GİRİŞ] [varchar](8) NULL)")
        AL2.Add("DELETE FROM [ELEMANLAR] WHERE [AD SOYAD] LIKE 'KEMAL%'")
        AL2.Add("DELETE FROM [ELEMANLAR] WHERE [AD SOYAD]='KEMAL ARSLAN'")
        AL2.Add("DELETE FROM [ELEMANLAR]")
        ComboBox2.DataSource = AL2.ToArray
    End Sub
    ''' <summary>
    ''' Picking a query copies it to the editor, runs it at once, and also puts it on the clipboard.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        RichTextBox1.Text = ComboBox1.Text
        Call CNN_KAYIT_SEÇİMİ(RichTextBox1.Text)
        Windows.Forms.Clipboard.SetText(ComboBox1.Text)
    End Sub
    ''' <summary>
    ''' Only stages the statement and copies it to the clipboard; execution waits for Button3.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        RichTextBox2.Text = ComboBox2.Text
        Windows.Forms.Clipboard.SetText(ComboBox2.Text)
    End Sub
    ''' <summary>
    ''' Builds a CREATE TABLE script plus random INSERT rows and saves it as UTF-8. On Error Resume
    ''' Next makes any failing statement be skipped. Example: a non-numeric answer in the InputBox
    ''' makes the CInt assignment fail, KAYIT_SAYISI stays 0, and only the CREATE TABLE part is
    ''' written.
    ''' </summary>
    Sub KAYDET_fabrika_sql_dd_MM_yyyy()
        On Error Resume Next
        SaveFileDialog1.FileName = "fabrika_dd_MM_yyyy"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "sql files (*.sql)|*.sql|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim YAZILACAK_TEXT As String = SaveFileDialog1.FileName
        ' Deletes any existing file at the chosen path before the writer creates it again.
        If Dir(YAZILACAK_TEXT) <> "" Then Kill(YAZILACAK_TEXT)

        Dim SB_TABLO As New StringBuilder
        SB_TABLO.AppendLine("CREATE TABLE [ELEMANLAR](")
        SB_TABLO.AppendLine("[AD SOYAD] [varchar](50) NOT NULL,")
        SB_TABLO.AppendLine("[ŞEHİR] [varchar](50) NULL,")
        SB_TABLO.AppendLine("[TELEFON] [varchar](50) NULL,")
        SB_TABLO.AppendLine("[YAŞ] [int] NULL,")
        SB_TABLO.AppendLine("[MAAŞ] [real] NULL,")
        ' GİRİŞ is varchar(10) here, which fits the ten characters of "dd-MM-yyyy". The ComboBox2
        ' CREATE statement uses varchar(8) instead.
        SB_TABLO.AppendLine("[GİRİŞ] [varchar](10) NULL)")

        Dim ADLAR As Collection = C1_ADLAR()
        Dim SOYADLAR As Collection = C1_SOYAD()
        Dim ILLER As Collection = C1_İLLER()
        ' Holds every first-name by surname pairing. Example: 40 names and 50 surnames give 2000
        ' pairs. Each pair is removed once it is drawn, so no name repeats within one script.
        Dim USTTE_BIR_DAHA As New Collection
        For i As Integer = 1 To ADLAR.Count
            For j As Integer = 1 To SOYADLAR.Count
                USTTE_BIR_DAHA.Add(ADLAR(i) & " " & SOYADLAR(j))
            Next
        Next
        Dim KAYIT_SAYISI As Integer = CInt(InputBox("KAYIT SAYISI", "UYARI", "2000"))
        For i As Integer = 1 To KAYIT_SAYISI
            ' Rnd is in [0,1), so this yields 1..Count, matching the 1-based Collection. Example:
            ' Count 2000 and Rnd 0.9996 give Int(1999.2)+1 = 2000.
            Dim IDX As Integer = CInt(Int(Rnd() * USTTE_BIR_DAHA.Count) + 1)
            Dim AD_SOYAD As String = USTTE_BIR_DAHA(IDX)
            USTTE_BIR_DAHA.Remove(IDX)
            Dim ILL As String = ILLER(Int(Rnd() * ILLER.Count) + 1)
            ' + binds tighter than &, so only the second digit gets +1. The result is "212 ", a
            ' digit 0–8, a digit 1–9, a space, then two digits 0–8. Example: Rnd values 0.5, 0.3,
            ' 0.4, 0.0 give "212 43 30".
            Dim TELEFON As String = "212 " & Int(Rnd() * 9) & Int(Rnd() * 9) + 1 & " " & Int(Rnd() * 9) & Int(Rnd() * 9)
            ' YAS ranges over 16..35 and MAAS over 600..10599. Both are kept as strings for
            ' concatenation into the INSERT.
            Dim YAS As String = Int(Rnd() * 20) + 16
            Dim MAAS As String = Int(Rnd() * 10000) + 600
            ' The days subtracted are the product of two random factors, 0..364 times 0..19, so
            ' 0..6916. Example: 100 × 7 gives a date 700 days before today. Any zero factor gives
            ' today.
            Dim GIRIS As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)
            ' Every value, including the numeric columns, is written as a quoted literal, and the
            ' date follows the dd-MM-yyyy pattern.
            SB_TABLO.AppendLine("INSERT INTO ELEMANLAR([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ]) VALUES('" & AD_SOYAD & "', '" & ILL & "', '" & TELEFON & "', '" & YAS & "', '" & MAAS & "', '" & Format(GIRIS, "dd-MM-yyyy") & "')")
        Next
        ' UTF-8 keeps the Turkish column names such as ŞEHİR intact in the file.
        Dim SW As New StreamWriter(YAZILACAK_TEXT, False, System.Text.Encoding.UTF8)
        SW.WriteLine(SB_TABLO.ToString)
        SW.Close()
        ' The same script is copied to the clipboard, and explorer is then started with the saved
        ' path.
        Windows.Forms.Clipboard.SetText(SB_TABLO.ToString)
        Call Shell("explorer " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Same flow as KAYDET_fabrika_sql_dd_MM_yyyy. Only the default file name and the GİRİŞ date
    ''' pattern differ.
    ''' </summary>
    Sub KAYDET_fabrika_sql_yyyy_MM_dd()
        On Error Resume Next
        SaveFileDialog1.FileName = "fabrika_yyyy_MM_dd"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "sql files (*.sql)|*.sql|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim YAZILACAK_TEXT As String = SaveFileDialog1.FileName
        If Dir(YAZILACAK_TEXT) <> "" Then Kill(YAZILACAK_TEXT)

        Dim SB_TABLO As New StringBuilder
        SB_TABLO.AppendLine("CREATE TABLE [ELEMANLAR](")
        SB_TABLO.AppendLine("[AD SOYAD] [varchar](50) NOT NULL,")
        SB_TABLO.AppendLine("[ŞEHİR] [varchar](50) NULL,")
        SB_TABLO.AppendLine("[TELEFON] [varchar](50) NULL,")
        SB_TABLO.AppendLine("[YAŞ] [int] NULL,")
        SB_TABLO.AppendLine("[MAAŞ] [real] NULL,")
        SB_TABLO.AppendLine("[GİRİŞ] [varchar](10) NULL)")

        Dim ADLAR As Collection = C1_ADLAR()
        Dim SOYADLAR As Collection = C1_SOYAD()
        Dim ILLER As Collection = C1_İLLER()
        Dim USTTE_BIR_DAHA As New Collection
        For i As Integer = 1 To ADLAR.Count
            For j As Integer = 1 To SOYADLAR.Count
                USTTE_BIR_DAHA.Add(ADLAR(i) & " " & SOYADLAR(j))
            Next
        Next
        ' A non-numeric answer leaves KAYIT_SAYISI at 0 under On Error Resume Next, so no INSERT
        ' rows are generated.
        Dim KAYIT_SAYISI As Integer = CInt(InputBox("KAYIT SAYISI", "UYARI", "2000"))
        For i As Integer = 1 To KAYIT_SAYISI
            ' Picks 1..Count of the remaining pairs, and the Remove below shrinks Count by one per
            ' row.
            Dim IDX As Integer = CInt(Int(Rnd() * USTTE_BIR_DAHA.Count) + 1)
            Dim AD_SOYAD As String = USTTE_BIR_DAHA(IDX)
            USTTE_BIR_DAHA.Remove(IDX)
            Dim ILL As String = ILLER(Int(Rnd() * ILLER.Count) + 1)
            Dim TELEFON As String = "212 " & Int(Rnd() * 9) & Int(Rnd() * 9) + 1 & " " & Int(Rnd() * 9) & Int(Rnd() * 9)
            Dim YAS As String = Int(Rnd() * 20) + 16
            Dim MAAS As String = Int(Rnd() * 10000) + 600
            Dim GIRIS As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)
            ' Dates are written as yyyy-MM-dd. Example: a date of 5 March 2010 gives '2010-03-05'.
            SB_TABLO.AppendLine("INSERT INTO ELEMANLAR([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ]) VALUES('" & AD_SOYAD & "', '" & ILL & "', '" & TELEFON & "', '" & YAS & "', '" & MAAS & "', '" & Format(GIRIS, "yyyy-MM-dd") & "')")
        Next
        Dim SW As New StreamWriter(YAZILACAK_TEXT, False, System.Text.Encoding.UTF8)
        SW.WriteLine(SB_TABLO.ToString)
        SW.Close()
        Windows.Forms.Clipboard.SetText(SB_TABLO.ToString)
        Call Shell("explorer " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub
End Class
