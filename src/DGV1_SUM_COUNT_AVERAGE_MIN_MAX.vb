' Shows ten sample person records in DataGridView1 and summarises them per city in DataGridView2:
' record count, average age, and the lowest, highest, total and average salary. Load builds the
' source grid first, then the all-cities summary, then the city list. Each summary is a LINQ query
' over DataGridView1's rows, so both depend on its column order (name, city, phone, age, salary,
' date) and on ages and salaries being numeric text. Button1 rebuilds the all-cities summary, and
' choosing a city in ComboBox1 replaces it with that city's single row. Button2 opens a coloured,
' fixed listing of this class in a second form.
Imports System.Text

Public Class DGV1_SUM_COUNT_AVERAGE_MIN_MAX

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "DGV1_SUM_COUNT_AVERAGE_MIN_MAX"
        Me.AutoScaleMode = AutoScaleMode.None
        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized

        Button1.Text = "TÜM KAYITLAR"

        ' Each grid's width leaves 50 pixels between its right edge and the form's width; only
        ' DataGridView2 also gets a height, reaching down to 50 pixels above the form's bottom.
        Dim DGV As DataGridView = DataGridView1
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGV.AllowUserToAddRows = False

        DGV = DataGridView2
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.Height = Me.Height - DGV.Top - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGV.AllowUserToAddRows = False

        ' Must run before the next two calls, because both read DataGridView1.Rows; on an empty
        ' grid they would give an empty summary and an empty city list.
        DGV1_SETUP()

        DGV1_COUNT_AVERAGE_MIN_MAX_SUM_TÜM_KAYITLAR()

        ' Runs last: binding the combo box selects its first city and raises SelectedIndexChanged,
        ' so after load DataGridView2 shows that city's single summary row in place of the
        ' all-cities table built just above.
        COMBOBOX1_BENZERSİZ_ŞEHİR_ADLARI()

    End Sub

    ''' <summary>
    ''' Builds the city choices from DataGridView1's second column, so it must run after DGV1_SETUP;
    ''' with the sample data it yields ZONGULDAK and then BİLECİK.
    ''' </summary>
    Private Sub COMBOBOX1_BENZERSİZ_ŞEHİR_ADLARI()

        ' Nothing compares equal to "" here, so this filter drops any row with an empty city cell.
        ' Each city appears once, in first-seen order.
        Dim SİMLER = From R As DataGridViewRow In DataGridView1.Rows
                     Select ŞEHİR = R.Cells(1).Value
                     Where ŞEHİR <> ""
                     Group By ŞEHİR Into Group

        ' DropDownList stops free typing, so ComboBox1.Text can only be one of the listed cities,
        ' which the equality filter in ComboBox1_SelectedIndexChanged relies on.
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' Each list item is an anonymous object with ŞEHİR and Group properties; DisplayMember
        ' picks ŞEHİR as the text shown for it.
        ComboBox1.DisplayMember = "ŞEHİR"
        ComboBox1.DataSource = SİMLER.ToList


    End Sub

    ''' <summary>
    ''' Restores the all-cities summary after a city was chosen; the combo box keeps its current
    ''' selection.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DGV1_COUNT_AVERAGE_MIN_MAX_SUM_TÜM_KAYITLAR()
    End Sub

    ''' <summary>
    ''' Cells are read by position (1 = city, 3 = age, 4 = salary), so reordering DGV1_SETUP's
    ''' columns breaks the query. The IsNumeric filter comes before the Select, so CDbl only sees
    ''' convertible values: a row with a non-numeric age or salary drops out of every figure instead
    ''' of raising a cast error. The rows are then grouped by city value, and each group yields its
    ''' count, average age and the salary minimum, maximum, sum and average.
    ''' </summary>
    Private Sub DGV1_COUNT_AVERAGE_MIN_MAX_SUM_TÜM_KAYITLAR()

        'REM |AD SOYAD|ŞEHİR|TELEFON|YAŞ|MAAŞ|GİRİŞ|
        Dim DT2 = From R As DataGridViewRow In DataGridView1.Rows
                  Where IsNumeric(R.Cells(3).Value) AndAlso IsNumeric(R.Cells(4).Value)
                  Select AD_SOYAD = R.Cells(0).Value, ŞEHİR = R.Cells(1).Value, YAŞ = CDbl(R.Cells(3).Value),
                         MAAŞ = CDbl(R.Cells(4).Value), GİRİŞ = R.Cells(3).Value
                  Where ŞEHİR <> ""
                  Group By ŞEHİR Into Group
                  Select New With {
ŞEHİR,
.SAYI = Group.Count(),
  .YAŞ_ORTALAMASI = Group.Average(Function(x) x.YAŞ),
.ENDÜŞÜK_MAAŞ = Group.Min(Function(x) x.MAAŞ),
.ENYÜKSEK_MAAŞ = Group.Max(Function(x) x.MAAŞ),
.TOPLAM_MAAŞ = Group.Sum(Function(x) x.MAAŞ),
.ORTALAMA_MAAŞ = Group.Average(Function(x) x.MAAŞ)
}

        ' The old columns are removed before the grid is bound to the new list of anonymous
        ' objects.
        DataGridView2.Columns.Clear()
        ' With the sample rows, BİLECİK (4677, 7467, 7322, 6559, 3087) averages 29112 / 5 = 5822.4
        ' and ZONGULDAK (8448, 1148, 1115, 6833, 10077) averages 27621 / 5 = 5524.2, so BİLECİK is
        ' listed first. The ZONGULDAK row also shows SAYI 5, an average age of 144 / 5 = 28.8, a
        ' lowest salary of 1115 and a highest of 10077. ToList runs the query once and binds the
        ' finished list.
        DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA_MAAŞ).ToList

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1 from scratch with six text columns and ten sample rows. Every value,
    ''' age and salary included, is stored as a string, which is why the summary queries test
    ''' IsNumeric and convert with CDbl.
    ''' </summary>
    Sub DGV1_SETUP()
        Dim DGV As DataGridView = DataGridView1
        DGV.Columns.Clear()
        DGV.Columns.Add("AD SOYAD", "AD SOYAD")
        DGV.Columns.Add("ŞEHİR", "ŞEHİR")
        DGV.Columns.Add("TELEFON", "TELEFON")
        DGV.Columns.Add("YAŞ", "YAŞ")
        DGV.Columns.Add("MAAŞ", "MAAŞ")
        DGV.Columns.Add("GİRİŞ", "GİRİŞ")
        ' The row template applies to rows created after it is set, so it has to come before the
        ' Rows.Add calls.
        DGV.RowTemplate.MinimumHeight = 32
        DGV.Rows.Add("BURCU ÇAYIR", "ZONGULDAK", "212 03 43", "16", "8448", "9.01.2022")
        DGV.Rows.Add("ERSİN ALP", "ZONGULDAK", "212 21 17", "35", "1148", "27.05.2024")
        DGV.Rows.Add("RAMAZAN BURGAZ", "BİLECİK", "212 32 40", "32", "4677", "26.05.2010")
        DGV.Rows.Add("NİHAT ULUER", "BİLECİK", "212 38 85", "18", "7467", "25.04.2015")
        DGV.Rows.Add("NAZLI ERDİL", "ZONGULDAK", "212 53 70", "35", "1115", "17.09.2023")
        DGV.Rows.Add("NİHAT EREL", "ZONGULDAK", "212 56 50", "25", "6833", "25.07.2022")
        DGV.Rows.Add("YAVUZ HORUZ", "BİLECİK", "212 56 57", "31", "7322", "19.06.2014")
        DGV.Rows.Add("UĞUR ÖRS", "BİLECİK", "212 57 60", "16", "6559", "3.04.2023")
        DGV.Rows.Add("AYTAÇ EKER", "BİLECİK", "212 64 30", "30", "3087", "19.04.2018")
        DGV.Rows.Add("ÇİĞDEM OVALI", "ZONGULDAK", "212 83 14", "33", "10077", "15.07.2016")

        DGV.Width = Me.Width - DGV.Left - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' As in Form1_Load, the grid has no new-row placeholder, so the numbering loop below sees
        ' only the records.
        DGV.AllowUserToAddRows = False
        DGV.Columns(0).Width = 200
        ' Copying cells to the clipboard always includes the column header texts.
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'REM SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        ' The row header column holds the row numbers written below, right-aligned in a
        ' 90-pixel-wide header.
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Row numbers are written once. The ten rows are numbered 1 to 10.
        ' Rows added, deleted or sorted later keep their old numbers.
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90
        ' Index Count - 1 is the last row; the Count > 0 check keeps an empty grid from being
        ' given index -1.
        If DGV.Rows.Count > 0 Then 'görünür son içeriği ustta göstermek için
            DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' Runs the same per-row query as the all-cities summary but keeps only rows whose city equals
    ''' the selected text, so at most one group, and therefore one summary row, reaches
    ''' DataGridView2. No ordering is applied because there is nothing to sort. Selecting BİLECİK,
    ''' for example, shows SAYI 5, an average age of 127 / 5 = 25.4, a lowest salary of 3087, a
    ''' highest of 7467, a total of 29112 and an average of 5822.4.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        'REM |AD SOYAD|ŞEHİR|TELEFON|YAŞ|MAAŞ|GİRİŞ|
        Dim DT2 = From R As DataGridViewRow In DataGridView1.Rows
                  Where IsNumeric(R.Cells(3).Value) AndAlso IsNumeric(R.Cells(4).Value)
                  Select AD_SOYAD = R.Cells(0).Value, ŞEHİR = R.Cells(1).Value, YAŞ = CDbl(R.Cells(3).Value),
                         MAAŞ = CDbl(R.Cells(4).Value), GİRİŞ = R.Cells(3).Value
                  Where ŞEHİR = ComboBox1.Text
                  Group By ŞEHİR Into Group
                  Select New With {
ŞEHİR,
.SAYI = Group.Count(),
  .YAŞ_ORTALAMASI = Group.Average(Function(x) x.YAŞ),
.ENDÜŞÜK_MAAŞ = Group.Min(Function(x) x.MAAŞ),
.ENYÜKSEK_MAAŞ = Group.Max(Function(x) x.MAAŞ),
.TOPLAM_MAAŞ = Group.Sum(Function(x) x.MAAŞ),
.ORTALAMA_MAAŞ = Group.Average(Function(x) x.MAAŞ)
}
        DataGridView2.Columns.Clear()
        ' If ComboBox1.Text matches no row, the list is empty and the grid gets no rows.
        DataGridView2.DataSource = DT2.ToList
    End Sub

    ''' <summary>
    ''' Builds an RTF document that lists this class with coloured keywords, type names, strings and
    ''' comments, and shows it in the KODGÖSTER_KOPYALANIR form. The listing is held in the string
    ''' literals here and is not read from the running code, so it changes only when these lines are
    ''' edited.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim RTF As New StringBuilder
        ' The opening brace starts the RTF group that the single closing brace at the end of the
        ' method closes. This line also declares the font table that the \fN switches below select
        ' from.
        RTF.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' In the colour table the leading semicolon makes entry 0 the default colour, so \cf1 to
        ' \cf5 select the five listed colours. Below they are used for keywords, plain text, type
        ' names, strings and comments.
        RTF.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        RTF.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        RTF.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 DGV1_SUM_COUNT_AVERAGE_MIN_MAX\cf2\par")
        RTF.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        RTF.AppendLine("  \cf1 Me\cf2 .Text = \cf4 ""DGV1_SUM_COUNT_AVERAGE_MIN_MAX""\cf2\par")
        RTF.AppendLine("  \cf1 Me\cf2 .AutoScaleMode = AutoScaleMode.None\par")
        RTF.AppendLine("  \cf1 Me\cf2 .Font = \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 14)\par")
        RTF.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        RTF.AppendLine("  Button1.Text = \cf4 ""T\f1\'dcM KAYITLAR""\cf2\par")
        RTF.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView1\par")
        RTF.AppendLine("  DGV.Width = \cf1 Me\cf2 .Width - DGV.Left - 50\par")
        RTF.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        RTF.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf2\par")
        RTF.AppendLine("  DGV = DataGridView2\par")
        RTF.AppendLine("  DGV.Width = \cf1 Me\cf2 .Width - DGV.Left - 50\par")
        RTF.AppendLine("  DGV.Height = \cf1 Me\cf2 .Height - DGV.Top - 50\par")
        RTF.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        RTF.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf2\par")
        RTF.AppendLine("  DGV1_SETUP()\par")
        RTF.AppendLine("  DGV1_COUNT_AVERAGE_MIN_MAX_SUM_T\'dcM_KAYITLAR()\par")
        RTF.AppendLine("  COMBOBOX1_BENZERS\f2\u304?Z_\'aaEH\u304?R_ADLARI()\par")
        RTF.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        RTF.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_BENZERS\u304?Z_\'aaEH\u304?R_ADLARI()\par")
        RTF.AppendLine("\par")
        RTF.AppendLine("  \cf1 Dim\cf2  \u304?S\u304?MLER = \cf1 From\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        RTF.AppendLine("                \cf1 Select\cf2  \'aaEH\u304?R = R.Cells(1).Value\par")
        RTF.AppendLine("                \cf1 Where\cf2  \'aaEH\u304?R <> \cf4 """"\cf2\par")
        RTF.AppendLine("                \cf1 Group\cf2  \cf1 By\cf2  \'aaEH\u304?R \cf1 Into\cf2  \cf1 Group\cf2\par")
        RTF.AppendLine("\par")
        RTF.AppendLine("  \cf5 REM KAYITLARI AD_SOYAD \u304?LE SE\f1\'c7EREK G\'d6STER\cf2\par")
        RTF.AppendLine("  ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        RTF.AppendLine("  ComboBox1.DisplayMember = \cf4 ""\f2\'aaEH\u304?R""\cf2\par")
        RTF.AppendLine("  ComboBox1.DataSource = \u304?S\u304?MLER.ToList\par")
        RTF.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        RTF.AppendLine("\par")
        RTF.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        RTF.AppendLine("  DGV1_COUNT_AVERAGE_MIN_MAX_SUM_T\f1\'dcM_KAYITLAR()\par")
        RTF.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        RTF.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DGV1_COUNT_AVERAGE_MIN_MAX_SUM_T\'dcM_KAYITLAR()\par")
        RTF.AppendLine("  \cf5 REM |AD SOYAD|\f2\'aaEH\u304?R|TELEFON|YA\'aa|MAA\'aa|G\u304?R\u304?\'aa|\cf2\par")
        RTF.AppendLine("  \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        RTF.AppendLine("            \cf1 Select\cf2  AD_SOYAD = R.Cells(0).Value, \'aaEH\u304?R = R.Cells(1).Value, YA\'aa = \cf1 CDbl\cf2 (R.Cells(3).Value),\par")
        RTF.AppendLine("                   MAA\'aa = \cf1 CDbl\cf2 (R.Cells(4).Value), G\u304?R\u304?\'aa = R.Cells(3).Value\par")
        RTF.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \'aaEH\u304?R \cf1 Into\cf2  \cf1 Group\cf2\par")
        RTF.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        RTF.AppendLine("\'aaEH\u304?R,\par")
        RTF.AppendLine(".SAYI = Group.Count(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine("  .YA\'aa_ORTALAMASI = Group.Average(\cf1 Function\cf2 (x) x.YA\'aa),\par")
        RTF.AppendLine(".END\f1\'dc\f2\'aa\f1\'dcK_MAA\f2\'aa = Group.Min(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine(".ENY\f1\'dcKSEK_MAA\f2\'aa = Group.Max(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine(".TOPLAM_MAA\'aa = Group.Sum(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine(".ORTALAMA_MAA\'aa = Group.Average(\cf1 Function\cf2 (x) x.MAA\'aa)\par")
        RTF.AppendLine("\}\par")
        RTF.AppendLine("\par")
        RTF.AppendLine("  DataGridView2.Columns.Clear()\par")
        RTF.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        RTF.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA_MAA\'aa).ToList\cf2\par")
        RTF.AppendLine("  DataGridView2.DataSource = DT2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA_MAA\'aa).ToList\par")
        RTF.AppendLine("\par")
        RTF.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        RTF.AppendLine("\par")
        RTF.AppendLine(" \cf1 Sub\cf2  DGV1_SETUP()\par")
        RTF.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView1\par")
        RTF.AppendLine("  DGV.Columns.Clear()\par")
        RTF.AppendLine("  DGV.Columns.Add(\cf4 ""AD SOYAD""\cf2 , \cf4 ""AD SOYAD""\cf2 )\par")
        RTF.AppendLine("  DGV.Columns.Add(\cf4 ""\'aaEH\u304?R""\cf2 , \cf4 ""\'aaEH\u304?R""\cf2 )\par")
        RTF.AppendLine("  DGV.Columns.Add(\cf4 ""TELEFON""\cf2 , \cf4 ""TELEFON""\cf2 )\par")
        RTF.AppendLine("  DGV.Columns.Add(\cf4 ""YA\'aa""\cf2 , \cf4 ""YA\'aa""\cf2 )\par")
        RTF.AppendLine("  DGV.Columns.Add(\cf4 ""MAA\'aa""\cf2 , \cf4 ""MAA\'aa""\cf2 )\par")
        RTF.AppendLine("  DGV.Columns.Add(\cf4 ""G\u304?R\u304?\'aa""\cf2 , \cf4 ""G\u304?R\u304?\'aa""\cf2 )\par")
        RTF.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""BURCU \f1\'c7AYIR""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 03 43""\cf2 , \cf4 ""16""\cf2 , \cf4 ""8448""\cf2 , \cf4 ""9.01.2022""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""ERS\f2\u304?N ALP""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 21 17""\cf2 , \cf4 ""35""\cf2 , \cf4 ""1148""\cf2 , \cf4 ""27.05.2024""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""RAMAZAN BURGAZ""\cf2 , \cf4 ""B\u304?LEC\u304?K""\cf2 , \cf4 ""212 32 40""\cf2 , \cf4 ""32""\cf2 , \cf4 ""4677""\cf2 , \cf4 ""26.05.2010""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""N\u304?HAT ULUER""\cf2 , \cf4 ""B\u304?LEC\u304?K""\cf2 , \cf4 ""212 38 85""\cf2 , \cf4 ""18""\cf2 , \cf4 ""7467""\cf2 , \cf4 ""25.04.2015""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""NAZLI ERD\u304?L""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 53 70""\cf2 , \cf4 ""35""\cf2 , \cf4 ""1115""\cf2 , \cf4 ""17.09.2023""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""N\u304?HAT EREL""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 56 50""\cf2 , \cf4 ""25""\cf2 , \cf4 ""6833""\cf2 , \cf4 ""25.07.2022""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""YAVUZ HORUZ""\cf2 , \cf4 ""B\u304?LEC\u304?K""\cf2 , \cf4 ""212 56 57""\cf2 , \cf4 ""31""\cf2 , \cf4 ""7322""\cf2 , \cf4 ""19.06.2014""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""U\u286?UR \f1\'d6RS""\cf2 , \cf4 ""B\f2\u304?LEC\u304?K""\cf2 , \cf4 ""212 57 60""\cf2 , \cf4 ""16""\cf2 , \cf4 ""6559""\cf2 , \cf4 ""3.04.2023""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""AYTA\f1\'c7 EKER""\cf2 , \cf4 ""B\f2\u304?LEC\u304?K""\cf2 , \cf4 ""212 64 30""\cf2 , \cf4 ""30""\cf2 , \cf4 ""3087""\cf2 , \cf4 ""19.04.2018""\cf2 )\par")
        RTF.AppendLine("  DGV.Rows.Add(\cf4 ""\f1\'c7\f2\u304?\u286?DEM OVALI""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 83 14""\cf2 , \cf4 ""33""\cf2 , \cf4 ""10077""\cf2 , \cf4 ""15.07.2016""\cf2 )\par")
        RTF.AppendLine("  DGV.Width = \cf1 Me\cf2 .Width - DGV.Left - 50\par")
        RTF.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        RTF.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf2\par")
        RTF.AppendLine("  DGV.Columns(0).Width = 200\par")
        RTF.AppendLine("  DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        RTF.AppendLine("  DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft\par")
        RTF.AppendLine("  DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        RTF.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f1\'dcNCELLEME\cf2\par")
        RTF.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf4 ""SIRA""\cf2\par")
        RTF.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight\par")
        RTF.AppendLine("  \cf1 For\cf2  R = 0 \cf1 To\cf2  DGV.Rows.Count - 1\par")
        RTF.AppendLine("   DGV.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        RTF.AppendLine("  \cf1 Next\cf2\par")
        RTF.AppendLine("  DGV.RowHeadersWidth = 90\par")
        RTF.AppendLine("  \cf1 If\cf2  DGV.Rows.Count > 0 \cf1 Then\cf2\par")
        RTF.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        RTF.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        RTF.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        RTF.AppendLine("\par")
        RTF.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        RTF.AppendLine("  \cf5 REM |AD SOYAD|\f2\'aaEH\u304?R|TELEFON|YA\'aa|MAA\'aa|G\u304?R\u304?\'aa|\cf2\par")
        RTF.AppendLine("  \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        RTF.AppendLine("            \cf1 Select\cf2  AD_SOYAD = R.Cells(0).Value, \'aaEH\u304?R = R.Cells(1).Value, YA\'aa = \cf1 CDbl\cf2 (R.Cells(3).Value),\par")
        RTF.AppendLine("                   MAA\'aa = \cf1 CDbl\cf2 (R.Cells(4).Value), G\u304?R\u304?\'aa = R.Cells(3).Value\par")
        RTF.AppendLine("            \cf1 Where\cf2  \'aaEH\u304?R = ComboBox1.Text\par")
        RTF.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \'aaEH\u304?R \cf1 Into\cf2  \cf1 Group\cf2\par")
        RTF.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        RTF.AppendLine("\'aaEH\u304?R,\par")
        RTF.AppendLine(".SAYI = Group.Count(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine("  .YA\'aa_ORTALAMASI = Group.Average(\cf1 Function\cf2 (x) x.YA\'aa),\par")
        RTF.AppendLine(".END\f1\'dc\f2\'aa\f1\'dcK_MAA\f2\'aa = Group.Min(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine(".ENY\f1\'dcKSEK_MAA\f2\'aa = Group.Max(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine(".TOPLAM_MAA\'aa = Group.Sum(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        RTF.AppendLine(".ORTALAMA_MAA\'aa = Group.Average(\cf1 Function\cf2 (x) x.MAA\'aa)\par")
        RTF.AppendLine("\}\par")
        RTF.AppendLine("  DataGridView2.Columns.Clear()\par")
        RTF.AppendLine("  DataGridView2.DataSource = DT2.ToList\par")
        RTF.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        RTF.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        RTF.AppendLine("")
        ' Resets the paragraph formatting and returns to the default colour for a last empty
        ' paragraph before the group is closed.
        RTF.AppendLine("\pard\cf0\f3\fs29\par")
        RTF.AppendLine("}")
        ' Assigning Rtf parses the whole string, so a malformed document, such as one with
        ' unbalanced header braces, makes the assignment fail. The other form is filled in before
        ' Show, so it opens with the listing already loaded.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = RTF.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' The suggested save name is this form's Name followed by .DOC, and FORM_CALL receives the
        ' same Name.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Name + ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
