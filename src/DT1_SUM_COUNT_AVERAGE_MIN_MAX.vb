' Loads ten sample people into a DataTable that holds only text and shows it in DataGridView1,
' then shows per-city age and salary summaries in DataGridView2. Nothing keeps the table in a
' field, so every summary and the city list read it back through DataGridView1.DataSource. That is
' why DT1_SETUP must run before them. Button1 rebuilds one summary row per city, sorted by average
' salary, and choosing a city in ComboBox1 replaces that with the chosen city's row alone. Button2
' builds an RTF listing of this form's code and hands it to the KODGÖSTER_KOPYALANIR form to
' display.
Imports System.Text

Public Class DT1_SUM_COUNT_AVERAGE_MIN_MAX
    ''' <summary>
    ''' Sizes both grids from the form's width, leaving 50 pixels on the right, and stretches
    ''' DataGridView2 down to 50 pixels above the form's bottom edge. The three calls at the end
    ''' must stay in this order, because the later two read the table that DT1_SETUP binds.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "DT1_SUM_COUNT_AVERAGE_MIN_MAX"
        ' With scaling off, the 14-point font set next enlarges the text without also rescaling
        ' the controls' designer sizes.
        Me.AutoScaleMode = AutoScaleMode.None

        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized
        Button1.Text = "TÜM KAYITLAR"

        Dim DGV As DataGridView = DataGridView1
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' This setting does not last, because DT1_SETUP runs later in this handler and sets
        ' AllowUserToAddRows back to True on the same grid.
        DGV.AllowUserToAddRows = False

        DGV = DataGridView2
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.Height = Me.Height - DGV.Top - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' DataGridView2 only shows computed summaries, so it offers no blank row for input.
        DGV.AllowUserToAddRows = False

        DT1_SETUP()
        DT1_SUM_COUNT_AVERAGE_MIN_MAX_TÜM_KAYITLAR()
        ' Runs last. Binding the city list can raise SelectedIndexChanged, and that handler would
        ' then replace the all-records summary with the first city's row.
        COMBOBOX1_BENZERSİZ_ŞEHİR_ADLARI()
    End Sub
    ''' <summary>
    ''' Fills ComboBox1 with each distinct non-empty city from column 1, in order of first
    ''' appearance. With the sample data that gives BİLECİK, then ZONGULDAK. The list is built only
    ''' once, at load, so a city typed into a new row later is not offered.
    ''' </summary>
    Private Sub COMBOBOX1_BENZERSİZ_ŞEHİR_ADLARI()
        ' If no DataTable has been bound yet, DT1 is Nothing and the query below fails on
        ' DT1.Rows.
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' Group By produces one element per distinct city value, and each element exposes that
        ' value under the property name ŞEHİR.
        Dim ŞEHİRLER = From R As DataRow In DT1.Rows
                Select ŞEHİR = R(1)
                Where ŞEHİR <> ""
                Group By ŞEHİR Into Group

        'REM KAYITLARI AD_SOYAD ŞEHİR SEÇİMİ YAPTIĞINA GÖRE GÖSTER
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' The items are grouping objects, not strings, so this member is what makes the list and
        ' ComboBox1.Text show the city name that the per-city query compares against.
        ComboBox1.DisplayMember = "ŞEHİR"
        ' ToList runs the query once, so the combo box binds to a fixed list. Together with
        ' DropDownList, the user can pick only these cities.
        ComboBox1.DataSource = ŞEHİRLER.ToList
    End Sub

    ''' <summary>
    ''' Recomputes from the table's current contents, so edits made in DataGridView1 since load are
    ''' included.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DT1_SUM_COUNT_AVERAGE_MIN_MAX_TÜM_KAYITLAR()
    End Sub
    ''' <summary>
    ''' Puts one row per city into DataGridView2, highest average salary first. ZONGULDAK's five
    ''' salaries total 28899, giving an average of 5779.8, with min 3558, max 9152 and age average
    ''' 147/5 = 29.4. Since BİLECİK's average of 6181.6 is higher, BİLECİK is listed first.
    ''' </summary>
    Private Sub DT1_SUM_COUNT_AVERAGE_MIN_MAX_TÜM_KAYITLAR()
        'REM TÜM KAYITLAR İÇİN HESAPLAMALAR
        'REM |AD SOYAD|ŞEHİR|TELEFON|YAŞ|MAAŞ|GİRİŞ|
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' YAŞ and MAAŞ are stored as text and converted with CDbl under the current culture. Rows
        ' with a missing or non-numeric value, such as one from a row the user added, are skipped.
        ' SAYI counts every remaining row in the city, including a salary of 0.
        ' With the sample data, BİLECİK gives SAYI 5, age average 132/5 = 26.4, min 2744,
        ' max 8588, total 30908 and average 6181.6.
        Dim DT2 = From R As DataRow In DT1.Rows
                Where IsNumeric(R(3)) AndAlso IsNumeric(R(4))
                Select AD_SOYAD = R(0), ŞEHİR = R(1), YAŞ = CDbl(R(3)),
                       MAAŞ = CDbl(R(4)), GİRİŞ = R(3)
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

        ' Clearing the old columns lets the grid generate fresh ones from the new list's
        ' properties instead of keeping columns from the previous binding.
        DataGridView2.Columns.Clear()
        ' ToList takes a snapshot, so later edits to the table leave this grid unchanged until one
        ' of the summary methods runs again. The LINQ sort is stable, so cities with equal
        ' averages keep their group order.
        DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA_MAAŞ).ToList
    End Sub
    ''' <summary>
    ''' Builds the sample table with all six columns typed as String, so ages and salaries are text
    ''' that the summary queries must convert. The ten rows are split five per city between BİLECİK
    ''' and ZONGULDAK. The table is then bound to DataGridView1 and the grid is formatted.
    ''' </summary>
    Sub DT1_SETUP()
        Dim Dt1 As New DataTable
        ' The queries read these columns by position: R(1) is the city, R(3) the age and R(4) the
        ' salary. Inserting or reordering columns here changes what they summarize.
        Dt1.Columns.Add("AD SOYAD", GetType(String))
        Dt1.Columns.Add("ŞEHİR", GetType(String))
        Dt1.Columns.Add("TELEFON", GetType(String))
        Dt1.Columns.Add("YAŞ", GetType(String))
        Dt1.Columns.Add("MAAŞ", GetType(String))
        Dt1.Columns.Add("GİRİŞ", GetType(String))
        Dt1.Rows.Add("MÜCAHİT TOPLU", "BİLECİK", "212 27 28", "28", "8311", "6.12.2015")
        Dt1.Rows.Add("ŞEVKET KUŞ", "ZONGULDAK", "212 41 38", "25", "9152", "5.09.2014")
        Dt1.Rows.Add("TAMER TALMAÇ", "BİLECİK", "212 42 34", "19", "7140", "28.05.2024")
        Dt1.Rows.Add("PELİN BİLGE", "BİLECİK", "212 58 56", "35", "8588", "18.05.2024")
        Dt1.Rows.Add("BASRİ HOROZ", "BİLECİK", "212 61 26", "19", "4125", "28.08.2013")
        Dt1.Rows.Add("HACI ADA", "ZONGULDAK", "212 65 82", "34", "3558", "27.12.2022")
        Dt1.Rows.Add("FEYZULLAH DİLSİZ", "ZONGULDAK", "212 67 12", "35", "8868", "24.12.2023")
        Dt1.Rows.Add("HÜSEYİN KAVAS", "ZONGULDAK", "212 74 10", "19", "3707", "29.08.2014")
        Dt1.Rows.Add("OĞUZ MEDE", "ZONGULDAK", "212 78 83", "34", "3614", "31.08.2021")
        Dt1.Rows.Add("ALEV YANGIN", "BİLECİK", "212 84 82", "31", "2744", "25.07.2010")
        ' Set before binding, so the rows created from the DataTable take this minimum height from
        ' the template.
        DataGridView1.RowTemplate.MinimumHeight = 32
        DataGridView1.DataSource = Dt1
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50

        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Turns on the blank new row at the bottom. That row is counted in Rows.Count in the loops
        ' below.
        DataGridView1.AllowUserToAddRows = True
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'REM SATIR NUMARALARINI GÜNCELLEME
        For c = 0 To DataGridView1.Columns.Count - 1
            ' Runs after binding, because the columns are generated only once the DataTable is set
            ' as DataSource. For this table the loop covers six columns.
            DataGridView1.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Numbers the row headers from 1. With the new row turned on there are eleven rows, so the
        ' blank row shows 11. Numbers are assigned only here, so rows the user adds later get
        ' none.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
        ' The guard avoids setting index -1 on an empty grid. Otherwise the grid scrolls as far as
        ' it can toward the last row, which here is the blank new row.
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' Each selection recomputes from the table, so edits made in DataGridView1 are included.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        DT1_ŞEHİR_SEÇİMİ_İLE_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Uses the same conversions and aggregates as the all-records summary, but keeps only rows
    ''' whose city equals ComboBox1.Text, so DataGridView2 gets at most one row and needs no sort.
    ''' For example, choosing ZONGULDAK gives SAYI 5, age average 29.4, min 3558, max 9152, total
    ''' 28899 and average 5779.8. If every row for the city fails the numeric check, the grid ends
    ''' up empty.
    ''' </summary>
    Private Sub DT1_ŞEHİR_SEÇİMİ_İLE_HESAPLAMA()
        'REM ŞEHİR SEÇİMİ İLE HESAPLAMA
        'REM |AD SOYAD|ŞEHİR|TELEFON|YAŞ|MAAŞ|GİRİŞ|
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' The numeric filter runs before the city filter, so a row with a non-numeric age or
        ' salary is dropped whatever its city.
        Dim DT2 = From R As DataRow In DT1.Rows
                Where IsNumeric(R(3)) AndAlso IsNumeric(R(4))
                Select AD_SOYAD = R(0), ŞEHİR = R(1), YAŞ = CDbl(R(3)),
                   MAAŞ = CDbl(R(4)), GİRİŞ = R(3)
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
        ' Clears the previous binding's columns so the new list's properties produce matching
        ' ones.
        DataGridView2.Columns.Clear()
        ' Since only one city is left after filtering, grouping yields at most one element, and
        ' the list is bound unsorted.
        DataGridView2.DataSource = DT2.ToList
    End Sub

    ''' <summary>
    ''' Builds an RTF document that shows this form's code as colored text, loads it into
    ''' KODGÖSTER_KOPYALANIR's RichTextBox and shows that form. The listing is literal text written
    ''' in these lines, not read from the methods above, so it changes only when these strings are
    ''' edited.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' RTF readers ignore the line breaks that AppendLine adds. The \par ending each listing
        ' line is what starts a new line in the control.
        Dim str As New System.Text.StringBuilder
        ' Opens the outer RTF group that the last AppendLine closes. The font table defines f0 to
        ' f3, and \ansicpg names the code page used to read the \'hh escapes below.
        str.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' Color table entries are numbered from 1 after the leading empty entry. As the listing
        ' uses them, \cf1 marks keywords, \cf2 plain code, \cf3 the class name, \cf4 string
        ' literals and \cf5 comments.
        str.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        str.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' \pard resets paragraph formatting and \fs19 sets the size in half-points. Later lines
        ' switch between \f0, \f1 and \f2 mid-line wherever a character needs a different charset
        ' from the font table.
        str.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 DT1_SUM_COUNT_AVERAGE_MIN_MAX\cf2\par")
        str.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        ' Each doubled quote in the Visual Basic string becomes one quote character in the RTF, so
        ' the listing shows ordinary string literals.
        str.AppendLine("  \cf1 Me\cf2 .Text = \cf4 ""DT1_SUM_COUNT_AVERAGE_MIN_MAX""\cf2\par")
        str.AppendLine("  \cf1 Me\cf2 .AutoScaleMode = AutoScaleMode.None\par")
        str.AppendLine("  \cf1 Me\cf2 .Font = \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 14)\par")
        str.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        str.AppendLine("  Button1.Text = \cf4 ""T\f1\'dcM KAYITLAR""\cf2\par")
        str.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView1\par")
        str.AppendLine("  DGV.Width = \cf1 Me\cf2 .Width - DGV.Left - 50\par")
        str.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        str.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf2\par")
        str.AppendLine("  DGV = DataGridView2\par")
        str.AppendLine("  DGV.Width = \cf1 Me\cf2 .Width - DGV.Left - 50\par")
        str.AppendLine("  DGV.Height = \cf1 Me\cf2 .Height - DGV.Top - 50\par")
        str.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        str.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf2\par")
        str.AppendLine("  DT1_SETUP()\par")
        str.AppendLine("  DT1_SUM_COUNT_AVERAGE_MIN_MAX_T\'dcM_KAYITLAR()\par")
        str.AppendLine("  COMBOBOX1_BENZERS\f2\u304?Z_\'aaEH\u304?R_ADLARI()\par")
        str.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")

        str.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_BENZERS\u304?Z_\'aaEH\u304?R_ADLARI()\par")
        str.AppendLine("  \cf1 Dim\cf2  DT1 \cf1 As\cf2  DataTable = DataGridView1.DataSource\par")
        str.AppendLine("  \cf1 Dim\cf2  \u304?S\u304?MLER = \cf1 From\cf2  R \cf1 As\cf2  DataRow \cf1 In\cf2  DT1.Rows\par")
        str.AppendLine("                \cf1 Select\cf2  \'aaEH\u304?R = R(1)\par")
        str.AppendLine("                \cf1 Where\cf2  \'aaEH\u304?R <> \cf4 """"\cf2\par")
        str.AppendLine("                \cf1 Group\cf2  \cf1 By\cf2  \'aaEH\u304?R \cf1 Into\cf2  \cf1 Group\cf2\par")
        str.AppendLine("\par")

        str.AppendLine("  \cf5 REM KAYITLARI AD_SOYAD \u304?LE SE\f1\'c7EREK G\'d6STER\cf2\par")
        str.AppendLine("  ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        str.AppendLine("  ComboBox1.DisplayMember = \cf4 ""\f2\'aaEH\u304?R""\cf2\par")
        str.AppendLine("  ComboBox1.DataSource = \u304?S\u304?MLER.ToList\par")
        str.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")

        str.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        str.AppendLine("  DT1_SUM_COUNT_AVERAGE_MIN_MAX_T\f1\'dcM_KAYITLAR()\par")
        str.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")

        str.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DT1_SUM_COUNT_AVERAGE_MIN_MAX_T\'dcM_KAYITLAR()\par")
        str.AppendLine("  \cf5 REM T\'dcM KAYITLAR \f2\u304?\f1\'c7\f2\u304?N HESAPLAMALAR\cf2\par")
        str.AppendLine("  \cf5 REM |AD SOYAD|\'aaEH\u304?R|TELEFON|YA\'aa|MAA\'aa|G\u304?R\u304?\'aa|\cf2\par")
        str.AppendLine("  \cf1 Dim\cf2  DT1 \cf1 As\cf2  DataTable = DataGridView1.DataSource\par")
        str.AppendLine("  \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  DataRow \cf1 In\cf2  DT1.Rows\par")
        str.AppendLine("            \cf1 Select\cf2  AD_SOYAD = R(0), \'aaEH\u304?R = R(1), YA\'aa = \cf1 CDbl\cf2 (R(3)),\par")
        str.AppendLine("                   MAA\'aa = \cf1 CDbl\cf2 (R(4)), G\u304?R\u304?\'aa = R(3)\par")
        str.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \'aaEH\u304?R \cf1 Into\cf2  \cf1 Group\cf2\par")
        ' \{ and \} escape the braces so they appear as text instead of opening or closing RTF
        ' groups.
        str.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        str.AppendLine("\'aaEH\u304?R,\par")
        str.AppendLine(".SAYI = Group.Count(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine("  .YA\'aa_ORTALAMASI = Group.Average(\cf1 Function\cf2 (x) x.YA\'aa),\par")
        str.AppendLine(".END\f1\'dc\f2\'aa\f1\'dcK_MAA\f2\'aa = Group.Min(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine(".ENY\f1\'dcKSEK_MAA\f2\'aa = Group.Max(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine(".TOPLAM_MAA\'aa = Group.Sum(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine(".ORTALAMA_MAA\'aa = Group.Average(\cf1 Function\cf2 (x) x.MAA\'aa)\par")
        str.AppendLine("\}\par")
        str.AppendLine("\par")


        str.AppendLine("  DataGridView2.Columns.Clear()\par")
        str.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        str.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA_MAA\'aa).ToList\cf2\par")
        str.AppendLine("  DataGridView2.DataSource = DT2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA_MAA\'aa).ToList\par")
        str.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        str.AppendLine(" \cf1 Sub\cf2  DT1_SETUP()\par")
        str.AppendLine("  \cf1 Dim\cf2  Dt1 \cf1 As\cf2  \cf1 New\cf2  DataTable\par")
        str.AppendLine("  Dt1.Columns.Add(\cf4 ""AD SOYAD""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        str.AppendLine("  Dt1.Columns.Add(\cf4 ""\'aaEH\u304?R""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        str.AppendLine("  Dt1.Columns.Add(\cf4 ""TELEFON""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        str.AppendLine("  Dt1.Columns.Add(\cf4 ""YA\'aa""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        str.AppendLine("  Dt1.Columns.Add(\cf4 ""MAA\'aa""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        str.AppendLine("  Dt1.Columns.Add(\cf4 ""G\u304?R\u304?\'aa""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""M\f1\'dcCAH\f2\u304?T TOPLU""\cf2 , \cf4 ""B\u304?LEC\u304?K""\cf2 , \cf4 ""212 27 28""\cf2 , \cf4 ""28""\cf2 , \cf4 ""8311""\cf2 , \cf4 ""6.12.2015""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""\'aaEVKET KU\'aa""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 41 38""\cf2 , \cf4 ""25""\cf2 , \cf4 ""9152""\cf2 , \cf4 ""5.09.2014""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""TAMER TALMA\f1\'c7""\cf2 , \cf4 ""B\f2\u304?LEC\u304?K""\cf2 , \cf4 ""212 42 34""\cf2 , \cf4 ""19""\cf2 , \cf4 ""7140""\cf2 , \cf4 ""28.05.2024""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""PEL\u304?N B\u304?LGE""\cf2 , \cf4 ""B\u304?LEC\u304?K""\cf2 , \cf4 ""212 58 56""\cf2 , \cf4 ""35""\cf2 , \cf4 ""8588""\cf2 , \cf4 ""18.05.2024""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""BASR\u304? HOROZ""\cf2 , \cf4 ""B\u304?LEC\u304?K""\cf2 , \cf4 ""212 61 26""\cf2 , \cf4 ""19""\cf2 , \cf4 ""4125""\cf2 , \cf4 ""28.08.2013""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""HACI ADA""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 65 82""\cf2 , \cf4 ""34""\cf2 , \cf4 ""3558""\cf2 , \cf4 ""27.12.2022""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""FEYZULLAH D\u304?LS\u304?Z""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 67 12""\cf2 , \cf4 ""35""\cf2 , \cf4 ""8868""\cf2 , \cf4 ""24.12.2023""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""H\f1\'dcSEY\f2\u304?N KAVAS""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 74 10""\cf2 , \cf4 ""19""\cf2 , \cf4 ""3707""\cf2 , \cf4 ""29.08.2014""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""O\u286?UZ MEDE""\cf2 , \cf4 ""ZONGULDAK""\cf2 , \cf4 ""212 78 83""\cf2 , \cf4 ""34""\cf2 , \cf4 ""3614""\cf2 , \cf4 ""31.08.2021""\cf2 )\par")
        str.AppendLine("  Dt1.Rows.Add(\cf4 ""ALEV YANGIN""\cf2 , \cf4 ""B\u304?LEC\u304?K""\cf2 , \cf4 ""212 84 82""\cf2 , \cf4 ""31""\cf2 , \cf4 ""2744""\cf2 , \cf4 ""25.07.2010""\cf2 )\par")
        str.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        str.AppendLine("  DataGridView1.DataSource = Dt1\par")
        str.AppendLine("  DataGridView1.Width = \cf1 Me\cf2 .Width - DataGridView1.Left - 50\par")
        str.AppendLine("\par")
        str.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        str.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 True\cf2\par")
        str.AppendLine("  \cf5 REM DataGridView1.Columns(0).Width = 100\cf2\par")
        str.AppendLine("  DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        str.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f1\'dcNCELLEME\cf2\par")
        str.AppendLine("  \cf1 For\cf2  c = 0 \cf1 To\cf2  DataGridView1.Columns.Count - 1\par")
        str.AppendLine("   DataGridView1.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter\par")
        str.AppendLine("  \cf1 Next\cf2\par")
        str.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf4 ""SIRA""\cf2\par")
        str.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight\par")
        str.AppendLine("  DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter\par")
        str.AppendLine("  \cf1 For\cf2  R = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        str.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        str.AppendLine("  \cf1 Next\cf2\par")
        str.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        str.AppendLine("  \cf1 If\cf2  DataGridView1.Rows.Count > 0 \cf1 Then\cf2\par")
        str.AppendLine("   DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1\par")
        str.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        str.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        str.AppendLine("\par")

        str.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        str.AppendLine("  DT1_\f2\'aaEH\u304?R_SE\f1\'c7\f2\u304?M\u304?_\u304?LE_HESAPLAMA()\par")
        str.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")

        str.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DT1_\'aaEH\u304?R_SE\f1\'c7\f2\u304?M\u304?_\u304?LE_HESAPLAMA()\par")
        str.AppendLine("  \cf5 REM \'aaEH\u304?R SE\f1\'c7\f2\u304?M\u304? \u304?LE HESAPLAMA\cf2\par")
        str.AppendLine("  \cf5 REM |AD SOYAD|\'aaEH\u304?R|TELEFON|YA\'aa|MAA\'aa|G\u304?R\u304?\'aa|\cf2\par")
        str.AppendLine("  \cf1 Dim\cf2  DT1 \cf1 As\cf2  DataTable = DataGridView1.DataSource\par")
        str.AppendLine("  \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  DataRow \cf1 In\cf2  DT1.Rows\par")
        str.AppendLine("            \cf1 Select\cf2  AD_SOYAD = R(0), \'aaEH\u304?R = R(1), YA\'aa = \cf1 CDbl\cf2 (R(3)),\par")
        str.AppendLine("                   MAA\'aa = \cf1 CDbl\cf2 (R(4)), G\u304?R\u304?\'aa = R(3)\par")
        str.AppendLine("            \cf1 Where\cf2  \'aaEH\u304?R = ComboBox1.Text\par")
        str.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \'aaEH\u304?R \cf1 Into\cf2  \cf1 Group\cf2\par")
        str.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        str.AppendLine("\'aaEH\u304?R,\par")
        str.AppendLine(".SAYI = Group.Count(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine("  .YA\'aa_ORTALAMASI = Group.Average(\cf1 Function\cf2 (x) x.YA\'aa),\par")
        str.AppendLine(".END\f1\'dc\f2\'aa\f1\'dcK_MAA\f2\'aa = Group.Min(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine(".ENY\f1\'dcKSEK_MAA\f2\'aa = Group.Max(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine(".TOPLAM_MAA\'aa = Group.Sum(\cf1 Function\cf2 (x) x.MAA\'aa),\par")
        str.AppendLine(".ORTALAMA_MAA\'aa = Group.Average(\cf1 Function\cf2 (x) x.MAA\'aa)\par")
        str.AppendLine("\}\par")
        str.AppendLine("  DataGridView2.Columns.Clear()\par")
        str.AppendLine("  DataGridView2.DataSource = DT2.ToList\par")
        str.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        str.AppendLine("\par")
        str.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        str.AppendLine()
        ' Ends with an empty paragraph in font f3 at 29 half-points. The next line closes the
        ' group opened in the header.
        str.AppendLine("\pard\cf0\f3\fs29\par")
        str.AppendLine("}")

        ' Setting Rtf parses the whole string at once, so the group braces must balance for the
        ' control to accept it.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = str.ToString
        ' ZoomFactor enlarges only the display, not the font sizes stored in the RTF.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' Both this value and FORM_CALL come from this form's Name property, so a form named ABC
        ' would suggest ABC.DOC.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show is modeless, so this form stays usable while the listing is open.
        KODGÖSTER_KOPYALANIR.Show()
        Exit Sub
    End Sub
End Class
