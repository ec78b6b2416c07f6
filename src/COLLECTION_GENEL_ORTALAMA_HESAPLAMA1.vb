''' <summary>
''' Loads a fixed set of student course grades into DataGridView1 and computes each student's
''' credit-weighted grade average into DataGridView2. Each calculation copies DataGridView1's rows
''' into per-row ArrayLists. A LINQ query then scores each letter grade through HARFNOTU_SAYISI,
''' multiplies it by the AKTS credit, groups by name and divides the summed products by the summed
''' credits. The load handler fills the grid, shows the all-students result, then fills ComboBox1
''' with the distinct names; choosing a name narrows DataGridView2 to that student, and Button1
''' brings back the full table. Button2 builds a color-coded RTF source listing and hands it to the
''' KODGÖSTER_KOPYALANIR form.
''' </summary>
Public Class COLLECTION_GENEL_ORTALAMA_HESAPLAMA1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "COLLECTION_GENEL_ORTALAMA_HESAPLAMA"
        ' With AutoScaleMode set to None, the form does not rescale its designer layout when the
        ' larger font is assigned on the next line, so the control positions that the sizing below
        ' reads stay as designed.
        Me.AutoScaleMode = AutoScaleMode.None
        ' Controls that do not set their own font inherit this 14-point Arial, including the grids
        ' and the combo box.
        Me.Font = New Font("ARIAL", 14)
        ' The sizing below reads Me.Width and Me.Height, so it depends on this running first.
        Me.WindowState = FormWindowState.Maximized

        Button1.Text = "TÜMÜNÜ HESAPLA"
        NOTLARI_YÜKLE()

        Dim DGV1 As DataGridView = DataGridView1
        ' Stretches the grid to 50 pixels short of the form's right edge. With a maximized form
        ' 1600 wide and the grid at Left 20, the width becomes 1600 - 20 - 50 = 1530.
        DGV1.Width = Me.Width - DGV1.Left - 50
        DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Dim DGV2 As DataGridView = DataGridView2
        DGV2.Width = Me.Width - DGV2.Left - 50
        ' Fills the remaining height the same way. With a form 900 high and the grid at Top 300,
        ' the height is 550.
        DGV2.Height = Me.Height - DGV2.Top - 50
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Only DataGridView2 drops the new-row line. DataGridView1 keeps it, so every query over
        ' its rows must skip the empty name.
        DGV2.AllowUserToAddRows = False

        ' DataGridView1 must already be filled by NOTLARI_YÜKLE. Columns(2) only exists after
        ' that, which is why its width is set after this call.
        C1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
        DGV1.Columns(2).Width = 500
        ' Runs last. Binding the combo box can raise SelectedIndexChanged, which replaces the
        ' all-students table in DataGridView2 with the selected student's row.
        COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
    End Sub

    ''' <summary>
    ''' Collects the distinct student names in DataGridView1 and binds them to ComboBox1, one item
    ''' per name. Group By keeps the order in which each name first appears, so the sample data
    ''' lists MERT KAYA before BARAN TOSUN.
    ''' </summary>
    Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
        ' This declaration creates a new ArrayList for each variable. A2 is replaced for every
        ' row, so each entry of A1 is a separate copy of one row.
        Dim A1, A2 As New ArrayList
        ' The loop also reaches DataGridView1's new-row line last, whose cells all hold Nothing.
        For Each R As DataGridViewRow In DataGridView1.Rows
            A2 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                A2.Add(C.Value)
            Next C
            A1.Add(A2)
        Next R

        ' Select runs before Where here too, so the empty new row is read and then filtered out by
        ' the blank-name test.
        Dim İSİMLER = From R As ArrayList In A1
                      Select İSİM = R(0)
                      Where İSİM <> ""
                      Group By İSİM Into Group

        'REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER

        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' The items are groups with an İSİM property. Setting DisplayMember before DataSource
        ' makes the list show names, and ComboBox1.Text then matches the name the per-student
        ' query filters on.
        ComboBox1.DisplayMember = "İSİM"
        ' Binding selects the first group, which is MERT KAYA with the sample rows. When this
        ' raises SelectedIndexChanged, DataGridView2 finishes the load showing only that student.
        ComboBox1.DataSource = İSİMLER.ToList
    End Sub
    ''' <summary>
    ''' Runs on every selection change, including the one caused by binding, and always recomputes
    ''' from the grid's current cells.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Same calculation as C1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA, except the Where also requires the
    ''' name to equal ComboBox1.Text. At most one group results, so the descending sort has nothing
    ''' to reorder. The query is deferred, so ComboBox1.Text is read when ToList runs it. Choosing
    ''' BARAN TOSUN yields one row: 27.96 points over 9.2 credits, average 3.0391.
    ''' </summary>
    Private Sub COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
        'DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA
        Dim C1 As New Collection, A1 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                A1.Add(C.Value)
            Next C
            ' Enumerating the Collection in the query yields the row lists in the order they were
            ' added here, which is the grid's row order.
            C1.Add(A1)
        Next R

        'LINQ GENEL ORTALAMA HESAPLAMA
        Dim DT2 = From R As ArrayList In C1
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
        'GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ
        DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList
    End Sub
    ''' <summary>
    ''' Recomputes the table for all students, replacing any single-student view. ComboBox1 keeps
    ''' its current selection, so the table and the combo box can show different things until the
    ''' selection changes again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        C1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Computes every student's average: credits times grade points are summed per name, divided by
    ''' the summed credits, rounded to four places and listed highest first. With the sample rows,
    ''' MERT KAYA gets 2×2.7 + 2×1 + 5×2 = 17.4 over 9 credits, or 1.9333. BARAN TOSUN gets 8 + 8 +
    ''' 5.2×2.3 = 27.96 over 9.2 credits, or 3.0391, so BARAN TOSUN comes first. If every credit of
    ''' a student is 0, both sums are 0 and ORTALAMA is NaN rather than an error.
    ''' </summary>
    Private Sub C1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
        'DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA
        Dim C1 As New Collection, A1 As New ArrayList
        ' Reads the grid's current values, so edits a user makes in DataGridView1 after loading
        ' are included in the next calculation.
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1 = New ArrayList
            ' A fresh ArrayList per row is required. Reusing one list would make every entry in C1
            ' the same object holding only the last row. Indexes used below follow the column
            ' order set in NOTLARI_YÜKLE: 0 is the name, 3 is AKTS, 4 is the letter grade.
            For Each C As DataGridViewCell In R.Cells
                ' Values are copied as they are. String AKTS text is converted by CDbl only when
                ' ToList runs the query, using the current culture's decimal separator, and text
                ' that is not a number raises an error at that point.
                A1.Add(C.Value)
            Next C
            ' The copy of the trailing new row lands here too. CDbl of its empty AKTS gives 0 and
            ' its grade scores 0, so the Select does not fail before the blank-name test drops the
            ' row.
            C1.Add(A1)
        Next R

        'LINQ GENEL ORTALAMA HESAPLAMA
        Dim DT2 = From R As ArrayList In C1
                  Select İSİM = R(0),
AKTS = CDbl(R(3)),
TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))
                  Where İSİM <> ""
                  Group By İSİM Into Group
                  Select New With {
İSİM,
.TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),
.TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),
.ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)
}
        'GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ
        DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1 with five text columns and six sample course rows. The queries read
    ''' cells by position, so inserting a column before AKTS or HARF NOTU would shift the indexes
    ''' they use.
    ''' </summary>
    Sub NOTLARI_YÜKLE()
        Dim DGV1 As DataGridView = DataGridView1
        ' Clearing columns first lets a repeated call rebuild the grid instead of appending a
        ' second set of five columns.
        DGV1.Columns.Clear()
        ' Each call's first argument is the column name and its second is the header text. Here
        ' the two are always the same.
        DGV1.Columns.Add("AD SOYAD", "AD SOYAD")
        DGV1.Columns.Add("DÖNEM", "DÖNEM")
        DGV1.Columns.Add("DERS KODU VE ADI", "DERS KODU VE ADI")
        DGV1.Columns.Add("AKTS", "AKTS")
        DGV1.Columns.Add("HARF NOTU", "HARF NOTU")

        Dim C1 As New Collection
        ' Values are stored as strings, except a fractional AKTS, which is stored as a number so it
        ' reads the same in every locale. AKTS is parsed only at calculation time.
        C1.Add(New ArrayList({"MERT KAYA", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "BC"}))
        C1.Add(New ArrayList({"MERT KAYA", "1", "ENG101 İngilizce I", "2", "DD"}))
        C1.Add(New ArrayList({"MERT KAYA", "1", "İST101 İstatistik I", "5", "CC"}))
        C1.Add(New ArrayList({"BARAN TOSUN", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "AA"}))
        C1.Add(New ArrayList({"BARAN TOSUN", "1", "ENG101 İngilizce I", "2", "AA"}))
        C1.Add(New ArrayList(New Object() {"BARAN TOSUN", "1", "İST101 İstatistik I", 5.2, "CB"}))
        ' Rows are cleared before the loop, so after each call the grid holds only these six rows
        ' plus its new-row line.
        DGV1.Rows.Clear()

        ' R.ToArray turns the list into an Object array, which Rows.Add spreads across the cells
        ' of one new row.
        For Each R As ArrayList In C1
            ' Each array must list values in column order: name, term, course, AKTS, letter grade.
            DGV1.Rows.Add(R.ToArray)
        Next
    End Sub
    ''' <summary>
    ''' Maps a letter grade to its points. AA 4, AB 3.7, BA 3.3, BB 3, BC 2.7, CB 2.3, CC 2, DC 1.5,
    ''' DD 1, and FF and YT both 0. Any other text, including a mistyped grade, also returns 0. Such
    ''' a course then still counts its credits but adds no points.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        ' With Resume Next, an error in the steps below is skipped, not raised. The function still
        ' returns whatever HARFKATSAYISI holds, which defaults to 0.
        On Error Resume Next
        ' Upper-casing lets "bc" and "BC" score the same. No trimming is done, so "BC " falls
        ' through to 0.
        harfnotu = UCase(harfnotu)
        ' harfnotu has no declared type, so it takes the raw cell value as an Object. The
        ' comparisons below treat it as text.
        Dim HARFKATSAYISI As Double = 0
        ' Each If is tested in turn, with no early exit. The grade codes are distinct, so at most
        ' one assignment happens.
        If harfnotu = "AA" Then HARFKATSAYISI = 4
        If harfnotu = "AB" Then HARFKATSAYISI = 3.7
        If harfnotu = "BA" Then HARFKATSAYISI = 3.3
        If harfnotu = "BB" Then HARFKATSAYISI = 3
        If harfnotu = "BC" Then HARFKATSAYISI = 2.7
        If harfnotu = "CB" Then HARFKATSAYISI = 2.3
        If harfnotu = "CC" Then HARFKATSAYISI = 2
        If harfnotu = "DC" Then HARFKATSAYISI = 1.5
        If harfnotu = "DD" Then HARFKATSAYISI = 1
        ' FF and YT set 0 explicitly, so they score the same as an unrecognized grade.
        If harfnotu = "FF" Then HARFKATSAYISI = 0
        If harfnotu = "YT" Then HARFKATSAYISI = 0
        Return HARFKATSAYISI
    End Function


    ''' <summary>
    ''' Builds an RTF document line by line and shows it in KODGÖSTER_KOPYALANIR.RichTextBox1 as a
    ''' color-coded source listing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim SB As New Text.StringBuilder
        ' Opens the outer RTF group and declares four fonts. The \f0 to \f3 codes below choose
        ' from this table, and \'hh escapes are read in the code page named by \ansicpg.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' Color table. Index 0 is the empty first entry, so \cf1 to \cf5 choose the five listed
        ' colors. The listing uses cf1 for keywords, cf3 for the class name, cf4 for string
        ' literals, cf5 for comments, and cf2 to return to plain text.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        SB.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' This listing is fixed text. Edits to the methods above do not change what is shown. In
        ' the VB literals, a doubled quote produces one quote in the output.
        SB.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 COLLECTION_GENEL_ORTALAMA_HESAPLAMA1\cf2\par")
        SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        SB.AppendLine("  \cf1 Me\cf2 .Text = \cf4 ""COLLECTION_GENEL_ORTALAMA_HESAPLAMA_OLD""\cf2\par")
        SB.AppendLine("  \cf1 Me\cf2 .AutoScaleMode = AutoScaleMode.None\par")
        SB.AppendLine("  \cf1 Me\cf2 .Font = \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 14)\par")
        SB.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        SB.AppendLine("\par")
        ' A font switch such as \f1 can happen in the middle of a line and stays in effect until
        ' the next \fN code.
        SB.AppendLine("  Button1.Text = \cf4 ""T\f1\'dcM\'dcN\'dc HESAPLA""\cf2\par")
        SB.AppendLine("  NOTLARI_Y\'dcKLE()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf2  DGV1 \cf1 As\cf2  DataGridView = DataGridView1\par")
        SB.AppendLine("  DGV1.Width = \cf1 Me\cf2 .Width - DGV1.Left - 50\par")
        SB.AppendLine("  DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        ' Commented-out lines in the listing are shown in the cf5 color like other comments.
        SB.AppendLine("  \cf5 'DGV1.AllowUserToAddRows = False\cf2\par")
        SB.AppendLine("  \cf1 Dim\cf2  DGV2 \cf1 As\cf2  DataGridView = DataGridView2\par")
        SB.AppendLine("  DGV2.Width = \cf1 Me\cf2 .Width - DGV2.Left - 50\par")
        SB.AppendLine("  DGV2.Height = \cf1 Me\cf2 .Height - DGV2.Top - 50\par")
        SB.AppendLine("  DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        SB.AppendLine("  DGV2.AllowUserToAddRows = \cf1 False\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("  C1_GENEL_ORTALAMA_T\'dcM\'dcN\'dc_HESAPLAMA()\par")
        SB.AppendLine("  DGV1.Columns(2).Width = 500\par")
        SB.AppendLine("  COMBOBOX1_BENZERS\f2\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_BENZERS\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        SB.AppendLine("  \cf1 Dim\cf2  A1, A2 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        SB.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        SB.AppendLine("   A2 = \cf1 New\cf2  ArrayList\par")
        SB.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  C \cf1 As\cf2  DataGridViewCell \cf1 In\cf2  R.Cells\par")
        SB.AppendLine("    A2.Add(C.Value)\par")
        SB.AppendLine("   \cf1 Next\cf2  C\par")
        SB.AppendLine("   A1.Add(A2)\par")
        SB.AppendLine("  \cf1 Next\cf2  R\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf2  \u304?S\u304?MLER = \cf1 From\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  A1\par")
        SB.AppendLine("                \cf1 Select\cf2  \u304?S\u304?M = R(0)\par")
        SB.AppendLine("                \cf1 Where\cf2  \u304?S\u304?M <> \cf4 """"\cf2\par")
        SB.AppendLine("                \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf5 REM KAYITLARI AD_SOYAD \u304?LE SE\f1\'c7EREK G\'d6STER\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("  ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        SB.AppendLine("  ComboBox1.DisplayMember = \cf4 ""\f2\u304?S\u304?M""\cf2\par")
        SB.AppendLine("  ComboBox1.DataSource = \u304?S\u304?MLER.ToList\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        SB.AppendLine("  COMBOBOX1_GENEL_ORTALAMA_\f1\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_GENEL_ORTALAMA_\f1\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        SB.AppendLine("  \cf5 REM DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA\cf2\par")
        SB.AppendLine("  \cf1 Dim\cf2  C1 \cf1 As\cf2  \cf1 New\cf2  Collection, A1 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        SB.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        SB.AppendLine("   A1 = \cf1 New\cf2  ArrayList\par")
        SB.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  C \cf1 As\cf2  DataGridViewCell \cf1 In\cf2  R.Cells\par")
        SB.AppendLine("    A1.Add(C.Value)\par")
        SB.AppendLine("   \cf1 Next\cf2  C\par")
        SB.AppendLine("   C1.Add(A1)\par")
        SB.AppendLine("  \cf1 Next\cf2  R\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf5 REM LINQ GENEL ORTALAMA HESAPLAMA\cf2\par")
        SB.AppendLine("  \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  C1\par")
        SB.AppendLine("            \cf1 Select\cf2  \u304?S\u304?M = R(0),\par")
        SB.AppendLine("AKTS = \cf1 CDbl\cf2 (R(3)),\par")
        SB.AppendLine("TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R(3)) * HARFNOTU_SAYISI(R(4))\par")
        SB.AppendLine("            \cf1 Where\cf2  \f2\u304?S\u304?M <> \cf4 """"\cf2  \cf1 And\cf2  \u304?S\u304?M = ComboBox1.Text\par")
        SB.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        ' \{ and \} are escaped braces. They print as literal braces instead of opening or closing
        ' an RTF group.
        SB.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        SB.AppendLine("\u304?S\u304?M,\par")
        SB.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        SB.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        SB.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        SB.AppendLine("\}\par")
        SB.AppendLine("  \cf5 REM GENEL ORTALAMANIN SIRALANMASI VE G\'d6STER\f2\u304?LMES\u304?\cf2\par")
        SB.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        SB.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        SB.AppendLine("  DataGridView2.DataSource = DT2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        SB.AppendLine("  C1_GENEL_ORTALAMA_T\f1\'dcM\'dcN\'dc_HESAPLAMA()\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  C1_GENEL_ORTALAMA_T\'dcM\'dcN\'dc_HESAPLAMA()\par")
        SB.AppendLine("  \cf5 REM DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA\cf2\par")
        SB.AppendLine("  \cf1 Dim\cf2  C1 \cf1 As\cf2  \cf1 New\cf2  Collection, A1 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        SB.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        SB.AppendLine("   A1 = \cf1 New\cf2  ArrayList\par")
        SB.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  C \cf1 As\cf2  DataGridViewCell \cf1 In\cf2  R.Cells\par")
        SB.AppendLine("    A1.Add(C.Value)\par")
        SB.AppendLine("   \cf1 Next\cf2  C\par")
        SB.AppendLine("   C1.Add(A1)\par")
        SB.AppendLine("  \cf1 Next\cf2  R\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf5 REM LINQ GENEL ORTALAMA HESAPLAMA\cf2\par")
        SB.AppendLine("  \cf1 Dim\cf2  DT2 = \cf1 From\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  C1\par")
        SB.AppendLine("            \cf1 Select\cf2  \f2\u304?S\u304?M = R(0),\par")
        SB.AppendLine("AKTS = \cf1 CDbl\cf2 (R(3)),\par")
        SB.AppendLine("TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R(3)) * HARFNOTU_SAYISI(R(4))\par")
        SB.AppendLine("            \cf1 Where\cf2  \f2\u304?S\u304?M <> \cf4 """"\cf2\par")
        SB.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        SB.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        SB.AppendLine("\u304?S\u304?M,\par")
        SB.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        SB.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        SB.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        SB.AppendLine("\}\par")
        SB.AppendLine("  \cf5 REM GENEL ORTALAMANIN SIRALANMASI VE G\'d6STER\f2\u304?LMES\u304?\cf2\par")
        SB.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        SB.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        SB.AppendLine("  DataGridView2.DataSource = DT2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf2  NOTLARI_Y\f1\'dcKLE()\par")
        SB.AppendLine("  \cf1 Dim\cf2  DGV1 \cf1 As\cf2  DataGridView = DataGridView1\par")
        SB.AppendLine("  DGV1.Columns.Clear()\par")
        SB.AppendLine("  DGV1.Columns.Add(\cf4 ""AD SOYAD""\cf2 , \cf4 ""AD SOYAD""\cf2 )\par")
        SB.AppendLine("  DGV1.Columns.Add(\cf4 ""D\'d6NEM""\cf2 , \cf4 ""D\'d6NEM""\cf2 )\par")
        SB.AppendLine("  DGV1.Columns.Add(\cf4 ""DERS KODU VE ADI""\cf2 , \cf4 ""DERS KODU VE ADI""\cf2 )\par")
        SB.AppendLine("  DGV1.Columns.Add(\cf4 ""AKTS""\cf2 , \cf4 ""AKTS""\cf2 )\par")
        SB.AppendLine("  DGV1.Columns.Add(\cf4 ""HARF NOTU""\cf2 , \cf4 ""HARF NOTU""\cf2 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf2  C1 \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        SB.AppendLine("  C1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""MERT KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""BC""\cf2\}))\par")
        SB.AppendLine("  C1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""MERT KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \f2\u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""DD""\cf2\}))\par")
        SB.AppendLine("  C1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""MERT KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\f2\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5""\cf2 , \cf4 ""CC""\cf2\}))\par")
        SB.AppendLine("  C1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""BARAN TOSUN""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2\}))\par")
        SB.AppendLine("  C1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""BARAN TOSUN""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2\}))\par")
        ' Every line from here to the end only adds text to the listing. None of it runs as code.
        SB.AppendLine("  C1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""BARAN TOSUN""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5,2""\cf2 , \cf4 ""CB""\cf2\}))\par")
        SB.AppendLine("  DGV1.Rows.Clear()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  C1\par")
        SB.AppendLine("   DGV1.Rows.Add(R.ToArray)\par")
        SB.AppendLine("  \cf1 Next\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf5 'DGV1.Columns.Add(""HARF \f1\'c7ARPAN"", ""HARF \'c7ARPAN"")\cf2\par")
        SB.AppendLine("  \cf5 'For Each R As DataGridViewRow In DGV1.Rows\cf2\par")
        SB.AppendLine("  \cf5 ' R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)\cf2\par")
        SB.AppendLine("  \cf5 'Next\cf2\par")
        SB.AppendLine("  \cf5 'DGV1.Columns.Add(""AKTS X HARF\'c7ARPANI"", ""AKTS X HARF\'c7ARPANI"")\cf2\par")
        SB.AppendLine("  \cf5 'For Each R As DataGridViewRow In DGV1.Rows\cf2\par")
        SB.AppendLine("  \cf5 ' R.Cells(6).Value = R.Cells(3).Value * HARFNOTU_SAYISI(R.Cells(4).Value)\cf2\par")
        SB.AppendLine("  \cf5 'Next\cf2\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        SB.AppendLine(" \cf1 Function\cf2  HARFNOTU_SAYISI(\cf1 ByVal\cf2  harfnotu) \cf1 As\cf2  \cf1 Double\cf2\par")
        SB.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        SB.AppendLine("  harfnotu = UCase(harfnotu)\par")
        SB.AppendLine("  \cf1 Dim\cf2  HARFKATSAYISI \cf1 As\cf2  \cf1 Double\cf2  = 0\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 4\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.7\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.3\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.7\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.3\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1.5\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DD""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""FF""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        SB.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""YT""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        SB.AppendLine("  \cf1 Return\cf2  HARFKATSAYISI\par")
        SB.AppendLine(" \cf1 End\cf2  \cf1 Function\cf2\par")
        SB.AppendLine("\par")
        ' Appends only a newline, which RTF ignores, so nothing visible is added.
        SB.AppendLine("")
        ' After the last listed line, \cf0\f3\fs29 applies the default color and 14.5-point text
        ' to the final paragraph mark.
        SB.AppendLine("\pard\cf1 End\cf2  \cf1 Class\cf0\f3\fs29\par")
        ' Closes the group opened in the first header line. The braces must balance for the Rtf
        ' assignment below to parse.
        SB.AppendLine("}")
        ' Setting Rtf parses the whole string at once and replaces the box's contents. Text that
        ' is not valid RTF raises an ArgumentException here.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = SB.ToString
        ' A ZoomFactor of 1.5 shows the listing at 150 percent.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' The suggested save name is the form name plus ".DOC".
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name + ".DOC"
        ' Passes this form's Name, the same value used above to build the suggested save name.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show returns at once without waiting for the window to close, so this form stays usable
        ' while the listing is open.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub


End Class
