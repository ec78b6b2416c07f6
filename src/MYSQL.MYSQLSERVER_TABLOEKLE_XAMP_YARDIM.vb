' Builds the MySQL side of a table-design form. Picking a preset in the combo box fills the field
' grid and the name boxes. The create button then turns the grid rows into a CREATE DATABASE and a
' DROP/CREATE TABLE, run against a MySQL server on localhost. The grid's first column supplies the
' column names and its first row becomes the primary key, so the grid must be filled before the
' button is pressed. Right-click menus on the SQL and VB.NET boxes copy text to the clipboard, and
' each failure caught in the button handler opens XAMP_YARDIM's setup instructions.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.IO
Imports System.Management
Imports System.Text

Imports MySql.Data.MySqlClient


Partial Public Class MYSQL
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The compared texts are all distinct, so at most one preset routine runs per selection; any
    ''' other text runs none and still reaches the steps below.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "LOGIN" Then TABLO00_LOGIN()
        If ComboBox1.Text = "PERSONEL" Then TABLO00_PERSONEL()
        If ComboBox1.Text = "MESAJ" Then TABLO00_MESAJ()
        If ComboBox1.Text = "MESAJLAR" Then TABLO00_MESAJLAR()

        If ComboBox1.Text = "STAJ" Then TABLO00_STAJ()
        If ComboBox1.Text = "ÖĞRENCİ" Then TABLO00_ÖĞRENCİ()
        If ComboBox1.Text = "ELEMANLAR" Then TABLO03_ELEMANLAR()
        If ComboBox1.Text = "SİPARİŞLER" Then TABLO03_SİPARİŞLER()

        If ComboBox1.Text = "BAŞVURU" Then TABLO00_BAŞVURU()
        If ComboBox1.Text = "SBEBASVURU" Then TABLO00_SBE_BASVURU()

        If ComboBox1.Text = "EKLE_PROJE" Then TABLO00_EKLE_PROJE()
        If ComboBox1.Text = "EKLE_GÖREV" Then TABLO00_EKLE_GÖREV()

        ' These steps run after the chosen routine, so they read whatever grid and table name it
        ' left; Item(0, 0) needs at least one row in DG1_ALANLAR. For example, a first cell "AD
        ' SOYAD" gives primary key text "AD_SOYAD".
        DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()
        TB4_PRIMARY_KEY.Text = Replace(DG1_ALANLAR.Item(0, 0).Value, " ", "_")
        TB2_TABLO_ADI.Text = DOSYA_ADI_DUZELT_TÜRKÇE(TB2_TABLO_ADI.Text)
    End Sub

    Private Sub RT1_SQL_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_SQL.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Clearing first rebuilds the shared ContextMenuStrip1 on every right-click, so items
            ' left by earlier clicks, including those added by the other boxes' handlers, don't
            ' pile up.
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("SQL KOPYALA")
            ' Count - 1 addresses the item just added, so each handler attaches to its own entry.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RT1_SQL_TEXT_SQL_KOPYALA

            ContextMenuStrip1.Items.Add("CPANEL_phpMyadmin")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CPANEL_phpMyadmin

            ContextMenuStrip1.Items.Add("CPANEL_PLESK")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CPANEL_PLESK

            ContextMenuStrip1.Items.Add("MS_SQL_BAĞLANTI_BİLGİLERİ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf MS_SQL_BAĞLANTI_BİLGİLERİ

            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)

        End If

    End Sub

    Private Sub RT1_SQL_TEXT_TextChanged(sender As Object, e As EventArgs) Handles RT1_SQL.TextChanged

    End Sub

    Sub RT1_SQL_TEXT_SQL_KOPYALA()
        Clipboard.Clear()
        Clipboard.SetText(RT1_SQL.Text)
    End Sub

    Sub CPANEL_PLESK()
        Clipboard.Clear()
        Clipboard.SetText(RT1_SQL.Text)
        ' The SQL is copied first so it can be pasted into the web panel that Explorer opens.
        Shell("EXPLORER ""http://www.plesk-panel.example:8881""", AppWinStyle.MaximizedFocus)
    End Sub

    Sub CPANEL_phpMyadmin()
        Clipboard.Clear()
        Clipboard.SetText(RT1_SQL.Text)
        Shell("EXPLORER ""http://www.cpanel-host.example:2084/""", AppWinStyle.MaximizedFocus)
    End Sub

    Sub MS_SQL_BAĞLANTI_BİLGİLERİ()

        Dim SB1 As New Text.StringBuilder

        'MY SQL SERVERIN IP ADRESI
        SB1.AppendLine("203.0.113.19\MSSQLSERVER2014")
        ' The clipboard gets only this first builder's text; SB1 is then replaced, and the second
        ' block is shown in a message box without being copied.
        Clipboard.SetText(SB1.ToString)

        'My SQL Serverin Ayrıntı BİLGİLERİ
        SB1 = New Text.StringBuilder
        SB1.AppendLine("Server: .\MSSQLSERVER2014")
        SB1.AppendLine("Veritabanı adı: demo_db")
        SB1.AppendLine("Kullanıcı Adı: demo_user1")
        SB1.AppendLine("Şifre: ******")
        MsgBox(SB1.ToString)
    End Sub
    Private Sub RT5_VBNET_MouseDown(sender As Object, e As MouseEventArgs) Handles RT9_VBNET.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("SQL KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RT5_SQL_KOPYALA

            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

    End Sub

    Private Sub RT5_VBNET_TextChanged(sender As Object, e As EventArgs) Handles RT9_VBNET.TextChanged

    End Sub

    Sub RT5_SQL_KOPYALA()
        Clipboard.Clear()
        Clipboard.SetText(RT9_VBNET.Text)
    End Sub

    Private Sub BT1_MYSQLSERVER_TABLOEKLE_Click(sender As Object, e As EventArgs) Handles BT1_MYSQLSERVER_TABLOEKLE.Click
        Dim ALANLAR As New ArrayList

        ' Only the first cell of each grid row is read, as the column name; the grid's other
        ' columns play no part in the SQL.
        For SY = 0 To DG1_ALANLAR.Rows.Count - 1
            ALANLAR.Add(DG1_ALANLAR.Rows(SY).Cells(0).Value)
        Next

        '//////////////////////////////////////////////////////////////////////////////////
        'BU DÜGMEDE KULLANDIĞIM DEĞERLER:
        Dim conn As New MySqlConnection
        Dim cmd As New MySqlCommand
        '//////////////////////////////////////////////////////////////////////////////////

        Dim SB1 As New StringBuilder
        SB1.AppendLine("user=" & TB3_KULLANICI_ADI.Text & ";")
        SB1.AppendLine("password=" & TB4_SIFRE.Text & ";")
        SB1.AppendLine("   tarafından")
        SB1.AppendLine()
        SB1.AppendLine(TB1_VERI_TABANI_ADI.Text)
        SB1.AppendLine("    ADLI VERİTABANI OLUŞTURULACAKTIR..")
        'bir seçenek kısmında yes derseniz bir şeyler olacak
        If MsgBox(SB1.ToString, vbCritical + vbYesNo, "UYARI") = vbYes Then
            Dim S3 As New StringBuilder
            S3.Append("host=localhost;")
            ' AppendKeyValuePair quotes a value containing separators such as ';' or '=', so such
            ' a user name or password can't split the connection string.
            DbConnectionStringBuilder.AppendKeyValuePair(S3, "user", TB3_KULLANICI_ADI.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(S3, "password", TB4_SIFRE.Text)
            ' This connection names no database, because the database it is about to create may
            ' not exist yet.
            conn = New MySqlConnection(S3.ToString)


            Try
                conn.Open()
                ' Doubling a backtick escapes it inside a backtick-quoted MySQL identifier, so the
                ' whole box text stays one name.
                cmd = New MySqlCommand("CREATE DATABASE `" & Replace(TB1_VERI_TABANI_ADI.Text, "`", "``") & "`")
                cmd.Connection = conn
                cmd.ExecuteNonQuery()
                MsgBox(TB1_VERI_TABANI_ADI.Text + " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", vbInformation)
            Catch ex As Exception
                MsgBox(ex.Message + "(" & TB1_VERI_TABANI_ADI.Text & ")")
                XAMP_YARDIM()
            End Try

            ' Close runs after both success and a caught exception, since the Catch doesn't
            ' rethrow.
            conn.Close()
        End If
        '//////////////////////////////////////////////////////////////////////////////////////////


        'bir seçenek mesaj kutusu ile tablonun silinip yeniden oluşturulmak istenilip istenilmediği sorulacak...

        If MsgBox(TB2_TABLO_ADI.Text & " TABLOSU VARSA SİLİNECEK VE YENİDEN OLUŞTURULACAKTIR..", vbYesNo + vbCritical, "UYARI") = vbYes Then


            Dim s1 As New System.Text.StringBuilder
            s1.Append("host=localhost;")
            DbConnectionStringBuilder.AppendKeyValuePair(s1, "user", TB3_KULLANICI_ADI.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(s1, "password", TB4_SIFRE.Text)
            ' This connection names the database, so the unqualified table name in the SQL below
            ' refers to a table inside it.
            DbConnectionStringBuilder.AppendKeyValuePair(s1, "database", TB1_VERI_TABANI_ADI.Text)
            conn = New MySqlConnection(s1.ToString)

            Try


                Dim SQL1 As New System.Text.StringBuilder
                ' Worked example: grid rows "AD SOYAD" and "TC" with table "KISI" give DROP TABLE
                ' IF EXISTS `KISI`; then CREATE TABLE `KISI`( with `AD_SOYAD` VARCHAR(100) , `TC`
                ' VARCHAR(100) , `ZAMAN` VARCHAR(255), PRIMARY KEY (`AD_SOYAD`) and the engine
                ' line, and both statements go in one command text.
                SQL1.AppendLine("DROP TABLE IF EXISTS `" & Replace(TB2_TABLO_ADI.Text, "`", "``") & "`;")
                SQL1.AppendLine("CREATE TABLE `" & Replace(TB2_TABLO_ADI.Text, "`", "``") & "`(")
                For Each Sw In ALANLAR
                    ' Spaces become underscores before escaping, the same conversion used for the
                    ' primary key, so the key name matches its column.
                    SQL1.AppendLine("`" & Replace(Replace(Sw, " ", "_"), "`", "``") & "` VARCHAR(100) ,")
                Next
                ' ZAMAN is always appended after the grid's columns; a grid row also named ZAMAN
                ' would give a duplicate column, and the CREATE would then fail into the Catch.
                SQL1.AppendLine("`ZAMAN` VARCHAR(255),")
                ' With an empty grid, ALANLAR(0) throws, which lands in the Catch below before any
                ' SQL is sent.
                SQL1.AppendLine("PRIMARY KEY (`" & Replace(Replace(ALANLAR(0), " ", "_"), "`", "``") & "`)")
                SQL1.AppendLine(") ENGINE= myisam Default CHARSET=utf8")

                ' The connection opens inside the Try, so a refused connection is reported and
                ' followed by the setup help.
                conn.Open()


                cmd = New MySqlCommand(SQL1.ToString, conn)

                cmd.ExecuteNonQuery()
                MsgBox(TB2_TABLO_ADI.Text & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", vbInformation)


            Catch ex As Exception
                MsgBox(ex.Message)
                XAMP_YARDIM()
            End Try

            conn.Close()

        Else

        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        XAMP_YARDIM()
    End Sub

    ''' <summary>
    ''' Builds an RTF page of XAMPP and Connector/NET setup steps and shows it in the
    ''' KODGÖSTER_KOPYALANIR form. The current database, user, password and table boxes are filled
    ''' in, so the steps match what the button tried to use.
    ''' </summary>
    Sub XAMP_YARDIM()
        Dim S1 As New Text.StringBuilder
        S1.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset0 Cascadia Mono;}{\f4\fnil\fcharset162 Arial;}}")
        S1.AppendLine("{\colortbl ;\red0\green128\blue0;\red255\green0\blue0;\red0\green128\blue64;\red0\green0\blue255;\red0\green0\blue0;}")
        S1.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        S1.AppendLine("\pard\cf1\f0\fs19 REM \cf2\f1\fs36 XAMP PHP ve MYSQL SERVER S\f2\u304?\f1 STEM\f2\u304?\f1 N\f2\u304?\f1 N KURULMASI\par")
        S1.AppendLine("\cf1\f0\fs19 REM \f1                 \f0 XAMP\f1  (PHP ve \f0 MYSQL\f1  SERVER sunucusudur) \cf2 Haz\f2\u305?\f1 rlayan: Valritia T\f3\lang1033\'dc\f1\lang1055 PRIVALIN \cf3 (17/02/2024)\cf1\par")
        S1.AppendLine("\f0\par")
        S1.AppendLine("\f1 REM XAMP \f2\u304?\f1 ND\f2\u304?\f1 RME: {\cf0{\field{\*\fldinst{HYPERLINK https://www.apachefriends.org/tr/index.html }}{\fldrslt{https://www.apachefriends.org/tr/index.html\ul0\cf0}}}}\f0\fs19\par")
        S1.AppendLine("\f1 REM {\cf0{\field{\*\fldinst{HYPERLINK file:C:\\\\xampp\\\\xampp-control.exe }}{\fldrslt{file:C:\\xampp\\xampp-control.exe\ul0\cf0}}}}\f1\fs19  PROGRAMINI \f3\lang1033\'c7\f1\lang1055 ALI\f2\'aa\f1 TIRINIZ\cf5\f2\par")
        S1.AppendLine("\cf1 REM XAMP CONTROL PROGRAMINDA APACHE VE MYSQL \u304? \f3\'c7ALI\f2\'aaTIRINIZ...\cf5\par")
        ' Box values go into the RTF as they are, between colour switches that highlight them.
        S1.AppendLine("\cf1 REM MYSQLDE VER\u304?TABANI\f1 : \cf2\f2 " & TB1_VERI_TABANI_ADI.Text & " \cf1 OLU\'aaTURUNUZ\cf5\par")
        S1.AppendLine("\cf1 REM MYSQLDE KULLANICI: \cf2 " & TB3_KULLANICI_ADI.Text & "  \cf1\par")
        S1.AppendLine("REM MYSQLDE \'aa\u304?FRE: \cf2 " & TB4_SIFRE.Text & " \cf1 OLU\'aaTURUNUZ\cf5\par")
        S1.AppendLine("\cf1 REM MYSQLDE \cf2 " & TB2_TABLO_ADI.Text & "\cf1  TABLOSUNU OLU\'aaTURUNUZ...\par")
        S1.AppendLine("\f1\par")
        S1.AppendLine("\pard\cf1\f0\fs19 REM VBNET DE \cf2\f1 Imports\cf3  MySql.Data.MySqlClient\cf1\f0  TANITILMASI\cf3\f1\par")
        S1.AppendLine("\cf1\f0 REM Windows (x86, 32-bit), MSI Installer \f1\u304?\f0 ND\f1\u304?\f0 RME\par")
        S1.AppendLine("   \f1 REM {\cf0{\field{\*\fldinst{HYPERLINK https://dev.mysql.com/downloads/connector/net/ }}{\fldrslt{https://dev.mysql.com/downloads/connector/net/\ul0\cf0}}}}\cf0\f1\fs19\par")
        S1.AppendLine("\cf1\f0     REM \f1\u304?\f0 ND\f1\u304?\f0 R\f1\u304?\f0 LEN mysql-connector-net-9.0.0.msi program\f1\u305?\f0  kurunuz...\cf0\f1\par")
        S1.AppendLine("\cf1\f0     \f1 REM \f0 Y\f2\lang1033\'dc\f0\lang1055 KLENEN \f1 MySql.Data.dll DOSYASINI TANIT\f0 IMI\par")
        S1.AppendLine("   \f1 REM PROJECT>>>ADD REFERENCE>>>C:\\Program Files (x86)\\MySQL\\MySQL Connector NET 9.0\\MySql.Data.dll\cf0\f3\fs29\par")
        S1.AppendLine("")
        S1.AppendLine("\pard\fs29\par")
        S1.AppendLine("}")
        S1.AppendLine("")


        ' The Rtf property parses the whole string at once, so the builder must hold a complete
        ' document, closed by the final brace, before this assignment.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = S1.ToString()
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' The save dialog's default file name is this form's Name plus ".DOC", and FORM_CALL
        ' records the same name on the viewer.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Name


        KODGÖSTER_KOPYALANIR.Show()
    End Sub


    Private Sub RTB_LinkClicked(sender As Object, e As LinkClickedEventArgs)
        ' The clicked link text is handed to Explorer, which opens it with the shell's default
        ' handler.
        Shell("explorer " & e.LinkText, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub RTB_MouseDown(sender As Object, e As MouseEventArgs)
        ' The menu takes this form's font before it is rebuilt and shown.
        ContextMenuStrip1.Font = Font
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA

            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If


    End Sub

    Sub KOPYALA()
        MsgBox("KOD KOPYALANDI")
    End Sub

End Class
