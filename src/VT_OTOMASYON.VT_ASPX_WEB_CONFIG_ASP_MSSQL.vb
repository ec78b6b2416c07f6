' Generates the text of SQL Server table scripts, an ASP.NET web.config and classic ASP pages from
' two form inputs: the table name in TB3_TABLOADI and the field names in the first column of
' DG1_ALANLAR. The generators keep no state of their own and read those controls each time they
' are called, so both must be filled before any output is built. CB1_ASPMSSQL is the entry point:
' the chosen item either puts one generated page into RT1_ASPMSSQL or runs an action. The save
' action calls the page generators again and writes each result to a folder named after the table.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileSystem
Imports MySql.Data.MySqlClient
Imports System.Xml
Imports System.Management
Imports System.Runtime.InteropServices
Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the script from the grid's first column, turning spaces into underscores, so a field
    ''' "Ad Soyad" becomes the column [Ad_Soyad]. Every column is varchar(50).
    ''' </summary>
    Public Function VT_ASPX_SQLSERVER_TABLO()
        ' Any failing step, such as a busy clipboard, is skipped, and the text built so far is
        ' still returned.
        On Error Resume Next
        Dim SS As StringBuilder
        Dim ALANLAR As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(Replace(SATIR.Cells(0).Value, " ", "_"))
        Next

        SS = New StringBuilder
        ' The existing table is dropped first, so running the script again recreates the table
        ' empty instead of failing.
        SS.AppendLine("IF OBJECT_ID('[" & TB3_TABLOADI.Text & "]') IS NOT NULL DROP TABLE [" & TB3_TABLOADI.Text & "]")
        SS.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        For Each TEK In ALANLAR
            ' Columns are matched by value against the first field. For fields "Ad", "Tel" the
            ' output is "[Ad] ... NOT NULL PRIMARY KEY" and then ",[Tel] ... NULL". The leading
            ' comma separates each later column from the one before. With an empty grid the loop
            ' does not run, and the statement has no columns.
            If TEK = ALANLAR(0) Then
                SS.AppendLine("[" & ALANLAR(0) & "] [varchar](50) NOT NULL PRIMARY KEY")
            End If
            If TEK <> ALANLAR(0) Then
                SS.AppendLine(",[" & TEK & "] [varchar](50) NULL")
            End If
        Next
        SS.AppendLine(")")
        ' Copying to the clipboard is a side effect of every call, including calls made while
        ' saving.
        Clipboard.SetText(SS.ToString)
        Return SS.ToString
    End Function

    ''' <summary>
    ''' Returns a fixed document that does not depend on any form input.
    ''' </summary>
    Public Function VT_ASPX_Web_config() As String

        Dim SS As StringBuilder
        SS = New StringBuilder

        SS.AppendLine("<?xml version=""1.0""?>")
        SS.AppendLine("<configuration>")
        SS.AppendLine("<appSettings/>")
        SS.AppendLine("<connectionStrings/>")
        SS.AppendLine("<system.web>")
        SS.AppendLine("<!-- ")
        SS.AppendLine("Visual Basic options:")
        SS.AppendLine("Set strict=""true"" to disallow all data type conversions ")
        SS.AppendLine("where data loss can occur. ")
        SS.AppendLine("Set explicit=""true"" to force declaration of all variables.")
        SS.AppendLine("-->")
        SS.AppendLine("<compilation debug=""true"" strict=""false"" explicit=""true""/>")
        SS.AppendLine("<!--")
        SS.AppendLine("The <authentication> section enables configuration ")
        SS.AppendLine("of the security authentication mode used by ")
        SS.AppendLine("ASP.NET to identify an incoming user. ")
        SS.AppendLine("-->")
        ' This comment is not closed until the "-->" after the customErrors explanation, so the
        ' authentication element and that text form one XML comment.
        SS.AppendLine("<!--<authentication mode=""Windows"" />")
        SS.AppendLine("")
        SS.AppendLine("The <customErrors> section enables configuration ")
        SS.AppendLine("of what to do if/when an unhandled error occurs ")
        SS.AppendLine("during the execution of a request. Specifically, ")
        SS.AppendLine("it enables developers to configure html error pages ")
        SS.AppendLine("to be displayed in place of a error stack trace.")
        SS.AppendLine("-->")
        SS.AppendLine("<!--<customErrors mode=""RemoteOnly"" defaultRedirect=""GenericErrorPage.htm"">")
        SS.AppendLine("<error statusCode=""403"" redirect=""NoAccess.htm"" />")
        SS.AppendLine("<error statusCode=""404"" redirect=""FileNotFound.htm"" />")
        SS.AppendLine("</customErrors>-->")
        SS.AppendLine("<pages>")
        SS.AppendLine("<namespaces>")
        ' clear drops inherited namespace imports, so pages get only the namespaces listed below.
        SS.AppendLine("<clear/>")
        SS.AppendLine("<add namespace=""System""/>")
        SS.AppendLine("<add namespace=""System.Collections""/>")
        SS.AppendLine("<add namespace=""System.Collections.Generic""/>")
        SS.AppendLine("<add namespace=""System.Collections.Specialized""/>")
        SS.AppendLine("<add namespace=""System.Configuration""/>")
        SS.AppendLine("<add namespace=""System.Text""/>")
        SS.AppendLine("<add namespace=""System.Text.RegularExpressions""/>")
        SS.AppendLine("<add namespace=""System.Web""/>")
        SS.AppendLine("<add namespace=""System.Web.Caching""/>")
        SS.AppendLine("<add namespace=""System.Web.SessionState""/>")
        SS.AppendLine("<add namespace=""System.Web.Security""/>")
        SS.AppendLine("<add namespace=""System.Web.Profile""/>")
        SS.AppendLine("<add namespace=""System.Web.UI""/>")
        SS.AppendLine("<add namespace=""System.Web.UI.WebControls""/>")
        SS.AppendLine("<add namespace=""System.Web.UI.WebControls.WebParts""/>")
        SS.AppendLine("<add namespace=""System.Web.UI.HtmlControls""/>")
        SS.AppendLine("</namespaces>")
        SS.AppendLine("</pages>")
        ' This is the only customErrors element the document leaves active.
        SS.AppendLine("<customErrors mode=""RemoteOnly""/>")
        SS.AppendLine("</system.web>")
        SS.AppendLine("<system.webServer>")
        SS.AppendLine("<directoryBrowse enabled=""false""/>")
        SS.AppendLine("</system.webServer>")
        SS.AppendLine("</configuration>")

        Return SS.ToString
    End Function

    ''' <summary>
    ''' The selected item's text must equal one of these strings exactly. Page items replace the
    ''' editor text, while "SAVE MDB", "ASP DİZİNİNE GÖZAT" and "ASP WEB KAYDET" run an action and
    ''' leave the text unchanged.
    ''' </summary>
    Private Sub CB1_ASP_MSSQL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_ASPMSSQL.SelectedIndexChanged
        If CB1_ASPMSSQL.Text = "SQLTABLO.TXT" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_TABLO()
        End If
        If CB1_ASPMSSQL.Text = "CNNDB.ASP" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_CNNDB_ASP()
        End If
        If CB1_ASPMSSQL.Text = "ekleform.asp" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_ekleform_asp()
        End If
        If CB1_ASPMSSQL.Text = "oku.asp" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_oku_asp()
        End If
        If CB1_ASPMSSQL.Text = "up.asp" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_up_asp()
        End If
        If CB1_ASPMSSQL.Text = "index.html" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_index_html()
        End If
        If CB1_ASPMSSQL.Text = "index.html" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_index_html()
        End If


        If CB1_ASPMSSQL.Text = "tabloekle.asp" Then
            RT1_ASPMSSQL.Text = VT_ASP_MSSQL_TABLOEKLE_ASP()
        End If

        If CB1_ASPMSSQL.Text = "SAVE MDB" Then
            VT_ASP_SAVE_MDB()
        End If

        If CB1_ASPMSSQL.Text = "ASP DİZİNİNE GÖZAT" Then
            ASP_DİZİNİNE_GÖZAT()
        End If

        If CB1_ASPMSSQL.Text = "ASP WEB KAYDET" Then
            VT_ASP_MSSQL_WEB_KAYDET()
        End If
        ' Runs after every selection, including action items and unmatched text.
        RENKLE(RT1_ASPMSSQL)
    End Sub

    ''' <summary>
    ''' Builds a classic ASP page that creates the table when requested. Unlike the script
    ''' generators, it keeps spaces in field names and emits no DROP.
    ''' </summary>
    Function VT_ASP_MSSQL_TABLOEKLE_ASP() As String
        Dim ALANLAR As New ArrayList

        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(SATIR.Cells(0).Value)
        Next
        Dim SS As StringBuilder
        SS = New StringBuilder

        SS.AppendLine("<!--#include file=""CNNDB.ASP""-->")
        SS.AppendLine("<%")
        ' Quotes are doubled twice, so the page receives VBScript strings whose own doubled quotes
        ' print as single quotes in the HTML.
        SS.AppendLine("Response.Write(""<meta http-equiv=""""Content-Language"""" content=""""tr"""">"")")
        SS.AppendLine("Response.Write(""<meta http-equiv=""""Content-Type"""" content=""""text/html; charset=windows-1254"""">"")")
        SS.AppendLine("")

        SS.AppendLine("SQL=""""")
        ' The table name is not fixed here. TABLO and CNNDB are read by the generated page at run
        ' time but are not assigned in it.
        SS.AppendLine("SQL=SQL &""CREATE TABLE "" & TABLO & ""(""")
        For Each TEK In ALANLAR
            If TEK = ALANLAR(0) Then
                ' For a first field "Ad" the emitted VBScript line is SQL=SQL &"[Ad] [varchar](50)
                ' NOT NULL PRIMARY KEY".
                SS.AppendLine("SQL=SQL &""[" & ALANLAR(0) & "] [varchar](50) NOT NULL PRIMARY KEY" & """")
            End If
            If TEK <> ALANLAR(0) Then
                SS.AppendLine("SQL=SQL &"",[" & TEK & "] [varchar](50) NULL" & """")
            End If
        Next
        SS.AppendLine("SQL=SQL &"")""")
        SS.AppendLine("")

        ' With errors resumed, ERR stays set after the connection calls, and the IF below reports
        ' either success or the error number.
        SS.AppendLine("ON ERROR RESUME NEXT")

        SS.AppendLine("Set CNN= Server.CreateObject(""ADODB.Connection"")")
        SS.AppendLine("CNN.open(CNNDB)")
        SS.AppendLine("CNN.Execute(SQL)")
        SS.AppendLine("CNN.Close")
        SS.AppendLine("Set CNN = Nothing")
        SS.AppendLine("IF ERR=0 THEN")
        SS.AppendLine("RESPONSE.WRITE(""<BR>"" & TABLO & "" BAŞARI İLE KAYDEDİLDİ"")")
        SS.AppendLine("Response.Write( ""<BR><a href="" & ""."" & "">"" & ""Ana sayfaya Dön"" & ""</a><BR>"" & ""<BR>"")")

        SS.AppendLine("ELSE")
        SS.AppendLine("RESPONSE.WRITE(""<BR>TABLO OLUŞTURULAMADI!!! ERROR: ""& ERR)")
        SS.AppendLine("END IF")
        SS.AppendLine("%>")
        SS.AppendLine("</body>")
        SS.AppendLine("</html>")
        Clipboard.SetText(SS.ToString)
        Return SS.ToString
    End Function

    Public Sub VT_ASP_MSSQL_WEB_KAYDET()
        ' If the folder or a file cannot be created or written, saving stops and the error is
        ' shown instead of opening the folder.
        On Error GoTo KAYDET_HATA
        Dim OKU As StreamWriter = Nothing
        ' The dialog opens in the folder saved last time, or in the application's startup folder
        ' when no value is stored.
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", (Application.StartupPath & "\"))
        ' With name and existence checks off, the dialog serves as a folder picker: only the
        ' directory of the chosen name is used, and the placeholder file name is never created.
        SaveFileDialog1.ValidateNames = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        SaveFileDialog1.Title = "VERİ TABANI:   " & TB2_DATABASE.Text & ".mdb TABLO:   " & TB3_TABLOADI.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", Path.GetDirectoryName(SaveFileDialog1.FileName))


            ' Pages go into a subfolder named after the table, so saving another table does not
            ' mix files.
            Dim DIZIN As String = (Path.GetDirectoryName(SaveFileDialog1.FileName)) & "\" & TB3_TABLOADI.Text & "\"
            If Not My.Computer.FileSystem.DirectoryExists(DIZIN) Then
                MkDir(DIZIN)
            End If

            ' Each page is rebuilt from the current grid and written with Encoding.Default.
            ' Passing False overwrites any existing file of the same name.
            OKU = New StreamWriter(DIZIN & "SQLTABLO.TXT", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_MSSQL_TABLO())
            OKU.Close()

            OKU = New StreamWriter(DIZIN & "CNNDB.ASP", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_MSSQL_CNNDB_ASP())
            OKU.Close()

            OKU = New StreamWriter(DIZIN & "ekleform.asp", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_MSSQL_ekleform_asp())
            OKU.Close()

            OKU = New StreamWriter(DIZIN & "tabloekle.asp", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_MSSQL_TABLOEKLE_ASP())
            OKU.Close()

            OKU = New StreamWriter(DIZIN & "oku.asp", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_MSSQL_oku_asp())
            OKU.Close()

            OKU = New StreamWriter(DIZIN & "up.asp", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_MSSQL_up_asp())
            OKU.Close()

            OKU = New StreamWriter(DIZIN & "index.html", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_MSSQL_index_html())
            OKU.Close()

            ' The folder opens only after all seven files are written, because an error jumps past
            ' this line to the handler.
            Process.Start(DIZIN)


        End If
        Exit Sub
KAYDET_HATA:
        ' A page whose text fails to build leaves no file open.
        If OKU IsNot Nothing Then OKU.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Produces the same script as VT_ASPX_SQLSERVER_TABLO, except that spaces in field names are
    ''' kept inside the brackets. This is the version saved as SQLTABLO.TXT.
    ''' </summary>
    Function VT_ASP_MSSQL_TABLO()
        On Error Resume Next
        Dim SS As StringBuilder
        Dim ALANLAR As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(SATIR.Cells(0).Value)
        Next

        SS = New StringBuilder
        SS.AppendLine("IF OBJECT_ID('[" & TB3_TABLOADI.Text & "]') IS NOT NULL DROP TABLE [" & TB3_TABLOADI.Text & "]")
        SS.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        For Each TEK In ALANLAR
            If TEK = ALANLAR(0) Then
                SS.AppendLine("[" & ALANLAR(0) & "] [varchar](50) NOT NULL PRIMARY KEY")
            End If
            If TEK <> ALANLAR(0) Then
                SS.AppendLine(",[" & TEK & "] [varchar](50) NULL")
            End If
        Next
        SS.AppendLine(")")
        Clipboard.SetText(SS.ToString)
        Return SS.ToString
    End Function
End Class
