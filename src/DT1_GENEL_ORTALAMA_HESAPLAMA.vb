' Shows each student's weighted grade average from a fixed table of grades, in two grids and a
' name picker. NOTLARI_YÜKLE fills DataGridView1 with a DataTable, and every other routine reads
' that table back through DataGridView1.DataSource. DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA writes
' one row per student into DataGridView2, and picking a name in ComboBox1 replaces that list with
' the chosen student's row only. Both routines get each grade's weight from HARFNOTU_SAYISI.
' Button2 sends a fixed, colour-coded RTF listing of the class to the KODGÖSTER_KOPYALANIR form.
Imports System.Text

Public Class DT1_GENEL_ORTALAMA_HESAPLAMA

    ''' <summary>
    ''' The order matters: NOTLARI_YÜKLE must run before the average calculation and the ComboBox
    ''' fill. Both of those cast DataGridView1.DataSource to a DataTable, and before the load that
    ''' source is Nothing, so DT1.Rows would throw.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "DT1_GENEL_ORTALAMA_HESAPLAMA"
        ' Turning off auto-scaling keeps the controls at their designer pixel sizes while the form
        ' font grows to 14.
        Me.AutoScaleMode = AutoScaleMode.None
        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized

        Button1.Text = "TÜMÜNÜ HESAPLA"
        NOTLARI_YÜKLE()

        Dim DGV1 As DataGridView = DataGridView1
        ' The grid reaches the form's right edge less a 50-pixel margin, e.g. a 1920-wide form
        ' with the grid at Left 12 gives 1920 - 12 - 50 = 1858.
        DGV1.Width = Me.Width - DGV1.Left - 50
        DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        Dim DGV2 As DataGridView = DataGridView2
        DGV2.Width = Me.Width - DGV2.Left - 50
        DGV2.Height = Me.Height - DGV2.Top - 50
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' DataGridView2 is bound to a List of query results, so an empty new-row line would have
        ' nowhere to go and is hidden.
        DGV2.AllowUserToAddRows = False

        ' Fills DataGridView2 with all students before the ComboBox exists as a filter.
        DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
        COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
    End Sub
    ''' <summary>
    ''' Binds ComboBox1 to one item per distinct, non-blank name in column 0 of the grade table.
    ''' </summary>
    Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
        ' Kaynak DataTable
        Const SQL1 = 0

        Dim DT1 As DataTable = DataGridView1.DataSource
        ' Group By yields one object per distinct name, carrying İSİM and Group, in order of first
        ' appearance; the sample data gives two items, MEHMET YILDIZ then ZEYNEP ARSLAN.
        Dim İSİMLER = From R As DataRow In DT1.Rows
                      Select İSİM = R(SQL1)
                      Where İSİM <> ""
                      Group By İSİM Into Group

        ' REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' Must match the property name İSİM produced by the Group By, or the list would show each
        ' object's type name instead of the student.
        ComboBox1.DisplayMember = "İSİM"
        ' Binding the list selects an item, and from then on every selection change narrows
        ' DataGridView2 to that one student.
        ComboBox1.DataSource = İSİMLER.ToList
    End Sub
    ''' <summary>
    ''' Rebuilds the all-students list in DataGridView2 after a ComboBox selection has narrowed it
    ''' to one row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
    End Sub


    ''' <summary>
    ''' Builds the grade table. The averaging queries read columns by position (0 name, 3 AKTS, 4
    ''' letter grade), so reordering these columns breaks them.
    ''' </summary>
    Sub NOTLARI_YÜKLE()
        Dim DT1 As New DataTable
        DT1.Columns.Clear()
        DT1.Columns.Add("AD SOYAD", GetType(String))
        DT1.Columns.Add("DÖNEM", GetType(String))
        DT1.Columns.Add("DERS KODU VE ADI", GetType(String))
        ' The rows below pass AKTS as text such as "2" and "5", and the table converts them into
        ' this Double column on Add.
        DT1.Columns.Add("AKTS", GetType(Double))
        DT1.Columns.Add("HARF NOTU", GetType(String))

        DT1.Rows.Add("MEHMET YILDIZ", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "BC")
        DT1.Rows.Add("MEHMET YILDIZ", "1", "ENG101 İngilizce I", "2", "DD")
        DT1.Rows.Add("MEHMET YILDIZ", "1", "İST101 İstatistik I", "5", "CC")
        DT1.Rows.Add("ZEYNEP ARSLAN", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "AA")
        DT1.Rows.Add("ZEYNEP ARSLAN", "1", "ENG101 İngilizce I", "2", "AA")
        ' AKTS is a Double column. The fractional credit 5.2 is given as a number, not as the text
        ' "5,2", so it reads the same whatever the culture's decimal separator. With 5.2, ZEYNEP
        ' ARSLAN gets 27.96 / 9.2 = 3.0391.
        DT1.Rows.Add("ZEYNEP ARSLAN", "1", "İST101 İstatistik I", 5.2, "CB")
        ' This binding is the single shared source that every other routine reads back.
        DataGridView1.DataSource = DT1
    End Sub
    ''' <summary>
    ''' Computes the AKTS-weighted average for every student and shows the results in DataGridView2,
    ''' highest first.
    ''' </summary>
    Private Sub DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()

        ' REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA

        Dim DT1 As DataTable = DataGridView1.DataSource
        ' Each row becomes name, AKTS and AKTS × grade weight; rows are grouped by name, and the
        ' average is the sum of products over the sum of AKTS, rounded to 4 places. MEHMET YILDIZ:
        ' 2×2.7 + 2×1 + 5×2 = 17.4, over 9 AKTS gives 1.9333.
        Dim DT2 = From R As DataRow In DT1.Rows
                  Select İSİM = R(0), AKTS = CDbl(R(3)), TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))
                  Group By İSİM Into Group
                  Select New With {
                      İSİM,
                      .TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),
                      .TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),
                      .ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)
                  }

        ' ToList makes the results bindable, and each result property becomes a grid column. A
        ' student whose AKTS sum to 0 gets NaN from the Double division rather than an exception.
        DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList

        DataGridView1.DataSource = DT1

    End Sub

    ''' <summary>
    ''' Any change of the selected name recomputes DataGridView2 for that name alone.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        DT1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Same calculation as DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA, restricted to the name currently
    ''' shown in ComboBox1.
    ''' </summary>
    Private Sub DT1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
        ' REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA
        Dim DT1 As DataTable = DataGridView1.DataSource

        ' The Where clause keeps only rows whose name equals ComboBox1.Text exactly, so the result
        ' holds at most one group. If no name matches, the list is empty and the grid is cleared.
        Dim DT2 = From R As DataRow In DT1.Rows
                  Select İSİM = R(0),
                        AKTS = CDbl(R(3)),
                        TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))
                  Where İSİM <> "" And İSİM = ComboBox1.Text
                  Group By İSİM Into Group
                  Select New With {
                      İSİM,
                      .TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),
                      .TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),
                      .ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)
                  }

        DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList

    End Sub


    ''' <summary>
    ''' Maps a letter grade to its weight; the averaging queries multiply this weight by the
    ''' course's AKTS.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        ' Any runtime error in the body is skipped, and execution continues with the weight found
        ' so far.
        On Error Resume Next
        ' Upper-casing makes the match case-insensitive, so "cb" gives 2.3. Surrounding spaces are
        ' not removed, so "CB " matches nothing.
        harfnotu = UCase(harfnotu)
        ' The default applies to any code not listed below, so an unknown grade counts as 0. For
        ' example, "XX" on a 5-AKTS course adds 0 to the numerator while still adding 5 to the
        ' divisor.
        Dim HARFKATSAYISI As Double = 0
        ' These are separate If statements rather than ElseIf, so each one is tested. The codes
        ' are distinct, so at most one assignment takes effect.
        If harfnotu = "AA" Then HARFKATSAYISI = 4
        If harfnotu = "AB" Then HARFKATSAYISI = 3.7
        If harfnotu = "BA" Then HARFKATSAYISI = 3.3
        If harfnotu = "BB" Then HARFKATSAYISI = 3
        If harfnotu = "BC" Then HARFKATSAYISI = 2.7
        If harfnotu = "CB" Then HARFKATSAYISI = 2.3
        If harfnotu = "CC" Then HARFKATSAYISI = 2
        If harfnotu = "DC" Then HARFKATSAYISI = 1.5
        If harfnotu = "DD" Then HARFKATSAYISI = 1
        If harfnotu = "FF" Then HARFKATSAYISI = 0
        If harfnotu = "YT" Then HARFKATSAYISI = 0
        Return HARFKATSAYISI
    End Function

    ''' <summary>
    ''' Builds a syntax-coloured listing of this class as RTF and shows it in KODGÖSTER_KOPYALANIR.
    ''' The listing is fixed text, so changes to the methods above do not appear in it unless these
    ''' lines are edited too.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Line breaks added by AppendLine are ignored by RTF, and only the \par control words
        ' start new lines in the displayed text.
        Dim myrtf As New StringBuilder
        ' Opens the RTF group that the final "}" closes, sets the ANSI code page used for \'hh
        ' escapes, and declares fonts \f0 to \f3.
        myrtf.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' The colour table's leading ";" makes \cf0 the default colour, and entries 1 to 5 follow
        ' in order.
        myrtf.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        myrtf.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' In this listing, \cf1 marks keywords, \cf2 plain text, \cf3 the class name, \cf4 string
        ' literals and \cf5 comments.
        myrtf.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 DT1_GENEL_ORTALAMA_HESAPLAMA\cf2\par")
        myrtf.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        ' The doubled quotes in the VB literal produce single quote characters in the RTF.
        myrtf.AppendLine("  \cf1 Me\cf2 .Text = \cf4 ""DT1_GENEL_ORTALAMA_HESAPLAMA""\cf2\par")
        myrtf.AppendLine("  \cf1 Me\cf2 .AutoScaleMode = AutoScaleMode.None\par")
        myrtf.AppendLine("  \cf1 Me\cf2 .Font = \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 14)\par")
        myrtf.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        myrtf.AppendLine("\par")
        ' Turkish letters are written as RTF escapes, \'hh under the declared code page here,
        ' because a raw non-ASCII character would not survive the header's \ansi setting.
        myrtf.AppendLine("  Button1.Text = \cf4 ""T\f1\'dcM\'dcN\'dc HESAPLA""\cf2\par")
        myrtf.AppendLine("  NOTLARI_Y\'dcKLE()\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("  \cf1 Dim\cf2  DGV1 \cf1 As\cf2  DataGridView = DataGridView1\par")
        myrtf.AppendLine("  DGV1.Width = \cf1 Me\cf2 .Width - DGV1.Left - 50\par")
        myrtf.AppendLine("  DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        myrtf.AppendLine("  \cf5 'DGV1.AllowUserToAddRows = False\cf2\par")
        myrtf.AppendLine("  \cf1 Dim\cf2  DGV2 \cf1 As\cf2  DataGridView = DataGridView2\par")
        myrtf.AppendLine("  DGV2.Width = \cf1 Me\cf2 .Width - DGV2.Left - 50\par")
        myrtf.AppendLine("  DGV2.Height = \cf1 Me\cf2 .Height - DGV2.Top - 50\par")
        myrtf.AppendLine("  DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        myrtf.AppendLine("  DGV2.AllowUserToAddRows = \cf1 False\cf2\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("  DGV1_GENEL_ORTALAMA_T\'dcM\'dcN\'dc_HESAPLAMA()\par")
        myrtf.AppendLine("  DGV1.Columns(2).Width = 500\par")
        myrtf.AppendLine("  COMBOBOX1_BENZERS\f2\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        myrtf.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        myrtf.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_BENZERS\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        myrtf.AppendLine("   \cf1 Dim\cf2  DT1 \cf1 As\cf2  DataTable = DataGridView1.DataSource\par")
        myrtf.AppendLine("   \cf1 Dim\cf2  \u304?S\u304?MLER = \cf1 From\cf2  R \cf1 As\cf2  DataRow \cf1 In\cf2  DT1.Rows\par")
        myrtf.AppendLine("                 \cf1 Select\cf2  \u304?S\u304?M = R(0)\par")
        myrtf.AppendLine("                 \cf1 Where\cf2  \u304?S\u304?M <> \cf4 """"\cf2\par")
        myrtf.AppendLine("                 \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("   \cf5 REM KAYITLARI AD_SOYAD \u304?LE SE\f1\'c7EREK G\'d6STER\cf2\par")
        myrtf.AppendLine("   ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        myrtf.AppendLine("   ComboBox1.DisplayMember = \cf4 ""\f2\u304?S\u304?M""\cf2\par")
        myrtf.AppendLine("   ComboBox1.DataSource = \u304?S\u304?MLER.ToList\par")
        myrtf.AppendLine("  \cf1 End\cf2  \cf1 Sub\cf2\par")
        myrtf.AppendLine("  \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        myrtf.AppendLine("   DGV1_GENEL_ORTALAMA_T\f1\'dcM\'dcN\'dc_HESAPLAMA()\par")
        myrtf.AppendLine("  \cf1 End\cf2  \cf1 Sub\cf2\par")
        myrtf.AppendLine("  \cf1 Sub\cf2  NOTLARI_Y\'dcKLE()\par")
        myrtf.AppendLine("   \cf1 Dim\cf2  DT1 \cf1 As\cf2  \cf1 New\cf2  DataTable\par")
        myrtf.AppendLine("   DT1.Columns.Clear()\par")
        myrtf.AppendLine("   DT1.Columns.Add(\cf4 ""AD SOYAD""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        myrtf.AppendLine("   DT1.Columns.Add(\cf4 ""D\'d6NEM""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        myrtf.AppendLine("   DT1.Columns.Add(\cf4 ""DERS KODU VE ADI""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        myrtf.AppendLine("   DT1.Columns.Add(\cf4 ""AKTS""\cf2 , \cf1 GetType\cf2 (\cf1 Double\cf2 ))\par")
        myrtf.AppendLine("   DT1.Columns.Add(\cf4 ""HARF NOTU""\cf2 , \cf1 GetType\cf2 (\cf1 String\cf2 ))\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("   DT1.Rows.Add(\cf4 ""MEHMET YILDIZ""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""BC""\cf2 )\par")
        myrtf.AppendLine("   DT1.Rows.Add(\cf4 ""\f1 MEHMET YILDIZ""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \f2\u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""DD""\cf2 )\par")
        myrtf.AppendLine("   DT1.Rows.Add(\cf4 ""\f1 MEHMET YILDIZ""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\f2\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5""\cf2 , \cf4 ""CC""\cf2 )\par")
        myrtf.AppendLine("   DT1.Rows.Add(\cf4 ""ZEYNEP ARSLAN""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2 )\par")
        myrtf.AppendLine("   DT1.Rows.Add(\cf4 ""ZEYNEP ARSLAN""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2 )\par")
        myrtf.AppendLine("   DT1.Rows.Add(\cf4 ""ZEYNEP ARSLAN""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5,2""\cf2 , \cf4 ""CB""\cf2 )\par")
        myrtf.AppendLine("   DataGridView1.DataSource = DT1\par")
        myrtf.AppendLine("  \cf1 End\cf2  \cf1 Sub\cf2\par")
        myrtf.AppendLine("  \cf1 Private\cf2  \cf1 Sub\cf2  DGV1_GENEL_ORTALAMA_T\f1\'dcM\'dcN\'dc_HESAPLAMA()\par")
        myrtf.AppendLine("   \cf5 REM LINQ SQL \f2\u304?LE GENEL ORTALAMA HESAPLAMA\cf2\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("   \cf5 'DT1.Columns.Add(""HARF \f1\'c7ARPAN"", GetType(Double))\cf2\par")
        myrtf.AppendLine("   \cf5 'For Each R As DataRow In DT1.Rows\cf2\par")
        myrtf.AppendLine("   \cf5 ' R(5) = HARFNOTU_SAYISI(R(4))\cf2\par")
        myrtf.AppendLine("   \cf5 'Next\cf2\par")
        myrtf.AppendLine("   \cf5 'DT1.Columns.Add(""AKTS X HARF\'c7ARPANI"", GetType(Double))\cf2\par")
        myrtf.AppendLine("   \cf5 'For Each R As DataRow In DT1.Rows\cf2\par")
        myrtf.AppendLine("   \cf5 ' R(6) = R(3) * HARFNOTU_SAYISI(R(4))\cf2\par")
        myrtf.AppendLine("   \cf5 'Next\cf2\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("   \cf1 Dim\cf2  DT1 \cf1 As\cf2  DataTable = DataGridView1.DataSource\par")
        myrtf.AppendLine("   \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  DataRow \cf1 In\cf2  DT1.Rows\par")
        myrtf.AppendLine("             \cf1 Select\cf2  \f2\u304?S\u304?M = R(0), AKTS = \cf1 CDbl\cf2 (R(3)), TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R(3)) * HARFNOTU_SAYISI(R(4))\par")
        myrtf.AppendLine("             \cf1 Group\cf2  \cf1 By\cf2  \f2\u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        ' Braces meant as visible text are escaped as \{ and \} so RTF does not read them as group
        ' delimiters.
        myrtf.AppendLine("             \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        myrtf.AppendLine("\u304?S\u304?M,\par")
        myrtf.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        myrtf.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        myrtf.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        myrtf.AppendLine("\}\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("   \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        myrtf.AppendLine("   \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        myrtf.AppendLine("   DataGridView2.DataSource = DT2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("   DataGridView1.DataSource = DT1\par")
        myrtf.AppendLine("  \cf1 End\cf2  \cf1 Sub\cf2\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("  \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        myrtf.AppendLine("   DT1_GENEL_ORTALAMA_\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        myrtf.AppendLine("  \cf1 End\cf2  \cf1 Sub\cf2\par")
        myrtf.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DT1_GENEL_ORTALAMA_\f1\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        myrtf.AppendLine("  \cf5 REM LINQ SQL \u304?LE GENEL ORTALAMA HESAPLAMA\cf2\par")
        myrtf.AppendLine("  \cf1 Dim\cf2  DT1 \cf1 As\cf2  DataTable = DataGridView1.DataSource\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("  \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  DataRow \cf1 In\cf2  DT1.Rows\par")
        myrtf.AppendLine("            \cf1 Select\cf2  \u304?S\u304?M = R(0),\par")
        myrtf.AppendLine("AKTS = \cf1 CDbl\cf2 (R(3)),\par")
        myrtf.AppendLine("TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R(3)) * HARFNOTU_SAYISI(R(4))\par")
        myrtf.AppendLine("            \cf1 Where\cf2  \f2\u304?S\u304?M <> \cf4 """"\cf2  \cf1 And\cf2  \u304?S\u304?M = ComboBox1.Text\par")
        myrtf.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        myrtf.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        myrtf.AppendLine("\u304?S\u304?M,\par")
        myrtf.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        myrtf.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        myrtf.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        myrtf.AppendLine("\}\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        myrtf.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        myrtf.AppendLine("  DataGridView2.DataSource = DT2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        myrtf.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        myrtf.AppendLine(" \cf1 Function\cf2  HARFNOTU_SAYISI(\cf1 ByVal\cf2  harfnotu) \cf1 As\cf2  \cf1 Double\cf2\par")
        myrtf.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        myrtf.AppendLine("  harfnotu = UCase(harfnotu)\par")
        myrtf.AppendLine("  \cf1 Dim\cf2  HARFKATSAYISI \cf1 As\cf2  \cf1 Double\cf2  = 0\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 4\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.7\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.3\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.7\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.3\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1.5\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DD""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""FF""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        myrtf.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""YT""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        myrtf.AppendLine("  \cf1 Return\cf2  HARFKATSAYISI\par")
        myrtf.AppendLine(" \cf1 End\cf2  \cf1 Function\cf2\par")
        myrtf.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("\par")
        myrtf.AppendLine("")
        ' Resets colour and font for a trailing empty paragraph.
        myrtf.AppendLine("\pard\cf0\f3\fs29\par")
        ' Balances the group opened by {\rtf1; without it the Rtf string below is malformed.
        myrtf.AppendLine("}")

        ' Assigning Rtf makes the RichTextBox parse the string, so any syntax error in the lines
        ' above surfaces here.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = myrtf.ToString()
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' The suggested save name is the form's Name plus ".DOC".
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name + ".DOC"
        ' Tells the viewer form which form sent the listing.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Uses the project's default instance of the viewer form, so repeated clicks reuse and
        ' refill the same window.
        KODGÖSTER_KOPYALANIR.Show()

    End Sub
End Class
