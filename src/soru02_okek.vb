''' <summary>
''' Computes the least common multiple and the greatest common divisor of the integers typed into
''' row 0 of DataGridView1 by the division-ladder method, and counts the divisors of that GCD.
''' Button1 and Button2 add or remove input columns, and the last column always serves as the
''' divisor column headed "BÖLÜM". Button3 builds the ladder below row 0 and writes the LCM product
''' to TextBox1, the GCD product to TextBox2 and the divisor count to TextBox3. Button4 clears those
''' results. The ladder is stored in the grid itself, so each step reads cells that earlier steps
''' wrote. A menu item shows a colour-coded RTF listing of the handlers in a separate viewer.
''' </summary>
Public Class soru02_okek
    ''' <summary>
    ''' Adds an input column: the old divisor column becomes the new last number column, and the new
    ''' last column takes the divisor role. For example, Sayı1, Sayı2, BÖLÜM becomes Sayı1, Sayı2,
    ''' Sayı3, BÖLÜM after one click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.ColumnCount = DataGridView1.Columns.Count + 1

        ' Every header is renumbered first, including the new one, and the last header is
        ' overwritten just below.
        For C = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(C).HeaderText = "Sayı" & C + 1
        Next

        DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText = "BÖLÜM"
        ' The column that just stopped being the divisor column may still hold an old divisor in
        ' row 0, and blanking it keeps that value from being read as an input.
        DataGridView1(DataGridView1.ColumnCount - 2, 0).Value = ""
        DataGridView1.AutoResizeColumns()
        ' Drops any ladder from an earlier run, because its rows no longer match the column
        ' layout.
        DataGridView1.RowCount = 2
    End Sub
    ''' <summary>
    ''' Removes the last column so that the previous number column becomes the divisor column. The
    ''' Count &gt; 2 guard keeps at least one input column plus the divisor column.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.Columns.Count > 2 Then DataGridView1.ColumnCount = DataGridView1.Columns.Count - 1

        ' After a removal, the new last column still carries its "Sayı" header, so it is
        ' relabelled.
        If DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText <> "BÖLÜM" Then
            DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText = "BÖLÜM"
        End If

        ' Clears the input left in row 0 of what is now the divisor column. When no column was
        ' removed, this only blanks the divisor cell.
        DataGridView1(DataGridView1.ColumnCount - 1, 0).Value = ""
        DataGridView1.RowCount = 2
    End Sub
    ''' <summary>
    ''' Runs the ladder. Row 0 holds the inputs, each ladder row gets a divisor in the last column,
    ''' and the row below it holds the quotients. The working row is Rows.Count - 2, and right after
    ''' a Rows.Add the row just finished is Rows.Count - 3.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DataGridView1.RowCount = 2
        ' Inputs that are all 1 give no ladder, so the last run's divisor on row 0 is cleared too.
        DataGridView1(DataGridView1.Columns.Count - 1, 0).Value = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        ' The largest input bounds the trial divisors, because no factor of any input can exceed
        ' it. Cell values arrive as Object and are converted at run time.
        Dim MAX As Double = DataGridView1(0, 0).Value

        For C = 1 To DataGridView1.Columns.Count - 2
            If DataGridView1(C, 0).Value > MAX Then MAX = DataGridView1(C, 0).Value
        Next

        ' Trial divisors rise from 2, and each one is used as long as it divides any value. A
        ' composite BOL therefore never fires, because its prime factors have already been divided
        ' out. For 45 and 60 the divisors written are 2, 2, 3, 3, 5, which leaves 1 and 1 in the
        ' last row.
        For BOL = 2 To MAX
            Dim BOLUMVAR = 1

            ' BOLUMVAR is set back to 1 only when a row was added, so the same BOL keeps dividing
            ' until no value in the newest row is divisible by it.
            Do While BOLUMVAR = 1
                BOLUMVAR = 0

                ' Only columns 0 to Count - 2 are tested, because the last column holds divisors
                ' rather than numbers.
                For C = 0 To DataGridView1.Columns.Count - 2
                    Dim BOLUNECEK = DataGridView1(C, DataGridView1.Rows.Count - 2).Value

                    ' Zero is excluded because 0 Mod BOL is always 0, which would keep adding rows
                    ' without end.
                    If BOLUNECEK Mod BOL = 0 And BOLUNECEK <> 0 Then
                        BOLUMVAR = 1
                        Exit For
                    End If
                Next

                If BOLUMVAR = 1 Then
                    DataGridView1.Rows.Add()
                    ' Rows.Add places the new row above the grid's final row, so the row that was
                    ' just tested is now at Rows.Count - 3. Its divisor goes there, and its
                    ' quotients go into the new row at Rows.Count - 2.
                    DataGridView1(DataGridView1.Columns.Count - 1, DataGridView1.Rows.Count - 3).Value = BOL

                    For C = 0 To DataGridView1.Columns.Count - 2
                        Dim OKU = DataGridView1(C, DataGridView1.Rows.Count - 3).Value

                        ' Values that BOL does not divide are copied down unchanged. Quotients are
                        ' stored as strings and are converted back to numbers when the next pass
                        ' reads them.
                        If OKU Mod BOL = 0 Then
                            DataGridView1(C, DataGridView1.Rows.Count - 2).Value = CStr(DataGridView1(C, DataGridView1.Rows.Count - 3).Value / BOL)
                        Else
                            DataGridView1(C, DataGridView1.Rows.Count - 2).Value = DataGridView1(C, DataGridView1.Rows.Count - 3).Value
                        End If
                    Next
                End If
            Loop
        Next

        ' SAYIOKEK collects every divisor, and their product is the LCM. SAYIOBEB collects only
        ' the divisors that divided all numbers in their row, and their product is the GCD. Both
        ' collections are 1-based.
        Dim SAYIOBEB, SAYIOKEK As New Collection
        ' Row Rows.Count - 2 is the last quotient row and has no divisor, so it is left out.
        For R = 0 To DataGridView1.Rows.Count - 3
            ' At this point the divisor cell still holds a plain number, because the star is
            ' appended only after it is read.
            Dim BOL As Long = DataGridView1(DataGridView1.Columns.Count - 1, R).Value
            SAYIOKEK.Add(BOL)
            Dim OBEB = 1

            ' A divisor counts toward the GCD only if it divides every number in its row. For 45
            ' and 60, row (45, 15) with 3 and row (5, 5) with 5 qualify, giving 3*5 = 15. The rows
            ' with divisor 2 fail on 45.
            For C = 0 To DataGridView1.Columns.Count - 2
                Dim deger As Long = DataGridView1(C, R).Value
                If deger Mod BOL <> 0 Then OBEB = 0
            Next

            If OBEB = 1 Then
                Dim D1 As String = DataGridView1(DataGridView1.Columns.Count - 1, R).Value
                SAYIOBEB.Add(CLng(D1))
                ' Marks each GCD divisor with a star in the grid, so the user can see which ladder
                ' steps were common.
                DataGridView1(DataGridView1.Columns.Count - 1, R).Value = D1 & "*"
            End If
        Next

        ' One running product is reused for all three text boxes and is re-seeded from the first
        ' item at the start of each block.
        Dim ÇARPIM As Long = 1
        ' When no ladder rows were produced, both collections are empty and the result boxes stay
        ' blank.
        If SAYIOKEK.Count > 0 Then
            ÇARPIM = SAYIOKEK(1)
            TextBox1.Text = Replace(SAYIOKEK(1), "*", "")

            ' Joins the divisors with "*" and appends the product, for example "2*2*3*3*5=180" for
            ' 45 and 60.
            For S = 2 To SAYIOKEK.Count
                TextBox1.Text = TextBox1.Text & "*" & Replace(SAYIOKEK(S), "*", "")
                ÇARPIM *= CLng(Replace(SAYIOKEK(S), "*", ""))
            Next

            TextBox1.Text = TextBox1.Text & "=" & ÇARPIM.ToString
        End If

        ' Does the same for the GCD, giving "3*5=15" in the example.
        If SAYIOBEB.Count > 0 Then
            ÇARPIM = SAYIOBEB(1)
            TextBox2.Text = SAYIOBEB(1)

            For S = 2 To SAYIOBEB.Count
                TextBox2.Text = TextBox2.Text & "*" & SAYIOBEB(S)
                ÇARPIM *= CLng(SAYIOBEB(S))
            Next

            TextBox2.Text = TextBox2.Text & "=" & ÇARPIM.ToString
        End If

        ' Turns the GCD's prime factors into the count of its positive divisors: each distinct
        ' prime with exponent k contributes k + 1. For 15 = 3*5, USLER becomes 2, 2, and TextBox3
        ' shows "2*2=4", counting 1, 3, 5 and 15.
        Dim USLER As New Collection

        Do While SAYIOBEB.Count > 0
            ' Takes the last remaining factor, then counts and removes every copy of it. Iterating
            ' from the end keeps the indexes valid while items are removed.
            Dim ADET = 0 : Dim SAYILAN = SAYIOBEB(SAYIOBEB.Count)

            For S = SAYIOBEB.Count To 1 Step -1
                If SAYIOBEB(S) = SAYILAN Then
                    ADET += 1
                    SAYIOBEB.Remove(S)
                End If
            Next

            ' The factors are taken from the largest down, and inserting at position 1 reverses
            ' that order. As a result, the exponents end up listed from the smallest prime to the
            ' largest.
            If ADET <> 0 Then USLER.Add(ADET + 1, , 1)
        Loop

        If USLER.Count > 0 Then
            TextBox3.Text = USLER(1) : ÇARPIM = USLER(1)

            For P = 2 To USLER.Count
                TextBox3.Text = TextBox3.Text & "*" & USLER(P)
                ÇARPIM *= USLER(P)
            Next

            TextBox3.Text = TextBox3.Text & "=" & ÇARPIM.ToString
        End If

        ' Numbers the row headers from 1 for every ladder row, including the last quotient row,
        ' and leaves the grid's final row unnumbered.
        For R = 0 To DataGridView1.Rows.Count - 2 : DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString : Next

        DataGridView1.AutoResizeColumns()
        DataGridView1.RowHeadersWidth = 50
    End Sub


    ''' <summary>
    ''' Clears the ladder and the results but keeps the inputs in row 0 and the current column
    ''' layout.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        DataGridView1.RowCount = 2
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
    End Sub

    ''' <summary>
    ''' Seeds row 0 with the sample inputs 45 and 60, which requires the grid to have at least two
    ''' columns when the form loads.
    ''' </summary>
    Private Sub soru1_okek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.Rows.Add(45, 60)
    End Sub

    ''' <summary>
    ''' Builds, line by line, an RTF document that shows a listing of this class with syntax
    ''' colouring, then hands it to the KOD_GÖSTER_RTF viewer. In the text, \cf1 marks keywords,
    ''' \cf4 type names, \cf5 string literals and \cf3 ordinary code, and each line ends with \par.
    ''' Doubled quotes in the VB literals produce single quotes in the RTF.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim sb As New System.Text.StringBuilder
        ' The font table declares the fonts used later. Lines with non-ASCII letters switch to \f1
        ' or \f2 around an RTF escape and then return to \f0.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table's first entry is empty, so \cf1 to \cf5 refer to the five listed
        ' colours in order.
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        sb.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 soru02_okek\cf3\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        sb.AppendLine("  DataGridView1.ColumnCount = DataGridView1.Columns.Count + 1\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.ColumnCount - 1\par")
        sb.AppendLine("   DataGridView1.Columns(C).HeaderText = \cf5 ""Say\f1\u305?\f0 ""\cf3  & C + 1\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText = \cf5 ""B\f2\'d6\f0 L\f2\'dc\f0 M""\cf3\par")
        sb.AppendLine("  DataGridView1(DataGridView1.ColumnCount - 2, 0).Value = \cf5 """"\cf3\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.RowCount = 2\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        sb.AppendLine("  \cf1 If\cf3  DataGridView1.Columns.Count > 2 \cf1 Then\cf3  DataGridView1.ColumnCount = DataGridView1.Columns.Count - 1\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText <> \cf5 ""B\f2\'d6\f0 L\f2\'dc\f0 M""\cf3  \cf1 Then\cf3\par")
        sb.AppendLine("   DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText = \cf5 ""B\f2\'d6\f0 L\f2\'dc\f0 M""\cf3\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  DataGridView1(DataGridView1.ColumnCount - 1, 0).Value = \cf5 """"\cf3\par")
        sb.AppendLine("  DataGridView1.RowCount = 2\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        sb.AppendLine("  DataGridView1.RowCount = 2\par")
        sb.AppendLine("  \cf1 Dim\cf3  MAX \cf1 As\cf3  \cf1 Double\cf3  = DataGridView1(0, 0).Value\par")
        sb.AppendLine("  \cf1 For\cf3  C = 1 \cf1 To\cf3  DataGridView1.Columns.Count - 2\par")
        sb.AppendLine("   \cf1 If\cf3  DataGridView1(C, 0).Value > MAX \cf1 Then\cf3  MAX = DataGridView1(C, 0).Value\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  BOL = 2 \cf1 To\cf3  MAX\par")
        sb.AppendLine("   \cf1 Dim\cf3  BOLUMVAR = 1\par")
        sb.AppendLine("   \cf1 Do\cf3  \cf1 While\cf3  BOLUMVAR = 1\par")
        sb.AppendLine("    BOLUMVAR = 0\par")
        sb.AppendLine("    \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 2\par")
        sb.AppendLine("     \cf1 Dim\cf3  BOLUNECEK = DataGridView1(C, DataGridView1.Rows.Count - 2).Value\par")
        sb.AppendLine("     \cf1 If\cf3  BOLUNECEK \cf1 Mod\cf3  BOL = 0 \cf1 And\cf3  BOLUNECEK <> 0 \cf1 Then\cf3\par")
        sb.AppendLine("      BOLUMVAR = 1\par")
        sb.AppendLine("      \cf1 Exit For\cf3\par")
        sb.AppendLine("     \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("    \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("    \cf1 If\cf3  BOLUMVAR = 1 \cf1 Then\cf3\par")
        sb.AppendLine("     DataGridView1.Rows.Add()\par")
        sb.AppendLine("     DataGridView1(DataGridView1.Columns.Count - 1, DataGridView1.Rows.Count - 3).Value = BOL\par")
        sb.AppendLine("     \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 2\par")
        sb.AppendLine("      \cf1 Dim\cf3  OKU = DataGridView1(C, DataGridView1.Rows.Count - 3).Value\par")
        sb.AppendLine("      \cf1 If\cf3  OKU \cf1 Mod\cf3  BOL = 0 \cf1 Then\cf3\par")
        sb.AppendLine("       DataGridView1(C, DataGridView1.Rows.Count - 2).Value = \cf1 CStr\cf3 (DataGridView1(C, DataGridView1.Rows.Count - 3).Value / BOL)\par")
        sb.AppendLine("      \cf1 Else\cf3\par")
        sb.AppendLine("       DataGridView1(C, DataGridView1.Rows.Count - 2).Value = DataGridView1(C, DataGridView1.Rows.Count - 3).Value\par")
        sb.AppendLine("      \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("     \cf1 Next\cf3\par")
        sb.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("   \cf1 Loop\cf3\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf3  SAYIOBEB, SAYIOKEK \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 3\par")
        sb.AppendLine("   \cf1 Dim\cf3  BOL \cf1 As\cf3  \cf1 Long\cf3  = DataGridView1(DataGridView1.Columns.Count - 1, R).Value\par")
        sb.AppendLine("   SAYIOKEK.Add(BOL)\par")
        sb.AppendLine("   \cf1 Dim\cf3  OBEB = 1\par")
        sb.AppendLine("   \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 2\par")
        sb.AppendLine("    \cf1 Dim\cf3  deger \cf1 As\cf3  \cf1 Long\cf3  = DataGridView1(C, R).Value\par")
        sb.AppendLine("    \cf1 If\cf3  deger \cf1 Mod\cf3  bol <> 0 \cf1 Then\cf3  OBEB = 0\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   \cf1 If\cf3  OBEB = 1 \cf1 Then\cf3\par")
        sb.AppendLine("    \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 String\cf3  = DataGridView1(DataGridView1.Columns.Count - 1, R).Value\par")
        sb.AppendLine("    SAYIOBEB.Add(\cf1 CLng\cf3 (D1))\par")
        sb.AppendLine("    DataGridView1(DataGridView1.Columns.Count - 1, R).Value = D1 & \cf5 ""*""\cf3\par")
        sb.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf3  \f2\'c7\f0 ARPIM \cf1 As\cf3  \cf1 Long\cf3  = SAYIOKEK(1)\par")
        sb.AppendLine("  TextBox1.Text = Replace(SAYIOKEK(1), \cf5 ""*""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  \cf1 For\cf3  S = 2 \cf1 To\cf3  SAYIOKEK.Count\par")
        sb.AppendLine("   TextBox1.Text = TextBox1.Text & \cf5 ""*""\cf3  & Replace(SAYIOKEK(S), \cf5 ""*""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("   \f2\'c7\f0 ARPIM *= \cf1 CLng\cf3 (Replace(SAYIOKEK(S), \cf5 ""*""\cf3 , \cf5 """"\cf3 ))\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  TextBox1.Text = TextBox1.Text & \cf5 ""=""\cf3  & \f2\'c7\f0 ARPIM.ToString\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  SAYIOBEB.Count > 0 \cf1 Then\cf3\par")
        sb.AppendLine("   \f2\'c7\f0 ARPIM = SAYIOBEB(1)\par")
        sb.AppendLine("   TextBox2.Text = SAYIOBEB(1)\par")
        sb.AppendLine("   \cf1 For\cf3  S = 2 \cf1 To\cf3  SAYIOBEB.Count\par")
        sb.AppendLine("    TextBox2.Text = TextBox2.Text & \cf5 ""*""\cf3  & SAYIOBEB(S)\par")
        sb.AppendLine("    \f2\'c7\f0 ARPIM *= \cf1 CLng\cf3 (SAYIOBEB(S))\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   TextBox2.Text = TextBox2.Text & \cf5 ""=""\cf3  & \f2\'c7\f0 ARPIM.ToString\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf3  USLER \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        sb.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  SAYIOBEB.Count > 0\par")
        sb.AppendLine("   \cf1 Dim\cf3  ADET = 0 : \cf1 Dim\cf3  SAYILAN = SAYIOBEB(SAYIOBEB.Count)\par")
        sb.AppendLine("   \cf1 For\cf3  S = SAYIOBEB.Count \cf1 To\cf3  1 \cf1 Step\cf3  -1\par")
        sb.AppendLine("    \cf1 If\cf3  SAYIOBEB(S) = SAYILAN \cf1 Then\cf3\par")
        sb.AppendLine("     ADET += 1\par")
        sb.AppendLine("     SAYIOBEB.Remove(S)\par")
        sb.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   \cf1 If\cf3  ADET <> 0 \cf1 Then\cf3  USLER.Add(ADET + 1, , 1)\par")
        sb.AppendLine("  \cf1 Loop\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  USLER.Count > 0 \cf1 Then\cf3\par")
        sb.AppendLine("   TextBox3.Text = USLER(1) : \f2\'c7\f0 ARPIM = USLER(1)\par")
        sb.AppendLine("   \cf1 For\cf3  P = 2 \cf1 To\cf3  USLER.Count\par")
        sb.AppendLine("    TextBox3.Text = TextBox3.Text & \cf5 ""*""\cf3  & USLER(P)\par")
        sb.AppendLine("    \f2\'c7\f0 ARPIM *= USLER(P)\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   TextBox3.Text = TextBox3.Text & \cf5 ""=""\cf3  & \f2\'c7\f0 ARPIM.ToString\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2 : DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString : \cf1 Next\cf3\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.RowHeadersWidth = 50\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        sb.AppendLine("  DataGridView1.RowCount = 2\par")
        sb.AppendLine("  TextBox1.Text = \cf5 """"\cf3\par")
        sb.AppendLine("  TextBox2.Text = \cf5 """"\cf3\par")
        sb.AppendLine("  TextBox3.Text = \cf5 """"\cf3\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  soru1_okek_Load(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        sb.AppendLine("  DataGridView1.Rows.Add(45, 60)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Ends the code paragraph and resets colour, highlight and font before the closing brace
        ' that ends the RTF group.
        sb.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        sb.AppendLine("}")
        sb.AppendLine("")

        ' The whole string is assigned through the Rtf property, so it must form a complete RTF
        ' group opened by the header and closed by the final brace.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        ' Offers KONU.DOC as the default name if the viewer's save dialog is used.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Records on the viewer the name of the form that opened it.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name

        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
