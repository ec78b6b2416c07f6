Imports System.Data.Common
Imports MySql.Data.MySqlClient
Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Database, table and column names in MYSQL_VERİTABANI_TABLO_EKLE all pass through here. The
    ''' parameter is Object because column names come straight from grid cell values.
    ''' </summary>
    Private Function QUOTE_ID(AD As Object) As String
        ' Wraps the name in backticks and doubles any backtick inside it, so a`b becomes `a``b`
        ' and stays one MySQL identifier.
        Return "`" & Convert.ToString(AD).Replace("`", "``") & "`"
    End Function

    ''' <summary>
    ''' Runs two separate steps, each with its own Yes/No prompt: first it creates the database over
    ''' a connection that names no database, then it drops and recreates the table over a second
    ''' connection. Errors in either step are shown in a message box instead of being thrown, so the
    ''' method always reaches its end.
    ''' </summary>
    Private Sub MYSQL_VERİTABANI_TABLO_EKLE()
        ' Grid values are gathered before any confirmation. Each non-empty value becomes one column
        ' name, in row order.
        Dim CBX_NOT_TABLES As New ArrayList()
        For Each row As DataGridViewRow In DG1_ALANLAR.Rows
            ' Empty, Nothing and whitespace-only cells are skipped. Blank rows left by
            ' SATIR_EKLE_ÖNCE or SATIR_EKLE_SONRA therefore add no column.
            If String.IsNullOrWhiteSpace(Convert.ToString(row.Cells(0).Value)) Then Continue For
            ' The raw cell value is stored, not a trimmed copy, so surrounding spaces stay part of
            ' the name. For example, " ad " becomes the column ` ad `.
            CBX_NOT_TABLES.Add(row.Cells(0).Value)
        Next
        Dim my_MYSQL_BAGLANTI As New MySqlConnection()
        Dim my_MYSQL_KOMUT As New MySqlCommand()
        ' The prompt shows the login from the boxes and the database name, so the values can be
        ' checked before anything is sent to the server.
        Dim msg As New Text.StringBuilder
        msg.AppendLine("user=" & TB4_USER.Text & ";")
        msg.AppendLine("password=" & TB5_PWD.Text & ";")
        msg.AppendLine("          tarafından")
        msg.AppendLine()
        msg.AppendLine(TB2_DATABASE.Text)
        msg.AppendLine("          ADLI VERİTABANI OLUŞTURULACAKTIR..")
        ' 4 + 16 gives Yes/No buttons with a critical icon. Only Yes continues to creating the
        ' database.
        If MsgBox(msg.ToString, 4 + 16, "UYARI") = MsgBoxResult.Yes Then
            Dim DB_CONSTR As New Text.StringBuilder
            ' No database is named here, because the database does not exist until the command
            ' below runs.
            DB_CONSTR.Append("host=" & TB1_SERVER.Text & ";")
            ' AppendKeyValuePair quotes the value when it contains characters such as ; or =. A
            ' password like a;b therefore stays one value and does not end the pair early.
            DbConnectionStringBuilder.AppendKeyValuePair(DB_CONSTR, "user", TB4_USER.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(DB_CONSTR, "password", TB5_PWD.Text)
            my_MYSQL_BAGLANTI = New MySqlConnection(DB_CONSTR.ToString())
            Try
                ' Open is inside the Try, so an unreachable host or a rejected login ends at the
                ' message box below. The table step still follows.
                my_MYSQL_BAGLANTI.Open()
                ' The name is quoted through QUOTE_ID. For example, my`db is sent as CREATE
                ' DATABASE `my``db`.
                my_MYSQL_KOMUT = New MySqlCommand("CREATE DATABASE " & QUOTE_ID(TB2_DATABASE.Text))
                my_MYSQL_KOMUT.Connection = my_MYSQL_BAGLANTI
                my_MYSQL_KOMUT.ExecuteNonQuery()
                ' Style 64 shows the information icon.
                MsgBox(TB2_DATABASE.Text & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", 64)
            Catch ex As Exception
                ' The database name is added after the server's error text. When the database
                ' already exists, the message shows MySQL's error followed by the name in
                ' parentheses.
                MsgBox(ex.Message & "(" & TB2_DATABASE.Text & ")")
            End Try
            ' Close runs after the Try block whether Open or the command succeeded or failed.
            my_MYSQL_BAGLANTI.Close()
        End If
        ' A fresh builder is used so the second prompt does not carry the first prompt's lines.
        msg = New Text.StringBuilder
        msg.AppendLine("user=" & TB4_USER.Text & ";")
        msg.AppendLine("password=" & TB5_PWD.Text & ";")
        msg.AppendLine("          tarafından")
        msg.AppendLine()
        msg.AppendLine(TB2_DATABASE.Text)
        msg.AppendLine("          ADLI VERİTABANINDA")
        msg.AppendLine(TB3_TABLOADI.Text)
        msg.AppendLine("          TABLOSU VARSA")
        msg.AppendLine()
        msg.AppendLine("          SİLİNECEK VE YENİDEN OLUŞTURULACAKTIR..")
        ' This confirmation is separate, so the table step still runs when the database step was
        ' declined or failed. That lets it target an existing database.
        If MsgBox(msg.ToString, 4 + 16, "UYARI") = MsgBoxResult.Yes Then
            Dim DB_CONNCT_STR As New Text.StringBuilder
            DB_CONNCT_STR.Append("host=" & TB1_SERVER.Text & ";")
            DbConnectionStringBuilder.AppendKeyValuePair(DB_CONNCT_STR, "user", TB4_USER.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(DB_CONNCT_STR, "password", TB5_PWD.Text)
            ' Unlike the first connection, this one names the database, so the unqualified table
            ' names below resolve inside it.
            DbConnectionStringBuilder.AppendKeyValuePair(DB_CONNCT_STR, "database", TB2_DATABASE.Text)
            ' This replaces the first connection object, which was already closed above.
            my_MYSQL_BAGLANTI = New MySqlConnection(DB_CONNCT_STR.ToString)
            Try
                Dim table_drop As New Text.StringBuilder
                ' DROP and CREATE share one command text and run as a single batch in one
                ' ExecuteNonQuery.
                table_drop.AppendLine("DROP TABLE IF EXISTS " & QUOTE_ID(TB3_TABLOADI.Text) & ";")

                ' The column list is built from CBX_NOT_TABLES, gathered before either prompt, so
                ' edits made to the grid while a prompt is open are not used.
                table_drop.AppendLine("CREATE TABLE " & QUOTE_ID(TB3_TABLOADI.Text) & "(")
                For Each col In CBX_NOT_TABLES
                    ' Every grid value becomes a VARCHAR(100) column. The trailing comma is
                    ' required because more definitions always follow.
                    table_drop.AppendLine(QUOTE_ID(col) & " VARCHAR(100) ,")
                Next
                ' ZAMAN is always added after the grid columns. For example, grid rows ad and
                ' soyad give `ad`, `soyad`, `ZAMAN`. If the grid already holds a ZAMAN row, the
                ' duplicate column makes CREATE fail, and its error is shown below.
                table_drop.AppendLine("`ZAMAN` VARCHAR(255),")
                ' The first grid row's value becomes the primary key, so the row order in the grid
                ' decides the key column.
                table_drop.AppendLine("PRIMARY KEY (" & QUOTE_ID(CBX_NOT_TABLES(0)) & ")")
                ' This is the last statement of the batch, so it needs no closing semicolon.
                table_drop.AppendLine(") ENGINE= myisam Default CHARSET=utf8")
                ' Open comes after the text is built. With no usable grid names, the
                ' CBX_NOT_TABLES(0) read above throws first, and the Catch shows that message
                ' before the server is contacted.
                my_MYSQL_BAGLANTI.Open()
                my_MYSQL_KOMUT = New MySqlCommand(table_drop.ToString, my_MYSQL_BAGLANTI)
                my_MYSQL_KOMUT.ExecuteNonQuery()
                MsgBox(TB3_TABLOADI.Text & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", 64)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' This is also reached when the exception came before Open. Closing a connection that
            ' was never opened does nothing.
            my_MYSQL_BAGLANTI.Close()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Builds a fixed RTF help document and shows it in the shared KODGÖSTER_KOPYALANIR form.
    ''' Unlike FORM1_RTB and ASPX_VISUAL_STUDIO_YARDIM, this text uses no box values.
    ''' </summary>
    Private Sub XAMP_YARDIM()
        Dim msgstring As New System.Text.StringBuilder
        ' Later \fN codes pick fonts by their number in this font table, so a font removed here
        ' breaks every line that refers to it.
        msgstring.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset0 Cascadia Mono;}{\f4\fnil\fcharset162 Arial;}}")
        ' Color 0 is the default color, so \cf1 in later lines is the first color listed here and
        ' \cf4 the fourth.
        msgstring.AppendLine("{\colortbl ;\red0\green128\blue0;\red255\green0\blue0;\red0\green128\blue64;\red0\green0\blue255;\red0\green0\blue0;}")
        msgstring.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' The RTF reader ignores the line breaks that AppendLine adds, so only \par starts a new
        ' paragraph.
        msgstring.AppendLine("\pard\cf1\f0\fs19 REM \cf2\f1\fs36 XAMP PHP ve MYSQL SERVER S\f2\u304?\f1 STEM\f2\u304?\f1 N\f2\u304?\f1 N KURULMASI\par")
        msgstring.AppendLine("\cf1\f0\fs19 REM \cf2 XAMP\f1  \cf1 (PHP ve \f0 MYSQL\f1  SERVER sunucusudur) \cf2 Haz\f2\u305?\f1 rlayan: Mehmet DEMIR \cf3 (22/09/2024)\cf1\par")
        msgstring.AppendLine("\f0\par")

        msgstring.AppendLine("\f1 REM XAMP \f2\u304?\f1 ND\f2\u304?\f1 RME: {\cf0{\field{\*\fldinst{HYPERLINK https://www.apachefriends.org/tr/index.html }}{\fldrslt{https://www.apachefriends.org/tr/index.html\ul0\cf0}}}}\f0\fs19\par")
        ' VB string literals do not escape backslashes, so each \\ here reaches the RTF reader as
        ' its escape for one literal backslash. The field instruction doubles it once more.
        msgstring.AppendLine("\f1 REM {\cf0{\field{\*\fldinst{HYPERLINK file:C:\\\\xampp\\\\xampp-control.exe }}{\fldrslt{file:C:\\xampp\\xampp-control.exe\ul0\cf0}}}}\f1\fs19  PROGRAMINI \f3\lang1033\'c7\f1\lang1055 ALI\f2\'aa\f1 TIRINIZ\cf5\f2\par")

        msgstring.AppendLine("\cf1 REM XAMP CONTROL PROGRAMINDA APACHE VE MYSQL \u304? \f3\'c7ALI\f2\'aaTIRINIZ...\cf5\par")

        msgstring.AppendLine("\cf1 REM MYSQLDE KULLANICI: \cf2 ornek_User1  \cf1\par")
        msgstring.AppendLine("REM MYSQLDE \'aa\u304?FRE: \cf2 YOUR_PASSWORD \cf1 OLU\'aaTURUNUZ\cf5\par")
        msgstring.AppendLine("\cf1\f1\par")

        msgstring.AppendLine("REM VBNET DE \cf4\f2 Imports\cf5  MySql.Data.MySqlClient\cf1\f1  TANITILMASI\cf5\f2\par")
        msgstring.AppendLine("\cf1\f1 REM Windows (x86, 32-bit), MSI Installer \f2\u304?\f1 ND\f2\u304?\f1 RME\par")
        msgstring.AppendLine("   \f2 REM {\cf0{\field{\*\fldinst{HYPERLINK https://dev.mysql.com/downloads/connector/net/ }}{\fldrslt{https://dev.mysql.com/downloads/connector/net/\ul0\cf0}}}}\cf0\f2\fs19\par")
        msgstring.AppendLine("\cf1\f1        REM \f2\u304?\f1 ND\f2\u304?\f1 R\f2\u304?\f1 LEN mysql-connector-net-9.0.0.msi program\f2\u305?\f1  kurunuz...\cf0\f2\par")
        msgstring.AppendLine("\cf1\f1    \f2 REM \f1 Y\f3\lang1033\'dc\f1\lang1055 KLENEN \f2 MySql.Data.dll DOSYASINI TANIT\f1 IMI\par")
        msgstring.AppendLine("       \f2 REM PROJECT>>>ADD REFERENCE>>>C:\\Program Files (x86)\\MySQL\\\cf2 MySQL Connector NET 9.0\cf1\\MySql.Data.dll\cf0\f4\fs29\par")
        msgstring.AppendLine("")
        msgstring.AppendLine("\pard\fs29\par")
        ' This brace closes the group opened by {\rtf1 in the header, so every line must be
        ' appended before it.
        msgstring.AppendLine("}")
        msgstring.AppendLine("")
        ' Setting Rtf replaces whatever the shared form's box held, so each help method overwrites
        ' the text of the one shown before it.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = msgstring.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' The default save name follows this form's name, for example VT_OTOMASYON.DOC.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show is modeless, so this method returns at once and the help form stays open beside
        ' this one.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
    ''' <summary>
    ''' Help for reaching this MySQL server from other computers, with the server, database, user and
    ''' password of the boxes.
    ''' </summary>
    Private Sub FORM1_RTB()
        Dim msgstring As New System.Text.StringBuilder
        ' This font table holds only \f0 and \f1, so lines copied from XAMP_YARDIM that use \f2 or
        ' higher must be changed.
        msgstring.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Cascadia Mono;}}")
        msgstring.AppendLine("{\colortbl ;\red0\green128\blue0;\red255\green0\blue0;\red0\green128\blue64;\red0\green0\blue255;\red0\green0\blue0;}")
        msgstring.AppendLine("\viewkind4\uc1 ")
        msgstring.AppendLine("\pard\cf1\f0\fs19 REM \cf2\fs36 D\u304?\u286?ER B\u304?LG\u304?SAYARLARDAN MYSQL SERVERA ER\u304?\u350?\u304?M\par")
        msgstring.AppendLine("\par")
        ' The current server box value is written into the text when the help is built. Changing
        ' the box afterwards does not update an open help window.
        msgstring.AppendLine("\cf1\fs19 REM 1. SERVER KUTUSUNA MYSQL SERVERIN \u199?ALI\u350?TI\u286?I B\u304?LG\u304?SAYARIN IP ADRES\u304?N\u304? YAZINIZ (\u350?\u304?MD\u304?: " & TB1_SERVER.Text & ")\par")
        msgstring.AppendLine("\cf1\fs19 REM 2. C:\\xampp\\mysql\\bin\\my.ini DOSYASINDA [mysqld] B\u214?L\u220?M\u220?NE YAZINIZ:\par")
        msgstring.AppendLine("\cf4\fs19     bind-address=0.0.0.0\par")
        msgstring.AppendLine("\cf1\fs19 REM    XAMP CONTROL PROGRAMINDA MYSQL SERVERI DURDURUP YEN\u304?DEN BA\u350?LATINIZ\par")
        msgstring.AppendLine("\cf1\fs19 REM 3. KULLANICIYI HER B\u304?LG\u304?SAYARDAN ('%') ER\u304?\u350?EB\u304?LECEK \u350?EK\u304?LDE TANIMLAYINIZ (phpMyAdmin>>>SQL):\par")
        ' For example, user u1 with password p shows CREATE USER 'u1'@'%' IDENTIFIED BY 'p'; for
        ' the reader to copy into phpMyAdmin.
        msgstring.AppendLine("\cf4\fs19     CREATE USER '" & TB4_USER.Text & "'@'%' IDENTIFIED BY '" & TB5_PWD.Text & "';\par")
        ' The database box value is written unquoted before .*, so db1 gives GRANT ALL ON db1.*
        ' for every table in db1.
        msgstring.AppendLine("\cf4\fs19     GRANT ALL ON " & TB2_DATABASE.Text & ".* TO '" & TB4_USER.Text & "'@'%';\par")
        msgstring.AppendLine("\cf4\fs19     FLUSH PRIVILEGES;\par")
        msgstring.AppendLine("\cf1\fs19 REM 4. G\u220?VENL\u304?K DUVARINDA (FIREWALL) TCP 3306 BA\u286?LANTI NOKTASINI GELEN BA\u286?LANTILARA A\u199?INIZ\par")
        msgstring.AppendLine("\pard\fs29\par")
        msgstring.AppendLine("}")
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = msgstring.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ASPX_VISUAL_STUDIO_YARDIM()
    End Sub

    ''' <summary>
    ''' Help for building the pages of ASPX WEB KAYDET as a Visual Studio project named after the table. The name
    ''' goes to the clipboard.
    ''' </summary>
    Private Sub ASPX_VISUAL_STUDIO_YARDIM()
        ' Clipboard.SetText throws on an empty string, so the name is copied only when the box has
        ' text.
        If TB3_TABLOADI.Text <> "" Then Clipboard.SetText(TB3_TABLOADI.Text)
        Dim msgstring As New System.Text.StringBuilder
        msgstring.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Cascadia Mono;}}")
        msgstring.AppendLine("{\colortbl ;\red0\green128\blue0;\red255\green0\blue0;\red0\green128\blue64;\red0\green0\blue255;\red0\green0\blue0;}")
        msgstring.AppendLine("\viewkind4\uc1 ")
        msgstring.AppendLine("\pard\cf1\f0\fs19 REM \cf2\fs36 KODLARIN VISUAL STUDIODA HAZIRLANMASI\par")
        msgstring.AppendLine("\par")
        msgstring.AppendLine("\cf1\fs19 REM 1. ASPX WEB KAYDET SE\u199?\u304?LEN D\u304?Z\u304?NDE " & TB3_TABLOADI.Text & " KLAS\u214?R\u220?NE 5 DOSYA KAYDEDER:\par")
        msgstring.AppendLine("\cf4\fs19     Default.aspx, Default.aspx.vb, Default.aspx.designer.vb, Web.config, SQLTABLO.TXT\par")
        msgstring.AppendLine("\cf1\fs19 REM 2. VISUAL STUDIODA FILE>>>NEW>>>PROJECT>>>VISUAL BASIC ASP.NET Web Application (.NET Framework) (Empty) PROJES\u304? A\u199?INIZ\par")
        ' "" inside a VB literal gives one double quote. For table tablo, the text reads
        ' Inherits="tablo._Default".
        msgstring.AppendLine("\cf1\fs19 REM    PROJE ADI " & TB3_TABLOADI.Text & " OLMALIDIR (Inherits=""" & TB3_TABLOADI.Text & "._Default""), AD HAFIZAYA KOPYALANDI\par")
        msgstring.AppendLine("\cf1\fs19 REM 3. PROJE>>>ADD>>>EXISTING ITEM \u304?LE Default.aspx, Default.aspx.vb, Default.aspx.designer.vb DOSYALARINI EKLEY\u304?N\u304?Z\par")
        msgstring.AppendLine("\cf1\fs19 REM 4. PROJEDEK\u304? Web.config DOSYASINI KAYDED\u304?LEN Web.config \u304?LE DE\u286?\u304?\u350?T\u304?R\u304?N\u304?Z\par")
        msgstring.AppendLine("\cf1\fs19 REM 5. VER\u304? TABANI VE TABLOYU MSSQL SERVER'A VER\u304?TABANI VE TABLO KAYDET D\u220?\u286?MES\u304? \u304?LE YA DA SQLTABLO.TXT SSMS DE \u199?ALI\u350?TIRILARAK OLU\u350?TURUNUZ\par")
        msgstring.AppendLine("\cf1\fs19 REM 6. Default.aspx.vb \u304?\u199?\u304?NDEK\u304? VT() BA\u286?LANTI B\u304?LG\u304?LER\u304?N\u304? (SERVER, DATABASE, USER, PWD) KONTROL ED\u304?N\u304?Z\par")
        msgstring.AppendLine("\cf1\fs19 REM 7. F5 \u304?LE \u199?ALI\u350?TIRINIZ\par")
        msgstring.AppendLine("\pard\fs29\par")
        msgstring.AppendLine("}")
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = msgstring.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
    ''' <summary>
    ''' Shell starts explorer and returns without waiting for it.
    ''' </summary>
    Private Sub RTB_LinkClicked(sender As Object, e As LinkClickedEventArgs)
        ' The clicked link text is passed to explorer, which opens web links in the browser and
        ' file: links locally.
        Shell("explorer " & e.LinkText, AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' The menu font is copied from the form on every mouse-down, so the menu follows later font
    ''' changes.
    ''' </summary>
    Private Sub RTB_MouseDown(sender As Object, e As MouseEventArgs)
        ContextMenuStrip1.Font = Me.Font
        If e.Button = MouseButtons.Right Then
            ' Items are cleared first so repeated right-clicks do not stack extra copies of the
            ' item and its Click handler.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("KOPYALA")
            ' The item just added is the last in the collection. KOPYALA takes no parameters, and
            ' VB's relaxed delegate conversion lets it handle Click.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ' MousePosition is in screen coordinates, which is what this Show overload expects.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Runs when the KOPYALA item built in RTB_MouseDown is clicked.
    ''' </summary>
    Sub KOPYALA()
        MsgBox("KOD KOPYALANDI")
    End Sub
    ''' <summary>
    ''' Shows the XAMP setup help.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        XAMP_YARDIM()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        KAYDET_SQL_SERVER_TABLE()
    End Sub
    ''' <summary>
    ''' Shows the help for reaching the server from other computers, filled from the current boxes.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        FORM1_RTB()
    End Sub

End Class
