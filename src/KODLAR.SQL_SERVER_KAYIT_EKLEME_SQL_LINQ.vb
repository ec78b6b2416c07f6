' Builds teaching snippets as text rather than running them. Each function returns a Collection
' whose items are one-element string arrays. The first item holds a caption equal to the
' function's own name, and each later item holds one line of source code. No connection is opened
' and no SQL runs here, because the SQL and LINQ logic exists only inside the returned strings.
' The three functions yield a T-SQL scalar function, a set of form members that create a database,
' build a table from grid headers and insert the grid's rows, and LINQ queries paired with the SQL
' they mirror.
Imports System.Drawing.Drawing2D 'gradient kullanmak için
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports VBNET.Module_GLOBALS

Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

#Region "SQL SERVER VT TABLO KAYIT EKLEME"

    ''' <summary>
    ''' 137. VİDEO
    ''' </summary>
    Function SQL_HARF_ÇARPANI_FONKSİYONU() As Collection

        ' VB Collection indexes start at 1, so item 1 is the caption and the generated code begins
        ' at item 2.
        Dim C As New Collection
        C.Add({"SQL_HARF_ÇARPANI_FONKSİYONU"}) '1
        C.Add({"Create Function [HÇARPAN](@HNOT varchar(3))"}) '1
        C.Add({"Returns REAL"}) '2
        C.Add({"As"}) '3
        C.Add({"Begin"}) '4
        ' The generated function maps a two-letter grade to a multiplier through a chain of IF
        ' checks. For example, 'BA' returns 3.3. Any grade not listed, such as 'XY', falls through
        ' to the final return 0, the same value as 'FF' and 'YT'.
        C.Add({"if @HNOT='AA' return 4"})
        C.Add({"if @HNOT='AB' return 3.7"})
        C.Add({"if @HNOT='BA' return 3.3"}) '5
        C.Add({"if @HNOT='BB' return 3"})
        C.Add({"if @HNOT='BC' return 2.7"}) '6
        C.Add({"if @HNOT='CB' return 2.3"})
        C.Add({"if @HNOT='CC' return 2"}) '7
        C.Add({"if @HNOT='DC' return 1.5"})
        C.Add({"if @HNOT='DD' return 1"}) '8
        C.Add({"if @HNOT='FF' return 0"}) '9
        C.Add({"if @HNOT='YT' return 0"})
        C.Add({"return 0"})
        C.Add({"End"}) '10
        Return C

    End Function

    ''' <summary>
    ''' Emits form code that expects TB1_SERVER through TB5_PWD, TB3_TABLOADI and DataGridView1 on
    ''' the host form. Each getter returns its text box value, or a fixed default when the box is
    ''' empty.
    ''' </summary>
    Function SQL_SERVER_VT_TABLO_KAYIT_EKLEME() As Collection

        Dim C As New Collection

        C.Add({"SQL_SERVER_VT_TABLO_KAYIT_EKLEME"})

        C.Add({"Function SERVER() As String"})
        C.Add({"If TB1_SERVER.Text <> """" Then Return TB1_SERVER.Text"})
        C.Add({"Return My.Computer.Name"})
        C.Add({"End Function"})
        C.Add({""})
        C.Add({"Function DATABASE() As String"})
        C.Add({"If TB2_DATABASE.Text <> """" Then Return TB2_DATABASE.Text"})
        C.Add({"Return ""ornek_db"""})
        C.Add({"End Function"})
        C.Add({""})
        C.Add({"Function USER() As String"})
        C.Add({"If TB4_USER.Text <> """" Then Return TB4_USER.Text"})
        C.Add({"Return ""ornek_User1"""})
        C.Add({"End Function"})
        C.Add({""})
        C.Add({"Function PWD() As String"})
        C.Add({"If TB5_PWD.Text <> """" Then Return TB5_PWD.Text"})
        C.Add({"Return ""YOUR_PASSWORD"""})
        C.Add({"End Function"})
        C.Add({""})
        C.Add({"Function TABLO_ADI() As String"})
        C.Add({"If TB3_TABLOADI.Text <> """" Then Return TB3_TABLOADI.Text"})
        C.Add({"Return ""ELAMANLAR"""})
        C.Add({"End Function"})
        C.Add({""})

        C.Add({"Function VT() As String"})
        C.Add({"Dim SB As New System.Text.StringBuilder"})
        ' The generated VT always writes the local machine name first. When TB1_SERVER holds a
        ' different name, a second Server entry follows it in the same string.
        C.Add({"SB.Append(""Server="" & My.Computer.Name & "";"")"})
        C.Add({"If TB1_SERVER.Text <> """" AndAlso TB1_SERVER.Text <> My.Computer.Name Then SB.Append(""Server="" & TB1_SERVER.Text & "";"")"})
        C.Add({"SB.Append(""Database="" & DATABASE() & "";"")"})
        C.Add({"SB.Append(""User="" & USER() & "";"")"})
        C.Add({"SB.Append(""Pwd="" & PWD() & "";"")"})
        C.Add({"Return SB.ToString"})
        C.Add({"End Function"})
        C.Add({""})
        ' VTDB is VT without the Database key, because the generated code runs CREATE DATABASE
        ' before that database exists.
        C.Add({"Function VTDB() As String"})
        C.Add({"Dim SB As New System.Text.StringBuilder"})
        C.Add({"SB.Append(""Server="" & My.Computer.Name & "";"")"})
        C.Add({"If TB1_SERVER.Text <> """" AndAlso TB1_SERVER.Text <> My.Computer.Name Then SB.Append(""Server="" & TB1_SERVER.Text & "";"")"})
        C.Add({"SB.Append(""User="" & USER() & "";"")"})
        C.Add({"SB.Append(""Pwd="" & PWD() & "";"")"})
        C.Add({"Return SB.ToString"})
        C.Add({"End Function"})
        C.Add({""})
        ' The generated routine asks three separate Yes/No questions in order: create the
        ' database, drop and recreate the table, then insert rows. Each step runs only when its
        ' own answer is Yes, so a No skips that step and moves on to the next question.
        C.Add({"Private Sub KAYDET_SQL_SERVER_VT_TABLO_KAYITLAR()"})

        C.Add({"Dim CNN As New SqlConnection, CM As New SqlCommand"})
        C.Add({""})
        C.Add({"Dim MSG As New System.Text.StringBuilder"})
        C.Add({"MSG.AppendLine(""User= "" & USER() & "";"")"})
        C.Add({"MSG.AppendLine(""Pwd="" & PWD() & "";"")"})
        C.Add({"MSG.AppendLine("" tarafından"")"})
        C.Add({"MSG.AppendLine()"})
        C.Add({"MSG.AppendLine(DATABASE)"})
        C.Add({"MSG.AppendLine("" adlı veri tabanı "")"})
        C.Add({"MSG.AppendLine()"})
        C.Add({"MSG.AppendLine(""""""SQL Server 2014 Management Studio"""" ortamında oluşturulacaktır"")"})
        C.Add({""})
        C.Add({"If MsgBox(MSG.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, ""UYARI"") = MsgBoxResult.Yes Then"})
        C.Add({""})
        C.Add({""})

        ' DATABASE() is concatenated straight into the statement, so the generated text is exactly
        ' CREATE DATABASE followed by the name, with no brackets around it.
        C.Add({"Dim SQL As String = ""CREATE DATABASE "" & DATABASE() & "";"""})
        C.Add({""})
        C.Add({"Try"})
        C.Add({"CNN = New SqlConnection(VTDB.ToString)"})
        C.Add({"CM = New SqlCommand(SQL.ToString, CNN)"})
        C.Add({"CNN.Open()"})
        C.Add({"CM.ExecuteNonQuery()"})
        C.Add({"CNN.Close()"})
        C.Add({"MsgBox(DATABASE() & "" VERİ TABANI BAŞARIYLA OLUŞTURULDU..."", MsgBoxStyle.Information)"})
        C.Add({"Catch ex As Exception"})
        C.Add({"CNN.Close()"})
        C.Add({"MsgBox(ex.Message, MsgBoxStyle.Critical)"})
        C.Add({"End Try"})
        C.Add({"End If"})
        C.Add({""})

        C.Add({"MSG = New System.Text.StringBuilder"})
        C.Add({"MSG.AppendLine(""User= "" & USER() & "";"")"})
        C.Add({"MSG.AppendLine(""Pwd="" & PWD() & "";"")"})
        C.Add({"MSG.AppendLine("" tarafından"")"})
        C.Add({"MSG.AppendLine()"})
        C.Add({"MSG.AppendLine(DATABASE)"})
        C.Add({"MSG.AppendLine("" adlı veri tabanında "")"})
        C.Add({"MSG.AppendLine(TB3_TABLOADI.Text)"})
        C.Add({"MSG.AppendLine("" tablosu varsa silinecektir"")"})
        C.Add({"MSG.AppendLine()"})
        C.Add({"MSG.AppendLine(""sonra """"SQL Server 2014 Management Studio"""" ortamında yeniden oluşturulacaktır "")"})
        C.Add({""})
        C.Add({"If MsgBox(MSG.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, ""UYARI"") = MsgBoxResult.Yes Then"})
        C.Add({""})

        ' The header texts are collected in column order. The first header becomes the key column
        ' of the generated table.
        C.Add({"Dim ST As New ArrayList : For Each C As DataGridViewColumn In DataGridView1.Columns : ST.Add(C.HeaderText) : Next"})
        C.Add({"Dim SQL As New System.Text.StringBuilder"})
        C.Add({"SQL.AppendLine(""IF OBJECT_ID('["" & TB3_TABLOADI.Text & ""]') IS NOT NULL DROP TABLE ["" & TB3_TABLOADI.Text & ""]"")"})
        C.Add({"SQL.AppendLine(""CREATE TABLE ["" & TB3_TABLOADI.Text & ""]("")"})
        C.Add({"For Each S In ST"})
        ' For example, headers A, B and C produce "[A] [varchar](50) NOT NULL PRIMARY KEY", then
        ' ",[B] ... NULL", then ",[C] ... NULL", and the closing ")" is appended after the loop.
        C.Add({"If S = ST(0) Then SQL.AppendLine(""["" & ST(0) & ""] [varchar](50) NOT NULL PRIMARY KEY"")"})
        C.Add({"If S <> ST(0) Then SQL.AppendLine("",["" & S & ""] [varchar](50) NULL"")"})
        C.Add({"Next"})
        C.Add({"SQL.AppendLine("")"")"})
        C.Add({""})
        C.Add({"Try"})
        C.Add({"CNN = New SqlConnection(VT.ToString)"})
        C.Add({"CM = New SqlCommand(SQL.ToString, CNN)"})
        C.Add({"CNN.Open()"})
        C.Add({"CM.ExecuteNonQuery()"})
        C.Add({"CNN.Close()"})
        C.Add({"MsgBox(TB3_TABLOADI.Text & "" ADLI TABLO BAŞARIYLA OLUŞTURULDU..."", MsgBoxStyle.Information)"})
        C.Add({"Catch ex As Exception"})
        C.Add({"CNN.Close()"})
        C.Add({"MsgBox(ex.Message, MsgBoxStyle.Critical)"})
        C.Add({"End Try"})
        C.Add({"End If"})
        C.Add({""})

        C.Add({"If MsgBox(""KAYITLAR EKLENSİN Mİ?"", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, ""UYARI"") = MsgBoxResult.Yes Then"})
        C.Add({"Dim A1 = A1_MS_SQL_LISTESİ()"})
        C.Add({"Try"})
        C.Add({"CNN = New SqlConnection(VT)"})
        C.Add({"CM = New SqlCommand"})
        C.Add({"CNN.Open()"})
        ' Every string from A1_MS_SQL_LISTESİ is executed on one open connection. This includes
        ' its first element, which is the drop-and-create script, so this step recreates the table
        ' with every column nullable before the INSERTs run.
        C.Add({"For Each R In A1"})
        C.Add({"CM = New SqlCommand(R, CNN)"})
        C.Add({"CM.ExecuteNonQuery()"})
        C.Add({"Next"})
        C.Add({"CNN.Close()"})
        C.Add({"MsgBox(""KAYITLAR BAŞARIYLA EKLENDİ..."", MsgBoxStyle.Information)"})
        C.Add({"Catch ex As Exception"})
        C.Add({"CNN.Close()"})
        C.Add({"MsgBox(ex.Message)"})
        C.Add({"End Try"})
        C.Add({""})
        C.Add({"End If"})
        C.Add({""})
        C.Add({"End Sub"})
        C.Add({""})

        ' The generated function returns an ArrayList whose element 0 is a DROP/CREATE script,
        ' followed by one INSERT statement per grid row.
        C.Add({"Function A1_MS_SQL_LISTESİ() As ArrayList"})
        C.Add({"On Error Resume Next"})
        C.Add({""})

        C.Add({"Dim TABLE As String = ""["" & TB3_TABLOADI.Text & ""]"""})
        C.Add({"Dim DGV As DataGridView = DataGridView1"})
        C.Add({"Dim SUTUNLAR As New ArrayList"})
        C.Add({"For C = 0 To DGV.Columns.Count - 1"})
        ' Headers are trimmed before the check, and blank ones are skipped. The column list can
        ' therefore be shorter than the grid's column count.
        C.Add({"If Trim(DGV.Columns(C).HeaderText) <> """" Then"})
        C.Add({"SUTUNLAR.Add(Trim(DGV.Columns(C).HeaderText))"})
        C.Add({"End If"})
        C.Add({"Next"})

        C.Add({""})
        C.Add({"Dim sb As New System.Text.StringBuilder"})
        ' The 'U' argument limits OBJECT_ID to user tables, so only an existing table of that name
        ' triggers the DROP.
        C.Add({"sb.AppendLine(""IF OBJECT_ID('"" & TABLE & ""','U') IS NOT NULL"")"})
        C.Add({"sb.AppendLine(""DROP TABLE "" & TABLE & "";"")"})
        C.Add({"sb.AppendLine(""CREATE TABLE "" & TABLE & ""("")"})
        C.Add({"For S = 0 To SUTUNLAR.Count - 1"})
        ' Every column but the last ends with a comma, and the last one closes the parenthesis.
        ' With three columns, indexes 0 and 1 get ",", and index 2 gets ")".
        C.Add({"If S <> SUTUNLAR.Count - 1 Then"})
        C.Add({"sb.AppendLine(""["" & SUTUNLAR(S) & ""] [varchar](50) NULL,"")"})
        C.Add({"Else"})
        C.Add({"sb.AppendLine(""["" & SUTUNLAR(S) & ""] [varchar](50) NULL)"")"})
        C.Add({"End If"})
        C.Add({""})
        C.Add({"Next"})

        C.Add({""})
        C.Add({""})
        C.Add({"Dim SQL, A1 As New ArrayList, C1 As String"})
        C.Add({"SQL.Add(sb.ToString)"})
        C.Add({""})
        ' Column names are joined with "],[" inside outer brackets. For example, A and B become
        ' "INSERT INTO [T]([A],[B]) VALUES".
        C.Add({"Dim INSERT_TEXT = ""INSERT INTO "" & TABLE & ""(["" & Join(SUTUNLAR.ToArray, ""],["") & ""]) VALUES"""})
        C.Add({"For r = 0 To DGV.Rows.Count - 1"})
        C.Add({"A1 = New ArrayList"})
        C.Add({"For C = 0 To DGV.Columns.Count - 1"})
        C.Add({"C1 = DGV(C, r).Value"})
        C.Add({"C1 = Trim(C1)"})
        ' Doubling single quotes keeps a value inside its SQL literal. For example, it's becomes
        ' it''s, and non-breaking spaces (character 160) are then removed.
        C.Add({"C1 = Replace(C1, ""'"", ""''"")"})
        C.Add({"C1 = Replace(C1, Chr(160), """")"})
        C.Add({"A1.Add(C1)"})
        C.Add({"Next C"})
        ' Cell values are joined with "', '" and wrapped in "('" and "')". Two cells, x and y,
        ' give ('x', 'y').
        C.Add({"SQL.Add(INSERT_TEXT & ""('"" & Join(A1.ToArray, ""', '"") & ""')"")"})
        C.Add({"Next r"})
        C.Add({"Return SQL"})
        C.Add({"End Function"})
        C.Add({""})


        Return C

    End Function

    ''' <summary>
    ''' Emits LINQ queries over an in-memory DataTable, each preceded by a REM line holding the SQL
    ''' statement it reproduces. Each query reassigns DataGridView1.DataSource, so when the snippet
    ''' is run only the last result stays visible.
    ''' </summary>
    Function SQL_LINQ_EĞİTİMİ_ELEMANLAR() As Collection
        Dim C As New Collection
        C.Add({"SQL_LINQ_EĞİTİMİ_ELEMANLAR"})
        ' The REM line records each column name with its positional index. The projection later
        ' reads the columns by those indexes, R(0) through R(5).
        C.Add({"REM |ADSOYAD0|ŞEHİR1|TELEFON2|YAŞ3|MAAŞ4|GİRİŞ5|"})
        C.Add({"Dim DT As New DataTable"})
        C.Add({"DT.Columns.Add(""ADSOYAD"", GetType(String))"})
        C.Add({"DT.Columns.Add(""ŞEHİR"", GetType(String))"})
        C.Add({"DT.Columns.Add(""TELEFON"", GetType(String))"})
        C.Add({"DT.Columns.Add(""YAŞ"", GetType(Double))"})
        C.Add({"DT.Columns.Add(""MAAŞ"", GetType(Double))"})
        C.Add({"DT.Columns.Add(""GİRİŞ"", GetType(String))"})
        C.Add({"DT.Rows.Add(""BURCU ÇAYIR"", ""ZONGULDAK"", ""212 03 43"", ""16"", ""8448"", ""9.01.2022"")"})
        C.Add({"DT.Rows.Add(""ERSİN ALP"", ""ZONGULDAK"", ""212 21 17"", ""35"", ""1148"", ""27.05.2024"")"})
        C.Add({"DT.Rows.Add(""RAMAZAN BURGAZ"", ""BİLECİK"", ""212 32 40"", ""32"", ""4677"", ""26.05.2010"")"})
        C.Add({"DT.Rows.Add(""NİHAT ULUER"", ""BİLECİK"", ""212 38 85"", ""18"", ""7467"", ""25.04.2015"")"})
        C.Add({"DT.Rows.Add(""NAZLI ERDİL"", ""ZONGULDAK"", ""212 53 70"", ""35"", ""1115"", ""17.09.2023"")"})
        C.Add({"DT.Rows.Add(""NİHAT EREL"", ""ZONGULDAK"", ""212 56 50"", ""25"", ""6833"", ""25.07.2022"")"})
        C.Add({"DT.Rows.Add(""YAVUZ HORUZ"", ""BİLECİK"", ""212 56 57"", ""12"", ""7322"", ""19.06.2014"")"})
        C.Add({"DT.Rows.Add(""UĞUR ÖRS"", ""BİLECİK"", ""212 57 60"", ""16"", ""6559"", ""3.04.2023"")"})
        C.Add({"DT.Rows.Add(""AYTAÇ EKER"", ""BİLECİK"", ""212 64 30"", ""30"", ""3087"", ""19.04.2018"")"})
        C.Add({"DT.Rows.Add(""ÇİĞDEM OVALI"", ""ZONGULDAK"", ""212 83 14"", ""33"", ""10077"", ""15.07.2016"")"})
        C.Add({""})
        ' The projection turns each DataRow into an anonymous object with typed properties. This
        ' lets the later queries use X.YAŞ and X.MAAŞ as numbers without casting row fields.
        C.Add({"Dim E = From R As DataRow In DT.Rows Select ADSOYAD = CStr(R(0)), ŞEHİR = CStr(R(1)), TELEFON = CStr(R(2)), YAŞ = CDbl(R(3)), MAAŞ = CDbl(R(4)), GİRİŞ = CStr(R(5))"})
        C.Add({""})
        C.Add({"REM SELECT * FROM [ELEMANLAR] WHERE [ŞEHİR]='BİLECİK'"})
        ' Five of the ten sample rows have BİLECİK as their city, so this list has five items.
        C.Add({"DataGridView1.DataSource = (From X In E Where X.ŞEHİR = ""BİLECİK"").ToList"})
        C.Add({""})
        C.Add({"REM SELECT * FROM [ELEMANLAR] WHERE [AD SOYAD] LIKE 'KEMAL%'"})
        ' No sample name starts with KEMAL, so on this data the query binds an empty list.
        C.Add({"DataGridView1.DataSource = (From X In E Where X.ADSOYAD.StartsWith(""KEMAL"")).ToList"})
        C.Add({""})
        C.Add({"REM SELECT TOP 5 * FROM [ELEMANLAR] ORDER BY [MAAŞ] DESC"})
        ' Sorting the salaries in descending order and taking five gives 10077, 8448, 7467, 7322
        ' and 6833.
        C.Add({"DataGridView1.DataSource = (From X In E Order By X.MAAŞ Descending Take 5).ToList"})
        C.Add({""})
        C.Add({"REM SELECT DISTINCT [ŞEHİR] FROM [ELEMANLAR]"})
        ' Marking ŞEHİR as Key makes the anonymous objects compare by that value. Distinct then
        ' reduces the ten rows to two cities.
        C.Add({"DataGridView1.DataSource = (From X In E Select New With {Key X.ŞEHİR} Distinct).ToList"})
        C.Add({""})
        C.Add({"REM SELECT * FROM [ELEMANLAR] WHERE [YAŞ] BETWEEN 18 AND 22 ORDER BY [YAŞ]"})
        ' The two comparisons reproduce SQL's inclusive BETWEEN. In the sample ages, only the
        ' value 18 falls in the range 18 to 22.
        C.Add({"DataGridView1.DataSource = (From X In E Where X.YAŞ >= 18 And X.YAŞ <= 22 Order By X.YAŞ).ToList"})
        C.Add({""})
        C.Add({"REM SELECT [ŞEHİR],COUNT([MAAŞ]),SUM([MAAŞ]),AVG([YAŞ]) FROM [ELEMANLAR] GROUP BY [ŞEHİR]"})
        C.Add({"DataGridView1.DataSource = (From X In E Group By X.ŞEHİR Into SAYI = Count(), TOPLAM = Sum(X.MAAŞ), ORTALAMA = Average(X.YAŞ)).ToList"})
        C.Add({""})
        C.Add({"REM SELECT [ŞEHİR],COUNT([MAAŞ]),SUM([MAAŞ]),AVG([YAŞ]) FROM [ELEMANLAR] GROUP BY [ŞEHİR] HAVING AVG([YAŞ])>20"})
        ' The Where after Into filters groups, not rows, which is how HAVING behaves. BİLECİK
        ' averages 108/5 = 21.6 and ZONGULDAK averages 144/5 = 28.8, so both groups pass the > 20
        ' test.
        C.Add({"DataGridView1.DataSource = (From X In E Group By X.ŞEHİR Into SAYI = Count(), TOPLAM = Sum(X.MAAŞ), ORTALAMA = Average(X.YAŞ) Where ORTALAMA > 20).ToList"})
        C.Add({""})
        C.Add({"REM SELECT SUM([MAAŞ]), COUNT([MAAŞ]), MIN([MAAŞ]), MAX([MAAŞ]), AVG([YAŞ]) FROM [ELEMANLAR]"})
        ' Aggregate yields a single object rather than a sequence. On the sample data it gives a
        ' total of 56733, a count of 10, a minimum of 1115, a maximum of 10077 and an average age
        ' of 25.2.
        C.Add({"Dim S = Aggregate X In E Into TOPLAM = Sum(X.MAAŞ), SAYI = Count(), ENKÜÇÜK = Min(X.MAAŞ), ENBÜYÜK = Max(X.MAAŞ), ORTALAMA = Average(X.YAŞ)"})
        ' Wrapping the single result in an array and calling ToList gives the grid a one-row list
        ' it can bind to.
        C.Add({"DataGridView1.DataSource = {S}.ToList"})
        Return C
    End Function

#End Region

End Class
