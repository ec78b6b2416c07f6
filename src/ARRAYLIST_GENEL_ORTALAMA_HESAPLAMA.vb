''' <summary>
''' Loads a fixed set of grade rows into DataGridView1 and computes credit-weighted grade averages
''' from them into DataGridView2, either for every student or only for the one picked in ComboBox1.
''' Each calculation first copies the grid's rows into an ArrayList of per-row ArrayLists. A LINQ
''' query then turns each letter grade into a coefficient with HARFNOTU_SAYISI, multiplies it by the
''' credit, groups the rows by name and divides the summed products by the summed credits.
''' DataGridView1 is the shared state, read by column position (0 name, 3 credit, 4 letter grade),
''' so it must be filled before the averages or the name list are built. Button2 separately builds
''' an RTF listing of Visual Basic source and passes it to the KODGÖSTER_KOPYALANIR form.
''' </summary>
Public Class ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA
    ''' <summary>
    ''' Runs the setup in a fixed order: NOTLARI_YÜKLE creates the columns and rows, the
    ''' all-students average fills DataGridView2, and only then is the combo box bound. Both
    ''' calculations read DataGridView1, and the Columns(2) access needs the columns to exist, so
    ''' moving them earlier would break them.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA"
        ' Automatic scaling is turned off, so the 14-point font set next does not rescale the
        ' controls placed in the designer.
        Me.AutoScaleMode = AutoScaleMode.None
        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized

        Button1.Text = "TÜMÜNÜ HESAPLA"
        NOTLARI_YÜKLE()

        Dim DGV1 As DataGridView = DataGridView1
        ' Widens the grid to the form's current width minus its own left offset and a 50-pixel
        ' margin; these sizes are set once and are not recomputed when the form is resized.
        DGV1.Width = Me.Width - DGV1.Left - 50
        DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Dim DGV2 As DataGridView = DataGridView2
        DGV2.Width = Me.Width - DGV2.Left - 50
        DGV2.Height = Me.Height - DGV2.Top - 50
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Only the result grid loses its blank new-row line. The queries still drop rows without a
        ' name, which also covers an unfilled new row in DataGridView1 if that grid shows one.
        DGV2.AllowUserToAddRows = False


        ' The first result shown is the average of every student, computed from the rows just
        ' loaded.
        A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
        ' Index 2 is the third column added by NOTLARI_YÜKLE, the course code and name; it can
        ' only be sized once the columns exist.
        DGV1.Columns(2).Width = 500
        ' Runs last. If binding the list raises SelectedIndexChanged, the single-student result
        ' replaces the all-students table computed earlier.
        COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
    End Sub


    ''' <summary>
    ''' Fills ComboBox1 with each distinct non-empty name in column 0 of DataGridView1. Group By
    ''' keeps the names in order of first appearance, so the six rows from NOTLARI_YÜKLE give two
    ''' entries.
    ''' </summary>
    Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
        Dim A1, A2 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' A new list is needed for each row. Reusing one list would make every entry of A1 the
            ' same object, holding the cells of all the rows.
            A2 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                A2.Add(C.Value)
            Next C
            A1.Add(A2)
        Next R

        ' Each group element carries an İSİM property, which is what DisplayMember names. VB
        ' comparison treats a Nothing name as empty, so a row without a name value is filtered out
        ' as well.
        Dim İSİMLER = From R As ArrayList In A1
                      Select İSİM = R(0)
                      Where İSİM <> ""
                      Group By İSİM Into Group

        'REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER

        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox1.DisplayMember = "İSİM"
        ' ToList runs the deferred query; ComboBox.DataSource accepts only an IList or
        ' IListSource, which a plain LINQ query is not.
        ComboBox1.DataSource = İSİMLER.ToList
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Each selection change recomputes from the grid, so edits made in DataGridView1 show up
        ' at the next pick.
        COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Performs the same calculation as A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA, except that Where also
    ''' requires İSİM to equal ComboBox1.Text. The result therefore holds at most one group, and the
    ''' descending sort has nothing to reorder. Any change to the formula has to be made in both
    ''' methods.
    ''' </summary>
    Private Sub COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()
        'DataGridView1 SATIRLARINI ARRAYLIST OLARAK HAZIRLAMA
        Dim A1, A2 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A2 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                ' Cells are taken in column order, so the query's R(0), R(3) and R(4) depend on
                ' the column order set in NOTLARI_YÜKLE.
                A2.Add(C.Value)
            Next C
            A1.Add(A2)
        Next R

        'LINQ GENEL ORTALAMA HESAPLAMA
        Dim dt2 = From R As ArrayList In A1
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
        DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Recomputes all students from the current grid contents, replacing whatever DataGridView2
        ' showed, including a single-student result.
        A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
    End Sub
    ''' <summary>
    ''' Computes a credit-weighted average per student. Each row adds its AKTS and AKTS times the
    ''' grade coefficient, and ORTALAMA is the summed products divided by the summed credits,
    ''' rounded to 4 places. First student: 2×2.7 + 2×1 + 5×2 = 17.4 over 9 credits gives 1.9333.
    ''' Second student: 2×4 + 2×4 + 5.2×2.3 = 27.96 over 9.2 credits gives 3.0391, so the descending
    ''' sort lists the second student first.
    ''' </summary>
    Private Sub A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()
        'DataGridView1 SATIRLARINI ARRAYLIST OLARAK HAZIRLAMA
        Dim A1, A2 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A2 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                A2.Add(C.Value)
            Next C
            ' The query converts credits with CDbl in its Select, which runs before Where, so
            ' every row is converted. A missing value becomes 0, and text that CDbl cannot read in
            ' the current culture throws. A student whose credits sum to 0 gets a Double division
            ' by zero, which yields NaN or infinity rather than an exception.
            A1.Add(A2)
        Next R

        'LINQ GENEL ORTALAMA HESAPLAMA
        Dim dt2 = From R As ArrayList In A1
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
        DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList

    End Sub
    ''' <summary>
    ''' Rebuilds DataGridView1 with five text columns, in the order the queries index by position:
    ''' name, term, course, credit, letter grade.
    ''' </summary>
    Sub NOTLARI_YÜKLE()
        Dim DGV1 As DataGridView = DataGridView1
        DGV1.Columns.Clear()
        DGV1.Columns.Add("AD SOYAD", "AD SOYAD")
        DGV1.Columns.Add("DÖNEM", "DÖNEM")
        DGV1.Columns.Add("DERS KODU VE ADI", "DERS KODU VE ADI")
        DGV1.Columns.Add("AKTS", "AKTS")
        DGV1.Columns.Add("HARF NOTU", "HARF NOTU")

        ' Each inner ArrayList is one row, with its values in column order.
        Dim A1 As New ArrayList
        ' Credits are stored as text, except the fractional one, and parsed later by CDbl.
        A1.Add(New ArrayList({"AHMET KAYA", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "BC"}))
        A1.Add(New ArrayList({"AHMET KAYA", "1", "ENG101 İngilizce I", "2", "DD"}))
        ' These letter grades pass through HARFNOTU_SAYISI: BC maps to 2.7, DD to 1 and CC to 2.
        A1.Add(New ArrayList({"AHMET KAYA", "1", "İST101 İstatistik I", "5", "CC"}))

        A1.Add(New ArrayList({"BURAK TOPAL", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "AA"}))
        A1.Add(New ArrayList({"BURAK TOPAL", "1", "ENG101 İngilizce I", "2", "AA"}))
        ' The fractional credit 5.2 is stored as a number, not as the text "5,2", so it reads the
        ' same whatever the culture's decimal separator.
        A1.Add(New ArrayList(New Object() {"BURAK TOPAL", "1", "İST101 İstatistik I", 5.2, "CB"}))
        ' Rows are cleared before adding, so a repeated call does not append a second copy of the
        ' same rows.
        DGV1.Rows.Clear()

        For Each R As ArrayList In A1
            ' ToArray gives an Object array that binds to the ParamArray of Rows.Add, one value
            ' per cell from left to right. The 5.2 credit stays a Double in its cell, and the
            ' other values stay strings.
            DGV1.Rows.Add(R.ToArray)
        Next
    End Sub
    ''' <summary>
    ''' Maps a two-letter grade to its coefficient. The input is upper-cased first, so lowercase
    ''' entries match. Any value not listed, including an empty or missing grade, returns 0, the
    ''' same as FF and YT. The checks are separate Ifs, but the strings they compare against are
    ''' distinct, so at most one assigns.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        ' A runtime error inside, for example from a value UCase cannot convert, is skipped and
        ' execution continues. The function then returns the coefficient set so far, 0 by default,
        ' instead of throwing into the query.
        On Error Resume Next
        harfnotu = UCase(harfnotu)

        Dim HARFKATSAYISI As Double = 0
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
    ''' Builds an RTF document in a StringBuilder and shows it in KODGÖSTER_KOPYALANIR's
    ''' RichTextBox1. RTF ignores the line breaks that AppendLine adds, so every visible line of the
    ''' listing has to end with \par.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim KOD As New System.Text.StringBuilder
        ' In the header, \ansicpg sets the code page used to read \'hh byte escapes. Entries of
        ' the font and color tables are numbered by their order, so \f0 to \f3 and \cf1 to \cf5
        ' below refer to them, and \cf0 means the default color.
        KOD.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        KOD.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        KOD.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' \pard resets paragraph formatting. \fs is measured in half-points, so \fs19 gives the
        ' listing a 9.5-point size.
        KOD.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA\cf2\par")
        KOD.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        ' Inside a VB string literal a doubled quote produces one quote character, so the RTF text
        ' carries ordinary quotes around the colored string.
        KOD.AppendLine("  \cf1 Me\cf2 .Text = \cf4 ""ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA""\cf2\par")
        KOD.AppendLine("  \cf1 Me\cf2 .AutoScaleMode = AutoScaleMode.None\par")
        KOD.AppendLine("  \cf1 Me\cf2 .Font = \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 14)\par")
        KOD.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  Button1.Text = \cf4 ""T\f1\'dcM\'dcN\'dc HESAPLA""\cf2\par")
        KOD.AppendLine("  NOTLARI_Y\'dcKLE()\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf1 Dim\cf2  DGV1 \cf1 As\cf2  DataGridView = DataGridView1\par")
        KOD.AppendLine("  DGV1.Width = \cf1 Me\cf2 .Width - DGV1.Left - 50\par")
        KOD.AppendLine("  DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        KOD.AppendLine("  \cf5 'DGV1.AllowUserToAddRows = False\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  DGV2 \cf1 As\cf2  DataGridView = DataGridView2\par")
        KOD.AppendLine("  DGV2.Width = \cf1 Me\cf2 .Width - DGV2.Left - 50\par")
        KOD.AppendLine("  DGV2.Height = \cf1 Me\cf2 .Height - DGV2.Top - 50\par")
        KOD.AppendLine("  DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        KOD.AppendLine("  DGV2.AllowUserToAddRows = \cf1 False\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  A1_GENEL_ORTALAMA_T\'dcM\'dcN\'dc_HESAPLAMA()\par")
        KOD.AppendLine("  DGV1.Columns(2).Width = 500\par")
        KOD.AppendLine("  COMBOBOX1_BENZERS\f2\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_BENZERS\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI()\par")
        KOD.AppendLine("  \cf1 Dim\cf2  A1, A2 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        KOD.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        KOD.AppendLine("   A2 = \cf1 New\cf2  ArrayList\par")
        KOD.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  C \cf1 As\cf2  DataGridViewCell \cf1 In\cf2  R.Cells\par")
        KOD.AppendLine("    A2.Add(C.Value)\par")
        KOD.AppendLine("   \cf1 Next\cf2  C\par")
        KOD.AppendLine("   A1.Add(A2)\par")
        KOD.AppendLine("  \cf1 Next\cf2  R\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf1 Dim\cf2  \u304?S\u304?MLER = \cf1 From\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  A1\par")
        KOD.AppendLine("                \cf1 Select\cf2  \u304?S\u304?M = R(0)\par")
        KOD.AppendLine("                \cf1 Where\cf2  \u304?S\u304?M <> \cf4 """"\cf2\par")
        KOD.AppendLine("                \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf5 REM KAYITLARI AD_SOYAD \u304?LE SE\f1\'c7EREK G\'d6STER\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        KOD.AppendLine("  ComboBox1.DisplayMember = \cf4 ""\f2\u304?S\u304?M""\cf2\par")
        KOD.AppendLine("  ComboBox1.DataSource = \u304?S\u304?MLER.ToList\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        KOD.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        KOD.AppendLine("  COMBOBOX1_GENEL_ORTALAMA_\f1\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        KOD.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  COMBOBOX1_GENEL_ORTALAMA_\f1\'d6\f2\u286?RENC\u304?_BAZLI_HESAPLAMA()\par")
        KOD.AppendLine("  \cf5 REM DataGridView1 SATIRLARINI ARRAYLIST OLARAK HAZIRLAMA\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  A1, A2 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        KOD.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        KOD.AppendLine("   A2 = \cf1 New\cf2  ArrayList\par")
        KOD.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  C \cf1 As\cf2  DataGridViewCell \cf1 In\cf2  R.Cells\par")
        KOD.AppendLine("    A2.Add(C.Value)\par")
        KOD.AppendLine("   \cf1 Next\cf2  C\par")
        KOD.AppendLine("   A1.Add(A2)\par")
        KOD.AppendLine("  \cf1 Next\cf2  R\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf5 REM LINQ GENEL ORTALAMA HESAPLAMA\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  dt2 = \cf1 From\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  A1\par")
        KOD.AppendLine("            \cf1 Select\cf2  \u304?S\u304?M = R(0),\par")
        KOD.AppendLine("AKTS = \cf1 CDbl\cf2 (R(3)),\par")
        KOD.AppendLine("TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R(3)) * HARFNOTU_SAYISI(R(4))\par")
        KOD.AppendLine("            \cf1 Where\cf2  \f2\u304?S\u304?M <> \cf4 """"\cf2  \cf1 And\cf2  \u304?S\u304?M = ComboBox1.Text\par")
        KOD.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        ' \{ and \} are RTF escapes for literal braces. Unescaped braces would open or close RTF
        ' groups and change the document's structure.
        KOD.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        KOD.AppendLine("\u304?S\u304?M,\par")
        KOD.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        KOD.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        KOD.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        KOD.AppendLine("\}\par")
        KOD.AppendLine("  \cf5 REM GENEL ORTALAMANIN SIRALANMASI VE G\'d6STER\f2\u304?LMES\u304?\cf2\par")
        KOD.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        KOD.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        KOD.AppendLine("  DataGridView2.DataSource = dt2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        KOD.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        KOD.AppendLine("  A1_GENEL_ORTALAMA_T\f1\'dcM\'dcN\'dc_HESAPLAMA()\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  A1_GENEL_ORTALAMA_T\'dcM\'dcN\'dc_HESAPLAMA()\par")
        KOD.AppendLine("  \cf5 REM DataGridView1 SATIRLARINI ARRAYLIST OLARAK HAZIRLAMA\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  A1, A2 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        KOD.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DataGridView1.Rows\par")
        KOD.AppendLine("   A2 = \cf1 New\cf2  ArrayList\par")
        KOD.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  C \cf1 As\cf2  DataGridViewCell \cf1 In\cf2  R.Cells\par")
        KOD.AppendLine("    A2.Add(C.Value)\par")
        KOD.AppendLine("   \cf1 Next\cf2  C\par")
        KOD.AppendLine("   A1.Add(A2)\par")
        KOD.AppendLine("  \cf1 Next\cf2  R\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf5 REM LINQ GENEL ORTALAMA HESAPLAMA\cf2\par")
        KOD.AppendLine("  \cf1 Dim\cf2  dt2 = \cf1 From\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  A1\par")
        KOD.AppendLine("            \cf1 Select\cf2  \f2\u304?S\u304?M = R(0),\par")
        KOD.AppendLine("AKTS = \cf1 CDbl\cf2 (R(3)),\par")
        KOD.AppendLine("TOPLAM_AKTSXHARF\f1\'c7ARPAN = \cf1 CDbl\cf2 (R(3)) * HARFNOTU_SAYISI(R(4))\par")
        KOD.AppendLine("            \cf1 Where\cf2  \f2\u304?S\u304?M <> \cf4 """"\cf2\par")
        KOD.AppendLine("            \cf1 Group\cf2  \cf1 By\cf2  \u304?S\u304?M \cf1 Into\cf2  \cf1 Group\cf2\par")
        KOD.AppendLine("            \cf1 Select\cf2  \cf1 New\cf2  \cf1 With\cf2  \{\par")
        KOD.AppendLine("\u304?S\u304?M,\par")
        KOD.AppendLine(".TOPLAM_AKTSXHARF\f1\'c7ARPAN = Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN),\par")
        KOD.AppendLine(".TOPLAM_AKTS = Group.Sum(\cf1 Function\cf2 (x) x.AKTS),\par")
        KOD.AppendLine(".ORTALAMA = Math.Round(Group.Sum(\cf1 Function\cf2 (x) x.TOPLAM_AKTSXHARF\'c7ARPAN) / Group.Sum(\cf1 Function\cf2 (x) x.AKTS), 4)\par")
        KOD.AppendLine("\}\par")
        KOD.AppendLine("  \cf5 REM GENEL ORTALAMANIN SIRALANMASI VE G\'d6STER\f2\u304?LMES\u304?\cf2\par")
        KOD.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.ToList\cf2\par")
        KOD.AppendLine("  \cf5 'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList\cf2\par")
        KOD.AppendLine("  DataGridView2.DataSource = dt2.OrderByDescending(\cf1 Function\cf2 (x) x.ORTALAMA).ToList\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf1 Sub\cf2  NOTLARI_Y\f1\'dcKLE()\par")
        KOD.AppendLine("  \cf1 Dim\cf2  DGV1 \cf1 As\cf2  DataGridView = DataGridView1\par")
        KOD.AppendLine("  DGV1.Columns.Clear()\par")
        KOD.AppendLine("  DGV1.Columns.Add(\cf4 ""AD SOYAD""\cf2 , \cf4 ""AD SOYAD""\cf2 )\par")
        KOD.AppendLine("  DGV1.Columns.Add(\cf4 ""D\'d6NEM""\cf2 , \cf4 ""D\'d6NEM""\cf2 )\par")
        KOD.AppendLine("  DGV1.Columns.Add(\cf4 ""DERS KODU VE ADI""\cf2 , \cf4 ""DERS KODU VE ADI""\cf2 )\par")
        KOD.AppendLine("  DGV1.Columns.Add(\cf4 ""AKTS""\cf2 , \cf4 ""AKTS""\cf2 )\par")
        KOD.AppendLine("  DGV1.Columns.Add(\cf4 ""HARF NOTU""\cf2 , \cf4 ""HARF NOTU""\cf2 )\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf1 Dim\cf2  A1 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        KOD.AppendLine("  A1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""\f1 AHMET KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""BC""\cf2\}))\par")
        KOD.AppendLine("  A1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""\f1 AHMET KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \f2\u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""DD""\cf2\}))\par")
        KOD.AppendLine("  A1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""\f1 AHMET KAYA""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\f2\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5""\cf2 , \cf4 ""CC""\cf2\}))\par")
        KOD.AppendLine("  A1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""BURAK TOPAL""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ATA101 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2\}))\par")
        KOD.AppendLine("  A1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""BURAK TOPAL""\cf2 , \cf4 ""1""\cf2 , \cf4 ""ENG101 \u304?ngilizce I""\cf2 , \cf4 ""2""\cf2 , \cf4 ""AA""\cf2\}))\par")
        KOD.AppendLine("  A1.Add(\cf1 New\cf2  ArrayList(\{\cf4 ""BURAK TOPAL""\cf2 , \cf4 ""1""\cf2 , \cf4 ""\u304?ST101 \u304?statistik I""\cf2 , \cf4 ""5,2""\cf2 , \cf4 ""CB""\cf2\}))\par")
        KOD.AppendLine("  DGV1.Rows.Clear()\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  ArrayList \cf1 In\cf2  A1\par")
        KOD.AppendLine("   DGV1.Rows.Add(R.ToArray)\par")
        KOD.AppendLine("  \cf1 Next\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf5 'DGV1.Columns.Add(""HARF \f1\'c7ARPAN"", ""HARF \'c7ARPAN"")\cf2\par")
        KOD.AppendLine("  \cf5 'For Each R As DataGridViewRow In DGV1.Rows\cf2\par")
        KOD.AppendLine("  \cf5 ' R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)\cf2\par")
        KOD.AppendLine("  \cf5 'Next\cf2\par")
        KOD.AppendLine("  \cf5 'DGV1.Columns.Add(""AKTS X HARF\'c7ARPANI"", ""AKTS X HARF\'c7ARPANI"")\cf2\par")
        KOD.AppendLine("  \cf5 'For Each R As DataGridViewRow In DGV1.Rows\cf2\par")
        KOD.AppendLine("  \cf5 ' R.Cells(6).Value = R.Cells(3).Value * HARFNOTU_SAYISI(R.Cells(4).Value)\cf2\par")
        KOD.AppendLine("  \cf5 'Next\cf2\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        KOD.AppendLine(" \cf1 Function\cf2  HARFNOTU_SAYISI(\cf1 ByVal\cf2  harfnotu) \cf1 As\cf2  \cf1 Double\cf2\par")
        KOD.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        KOD.AppendLine("  harfnotu = UCase(harfnotu)\par")
        KOD.AppendLine("  \cf1 Dim\cf2  HARFKATSAYISI \cf1 As\cf2  \cf1 Double\cf2  = 0\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 4\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""AB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.7\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BA""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3.3\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 3\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""BC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.7\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CB""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2.3\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""CC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 2\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DC""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1.5\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""DD""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 1\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""FF""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        KOD.AppendLine("  \cf1 If\cf2  harfnotu = \cf4 ""YT""\cf2  \cf1 Then\cf2  HARFKATSAYISI = 0\par")
        KOD.AppendLine("  \cf1 Return\cf2  HARFKATSAYISI\par")
        KOD.AppendLine(" \cf1 End\cf2  \cf1 Function\cf2\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        KOD.AppendLine("")
        ' The last paragraph switches back to the default color and to font 3 at a larger size.
        KOD.AppendLine("\pard\cf0\f3\fs29\par")
        ' This brace closes the group opened by {\rtf1; the braces must balance for the text to be
        ' read as one RTF document.
        KOD.AppendLine("}")
        KOD.AppendLine("")
        ' Assigning Rtf parses the markup, so the box holds formatted, colored text rather than
        ' the raw control words.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = KOD.ToString
        ' ZoomFactor only enlarges the displayed text; the font sizes stored in the RTF stay the
        ' same.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' The suggested file name is this form's Name followed by .DOC.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
