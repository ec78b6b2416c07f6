' Fills DataGridView1 with sample course rows (student name, term, course, credits, letter grade)
' and computes each student's credit-weighted grade average into DataGridView2. On load,
' NOTLARI_YÜKLE builds the columns and rows, DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA groups the rows
' by name into totals sorted by average, and ComboBox1 is bound to the distinct names. Both
' calculation methods read cells 0, 3 and 4 by position and convert them through AKTS_SAYISI and
' HARFNOTU_SAYISI, so the column order set in NOTLARI_YÜKLE is a contract they share. Button1
' recomputes every student, picking a name in ComboBox1 narrows the result to that student, and
' Button2 builds an RTF listing of VB source and opens it in KODGÖSTER_KOPYALANIR.
Imports System.Text

Public Class DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA

    ''' <summary>
    ''' The order of the calls matters: the grid columns and rows must exist before the averages are
    ''' computed, before column 2 is resized, and before the name list is built from the rows.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "DGV1_GENEL_ORTALAMA_HESAPLAMA"
        ' With AutoScaleMode set to None, the 14-point font below enlarges the text but does not
        ' rescale the controls' positions or sizes.
        Me.AutoScaleMode = AutoScaleMode.None
        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized

        Button1.Text = "TÜMÜNÜ HESAPLA"
        ' Creates the columns, so Columns(2) further down only exists after this call.
        NOTLARI_YÜKLE()

        ' DataGridView1 keeps the default AllowUserToAddRows, so its last row is a blank new-row
        ' placeholder that the queries must skip.
        Dim DGV1 As DataGridView = DataGridView1
        DGV1.Width = Me.Width - DGV1.Left - 50
        DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Dim DGV2 As DataGridView = DataGridView2
        DGV2.Width = Me.Width - DGV2.Left - 50
        DGV2.Height = Me.Height - DGV2.Top - 50
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' The output grid shows only computed result rows, so the blank entry row is turned off
        ' here.
        DGV2.AllowUserToAddRows = False

        ' Fills DataGridView2 with all students before the ComboBox is bound.
        DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
        DGV1.Columns(2).Width = 500
        COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
    End Sub
    ''' <summary>
    ''' Builds the distinct-name list for ComboBox1 by grouping DataGridView1's name cells. Groups
    ''' keep the order in which a name first appears, so the list starts with AHMET YILMAZ and then
    ''' MEHMET KAYA. Names are grouped by exact value, so the same name in different letter case
    ''' gives two entries.
    ''' </summary>
    Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()

        ' The cell value is an Object, and a late-bound comparison treats Nothing as equal to "",
        ' so the blank placeholder row is dropped along with empty names.
        Dim İSİMLER = From R As DataGridViewRow In DataGridView1.Rows
                      Select İSİM = R.Cells(0).Value
                      Where İSİM <> ""
                      Group By İSİM Into Group

        'REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' The "İSİM" display member must match the range-variable name in the query above, since
        ' it becomes the property name of each grouped item. It is set before DataSource so that
        ' the first binding already shows the name and not the item's ToString.
        ComboBox1.DisplayMember = "İSİM"
        ' ToList materializes the lazy query, because a ComboBox DataSource needs a list. Binding
        ' a non-empty list selects its first entry, which raises SelectedIndexChanged and runs the
        ' per-student calculation.
        ComboBox1.DataSource = İSİMLER.ToList

    End Sub
    ''' <summary>
    ''' Recomputes from the current contents of DataGridView1, so rows the user has edited or added
    ''' are included. ComboBox1's name list is not rebuilt here.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Credit-weighted average per student: the sum of credits times grade points, divided by the
    ''' sum of credits. For AHMET YILMAZ: 2×2.7 + 2×1 + 5×2 = 17.4, and 17.4 / 9 = 1.9333. The
    ''' Select runs before the Where, so every grid row is converted, including the blank new-row
    ''' placeholder. CDbl(Nothing) gives 0, so that row does not throw, and non-numeric credit text
    ''' in any row is counted as 0 credits.
    ''' </summary>
    Private Sub DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
        'REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA

        Dim dt2 = From R As DataGridViewRow In DataGridView1.Rows
                  Select İSİM = R.Cells(0).Value,
                         AKTS = AKTS_SAYISI(R.Cells(3).Value),
                         TOPLAM_AKTSXHARFÇARPAN = AKTS_SAYISI(R.Cells(3).Value) * HARFNOTU_SAYISI(R.Cells(4).Value)
                  Where İSİM <> ""
                  Group By İSİM Into Group
                  Select New With {
                      İSİM,
                      .TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),
                      .TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),
                      .ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)
                      }

        ' ToList turns the lazy query into a list the grid can bind to. The grid then generates
        ' one column for each property of the anonymous type. Sorting descending puts MEHMET KAYA
        ' (3.0391) above AHMET YILMAZ (1.9333). A student whose credits sum to 0 gets NaN or
        ' Infinity from the Double division instead of an exception.
        DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList

    End Sub
    ''' <summary>
    ''' Column indexes are fixed by the order of the Add calls: 0 name, 3 credits, 4 letter grade.
    ''' The calculation methods read exactly these indexes. Clear runs first so that calling this
    ''' again does not stack a second set of columns.
    ''' </summary>
    Sub NOTLARI_YÜKLE()
        Dim DGV1 As DataGridView = DataGridView1
        DGV1.Columns.Clear()
        DGV1.Columns.Add("AD SOYAD", "AD SOYAD")
        DGV1.Columns.Add("DÖNEM", "DÖNEM")
        DGV1.Columns.Add("DERS KODU VE ADI", "DERS KODU VE ADI")
        DGV1.Columns.Add("AKTS", "AKTS")
        DGV1.Columns.Add("HARF NOTU", "HARF NOTU")

        ' Credits are given as text such as "2" and are converted later by AKTS_SAYISI.
        DGV1.Rows.Add("AHMET YILMAZ", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "BC")
        DGV1.Rows.Add("AHMET YILMAZ", "1", "ENG101 İngilizce I", "2", "DD")
        DGV1.Rows.Add("AHMET YILMAZ", "1", "İST101 İstatistik I", "5", "CC")
        DGV1.Rows.Add("MEHMET KAYA", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "AA")
        DGV1.Rows.Add("MEHMET KAYA", "1", "ENG101 İngilizce I", "2", "AA")
        ' The fractional credit 5.2 is stored as a number, not as the text "5,2", so it reads the
        ' same whatever the culture's decimal separator, and MEHMET KAYA gets
        ' (8 + 8 + 11.96) / 9.2 = 3.0391.
        DGV1.Rows.Add("MEHMET KAYA", "1", "İST101 İstatistik I", 5.2, "CB")

    End Sub
    ''' <summary>
    ''' Maps a letter grade to its grade points by comparing the upper-cased value with each code in
    ''' turn. For example, "cb" becomes "CB" and yields 2.3. Any value that is not one of the listed
    ''' codes, including blank, lowercase-free typos or text with spaces around it, returns the
    ''' starting value 0.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        ' Any runtime error in the body is skipped, and execution falls through to the Return, so
        ' this function never throws.
        On Error Resume Next
        harfnotu = UCase(harfnotu)
        Dim HARFKATSAYISI As Double = 0
        ' The checks are independent Ifs, not ElseIf, so every line is tested; the codes are
        ' distinct, so at most one of them matches.
        If harfnotu = "AA" Then HARFKATSAYISI = 4
        If harfnotu = "AB" Then HARFKATSAYISI = 3.7
        If harfnotu = "BA" Then HARFKATSAYISI = 3.3
        If harfnotu = "BB" Then HARFKATSAYISI = 3
        If harfnotu = "BC" Then HARFKATSAYISI = 2.7
        If harfnotu = "CB" Then HARFKATSAYISI = 2.3
        If harfnotu = "CC" Then HARFKATSAYISI = 2
        If harfnotu = "DC" Then HARFKATSAYISI = 1.5
        If harfnotu = "DD" Then HARFKATSAYISI = 1
        ' FF and YT both score 0, which equals the default. They are listed only to make the
        ' mapping explicit.
        If harfnotu = "FF" Then HARFKATSAYISI = 0
        If harfnotu = "YT" Then HARFKATSAYISI = 0
        Return HARFKATSAYISI
    End Function

    ''' <summary>
    ''' Converts a credit cell to Double. Nothing gives 0, a numeric value passes through (5.2 stays
    ''' 5.2), and text is parsed with the current culture. Non-numeric text such as "abc" raises
    ''' InvalidCastException, which is turned into 0. Any other exception type still reaches the
    ''' caller.
    ''' </summary>
    Private Function AKTS_SAYISI(ByVal akts As Object) As Double
        Try
            Return CDbl(akts)
        Catch ex As InvalidCastException
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs whenever the selection changes, including the first selection made when ComboBox1 is
    ''' bound to the name list.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        DGV1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Uses the same weighted-average query as the all-students method, with the rows restricted to
    ''' those whose name equals ComboBox1.Text. At most one group can come out. Choosing MEHMET
    ''' KAYA, for example, gives TOPLAM_AKTSXHARFÇARPAN 27.96, TOPLAM_AKTS 9.2 and ORTALAMA 3.0391.
    ''' If the text matches no row, DataGridView2 is bound to an empty list.
    ''' </summary>
    Private Sub DGV1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
        'REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA

        Dim dt2 = From R As DataGridViewRow In DataGridView1.Rows
                  Select İSİM = R.Cells(0).Value,
                            AKTS = AKTS_SAYISI(R.Cells(3).Value),
                            TOPLAM_AKTSXHARFÇARPAN = AKTS_SAYISI(R.Cells(3).Value) * HARFNOTU_SAYISI(R.Cells(4).Value)
                  Where İSİM <> "" And İSİM = ComboBox1.Text
                  Group By İSİM Into Group
                  Select New With {
                      İSİM,
                      .TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),
                      .TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),
                      .ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)
                      }

        ' Sorting a one-row result changes nothing. The call keeps the binding in the same shape
        ' as the all-students view, so the grid shows the same columns.
        DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList

    End Sub

    ''' <summary>
    ''' Builds an RTF document line by line. A header comes first, with a font table, a color table
    ''' and view settings, then VB source text in which \cf1 to \cf5 select color-table entries for
    ''' keywords, type names, string literals and comments. Doubled quotes in the VB literals become
    ''' single quote characters in the RTF text. Each \par ends one displayed line; the line breaks
    ''' added by AppendLine are ignored by RTF.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim STR As New StringBuilder

        STR.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        STR.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        STR.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        STR.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 DGV1_GENEL_ORTALAMA_T\f1\'dcM\'dcN\'dc_HESAPLAMA\cf2\par")
        STR.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        STR.AppendLine("  \cf1 Me\cf2 .Text = \cf4 ""DGV1_GENEL_ORTALAMA_HESAPLAMA""\cf2\par")
        STR.AppendLine("  \cf1 Me\cf2 .AutoScaleMode = AutoScaleMode.None\par")
        STR.AppendLine("  \cf1 Me\cf2 .Font = \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 14)\par")
        STR.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        STR.AppendLine("\par")
        STR.AppendLine("  Button1.Text = \cf4 ""T\'dcM\'dcN\'dc HESAPLA""\cf2\par")
        STR.AppendLine("  NOTLARI_Y\'dcKLE()\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf1 Dim\cf2  DGV1 \cf1 As\cf2  DataGridView = DataGridView1\par")
        STR.AppendLine("  DGV1.Width = \cf1 Me\cf2 .Width - DGV1.Left - 50\par")
        STR.AppendLine("  DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        STR.AppendLine("  \cf5 'DGV1.AllowUserToAddRows = False\cf2\par")
        STR.AppendLine("  \cf1 Dim\cf2  DGV2 \cf1 As\cf2  DataGridView = DataGridView2\par")
        STR.AppendLine("  DGV2.Width = \cf1 Me\cf2 .Width - DGV2.Left - 50\par")
        STR.AppendLine("  DGV2.Height = \cf1 Me\cf2 .Height - DGV2.Top - 50\par")
        STR.AppendLine("  DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        STR.AppendLine("  DGV2.AllowUserToAddRows = \cf1 False\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine("  DGV1_GENEL_ORTALAMA_T\'dcM\'dcN\'dc_HESAPLAMA()\par")
        STR.AppendLine("  DGV1.Columns(2).Width = 500\par")
        STR.AppendLine("  COMBOBOX1_BENZERS\f2\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        STR.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_BENZERS\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf1 Dim\cf2  \u304?S\u304?MLER = \cf1 From\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        STR.AppendLine("                \cf1 Select\cf2  \u304?S\u304?M = R.Cells(0).Value\par")
        STR.AppendLine("                \cf1 Where\cf2  \u304?S\u304?M <> \cf4 """"\cf2\par")
        STR.AppendLine("                \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf5 REM KAYITLARI AD_SOYAD \u304?LE SE\f1\'c7EREK G\'d6STER\cf2\par")
        STR.AppendLine("  ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        STR.AppendLine("  ComboBox1.DisplayMember = \cf4 ""\f2\u304?S\u304?M""\cf2\par")
        STR.AppendLine("  ComboBox1.DataSource = \u304?S\u304?MLER.ToList\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        STR.AppendLine("  DGV1_GENEL_ORTALAMA_T\f1\'dcM\'dcN\'dc_HESAPLAMA()\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DGV1_GENEL_ORTALAMA_T\'dcM\'dcN\'dc_HESAPLAMA()\par")
        STR.AppendLine("  \cf5 REM LINQ SQL \f2\u304?LE GENEL ORTALAMA HESAPLAMA\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf1 Dim\cf2  dt2 = \cf1 From\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        STR.AppendLine("            \cf1 Select\cf2  \u304?S\u304?M = R.Cells(0).Value,\par")
        STR.AppendLine("AKTS = \cf1 CDbl\cf2 (R.Cells(3).Value),\par")
        STR.AppendLine("TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R.Cells(3).Value) * HARFNOTU_SAYISI(R.Cells(4).Value)\par")
        STR.AppendLine("            \cf1 Where\cf2  \f2\u304?S\u304?M <> \cf4 """"\cf2\par")
        STR.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        STR.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        STR.AppendLine("\u304?S\u304?M,\par")
        STR.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        STR.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        STR.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        STR.AppendLine("\}\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        STR.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        STR.AppendLine("  DataGridView2.DataSource = dt2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        STR.AppendLine("\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine(" \cf1 Sub\cf2  NOTLARI_Y\'dcKLE()\par")
        STR.AppendLine("  \cf1 Dim\cf2  DGV1 \cf1 As\cf2  DataGridView = DataGridView1\par")
        STR.AppendLine("  DGV1.Columns.Clear()\par")
        STR.AppendLine("  DGV1.Columns.Add(\cf4 ""AD SOYAD""\cf2 , \cf4 ""AD SOYAD""\cf2 )\par")
        STR.AppendLine("  DGV1.Columns.Add(\cf4 ""D\'d6NEM""\cf2 , \cf4 ""D\'d6NEM""\cf2 )\par")
        STR.AppendLine("  DGV1.Columns.Add(\cf4 ""DERS KODU VE ADI""\cf2 , \cf4 ""DERS KODU VE ADI""\cf2 )\par")
        STR.AppendLine("  DGV1.Columns.Add(\cf4 ""AKTS""\cf2 , \cf4 ""AKTS""\cf2 )\par")
        STR.AppendLine("  DGV1.Columns.Add(\cf4 ""HARF NOTU""\cf2 , \cf4 ""HARF NOTU""\cf2 )\par")
        STR.AppendLine("\par")
        STR.AppendLine("  DGV1.Rows.Add(\cf4 ""AHMET YILMAZ""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""BC""\cf2 )\par")
        STR.AppendLine("  DGV1.Rows.Add(\cf4 ""\f1 AHMET YILMAZ""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \f2\u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""DD""\cf2 )\par")
        STR.AppendLine("  DGV1.Rows.Add(\cf4 ""\f1 AHMET YILMAZ""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\f2\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5""\cf2 , \cf4 ""CC""\cf2 )\par")
        STR.AppendLine("  DGV1.Rows.Add(\cf4 ""MEHMET KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2 )\par")
        STR.AppendLine("  DGV1.Rows.Add(\cf4 ""MEHMET KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2 )\par")
        STR.AppendLine("  DGV1.Rows.Add(\cf4 ""MEHMET KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5,2""\cf2 , \cf4 ""CB""\cf2 )\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf5 'DGV1.Columns.Add(""HARF \f1\'c7ARPAN"", ""HARF \'c7ARPAN"")\cf2\par")
        STR.AppendLine("  \cf5 'For Each R As DataGridViewRow In DGV1.Rows\cf2\par")
        STR.AppendLine("  \cf5 ' R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)\cf2\par")
        STR.AppendLine("  \cf5 'Next\cf2\par")
        STR.AppendLine("  \cf5 'DGV1.Columns.Add(""AKTS X HARF\'c7ARPANI"", ""AKTS X HARF\'c7ARPANI"")\cf2\par")
        STR.AppendLine("  \cf5 'For Each R As DataGridViewRow In DGV1.Rows\cf2\par")
        STR.AppendLine("  \cf5 ' R.Cells(6).Value = R.Cells(3).Value * HARFNOTU_SAYISI(R.Cells(4).Value)\cf2\par")
        STR.AppendLine("  \cf5 'Next\cf2\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        STR.AppendLine(" \cf1 Function\cf2  HARFNOTU_SAYISI(\cf1 ByVal\cf2  harfnotu) \cf1 As\cf2  \cf1 Double\cf2\par")
        STR.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        STR.AppendLine("  harfnotu = UCase(harfnotu)\par")
        STR.AppendLine("  \cf1 Dim\cf2  HARFKATSAYISI \cf1 As\cf2  \cf1 Double\cf2  = 0\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 4\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.7\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.3\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.7\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.3\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1.5\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DD""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""FF""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        STR.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""YT""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        STR.AppendLine("  \cf1 Return\cf2  HARFKATSAYISI\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Function\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        STR.AppendLine("  DGV1_GENEL_ORTALAMA_\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        STR.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DGV1_GENEL_ORTALAMA_\f1\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        STR.AppendLine("  \cf5 REM LINQ SQL \u304?LE GENEL ORTALAMA HESAPLAMA\cf2\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf1 Dim\cf2  dt2 = \cf1 From\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        STR.AppendLine("            \cf1 Select\cf2  \u304?S\u304?M = R.Cells(0).Value,\par")
        STR.AppendLine("            AKTS = \cf1 CDbl\cf2 (R.Cells(3).Value),\par")
        STR.AppendLine("            TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R.Cells(3).Value) * HARFNOTU_SAYISI(R.Cells(4).Value)\par")
        STR.AppendLine("            \cf1 Where\cf2  \f2\u304?S\u304?M <> \cf4 """"\cf2  \cf1 And\cf2  \u304?S\u304?M = ComboBox1.Text\par")
        STR.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        STR.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        STR.AppendLine("\u304?S\u304?M,\par")
        STR.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        STR.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        STR.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        STR.AppendLine("\}\par")
        STR.AppendLine("\par")
        STR.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        STR.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        STR.AppendLine("  DataGridView2.DataSource = dt2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        STR.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        STR.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        STR.AppendLine("")
        ' Resets the paragraph, color and font before the final group closes with the } on the
        ' next line. That brace balances the opening {\rtf1, and the Rtf setter rejects the
        ' document with an ArgumentException if the groups do not balance.
        STR.AppendLine("\pard\cf0\f3\fs29\par")
        STR.AppendLine("}")
        ' KODGÖSTER_KOPYALANIR is used through its VB default instance, so repeated clicks fill
        ' and show the same form object. Assigning Rtf replaces whatever the box held before.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = STR.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' Presets the save dialog's file name from this form's Name property with a .DOC
        ' extension; the content it holds is RTF.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show is non-modal, so this window stays usable while the listing is open.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
