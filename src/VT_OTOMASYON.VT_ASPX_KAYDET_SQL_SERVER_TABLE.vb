' Generates the text of a small ASP.NET project for one SQL Server table and can create that
' database and table from the form's inputs. The server, database, table, user and password come
' from TB1 through TB5, and the table's field names come from the first column of DG1_ALANLAR.
' VT_ASPX fills CB1_ASPX, and the CB1_ASPX selection handler either shows one generated file in
' RT1_ASPX or runs an action: creating the database and table, or writing every generated file to
' a folder. VT1_SQL_EKLE rebuilds DG2_SQL_EKLE so its columns match the field list.
Imports System.Data.Common
Imports System.Data.SqlClient
Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Collects the field names from DG1_ALANLAR and compares them in order with DG2_SQL_EKLE's
    ''' header texts. If the count and every name match, the grid and its rows stay as they are.
    ''' Otherwise the grid is rebound to an empty all-string table built from those names. Example:
    ''' fields {ID, AD} with headers {ID, AD} exits early, while headers {ID} gives a count mismatch
    ''' and a rebuild.
    ''' </summary>
    Sub VT1_SQL_EKLE()
        Dim CLMN As New ArrayList() : For Each S2 As DataGridViewRow In DG1_ALANLAR.Rows : CLMN.Add(S2.Cells(0).Value) : Next
        Dim CLMNx As Boolean = True
        ' Math.Min stops the loop at the shorter list so no index goes out of range. When either
        ' list is empty, the loop runs 0 To -1 and checks nothing.
        For RST As Integer = 0 To Math.Min(CLMN.Count - 1, DG2_SQL_EKLE.Columns.Count - 1)
            If CLMN(RST) <> DG2_SQL_EKLE.Columns(RST).HeaderText Then CLMNx = False
        Next

        ' The loop above compares only the shared prefix, so a different column count, or a grid
        ' with no columns, still counts as a mismatch here.
        If DG2_SQL_EKLE.Columns.Count = 0 OrElse CLMN.Count <> DG2_SQL_EKLE.Columns.Count Then CLMNx = False
        If CLMNx = True Then Exit Sub
        Dim DT As New DataTable()
        For Each s As String In CLMN
            ' Each column is typed String, and a field name that appears twice makes Columns.Add
            ' throw a DuplicateNameException.
            DT.Columns.Add(s, GetType(String))
        Next
        With DG2_SQL_EKLE
            .RowTemplate.MinimumHeight = 32
            ' The old columns are cleared before binding, so only the columns generated from DT
            ' remain.
            .Columns.Clear()
            .DataSource = DT
            ' The grid is sized to the selected tab page, keeping a 50-pixel margin on the right
            ' and bottom.
            .Width = TabControl1.SelectedTab.Width - DG2_SQL_EKLE.Left - 50
            .Height = TabControl1.SelectedTab.Height - DG2_SQL_EKLE.Top - 50
            .AllowUserToAddRows = False
            .Columns(0).Width = 100
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader
            .TopLeftHeaderCell.Value = "SIRA"
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            For i As Integer = 0 To DG2_SQL_EKLE.Rows.Count - 1
                .Rows(i).HeaderCell.Value = (i + 1).ToString()
            Next
            .RowHeadersWidth = 90
            ' FirstDisplayedScrollingRowIndex needs an existing row, so scrolling to the last row
            ' only happens when there are rows.
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
            .ScrollBars = ScrollBars.Both
        End With
    End Sub

    ''' <summary>
    ''' The first five entries name generated files that the selection handler shows as text. The
    ''' last two are action entries that the handler runs.
    ''' </summary>
    Sub VT_ASPX()
        CB1_ASPX.DataSource = New ArrayList(New String() {
            "Default.aspx",
            "Default.aspx.vb",
            "Web.config",
            "Default.aspx.designer.vb",
            "ASPX_SQLSERVER_TABLO.TXT",
            "KAYDET ASPX SQL SERVER TABLE",
            "ASPX WEB KAYDET"})
        CB1_ASPX.SelectedIndex = 0
    End Sub

    Function TABLO() As String
        Return TB3_TABLOADI.Text
    End Function

    ''' <summary>
    ''' Joins the four values with plain concatenation. Example: server S, database D, user u,
    ''' password p gives "Server=S;Database=D;User=u;Pwd=p;".
    ''' </summary>
    Function VT() As String
        Dim SB As New System.Text.StringBuilder
        SB.Append("Server=" & TB1_SERVER.Text & ";")
        SB.Append("Database=" & TB2_DATABASE.Text & ";")
        SB.Append("User=" & TB4_USER.Text & ";")
        SB.Append("Pwd=" & TB5_PWD.Text & ";")
        Return SB.ToString
    End Function

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string. Doubling "]" lets the name sit
    ''' inside [ ] brackets. Example: a]b becomes a]]b, which is written as [a]]b].
    ''' </summary>
    Private Function SQL_AD(ByVal S As Object) As String
        Return ("" & S).Replace("]", "]]")
    End Function

    ''' <summary>
    ''' Asks two separate Yes/No questions: the first creates the database, and the second drops and
    ''' recreates the table in it. Each step runs on its own connection, and the code listing window
    ''' opens at the end whatever the answers were.
    ''' </summary>
    Private Sub KAYDET_ASPX_SQL_SERVER_TABLE()
        Dim CNN As New SqlConnection, CM As New SqlCommand

        If MsgBox(TB2_DATABASE.Text & vbCrLf & "   VERİ TABANI OLUŞTURULACAKTIR..",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") = MsgBoxResult.Yes Then
            Dim VT As New System.Text.StringBuilder
            VT.Append("Server=" & TB1_SERVER.Text & ";")
            ' AppendKeyValuePair adds the ";" separator and quotes the value when its characters
            ' require it.
            DbConnectionStringBuilder.AppendKeyValuePair(VT, "User", TB4_USER.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(VT, "Pwd", TB5_PWD.Text)

            ' The connection string has no Database key, so CREATE DATABASE runs in the login's
            ' default database.
            Dim SQL As String = "CREATE DATABASE [" & SQL_AD(TB2_DATABASE.Text) & "];"
            CNN = New SqlConnection(VT.ToString)
            CM = New SqlCommand(SQL.ToString, CNN)
            Try
                CNN.Open()
                CM.ExecuteNonQuery()
                MsgBox(TB2_DATABASE.Text & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Close comes after the Try block so it runs on both paths; calling Close on a
            ' connection that never opened does not throw.
            CNN.Close()
        End If

        If MsgBox(TB3_TABLOADI.Text & vbCrLf & "   TABLOSU VARSA SİLİNECEK VE YENİDEN OLUŞTURULACAKTIR..",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") = MsgBoxResult.Yes Then

            Dim VT As New System.Text.StringBuilder
            VT.Append("Server=" & TB1_SERVER.Text & ";")
            DbConnectionStringBuilder.AppendKeyValuePair(VT, "Database", TB2_DATABASE.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(VT, "User", TB4_USER.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(VT, "Pwd", TB5_PWD.Text)

            Dim ST As New ArrayList : For Each R As DataGridViewRow In DG1_ALANLAR.Rows : ST.Add(R.Cells(0).Value) : Next
            Dim SQL As New System.Text.StringBuilder
            ' The name appears inside brackets within a string literal, so it is escaped twice:
            ' "]" is doubled for the brackets, then "'" is doubled for the literal. Example: O'x
            ' gives '[O''x]'. DROP TABLE runs only when the table already exists.
            SQL.AppendLine("If OBJECT_ID('[" & SQL_AD(TB3_TABLOADI.Text).Replace("'", "''") & "]') IS NOT NULL DROP TABLE [" & SQL_AD(TB3_TABLOADI.Text) & "]")
            SQL.AppendLine("CREATE TABLE [" & SQL_AD(TB3_TABLOADI.Text) & "](")
            ' The first field becomes a varchar(50) NOT NULL primary key, and every other field
            ' becomes a nullable varchar(50) with a leading comma. Example: ID, AD, SOYAD gives
            ' "[ID] … PRIMARY KEY", ",[AD] …", ",[SOYAD] …". The match is by value, so a later
            ' field equal to the first one also takes the primary-key line.
            For Each S As Object In ST
                If S = ST(0) Then SQL.AppendLine("[" & SQL_AD(ST(0)) & "] [varchar](50) NOT NULL PRIMARY KEY")
                If S <> ST(0) Then SQL.AppendLine(",[" & SQL_AD(S) & "] [varchar](50) NULL")
            Next
            SQL.AppendLine(")")

            CNN = New SqlConnection(VT.ToString)
            CM = New SqlCommand(SQL.ToString, CNN)
            Try
                CNN.Open()
                CM.ExecuteNonQuery()
                MsgBox(TB3_TABLOADI.Text & " VERİ TABLOSU BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            CNN.Close()
        End If
        CNN = Nothing
        KOD_GÖSTER_KOD_SERVER_AND_TABLE()

    End Sub

    ''' <summary>
    ''' Builds an RTF document that lists a VB method with coloured syntax, loads it into
    ''' KOD_GÖSTER_RTF's RichTextBox, sets its save name to this form's name plus ".DOC", records
    ''' the calling form, and shows the window.
    ''' </summary>
    Sub KOD_GÖSTER_KOD_SERVER_AND_TABLE()
        Dim KOD As New System.Text.StringBuilder
        ' Header and colour table. The \cf1 to \cf4 codes below choose entries from this table,
        ' and \cf2 switches back to the plain text colour after each keyword or literal.
        KOD.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset162 Arial;}}")
        KOD.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red163\green21\blue21;\red0\green128\blue0;}")
        KOD.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        KOD.AppendLine("\pard\cf1\f0\fs19 Private\cf2  \cf1 Sub\cf2  KAYDET_ASPX_SQL_SERVER_TABLE()\par")
        KOD.AppendLine(" \cf1 Dim\cf2  CNN \cf1 As\cf2  \cf1 New\cf2  SqlConnection, CM \cf1 As\cf2  \cf1 New\cf2  SqlCommand\par")

        ' Inside a VB literal, doubled quotes produce single quote characters, so the listing
        ' shows ordinary VB string literals.
        KOD.AppendLine(" \cf1 If\cf2  MsgBox(TB1_VERI_TABANI_ADI.Text & vbCrLf & \cf3 ""   VER\f1\u304? TABANI OLU\'aaTURULACAKTIR..""\cf2 ,\par")
        KOD.AppendLine("           MsgBoxStyle.YesNo \cf1 Or\cf2  MsgBoxStyle.Critical, \cf3 ""UYARI""\cf2 ) = MsgBoxResult.Yes \cf1 Then\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  VT \cf1 As\cf2  \cf1 New\cf2  System.Text.StringBuilder\par")
        KOD.AppendLine("  VT.Append(\cf3 ""Server=""\cf2  & TB01_SERVER_ADI.Text & \cf3 "";""\cf2 )\par")
        KOD.AppendLine("  \cf4 'VT.Append(""Database="" & TB1_VERI_TABANI_ADI.Text & "";"")\cf2\par")
        KOD.AppendLine("  VT.Append(\cf3 ""User=""\cf2  & TB3_KULLANICI_ADI.Text & \cf3 "";""\cf2 )\par")
        KOD.AppendLine("  VT.Append(\cf3 ""Pwd=""\cf2  & TB4_SIFRE.Text & \cf3 "";""\cf2 )\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf1 Dim\cf2  SQL \cf1 As\cf2  \cf1 String\cf2  = \cf3 ""CREATE DATABASE ""\cf2  & TB1_VERI_TABANI_ADI.Text & \cf3 "";""\cf2\par")
        KOD.AppendLine("  CNN = \cf1 New\cf2  SqlConnection(VT.ToString)\par")
        KOD.AppendLine("  CM = \cf1 New\cf2  SqlCommand(SQL.ToString, CNN)\par")
        KOD.AppendLine("  \cf1 Try\cf2\par")
        KOD.AppendLine("   CNN.Open()\par")
        KOD.AppendLine("   CM.ExecuteNonQuery()\par")
        KOD.AppendLine("   MsgBox(TB1_VERI_TABANI_ADI.Text & \cf3 "" VER\u304? TABANI BA\'aaARIYLA OLU\'aaTURULDU...""\cf2 , MsgBoxStyle.Information)\par")
        KOD.AppendLine("  \cf1 Catch\cf2  ex \cf1 As\cf2  Exception\par")
        KOD.AppendLine("   MsgBox(ex.Message)\par")
        KOD.AppendLine("  \cf1 End\cf2  \cf1 Try\cf2\par")
        KOD.AppendLine("  CNN.Close()\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 If\cf2\par")

        KOD.AppendLine("\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf1 If\cf2  MsgBox(TB2_TABLO_ADI.Text & vbCrLf & \cf3 ""   TABLOSU VARSA S\u304?L\u304?NECEK VE YEN\u304?DEN OLU\'aaTURULACAKTIR..""\cf2 ,\par")
        KOD.AppendLine("           MsgBoxStyle.YesNo \cf1 Or\cf2  MsgBoxStyle.Critical, \cf3 ""UYARI""\cf2 ) = MsgBoxResult.Yes \cf1 Then\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  VT \cf1 As\cf2  \cf1 New\cf2  System.Text.StringBuilder\par")
        KOD.AppendLine("  VT.Append(\cf3 ""Server=""\cf2  & TB01_SERVER_ADI.Text & \cf3 "";""\cf2 )\par")
        KOD.AppendLine("  VT.Append(\cf3 ""Database=""\cf2  & TB1_VERI_TABANI_ADI.Text & \cf3 "";""\cf2 )\par")
        KOD.AppendLine("  VT.Append(\cf3 ""User=""\cf2  & TB3_KULLANICI_ADI.Text & \cf3 "";""\cf2 )\par")
        KOD.AppendLine("  VT.Append(\cf3 ""Pwd=""\cf2  & TB4_SIFRE.Text & \cf3 "";""\cf2 )\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf1 Dim\cf2  ST \cf1 As\cf2  \cf1 New\cf2  ArrayList : \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DG1_ALANLAR.Rows : ST.Add(R.Cells(0).Value) : \cf1 Next\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  SQL \cf1 As\cf2  \cf1 New\cf2  System.Text.StringBuilder\par")
        KOD.AppendLine("  SQL.AppendLine(\cf3 ""IF OBJECT_ID('[""\cf2  & TB2_TABLO_ADI.Text & \cf3 ""]') IS NOT NULL DROP TABLE [""\cf2  & TB2_TABLO_ADI.Text & \cf3 ""]""\cf2 )\par")
        KOD.AppendLine("  SQL.AppendLine(\cf3 ""CREATE TABLE [""\cf2  & TB2_TABLO_ADI.Text & \cf3 ""](""\cf2 )\par")
        KOD.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  S \cf1 In\cf2  ST\par")
        KOD.AppendLine("   \cf1 If\cf2  S = ST(0) \cf1 Then\cf2  SQL.AppendLine(\cf3 ""[""\cf2  & ST(0) & \cf3 ""] [varchar](50) NOT NULL PRIMARY KEY""\cf2 )\par")
        KOD.AppendLine("   \cf1 If\cf2  S <> ST(0) \cf1 Then\cf2  SQL.AppendLine(\cf3 "",[""\cf2  & S & \cf3 ""] [varchar](50) NULL""\cf2 )\par")
        KOD.AppendLine("  \cf1 Next\cf2\par")
        KOD.AppendLine("  SQL.AppendLine(\cf3 "")""\cf2 )\par")
        KOD.AppendLine("\par")

        KOD.AppendLine("  CNN = \cf1 New\cf2  SqlConnection(VT.ToString)\par")
        KOD.AppendLine("  CM = \cf1 New\cf2  SqlCommand(SQL.ToString, CNN)\par")
        KOD.AppendLine("  \cf1 Try\cf2\par")
        KOD.AppendLine("   CNN.Open()\par")
        KOD.AppendLine("   CM.ExecuteNonQuery()\par")
        KOD.AppendLine("   MsgBox(TB2_TABLO_ADI.Text & \cf3 "" VER\u304? TABLOSU BA\'aaARIYLA OLU\'aaTURULDU...""\cf2 , MsgBoxStyle.Information)\par")
        KOD.AppendLine("  \cf1 Catch\cf2  ex \cf1 As\cf2  Exception\par")
        KOD.AppendLine("   MsgBox(ex.Message)\par")
        KOD.AppendLine("  \cf1 End\cf2  \cf1 Try\cf2\par")
        KOD.AppendLine("  CNN.Close()\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 If\cf2\par")
        KOD.AppendLine(" CNN = \cf1 Nothing\cf2\par")
        KOD.AppendLine("")
        KOD.AppendLine("\pard  \cf1 End\cf2  \cf1 Sub\cf0\f2\fs29\par")
        ' This brace closes the group opened by "{\rtf1". Without it the RTF is invalid, and
        ' assigning it to the Rtf property throws an ArgumentException.
        KOD.AppendLine("}")
        KOD.AppendLine("")

        ' My.Forms uses the default instance, so repeated calls fill and show the same window.
        My.Forms.KOD_GÖSTER_RTF.RichTextBox1.Rtf = KOD.ToString
        My.Forms.KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.0
        My.Forms.KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        My.Forms.KOD_GÖSTER_RTF.Show()
    End Sub

    ''' <summary>
    ''' Dispatches on the selected text, and at most one branch matches. The two action entries
    ''' leave RT1_ASPX showing its previous text.
    ''' </summary>
    Private Sub CB1_ASPX_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_ASPX.SelectedIndexChanged
        If CB1_ASPX.Text = "ASPX_SQLSERVER_TABLO.TXT" Then RT1_ASPX.Text = VT_ASPX_SQLSERVER_TABLO()
        If CB1_ASPX.Text = "Default.aspx" Then RT1_ASPX.Text = VT_ASPX_Default_aspx()
        If CB1_ASPX.Text = "Default.aspx.vb" Then RT1_ASPX.Text = VT_ASPX_Default_aspx_vb()
        If CB1_ASPX.Text = "Web.config" Then RT1_ASPX.Text = VT_ASPX_Web_config()
        If CB1_ASPX.Text = "Default.aspx.designer.vb" Then RT1_ASPX.Text = VT_ASPX_Default_aspx_designer_vb()
        If CB1_ASPX.Text = "KAYDET ASPX SQL SERVER TABLE" Then KAYDET_ASPX_SQL_SERVER_TABLE()
        If CB1_ASPX.Text = "ASPX WEB KAYDET" Then VT_ASPX_WEB_KAYDET()
        ' This runs for every selection that has a table name, so the table name is on the
        ' clipboard before any of the actions above.
        If TB3_TABLOADI.Text <> "" Then Clipboard.SetText(TB3_TABLOADI.Text)
        ' RENKLE is applied to RT1_ASPX after every selection, action entries included.
        RENKLE(RT1_ASPX)
    End Sub

    ''' <summary>
    ''' Returns a fixed code-behind skeleton that does not depend on any form input.
    ''' </summary>
    Function VT_ASPX_Default_aspx_designer_vb() As String
        Dim S As New System.Text.StringBuilder
        S.AppendLine("Public Class _Default")
        S.AppendLine("Inherits System.Web.UI.Page")
        S.AppendLine("")
        S.AppendLine("Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load")
        S.AppendLine("")
        S.AppendLine("End Sub")
        S.AppendLine("")
        S.AppendLine("End Class")
        Return S.ToString
    End Function

    ''' <summary>
    ''' Writes the five generated files into a subfolder named after the table under a chosen
    ''' directory. It remembers that directory in the registry and then opens the subfolder in
    ''' Explorer.
    ''' </summary>
    Sub VT_ASPX_WEB_KAYDET()
        ' Any statement that fails is skipped. Err stays set after a failure, so the check after
        ' the writes reports an error from any of them and stops before Explorer opens.
        On Error Resume Next
        Dim SS As New System.Text.StringBuilder : SS.AppendLine(TB3_TABLOADI.Text) : SS.AppendLine("   PROJE ADI VE KLASÖR ADI OLMALIDIR") : SS.AppendLine("       TABLO VE PROJE ADI HAFIZAYA KOPYALANDI...")
        MsgBox(SS.ToString, MsgBoxStyle.Information)

        ' When the registry value is missing, GetValue returns the default, which is the
        ' application's startup folder.
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", System.Windows.Forms.Application.StartupPath & "\")
        ' With name checks and the file-exists check turned off, the placeholder file name can be
        ' accepted as it is. The dialog then works as a folder picker, and only the directory part
        ' of the chosen name is used.
        SaveFileDialog1.ValidateNames = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        SaveFileDialog1.Title = "VERİ TABANI:   " & TB2_DATABASE.Text & ".mdb" & " TABLO:   " & TB3_TABLOADI.Text
        If Not SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName))
        ' Example: choosing C:\W\ with table KISI gives C:\W\KISI\, which is created when it is
        ' missing.
        Dim Z As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName) & "\" & TB3_TABLOADI.Text & "\"
        If Not My.Computer.FileSystem.DirectoryExists(Z) Then MkDir(Z)

        ' The text is written in Encoding.Default, the system ANSI code page on .NET Framework,
        ' and False overwrites any existing file.
        Dim YAZ As New System.IO.StreamWriter(Z & "SQLTABLO.TXT", False, System.Text.Encoding.Default) : YAZ.WriteLine(VT_ASPX_SQLSERVER_TABLO()) : YAZ.Close()

        YAZ = New System.IO.StreamWriter(Z & "Default.aspx", False, System.Text.Encoding.Default) : YAZ.WriteLine(VT_ASPX_Default_aspx()) : YAZ.Close()
        YAZ = New System.IO.StreamWriter(Z & "Default.aspx.vb", False, System.Text.Encoding.Default) : YAZ.WriteLine(VT_ASPX_Default_aspx_vb()) : YAZ.Close()
        YAZ = New System.IO.StreamWriter(Z & "Web.config", False, System.Text.Encoding.Default) : YAZ.WriteLine(VT_ASPX_Web_config()) : YAZ.Close()
        YAZ = New System.IO.StreamWriter(Z & "Default.aspx.designer.vb", False, System.Text.Encoding.Default) : YAZ.WriteLine(VT_ASPX_Default_aspx_designer_vb()) : YAZ.Close()
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical) : Exit Sub
        Shell("EXPLORER """ & Z & """", AppWinStyle.MaximizedFocus)
    End Sub

End Class
