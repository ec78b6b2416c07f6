''' <summary>
''' Keeps a grid of courses (code, name, credit, letter grade), computes their credit-weighted grade
''' average, and saves and reloads the rows as fixed-length records in a random-access file. The
''' field NOTLAR is the single record buffer both file handlers fill. Len(NOTLAR) is the record size
''' each passes to FileOpen, so the writer and the reader agree only while the structure is
''' unchanged. The handlers that touch cells all assume columns 0 to 3 hold code, name, credit and
''' grade: the sample-data and random-grade buttons fill them, and the average button reads columns
''' 2 and 3 into TextBox1. A menu handler builds a colour-coded RTF code listing and shows it on
''' KOD_GÖSTER_RTF.
''' </summary>
Public Class soru09_ortalama
    '§09. Kısaca dosyadan okutup ortalama hesaplatınız.

    Structure DERS
        ''' <summary>
        ''' The fixed lengths give every record the same size, which random-access FilePut and
        ''' FileGet need to find record n; a longer code is cut to 6 characters on write and a
        ''' shorter one is padded with spaces.
        ''' </summary>
        <VBFixedString(6)>
        Dim KOD As String
        <VBFixedString(50)>
        Dim DERS_ADI As String
        <VBFixedString(2)>
        Dim KREDI As Single
        <VBFixedString(2)>
        Dim HARF As String
    End Structure

    ''' <summary>
    ''' Button1 and Button2 share this one buffer: each row is copied into it before FilePut, and
    ''' each FileGet overwrites it. Changing the structure changes Len(NOTLAR), so files saved
    ''' earlier would be read at the wrong offsets.
    ''' </summary>
    Dim NOTLAR As DERS

    ''' <summary>
    ''' Writes every grid row as one record, with grid row R stored as record R+1.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Dir returns an empty string when no file matches, so Kill runs only for an existing
        ' file. Deleting it first matters because Button2 counts records from the file length:
        ' saving 5 rows over an earlier 8-row file would otherwise leave records 6 to 8 behind,
        ' and they would be loaded again.
        If Dir("notlar.txt") <> "" Then Kill("notlar.txt")

        ' File number 1 is also used by Button2, so the two must never have it open at the same
        ' time.
        FileOpen(1, "notlar.txt", OpenMode.Random, OpenAccess.Write, , Len(NOTLAR))
        Try

            For R = 0 To DataGridView1.Rows.Count - 1
                ' Values go through implicit conversion, so a text credit such as "6" becomes the
                ' Single 6. A credit that is not a number throws here, and Finally still closes file
                ' number 1.
                NOTLAR.KOD = DataGridView1(0, R).Value
                ' A course name longer than 50 characters loses its tail here once FilePut writes
                ' the fixed-length field.
                NOTLAR.DERS_ADI = DataGridView1(1, R).Value
                NOTLAR.KREDI = DataGridView1(2, R).Value
                NOTLAR.HARF = DataGridView1(3, R).Value
                ' Random-access record numbers start at 1 while grid rows start at 0, hence R + 1.
                FilePut(1, NOTLAR, R + 1)
            Next

        Finally
            ' Called without arguments, FileClose closes every file opened through FileOpen, not
            ' only number 1.
            FileClose()
        End Try

        ' Reached only when the loop finishes; a conversion error skips the message and leaves the
        ' handler after Finally runs.
        MsgBox("NOTLAR.TXT adlı dosyaya kaydedildi...")
    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the records in notlar.txt, numbering the row headers from 1.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Clearing first makes the load a replacement rather than an append to rows already on
        ' screen.
        DataGridView1.Rows.Clear()

        FileOpen(1, "notlar.txt", OpenMode.Random, , , Len(NOTLAR))

        ' The record count is the file length integer-divided by the record length. With a record
        ' length of, say, 60 bytes, a 180-byte file gives records 1 to 3, and a trailing partial
        ' record is dropped by the integer division.
        For r = 1 To FileLen("notlar.txt") \ Len(NOTLAR)
            FileGet(1, NOTLAR, r)
            ' Trim strips the padding that fixed-length fields gain on write. HARF is not trimmed,
            ' so a one-letter grade comes back with a trailing space, which Button5 removes before
            ' comparing.
            DataGridView1.Rows.Add(Trim(NOTLAR.KOD), Trim(NOTLAR.DERS_ADI), NOTLAR.KREDI, NOTLAR.HARF)
            ' Labels the last row with the current row count, so the third loaded row (index 2)
            ' gets header "3". Button3 numbers its headers from 0 instead.
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).HeaderCell.Value = (DataGridView1.Rows.Count).ToString
        Next

        FileClose()
        ' Widens the header column to fit the longest header text.
        DataGridView1.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)

        MsgBox("NOTLAR.TXT dosyaındaki bilgiler yüklendi...")
    End Sub

    ''' <summary>
    ''' Fills the grid with a fixed list of 24 sample courses and their credits, leaving the grade
    ''' column empty for Button4 or the user.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("MAT101", "Analiz I", "6")
        DataGridView1.Rows.Add("MAT103", "Lineer Cebir I", "6")
        DataGridView1.Rows.Add("MAT105", "Soyut Matematik I", "6")
        DataGridView1.Rows.Add("FİZ101", "Fizik I", "6")
        DataGridView1.Rows.Add("TUR101", "Türk Dili I ", "2")
        DataGridView1.Rows.Add("TAR101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2")
        DataGridView1.Rows.Add("ING101", "Yabancı Dil I", "2")
        DataGridView1.Rows.Add("MAT102", "Analiz II", "6")
        DataGridView1.Rows.Add("MAT104", "Lineer Cebir II ", "6")
        DataGridView1.Rows.Add("MAT106", "Soyut Matematik II", "6")
        DataGridView1.Rows.Add("FİZ102", "Fizik II", "6")
        DataGridView1.Rows.Add("TUR102", "Türk Dili II", "2")
        DataGridView1.Rows.Add("TAR102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2")
        DataGridView1.Rows.Add("ING102", "Yabancı Dil II", "2")

        ' This credit is the Integer 8 while most others are strings such as "6"; Button5 converts
        ' both with CSng, and Button1 converts both into the Single field.
        DataGridView1.Rows.Add("MAT201", "Analiz III", 8)
        DataGridView1.Rows.Add("MAT203", "Topoloji I", "6")
        DataGridView1.Rows.Add("MAT205", "Analitik Geometri I", "6")
        DataGridView1.Rows.Add("MAT207", "İstatistik ve Olasılık I", "6")
        DataGridView1.Rows.Add("MAT209", "Bilgisayar Programlama I", "4")
        DataGridView1.Rows.Add("MAT202", "Analiz IV", 8)
        DataGridView1.Rows.Add("MAT204", "Topoloji II", "6")
        DataGridView1.Rows.Add("MAT206", "Analitik Geometri II", "6")
        DataGridView1.Rows.Add("MAT208", "İstatistik ve Olasılık II", "6")
        DataGridView1.Rows.Add("MAT210", "Bilgisayar Programlama II", "4")


        ' Headers here start at 0, unlike the 1-based numbering Button2 writes.
        For r = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(r).HeaderCell.Value = r.ToString
        Next

        DataGridView1.AutoResizeRows()
        DataGridView1.AutoResizeColumns()

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Seeds Rnd from the system timer so each click draws a different sequence.
        Randomize()
        ' This local array shadows the NOTLAR field inside this method only; the record buffer is
        ' not touched.
        Dim NOTLAR() As String = {"AA", "AB", "BA", "BB", "BC", "CB", "CC", "DC", "DD", "FF"}

        For R = 0 To DataGridView1.Rows.Count - 1
            ' Rnd() is in [0, 1) and UBound is 9, so the product lies in [0, 9) and CInt rounds it
            ' to an index from 0 to 9. For example, 0.3 gives 2.7, then 3, which is "BB". The
            ' first and last grades get only half-width ranges (below 0.5 and from 8.5 up), so
            ' "AA" and "FF" come out about half as often as the grades between them.
            DataGridView1(3, R).Value = NOTLAR(CInt(Rnd() * UBound(NOTLAR)))
        Next
    End Sub

    ''' <summary>
    ''' Computes the average as the sum of credit times grade points divided by the sum of credits
    ''' over all rows. For example, 6 credits of AA and 2 credits of CC give (6*4 + 2*2) / (6 + 2) =
    ''' 28 / 8 = 3.5.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim KREDI_TOPLAM As Single = 0
        Dim KREDIXHARF_TOPLAM As Single = 0
        Dim HARF As String = ""
        Dim KREDI As Single = 0

        For R = 0 To DataGridView1.Rows.Count - 1
            ' Every row's credit enters the denominator, whatever its grade, so ungraded or
            ' unrecognised rows pull the average down.
            KREDI_TOPLAM += CSng(DataGridView1(2, R).Value)
            KREDI = CSng(DataGridView1(2, R).Value)
            ' Upper-casing and removing spaces let "ab", " AB" or a space-padded grade loaded from
            ' the file match the codes below.
            HARF = Replace(UCase(DataGridView1(3, R).Value), " ", "")

            ' Each branch adds the row's credit times the point value of its letter grade, from 4
            ' for AA down to 1 for DD.
            If HARF = "AA" Then
                KREDIXHARF_TOPLAM += KREDI * 4
            ElseIf HARF = "AB" Then
                KREDIXHARF_TOPLAM += KREDI * 3.7
            ElseIf HARF = "BA" Then
                KREDIXHARF_TOPLAM += KREDI * 3.5
            ElseIf HARF = "BB" Then
                KREDIXHARF_TOPLAM += KREDI * 3
            ElseIf HARF = "BC" Then
                KREDIXHARF_TOPLAM += KREDI * 2.7
            ElseIf HARF = "CB" Then
                KREDIXHARF_TOPLAM += KREDI * 2.3
            ElseIf HARF = "CC" Then
                KREDIXHARF_TOPLAM += KREDI * 2
            ElseIf HARF = "DC" Then
                KREDIXHARF_TOPLAM += KREDI * 1.5
            ElseIf HARF = "DD" Then
                KREDIXHARF_TOPLAM += KREDI * 1
            ElseIf HARF = "FF" Then
                ' FF, YT and any unrecognised text all add 0 points, but their credit has already
                ' been added to KREDI_TOPLAM.
                KREDIXHARF_TOPLAM += KREDI * 0
            ElseIf HARF = "YT" Then
                KREDIXHARF_TOPLAM += KREDI * 0
            Else
                KREDIXHARF_TOPLAM += KREDI * 0
            End If

        Next

        ' Single division does not throw on a zero total: an empty grid gives 0/0, which is NaN,
        ' and Math.Round passes that through to the text box.
        Dim GENELORTALAMA As Single = KREDIXHARF_TOPLAM / KREDI_TOPLAM
        ' Rounds to three decimals, so 3.4567 is shown as 3.457; ToString formats with the current
        ' culture's decimal separator.
        TextBox1.Text = Math.Round(GENELORTALAMA, 3).ToString

    End Sub

    ''' <summary>
    ''' Resets the grid and the result box; notlar.txt is left untouched.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        DataGridView1.Rows.Clear()
        TextBox1.Text = ""
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        ' Without this check, an empty grid with no current row would throw a
        ' NullReferenceException on CurrentRow.Index.
        If DataGridView1.CurrentRow IsNot Nothing Then
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        End If
    End Sub

    ''' <summary>
    ''' Assembles an RTF document line by line in a StringBuilder and hands it to the KOD_GÖSTER_RTF
    ''' form for display.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim kodlar As New System.Text.StringBuilder
        ' The header sets code page 1254 and declares fonts f0 to f3; the \fN switches in later
        ' lines refer to these entries, so removing one breaks those switches.
        kodlar.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The \cfN switches index this colour table starting at 1: cf1 blue for keywords, cf2
        ' white used as highlight, cf3 black for plain text, cf4 for type names and cf5 for string
        ' literals.
        kodlar.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        kodlar.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 soru09_ortalama\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Structure\cf3  \cf4 DERS\cf3\par")
        kodlar.AppendLine("  <\cf4 VBFixedString\cf3 (6)> \cf1 Dim\cf3  KOD \cf1 As\cf3  \cf1 String\cf3\par")
        kodlar.AppendLine("  <\cf4 VBFixedString\cf3 (50)> \cf1 Dim\cf3  DERS \cf1 As\cf3  \cf1 String\cf3\par")
        kodlar.AppendLine("  <\cf4 VBFixedString\cf3 (2)> \cf1 Dim\cf3  KREDI \cf1 As\cf3  \cf1 Single\cf3\par")
        kodlar.AppendLine("  <\cf4 VBFixedString\cf3 (2)> \cf1 Dim\cf3  HARF \cf1 As\cf3  \cf1 String\cf3\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Structure\cf3\par")
        kodlar.AppendLine(" \cf1 Dim\cf3  NOTLAR \cf1 As\cf3  \cf4 DERS\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        ' Inside a VB string literal a doubled quote yields one quote character, so the listing
        ' shows ordinary quoted strings.
        kodlar.AppendLine("  \cf1 If\cf3  Dir(\cf5 ""notlar.txt""\cf3 ) <> \cf5 """"\cf3  \cf1 Then\cf3  Kill(\cf5 ""notlar.txt""\cf3 )\par")
        kodlar.AppendLine("  FileOpen(1, \cf5 ""notlar.txt""\cf3 , \cf4 OpenMode\cf3 .Random, \cf4 OpenAccess\cf3 .Write, , Len(NOTLAR))\par")
        kodlar.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        kodlar.AppendLine("   NOTLAR.KOD = DataGridView1(0, R).Value\par")
        kodlar.AppendLine("   NOTLAR.DERS = DataGridView1(1, R).Value\par")
        kodlar.AppendLine("   NOTLAR.KREDI = DataGridView1(2, R).Value\par")
        kodlar.AppendLine("   NOTLAR.HARF = DataGridView1(3, R).Value\par")
        kodlar.AppendLine("   FilePut(1, NOTLAR, R + 1)\par")
        kodlar.AppendLine("  \cf1 Next\cf3\par")
        kodlar.AppendLine("  FileClose()\par")
        kodlar.AppendLine("  MsgBox(\cf5 ""NOTLAR.TXT adl\f1\u305?\f0  dosyaya kaydedildi...""\cf3 )\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        kodlar.AppendLine("  DataGridView1.Rows.Clear()\par")
        kodlar.AppendLine("  FileOpen(1, \cf5 ""notlar.txt""\cf3 , \cf4 OpenMode\cf3 .Random, , , Len(NOTLAR))\par")
        kodlar.AppendLine("\par")
        ' The doubled backslash reaches RTF as an escaped backslash, so the listing shows the
        ' single integer-division operator.
        kodlar.AppendLine("  \cf1 For\cf3  r = 1 \cf1 To\cf3  FileLen(\cf5 ""notlar.txt""\cf3 ) \\ Len(NOTLAR)\par")
        kodlar.AppendLine("   FileGet(1, NOTLAR, r)\par")
        kodlar.AppendLine("   DataGridView1.Rows.Add(Trim(NOTLAR.KOD), Trim(NOTLAR.DERS), NOTLAR.KREDI, NOTLAR.HARF)\par")
        kodlar.AppendLine("   DataGridView1.Rows(DataGridView1.Rows.Count - 2).HeaderCell.Value = (DataGridView1.Rows.Count - 1).ToString\par")
        kodlar.AppendLine("  \cf1 Next\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  FileClose()\par")
        kodlar.AppendLine("  DataGridView1.AutoResizeRowHeadersWidth(2)\par")
        kodlar.AppendLine("  MsgBox(\cf5 ""NOTLAR.TXT dosya\f1\u305?\f0 ndaki bilgiler y\f2\'fc\f0 klendi...""\cf3 )\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        kodlar.AppendLine("  DataGridView1.Rows.Clear()\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT103""\cf3 , \cf5 ""Lineer Cebir I""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT105""\cf3 , \cf5 ""Soyut Matematik I""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""F\f1\u304?\f0 Z101""\cf3 , \cf5 ""Fizik I""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""TUR101""\cf3 , \cf5 ""T\f2\'fc\f0 rk Dili I ""\cf3 , \cf5 ""2""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""TAR101""\cf3 , \cf5 ""Atat\f2\'fc\f0 rk \f1\u304?\f0 lkeleri ve \f1\u304?\f0 nk\f1\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""ING101""\cf3 , \cf5 ""Yabanc\f1\u305?\f0  Dil I""\cf3 , \cf5 ""2""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT104""\cf3 , \cf5 ""Lineer Cebir II ""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT106""\cf3 , \cf5 ""Soyut Matematik II""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""F\f1\u304?\f0 Z102""\cf3 , \cf5 ""Fizik II""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""TUR102""\cf3 , \cf5 ""T\f2\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""TAR102""\cf3 , \cf5 ""Atat\f2\'fc\f0 rk \f1\u304?\f0 lkeleri ve \f1\u304?\f0 nk\f1\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""ING102""\cf3 , \cf5 ""Yabanc\f1\u305?\f0  Dil II""\cf3 , \cf5 ""2""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT201""\cf3 , \cf5 ""Analiz III""\cf3 , 8)\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT203""\cf3 , \cf5 ""Topoloji I""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT205""\cf3 , \cf5 ""Analitik Geometri I""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT207""\cf3 , \cf5 ""\f1\u304?\f0 statistik ve Olas\f1\u305?\f0 l\f1\u305?\f0 k I""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT209""\cf3 , \cf5 ""Bilgisayar Programlama I""\cf3 , \cf5 ""4""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT202""\cf3 , \cf5 ""Analiz IV""\cf3 , 8)\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT204""\cf3 , \cf5 ""Topoloji II""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT206""\cf3 , \cf5 ""Analitik Geometri II""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT208""\cf3 , \cf5 ""\f1\u304?\f0 statistik ve Olas\f1\u305?\f0 l\f1\u305?\f0 k II""\cf3 , \cf5 ""6""\cf3 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""MAT210""\cf3 , \cf5 ""Bilgisayar Programlama II""\cf3 , \cf5 ""4""\cf3 )\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        kodlar.AppendLine("   DataGridView1.Rows(r).HeaderCell.Value = r.ToString\par")
        kodlar.AppendLine("  \cf1 Next\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  DataGridView1.AutoResizeRows()\par")
        kodlar.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        kodlar.AppendLine("  Randomize()\par")
        ' Braces are RTF group delimiters, so literal braces in the listing must be escaped as \{
        ' and \}.
        kodlar.AppendLine("  \cf1 Dim\cf3  NOTLAR() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 ""AA""\cf3 , \cf5 ""AB""\cf3 , \cf5 ""BA""\cf3 , \cf5 ""BB""\cf3 , \cf5 ""BC""\cf3 , \cf5 ""CB""\cf3 , \cf5 ""CC""\cf3 , \cf5 ""DC""\cf3 , \cf5 ""DD""\cf3 , \cf5 ""FF""\cf3\}\par")
        kodlar.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        kodlar.AppendLine("   DataGridView1(3, R).Value = NOTLAR(\cf1 CInt\cf3 (Rnd() * UBound(NOTLAR)))\par")
        kodlar.AppendLine("  \cf1 Next\cf3\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par")
        kodlar.AppendLine("  \cf1 Dim\cf3  KREDI_TOPLAM \cf1 As\cf3  \cf1 Single\cf3  = 0\par")
        kodlar.AppendLine("  \cf1 Dim\cf3  KREDIXHARF_TOPLAM \cf1 As\cf3  \cf1 Single\cf3  = 0\par")
        kodlar.AppendLine("  \cf1 Dim\cf3  HARF \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        kodlar.AppendLine("  \cf1 Dim\cf3  KREDI \cf1 As\cf3  \cf1 Single\cf3  = 0\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        kodlar.AppendLine("   KREDI_TOPLAM += \cf1 CSng\cf3 (DataGridView1(2, R).Value)\par")
        kodlar.AppendLine("   KREDI = \cf1 CSng\cf3 (DataGridView1(2, R).Value)\par")
        kodlar.AppendLine("   HARF = Replace(UCase(DataGridView1(3, R).Value), \cf5 "" ""\cf3 , \cf5 """"\cf3 )\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("   \cf1 If\cf3  HARF = \cf5 ""AA""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 4\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""AB""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 3.7\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""BA""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 3.5\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""BB""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 3\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""BC""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 2.7\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""CB""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 2.3\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""CC""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 2\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""DC""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 1.5\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""DD""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 1\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""FF""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 0\par")
        kodlar.AppendLine("   \cf1 ElseIf\cf3  HARF = \cf5 ""YT""\cf3  \cf1 Then\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 0\par")
        kodlar.AppendLine("   \cf1 Else\cf3\par")
        kodlar.AppendLine("    KREDIXHARF_TOPLAM += KREDI * 0\par")
        kodlar.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        kodlar.AppendLine("  \cf1 Next\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  \cf1 Dim\cf3  GENELORTALAMA \cf1 As\cf3  \cf1 Single\cf3  = KREDIXHARF_TOPLAM / KREDI_TOPLAM\par")
        kodlar.AppendLine("  TextBox1.Text = \cf4 Math\cf3 .Round(GENELORTALAMA, 3).ToString\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button8_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button8.Click\par")
        kodlar.AppendLine("  DataGridView1.Rows.Clear()\par")
        kodlar.AppendLine("  TextBox1.Text = \cf5 """"\cf3\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button9_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button9.Click\par")
        kodlar.AppendLine("  DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
        kodlar.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' The closing paragraph resets colour, highlight, font and size before the document's
        ' final brace.
        kodlar.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        kodlar.AppendLine("}")
        kodlar.AppendLine("")

        ' Assigning the Rtf property parses the whole string, and text the RichTextBox cannot
        ' parse as RTF raises an ArgumentException.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = kodlar.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        ' Sets the default name offered by that form's save dialog.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show opens the form without blocking, so this handler returns at once.
        KOD_GÖSTER_RTF.Show()

    End Sub

End Class
