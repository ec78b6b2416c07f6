''' <summary>
''' Converts a non-negative whole number typed in TB01_SAYI into the base typed in TB02_TABAN (2 to
''' 36) by repeated division. Each quotient and remainder goes into DataGridView1, and the digit
''' string goes into TB03_SONUÇ. Every successful conversion then rebuilds DataGridView2 by
''' expanding those digits back into place values. It also saves both inputs under the current
''' user's registry key for the product, which the Load handler reads back first. The buttons
''' rescale the number by the base or step between numbers whose digits are all ones, and each ends
''' in the same conversion routine.
''' </summary>
Public Class TABAN_ARİTMATİĞİ
    ''' <summary>
    ''' The saved inputs must be in the text boxes before the grid is built and HESAPLA_ÇEVİR runs,
    ''' otherwise the first conversion would use whatever the boxes held.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        REGISTRY_GETVALUE()

        ' HESAPLA_ÇEVİR reads the quotient and remainder cells by column index 2 and 3, so the
        ' order of these four columns must stay as added.
        Dim DGV As DataGridView = DataGridView1
        DGV.Columns.Clear()
        DGV.Columns.Add("SAYI", "SAYI")
        DGV.Columns.Add("TABAN", "TABAN")
        DGV.Columns.Add("BÖLÜM", "BÖLÜM")
        DGV.Columns.Add("KALAN", "KALAN")

        ' Fill only lasts until the first successful conversion, which switches this grid to
        ' AllCells.
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGV.AllowUserToAddRows = False
        ' Stretches the grid down to the form's bottom edge less a 50 pixel margin, using the form
        ' size at load time only.
        DGV.Height = Me.Height - DGV.Top - 50
        DGV.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        TB01_SAYI.TextAlign = HorizontalAlignment.Center
        TB02_TABAN.TextAlign = HorizontalAlignment.Center
        TB03_SONUÇ.TextAlign = HorizontalAlignment.Center
        ' Runs one conversion at startup so the grids and result match the restored inputs.
        HESAPLA_ÇEVİR()
    End Sub
    ''' <summary>
    ''' Integer-divides the number by the base, which drops the last digit of its representation: 25
    ''' in base 2 (11001) becomes 12 (1100).
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TextBox1_BÖL()
    End Sub

    ''' <summary>
    ''' Multiplies by the base, which appends a zero digit: 25 in base 2 (11001) becomes 50
    ''' (110010).
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox1_ÇARP()
    End Sub

    ''' <summary>
    ''' Steps down to a smaller number whose digits in the base are all 1.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        BTextBox1_DOLU_BÖL()
    End Sub

    ''' <summary>
    ''' Steps up to a larger number whose digits in the base are all 1.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        TextBox1_DOLU_ÇARP()
    End Sub
    ''' <summary>
    ''' Recomputes from the current box contents without changing them.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        HESAPLA_ÇEVİR()
    End Sub

    ''' <summary>
    ''' Validates both inputs, fills DataGridView1 with the division table, turns the remainders and
    ''' the last quotient into the result digits, then refreshes the verification grid and saves the
    ''' inputs. Each rejection clears TB03_SONUÇ and DataGridView1 and skips the save; DataGridView2
    ''' keeps its last contents.
    ''' </summary>
    Private Sub HESAPLA_ÇEVİR()
        Dim DGV As DataGridView = DataGridView1
        ' Or evaluates both sides; empty text also counts as non-numeric, so the routine stops
        ' before any text is converted.
        If IsNumeric(TB01_SAYI.Text) = False Or
           IsNumeric(TB02_TABAN.Text) = False Then
            TB03_SONUÇ.Clear()
            DGV.Rows.Clear()
            Exit Sub
        End If

        ' The text is compared numerically through implicit conversion. Because anything at or
        ' above 100 is rejected here, the Long conversion of the base below cannot overflow on
        ' input such as 1E30; the exact 2 to 36 range is enforced after conversion.
        If TB02_TABAN.Text <= 0 Or TB02_TABAN.Text >= 100 Then
            TB03_SONUÇ.Clear()
            DGV.Rows.Clear()
            Exit Sub
        End If

        ' Negative numbers and values beyond the Long range are rejected like other invalid input.
        If CDbl(TB01_SAYI.Text) < 0 Or CDbl(TB01_SAYI.Text) >= Long.MaxValue Then
            TB03_SONUÇ.Clear()
            DGV.Rows.Clear()
            Exit Sub
        End If

        ' Implicit String to Long conversion rounds fractional input, so "25.7" becomes 26 and a
        ' base of "2.5" becomes 2.
        Dim SAYI As Long = TB01_SAYI.Text
        Dim TABAN As Long = TB02_TABAN.Text

        ' Digits above 9 are written only with the 26 letters A to Z, which limits the base to 36.
        If TABAN <= 1 Or TABAN >= 37 Then
            TB03_SONUÇ.Clear()
            DGV.Rows.Clear()
            Exit Sub
        End If

        Dim BOLUM As Long = 0
        Dim KALAN As Long = 0

        ' "/" divides in floating point, so Math.Floor yields the integer quotient, and Mod gives
        ' the remainder; for 25 in base 2 the first row is 25, 2, 12, 1.
        BOLUM = Math.Floor(SAYI / TABAN)
        KALAN = SAYI Mod TABAN
        DGV.Rows.Clear()
        DGV.Rows.Add(SAYI, TABAN, BOLUM, KALAN)
        ' Keeps dividing the previous quotient while it is still at least the base, so the loop
        ' ends on a single-digit quotient. Tracing 25 in base 2 adds the rows 12,2,6,0 then
        ' 6,2,3,0 then 3,2,1,1 and stops with quotient 1.
        Do While BOLUM >= TABAN
            SAYI = BOLUM
            BOLUM = Math.Floor(SAYI / TABAN)
            KALAN = SAYI Mod TABAN
            DGV.Rows.Add(SAYI, TABAN, BOLUM, KALAN)
        Loop
        DGV.AutoResizeRows()

        ' T1 maps the string keys "10" to "35" onto the letters Chr(65) "A" to Chr(90) "Z";
        ' remainders 0 to 9 have no key and stay numeric.
        Dim T1, T2 As New Collection
        For S = 10 To 90 - 55
            T1.Add(Chr(55 + S), S)
            T2.Add(S, 55 + S)
        Next
        Dim SONUÇ As New ArrayList
        ' Remainders are collected from the first row down, least significant digit first. Cells
        ' holding 10 to 35 are replaced by their letter, so the grid shows the same digits as the
        ' result: remainder 11 displays as B.
        For R = 0 To DGV.Rows.Count - 1
            If T1.Contains(DGV(3, R).Value.ToString) Then DGV(3, R).Value = T1(DGV(3, R).Value.ToString)
            SONUÇ.Add(DGV(3, R).Value)
        Next
        ' The final quotient is the most significant digit and gets the same letter mapping.
        If T1.Contains(DGV(2, DGV.Rows.Count - 1).Value.ToString) Then _
           DGV(2, DGV.Rows.Count - 1).Value = T1(DGV(2, DGV.Rows.Count - 1).Value.ToString)
        ' A zero quotient happens only when the number is smaller than the base and only one row
        ' exists. It is left out, so 5 in base 8 gives "5" rather than "05", while input 0 still
        ' yields "0" from its remainder.
        If DGV(2, DGV.Rows.Count - 1).Value <> "0" Then SONUÇ.Add(DGV(2, DGV.Rows.Count - 1).Value)
        ' Reversing puts the most significant digit first: the remainders 1, 0, 0, 1 plus the
        ' quotient 1 become "11001" for 25.
        SONUÇ.Reverse()

        TB03_SONUÇ.Text = Join(SONUÇ.ToArray, "")
        ' Row headers number the division steps from 1.
        DGV.TopLeftHeaderCell.Value = "SIRA"
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90
        ' Scrolls so the last step, which holds the leading digit, is in view.
        If DGV.Rows.Count > 0 Then
            DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
        End If
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' Must run after TB03_SONUÇ is set, because the verification grid takes its digits from
        ' that box.
        DGV1_DOĞRULAMA()
        ' Inputs are saved only after a successful conversion; every early exit above skips this.
        REGISTRY_SETVALUE()

    End Sub

    Private Sub DataGridView1_MouseWheel1(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseWheel
        ' *** CONTROL + FARE TEKERLEK (FONT BOYUTLANDIRMA) ***
        If My.Computer.Keyboard.CtrlKeyDown = False Then Exit Sub
        Dim DGV As DataGridView = DataGridView1
        ' Existing rows get a 20 pixel floor, while the RowTemplate changes below only affect rows
        ' added later.
        For Each R As DataGridViewRow In DGV.Rows : R.MinimumHeight = 20 : Next
        ' Each wheel notch with Ctrl held changes the cell font by one point and the template row
        ' height by one pixel; shrinking stops at 1 point and 2 pixels.
        If e.Delta > 0 Then
            If My.Computer.Keyboard.CtrlKeyDown Then
                DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                DGV.RowTemplate.MinimumHeight += 1
                DGV.DefaultCellStyle.Font = New Font(DGV.DefaultCellStyle.Font.Name,
                                            DGV.DefaultCellStyle.Font.Size + 1)
            End If
        Else
            ' Wrapping is switched on in both directions so text that no longer fits its cell
            ' moves onto more lines.
            DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            DGV.RowTemplate.MinimumHeight = Math.Max(DGV.RowTemplate.MinimumHeight - 1, 2)
            DGV.DefaultCellStyle.Font = New Font(DGV.DefaultCellStyle.Font.Name,
                                       Math.Max(DGV.DefaultCellStyle.Font.Size - 1, 1))
        End If
        ' Recomputes row heights for the new font size.
        DGV.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Stores both box texts under HKEY_CURRENT_USER\SOFTWARE\&lt;ProductName&gt;, with value names
    ''' prefixed by the form's Name. On Error Resume Next skips a failed write silently, and the
    ''' second write is still attempted.
    ''' </summary>
    Sub REGISTRY_SETVALUE()
        On Error Resume Next
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\" & "TextBox1.Text", TB01_SAYI.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\" & "TextBox2.Text", TB02_TABAN.Text)

    End Sub

    ''' <summary>
    ''' Reads the same two values back. When a value name is not stored yet, the defaults 25 and
    ''' base 2 are used instead.
    ''' </summary>
    Sub REGISTRY_GETVALUE()
        TB01_SAYI.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\" & "TextBox1.Text", "25")
        TB02_TABAN.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\" & "TextBox2.Text", "2")
    End Sub
    ''' <summary>
    ''' Multiplies the number by the base, reconverts it, then regroups the result digits in blocks
    ''' of eight for display.
    ''' </summary>
    Private Sub TextBox1_ÇARP()
        ' Val returns 0 for empty or non-numeric text, and such a 0 is replaced by 1 so repeated
        ' presses can grow from it: 0 in base 2 becomes 2.
        If Val(TB01_SAYI.Text) = 0 Then TB01_SAYI.Text = 1
        ' "*=" on two Text values multiplies them as numbers and writes the product back as text,
        ' so 25 with base 2 gives "50".
        TB01_SAYI.Text *= TB02_TABAN.Text
        ' The conversion, including verification and saving, runs before the grouping below, so
        ' DGV1_DOĞRULAMA reads the digit string without spaces.
        HESAPLA_ÇEVİR()
        REGISTRY_SETVALUE()

        ' Digits are walked from the least significant end, and a two-space element goes before
        ' every eighth one, starting with the last; reversing restores the order. "11001" becomes
        ' "11001  " and "123456789" becomes "1  23456789  ". Reverse moves whole list elements, so
        ' the two-space string stays intact.
        Dim a1, a2 As New ArrayList
        a1.AddRange(TB03_SONUÇ.Text.ToArray)
        a1.Reverse()

        For r = 0 To a1.Count - 1
            If r Mod 8 <> 0 Then a2.Add(a1(r))
            If r Mod 8 = 0 Then a2.AddRange({"  ", a1(r)})
        Next
        a2.Reverse()
        TB03_SONUÇ.Text = Join(a2.ToArray, "")
    End Sub
    ''' <summary>
    ''' Works like TextBox1_ÇARP but uses "\=", which turns both texts into whole numbers and
    ''' divides: 25 in base 2 gives 12. Once the number falls below the base it becomes 0, and each
    ''' later press sets 1 and divides it back to 0.
    ''' </summary>
    Private Sub TextBox1_BÖL()
        If Val(TB01_SAYI.Text) = 0 Then TB01_SAYI.Text = 1
        TB01_SAYI.Text \= TB02_TABAN.Text
        HESAPLA_ÇEVİR()
        REGISTRY_SETVALUE()

        ' The eight-digit grouping matches TextBox1_ÇARP; after a rejected conversion TB03_SONUÇ
        ' is empty and nothing is grouped.
        Dim a1, a2 As New ArrayList
        a1.AddRange(TB03_SONUÇ.Text.ToArray)
        a1.Reverse()

        For r = 0 To a1.Count - 1
            If r Mod 8 <> 0 Then a2.Add(a1(r))
            If r Mod 8 = 0 Then a2.AddRange({"  ", a1(r)})
        Next
        a2.Reverse()
        TB03_SONUÇ.Text = Join(a2.ToArray, "")
    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView2 as a check of TB03_SONUÇ. Each digit gets a row showing the digit as
    ''' written, its numeric value times the power, and the product. A final TOPLAM row sums the
    ''' products, which equals the converted number when the digits are right. The routine reads the
    ''' ungrouped text, so it has to run before spaces are inserted.
    ''' </summary>
    Sub DGV1_DOĞRULAMA()
        ' T2 maps the character-code keys "65" to "90", the letters A to Z, onto the values 10 to
        ' 35.
        Dim T1, T2 As New Collection
        For S = 10 To 90 - 55
            T1.Add(Chr(55 + S), S)
            T2.Add(S, 55 + S)
        Next
        Dim DGV As DataGridView = DataGridView2
        DGV.Columns.Clear()
        DGV.Columns.Add("ÜSLÜ", "ÜSLÜ")
        DGV.Columns.Add("ÜSLÜ", "ÜSLÜ")
        DGV.Columns.Add("DEĞER", "DEĞER")
        DGV.RowTemplate.MinimumHeight = 32
        ' Reversing the characters makes the index R equal to the digit's power: for "11001", R =
        ' 0 is the rightmost 1.
        Dim H1 As New ArrayList
        H1.AddRange(TB03_SONUÇ.Text.ToCharArray)
        H1.Reverse()
        Dim TOPLAM As Long = 0, SATIR As New ArrayList
        For R = 0 To H1.Count - 1
            SATIR = New ArrayList
            ' The first column keeps the digit as displayed, such as "B * 16^1".
            SATIR.Add(H1(R) & " * " & TB02_TABAN.Text & "^" & R)
            ' Letters are looked up by character code, so Asc("B") = 66 gives 11. Digits 0 to 9
            ' have codes outside 65 to 90 and stay as characters, which Val reads directly.
            If T2.Contains(Asc(H1(R)).ToString) = True Then H1(R) = T2(Asc(H1(R)).ToString)
            SATIR.Add(H1(R) & " * " & TB02_TABAN.Text & "^" & R)
            ' "^" yields a Double; for "11001" in base 2 the products are 1, 0, 0, 8 and 16.
            SATIR.Add(Val(H1(R)) * Val(TB02_TABAN.Text) ^ R)
            DGV.Rows.Add(SATIR.ToArray)

            ' Accumulated into a Long through implicit conversion; the example totals 25, matching
            ' the input.
            TOPLAM += Val(H1(R)) * Val(TB02_TABAN.Text) ^ R
        Next
        DGV.Rows.Add("", "TOPLAM", TOPLAM)

        ' Fits the grid to the form's right and bottom edges with a 50 pixel margin.
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.Height = Me.Height - DGV.Top - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGV.AllowUserToAddRows = False
        DGV.Columns(0).Width = 100
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Numbering includes the TOPLAM row.
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90
        ' Scrolls so the TOPLAM row is visible.
        If DGV.Rows.Count > 0 Then
            DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
        End If
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

    ''' <summary>
    ''' Recomputes on every key release so the result follows typing; partial input such as "" or
    ''' "-" simply clears the outputs.
    ''' </summary>
    Private Sub TB01_SAYI_KeyUp(sender As Object, e As KeyEventArgs) Handles TB01_SAYI.KeyUp
        HESAPLA_ÇEVİR()
    End Sub

    ''' <summary>
    ''' When the base is numeric, Up and Down arrows step it by one, clamped to 1 through 36. "+="
    ''' and "-=" act numerically because the text converts to a number. Any key then triggers
    ''' recomputation, and HESAPLA_ÇEVİR still rejects base 1.
    ''' </summary>
    Private Sub TB02_TABAN_KeyUp(sender As Object, e As KeyEventArgs) Handles TB02_TABAN.KeyUp
        If IsNumeric(TB02_TABAN.Text) Then
            If e.KeyCode = Keys.Up Then TB02_TABAN.Text += 1
            If TB02_TABAN.Text >= 37 Then TB02_TABAN.Text = 36
            If e.KeyCode = Keys.Down Then TB02_TABAN.Text -= 1
            If TB02_TABAN.Text <= 0 Then TB02_TABAN.Text = 1
        End If
        HESAPLA_ÇEVİR()
    End Sub

    ''' <summary>
    ''' Moves down to a number whose digits in the base are all 1. It adds the powers 1, b, b², …
    ''' until the running sum exceeds the number, then integer-divides that sum by the base twice.
    ''' For 25 in base 2, 1+2+4+8+16 = 31 &gt; 25, and 31 \ 2 \ 2 = 7 ("111"). Starting from an
    ''' all-ones number drops one digit: 111 in base 10 reaches 1111 and gives 11.
    ''' </summary>
    Private Sub BTextBox1_DOLU_BÖL()
        Try
            ' Non-numeric input is replaced by 1 before the conversion to Long.
            If IsNumeric(TB01_SAYI.Text) = False Then TB01_SAYI.Text = 1
            Dim SAYI As Long = TB01_SAYI.Text
            Dim TABAN As Integer = TB02_TABAN.Text
            ' Bases of 1 or less leave the number unchanged.
            If TABAN <= 1 Then Exit Sub
            Dim A1 As New List(Of Long)
            Dim N1 As Long = 0
            ' SAYI only caps the iteration count, because the Exit For ends the loop much earlier
            ' for any base of 2 or more. Input 0 stops at the first power with sum 1, giving 1 \ b
            ' \ b = 0.
            For R = 0 To SAYI
                A1.Add(TABAN ^ R)
                ' A1.Sum adds up the whole list again on every pass.
                If A1.Sum > SAYI Then Exit For
            Next
            TB01_SAYI.Text = A1.Sum \ TABAN \ TABAN
            HESAPLA_ÇEVİR()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves up to the smallest all-ones number not below the number times the base. For 7 ("111")
    ''' in base 2 the target is 14, the sums run 1, 3, 7, 15, and the result is 15 ("1111"). 25 goes
    ''' to 50 and then to 63 ("111111"), and 0 becomes 1.
    ''' </summary>
    Private Sub TextBox1_DOLU_ÇARP()
        Try
            If IsNumeric(TB01_SAYI.Text) = False Then TB01_SAYI.Text = 1
            Dim SAYI As Long = TB01_SAYI.Text
            Dim TABAN As Integer = TB02_TABAN.Text
            If TABAN <= 1 Then Exit Sub
            ' Multiplying first makes the search land on an all-ones number at least one digit
            ' longer than an all-ones input.
            SAYI *= TABAN
            Dim A1 As New List(Of Long)
            For R = 0 To SAYI
                A1.Add(TABAN ^ R)
                If A1.Sum >= SAYI Then Exit For
            Next
            ' The sum is written back as text and then reconverted.
            TB01_SAYI.Text = A1.Sum
            HESAPLA_ÇEVİR()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an RTF document line by line and shows it in the RichTextBox of the
    ''' KODGÖSTER_KOPYALANIR form. A backslash is an ordinary character in Visual Basic literals, so
    ''' each RTF control word is written as-is. Only quotes need doubling, and each pair becomes one
    ''' quote in the text.
    ''' </summary>
    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click
        Dim sb As New System.Text.StringBuilder()
        ' This header opens the outermost group, which the final "}" closes, and declares the font
        ' table that later \f0 to \f3 select.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' The colour table is indexed from \cf1 in order, and \cf0 is the default colour. The
        ' listing uses \cf1 for keywords, \cf3 for the class name, \cf4 for string literals and
        ' \cf5 for comments.
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        sb.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        sb.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 TABAN_AR\f1\u304?TMAT\u304?\u286?\u304?\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        sb.AppendLine("  REGISTRY_GETVALUE()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView1\par")
        sb.AppendLine("  DGV.Columns.Clear()\par")
        ' The doubled quotes in the Visual Basic literal put a quoted "SAYI" into the listing.
        sb.AppendLine("  DGV.Columns.Add(\cf4 ""SAYI""\cf2 , \cf4 ""SAYI""\cf2 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf4 ""TABAN""\cf2 , \cf4 ""TABAN""\cf2 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf4 ""B\f2\'d6L\'dcM""\cf2 , \cf4 ""B\'d6L\'dcM""\cf2 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf4 ""KALAN""\cf2 , \cf4 ""KALAN""\cf2 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        sb.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf2\par")
        sb.AppendLine("  DGV.Height = \cf1 Me\cf2 .Height - DGV.Top - 50\par")
        sb.AppendLine("  DGV.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter\par")
        sb.AppendLine("  DGV.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter\par")
        sb.AppendLine("  DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        sb.AppendLine("  TB01_SAYI.TextAlign = HorizontalAlignment.Center\par")
        sb.AppendLine("  TB02_TABAN.TextAlign = HorizontalAlignment.Center\par")
        sb.AppendLine("  TB03_SONU\'c7.TextAlign = HorizontalAlignment.Center\par")
        sb.AppendLine("  HESAPLA_\'c7EV\f1\u304?R()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        sb.AppendLine("  TextBox1_B\f2\'d6L()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button2.Click\par")
        sb.AppendLine("  TextBox1_\'c7ARP()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button3_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button3.Click\par")
        sb.AppendLine("  BTextBox1_DOLU_B\'d6L()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button4_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button4.Click\par")
        sb.AppendLine("  TextBox1_DOLU_\'c7ARP()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button5_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button5.Click\par")
        sb.AppendLine("  HESAPLA_\'c7EV\f1\u304?R()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  HESAPLA_\f2\'c7EV\f1\u304?R()\par")
        sb.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView1\par")
        sb.AppendLine("  \cf1 If\cf2  IsNumeric(TB01_SAYI.Text) = \cf1 False\cf2  \cf1 Or\cf2\par")
        sb.AppendLine("     IsNumeric(TB02_TABAN.Text) = \cf1 False\cf2  \cf1 Then\cf2\par")
        sb.AppendLine("   TB03_SONU\f2\'c7.Clear()\par")
        sb.AppendLine("   DGV.Rows.Clear()\par")
        sb.AppendLine("   \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf2  TB02_TABAN.Text <= 0 \cf1 Or\cf2  TB02_TABAN.Text >= 100 \cf1 Then\cf2\par")
        sb.AppendLine("   TB03_SONU\'c7.Clear()\par")
        sb.AppendLine("   DGV.Rows.Clear()\par")
        sb.AppendLine("   \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf2  SAYI \cf1 As\cf2  \cf1 Long\cf2  = TB01_SAYI.Text\par")
        sb.AppendLine("  \cf1 Dim\cf2  TABAN \cf1 As\cf2  \cf1 Long\cf2  = TB02_TABAN.Text\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf2  TABAN <= 1 \cf1 Or\cf2  TABAN >= 37 \cf1 Then\cf2\par")
        sb.AppendLine("   TB03_SONU\'c7.Clear()\par")
        sb.AppendLine("   DGV.Rows.Clear()\par")
        sb.AppendLine("   \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf2  BOLUM \cf1 As\cf2  \cf1 Long\cf2  = 0\par")
        sb.AppendLine("  \cf1 Dim\cf2  KALAN \cf1 As\cf2  \cf1 Long\cf2  = 0\par")
        sb.AppendLine("\par")
        sb.AppendLine("  BOLUM = Math.Floor(SAYI / TABAN)\par")
        sb.AppendLine("  KALAN = SAYI \cf1 Mod\cf2  TABAN\par")
        sb.AppendLine("  DGV.Rows.Clear()\par")
        sb.AppendLine("  DGV.Rows.Add(SAYI, TABAN, BOLUM, KALAN)\par")
        sb.AppendLine("  \cf1 Do\cf2  \cf1 While\cf2  BOLUM >= TABAN\par")
        sb.AppendLine("   SAYI = BOLUM\par")
        sb.AppendLine("   BOLUM = Math.Floor(SAYI / TABAN)\par")
        sb.AppendLine("   KALAN = SAYI \cf1 Mod\cf2  TABAN\par")
        sb.AppendLine("   DGV.Rows.Add(SAYI, TABAN, BOLUM, KALAN)\par")
        sb.AppendLine("  \cf1 Loop\cf2\par")
        sb.AppendLine("  DGV.AutoResizeRows()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf2  T1, T2 \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        sb.AppendLine("  \cf1 For\cf2  S = 10 \cf1 To\cf2  90 - 55\par")
        sb.AppendLine("   T1.Add(Chr(55 + S), S)\par")
        sb.AppendLine("   T2.Add(S, 55 + S)\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf2  SONU\'c7 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        sb.AppendLine("  \cf1 For\cf2  R = 0 \cf1 To\cf2  DGV.Rows.Count - 1\par")
        sb.AppendLine("   \cf1 If\cf2  T1.Contains(DGV(3, R).Value.ToString) \cf1 Then\cf2  DGV(3, R).Value = T1(DGV(3, R).Value.ToString)\par")
        sb.AppendLine("   SONU\'c7.Add(DGV(3, R).Value)\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  \cf1 If\cf2  T1.Contains(DGV(2, DGV.Rows.Count - 1).Value.ToString) \cf1 Then\cf2  _\par")
        sb.AppendLine("           DGV(2, DGV.Rows.Count - 1).Value = T1(DGV(2, DGV.Rows.Count - 1).Value.ToString)\par")
        sb.AppendLine("  \cf1 If\cf2  DGV(2, DGV.Rows.Count - 1).Value <> \cf4 ""0""\cf2  \cf1 Then\cf2  SONU\'c7.Add(DGV(2, DGV.Rows.Count - 1).Value)\par")
        sb.AppendLine("  SONU\'c7.Reverse()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  TB03_SONU\'c7.Text = Join(SONU\'c7.ToArray, \cf4 """"\cf2 )\par")
        sb.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf4 ""SIRA""\cf2\par")
        sb.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight\par")
        sb.AppendLine("  \cf1 For\cf2  R = 0 \cf1 To\cf2  DGV.Rows.Count - 1\par")
        sb.AppendLine("   DGV.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  DGV.RowHeadersWidth = 90\par")
        sb.AppendLine("  \cf1 If\cf2  DGV.Rows.Count > 0 \cf1 Then\cf2\par")
        sb.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        sb.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells\par")
        sb.AppendLine("  DGV1_DO\f1\u286?RULAMA()\par")
        sb.AppendLine("  REGISTRY_SETVALUE()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DataGridView1_MouseWheel1(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  MouseEventArgs) \cf1 Handles\cf2  DataGridView1.MouseWheel\par")
        sb.AppendLine("  \cf5 REM *** CONTROL + FARE TEKERLEK (FONT BOYUTLANDIRMA) ***\cf2\par")
        sb.AppendLine("  \cf1 If\cf2  My.Computer.Keyboard.CtrlKeyDown = \cf1 False\cf2  \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView1\par")
        sb.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DGV.Rows : R.MinimumHeight = 20 : \cf1 Next\cf2\par")
        sb.AppendLine("  \cf1 If\cf2  e.Delta > 0 \cf1 Then\cf2\par")
        sb.AppendLine("   \cf1 If\cf2  My.Computer.Keyboard.CtrlKeyDown \cf1 Then\cf2\par")
        sb.AppendLine("    DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True\par")
        sb.AppendLine("    DGV.RowTemplate.MinimumHeight += 1\par")
        sb.AppendLine("    DGV.DefaultCellStyle.Font = \cf1 New\cf2  Font(DGV.DefaultCellStyle.Font.Name,\par")
        sb.AppendLine("    DGV.DefaultCellStyle.Font.Size + 1)\par")
        sb.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        sb.AppendLine("  \cf1 Else\cf2\par")
        sb.AppendLine("   DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True\par")
        sb.AppendLine("   DGV.RowTemplate.MinimumHeight = Math.Max(DGV.RowTemplate.MinimumHeight - 1, 2)\par")
        sb.AppendLine("   DGV.DefaultCellStyle.Font = \cf1 New\cf2  Font(DGV.DefaultCellStyle.Font.Name,\par")
        sb.AppendLine("   Math.Max(DGV.DefaultCellStyle.Font.Size - 1, 1))\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        sb.AppendLine("  DGV.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf2  REGISTRY_SETVALUE()\par")
        sb.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        ' "\\" is RTF's escape for a single literal backslash, so the listing shows one backslash
        ' in the registry path.
        sb.AppendLine("  My.Computer.Registry.SetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  & Application.ProductName, \cf1 Me\cf2 .Name & \cf4 ""\\""\cf2  & \cf4 ""TextBox1.Text""\cf2 , TB01_SAYI.Text)\par")
        sb.AppendLine("  My.Computer.Registry.SetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  & Application.ProductName, \cf1 Me\cf2 .Name & \cf4 ""\\""\cf2  & \cf4 ""TextBox2.Text""\cf2 , TB02_TABAN.Text)\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf2  REGISTRY_GETVALUE()\par")
        sb.AppendLine("  TB01_SAYI.Text = My.Computer.Registry.GetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  & Application.ProductName, \cf1 Me\cf2 .Name & \cf4 ""\\""\cf2  & \cf4 ""TextBox1.Text""\cf2 , \cf4 ""25""\cf2 )\par")
        sb.AppendLine("  TB02_TABAN.Text = My.Computer.Registry.GetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  & Application.ProductName, \cf1 Me\cf2 .Name & \cf4 ""\\""\cf2  & \cf4 ""TextBox2.Text""\cf2 , \cf4 ""2""\cf2 )\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TextBox1_\f2\'c7ARP()\par")
        sb.AppendLine("  \cf1 If\cf2  Val(TB01_SAYI.Text) = 0 \cf1 Then\cf2  TB01_SAYI.Text = 1\par")
        sb.AppendLine("  TB01_SAYI.Text *= TB02_TABAN.Text\par")
        sb.AppendLine("  \cf5 'TB01_SAYI.Text \\= TB02_TABAN.Text\cf2\par")
        sb.AppendLine("  HESAPLA_\'c7EV\f1\u304?R()\par")
        sb.AppendLine("  REGISTRY_SETVALUE()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf2  a1, a2 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        sb.AppendLine("  a1.AddRange(TB03_SONU\f2\'c7.Text.ToArray)\par")
        sb.AppendLine("  a1.Reverse()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf2  r = 0 \cf1 To\cf2  a1.Count - 1\par")
        sb.AppendLine("   \cf1 If\cf2  r \cf1 Mod\cf2  8 <> 0 \cf1 Then\cf2  a2.Add(a1(r))\par")
        ' "\{" and "\}" are RTF escapes for literal braces, so the array literal's braces do not
        ' open or close RTF groups.
        sb.AppendLine("   \cf1 If\cf2  r \cf1 Mod\cf2  8 = 0 \cf1 Then\cf2  a2.AddRange(\{\cf4 ""  ""\cf2 , a1(r)\})\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  a2.Reverse()\par")
        sb.AppendLine("  TB03_SONU\'c7.Text = Join(a2.ToArray, \cf4 """"\cf2 )\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TextBox1_B\'d6L()\par")
        sb.AppendLine("  \cf1 If\cf2  Val(TB01_SAYI.Text) = 0 \cf1 Then\cf2  TB01_SAYI.Text = 1\par")
        sb.AppendLine("  \cf5 'TB01_SAYI.Text *= TB02_TABAN.Text\cf2\par")
        sb.AppendLine("  TB01_SAYI.Text \\= TB02_TABAN.Text\par")
        sb.AppendLine("  HESAPLA_\'c7EV\f1\u304?R()\par")
        sb.AppendLine("  REGISTRY_SETVALUE()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf2  a1, a2 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        sb.AppendLine("  a1.AddRange(TB03_SONU\f2\'c7.Text.ToArray)\par")
        sb.AppendLine("  a1.Reverse()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf2  r = 0 \cf1 To\cf2  a1.Count - 1\par")
        sb.AppendLine("   \cf1 If\cf2  r \cf1 Mod\cf2  8 <> 0 \cf1 Then\cf2  a2.Add(a1(r))\par")
        sb.AppendLine("   \cf1 If\cf2  r \cf1 Mod\cf2  8 = 0 \cf1 Then\cf2  a2.AddRange(\{\cf4 ""  ""\cf2 , a1(r)\})\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  a2.Reverse()\par")
        sb.AppendLine("  TB03_SONU\'c7.Text = Join(a2.ToArray, \cf4 """"\cf2 )\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf2  DGV1_DO\f1\u286?RULAMA()\par")
        sb.AppendLine("  \cf1 Dim\cf2  T1, T2 \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        sb.AppendLine("  \cf1 For\cf2  S = 10 \cf1 To\cf2  90 - 55\par")
        sb.AppendLine("   T1.Add(Chr(55 + S), S)\par")
        sb.AppendLine("   T2.Add(S, 55 + S)\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView2\par")
        sb.AppendLine("  DGV.Columns.Clear()\par")
        sb.AppendLine("  DGV.Columns.Add(\cf4 ""\f2\'dcSL\'dc""\cf2 , \cf4 ""\'dcSL\'dc""\cf2 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf4 ""\'dcSL\'dc""\cf2 , \cf4 ""\'dcSL\'dc""\cf2 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf4 ""DE\f1\u286?ER""\cf2 , \cf4 ""DE\u286?ER""\cf2 )\par")
        sb.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        sb.AppendLine("  \cf1 Dim\cf2  H1 \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        sb.AppendLine("  H1.AddRange(TB03_SONU\f2\'c7.Text.ToCharArray)\par")
        sb.AppendLine("  H1.Reverse()\par")
        sb.AppendLine("  \cf1 Dim\cf2  TOPLAM \cf1 As\cf2  \cf1 Long\cf2  = 0, SATIR \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        sb.AppendLine("  \cf1 For\cf2  R = 0 \cf1 To\cf2  H1.Count - 1\par")
        sb.AppendLine("   SATIR = \cf1 New\cf2  ArrayList\par")
        sb.AppendLine("   SATIR.Add(H1(R) & \cf4 "" * ""\cf2  & TB02_TABAN.Text & \cf4 ""^""\cf2  & R)\par")
        sb.AppendLine("   \cf1 If\cf2  T2.Contains(Asc(H1(R)).ToString) = \cf1 True\cf2  \cf1 Then\cf2  H1(R) = T2(Asc(H1(R)).ToString)\par")
        sb.AppendLine("   SATIR.Add(H1(R) & \cf4 "" * ""\cf2  & TB02_TABAN.Text & \cf4 ""^""\cf2  & R)\par")
        sb.AppendLine("   SATIR.Add(Val(H1(R)) * Val(TB02_TABAN.Text) ^ R)\par")
        sb.AppendLine("   DGV.Rows.Add(SATIR.ToArray)\par")
        sb.AppendLine("\par")
        sb.AppendLine("   \cf5 'DGV.Rows.Add(H1(R) & "" * "" & TB02_TABAN.Text & ""^"" & R, Val(H1(R)) * Val(TB02_TABAN.Text) ^ R)\cf2\par")
        sb.AppendLine("   TOPLAM += Val(H1(R)) * Val(TB02_TABAN.Text) ^ R\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  DGV.Rows.Add(\cf4 """"\cf2 , \cf4 ""TOPLAM""\cf2 , TOPLAM)\par")
        sb.AppendLine("\par")
        sb.AppendLine("  DGV.Width = \cf1 Me\cf2 .Width - DGV.Left - 50\par")
        sb.AppendLine("  DGV.Height = \cf1 Me\cf2 .Height - DGV.Top - 50\par")
        sb.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        sb.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf2\par")
        sb.AppendLine("  DGV.Columns(0).Width = 100\par")
        sb.AppendLine("  DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        sb.AppendLine("\par")
        sb.AppendLine("  DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        sb.AppendLine("  \cf5 REM SATIR NUMARALARINI G\'dcNCELLEME\cf2\par")
        sb.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf4 ""SIRA""\cf2\par")
        sb.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight\par")
        sb.AppendLine("  \cf1 For\cf2  R = 0 \cf1 To\cf2  DGV.Rows.Count - 1\par")
        sb.AppendLine("   DGV.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  DGV.RowHeadersWidth = 90\par")
        sb.AppendLine("  \cf1 If\cf2  DGV.Rows.Count > 0 \cf1 Then\cf2\par")
        sb.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        sb.AppendLine("  DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TB01_SAYI_KeyUp(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  KeyEventArgs) \cf1 Handles\cf2  TB01_SAYI.KeyUp\par")
        sb.AppendLine("  HESAPLA_\'c7EV\f1\u304?R()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TB02_TABAN_KeyUp(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  KeyEventArgs) \cf1 Handles\cf2  TB02_TABAN.KeyUp\par")
        sb.AppendLine("  HESAPLA_\f2\'c7EV\f1\u304?R()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  BTextBox1_DOLU_B\f2\'d6L()\par")
        sb.AppendLine("  \cf1 Try\cf2\par")
        sb.AppendLine("   \cf1 If\cf2  IsNumeric(TB01_SAYI.Text) = \cf1 False\cf2  \cf1 Then\cf2  TB01_SAYI.Text = 1\par")
        sb.AppendLine("   \cf1 Dim\cf2  SAYI \cf1 As\cf2  \cf1 Long\cf2  = TB01_SAYI.Text\par")
        sb.AppendLine("   \cf1 Dim\cf2  TABAN \cf1 As\cf2  \cf1 Integer\cf2  = TB02_TABAN.Text\par")
        sb.AppendLine("   \cf1 Dim\cf2  A1 \cf1 As\cf2  \cf1 New\cf2  List(\cf1 Of\cf2  \cf1 Long\cf2 )\par")
        sb.AppendLine("   \cf1 Dim\cf2  N1 \cf1 As\cf2  \cf1 Long\cf2  = 0\par")
        sb.AppendLine("   \cf1 For\cf2  R = 0 \cf1 To\cf2  SAYI\par")
        sb.AppendLine("    A1.Add(TABAN ^ R)\par")
        sb.AppendLine("    \cf1 If\cf2  A1.Sum > SAYI \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 For\cf2\par")
        sb.AppendLine("   \cf1 Next\cf2\par")
        sb.AppendLine("   TB01_SAYI.Text = A1.Sum \\ TABAN \\ TABAN\par")
        sb.AppendLine("   HESAPLA_\'c7EV\f1\u304?R()\par")
        sb.AppendLine("  \cf1 Catch\cf2  ex \cf1 As\cf2  Exception\par")
        sb.AppendLine("   MsgBox(ex.Message)\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 Try\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TextBox1_DOLU_\f2\'c7ARP()\par")
        sb.AppendLine("  \cf1 Try\cf2\par")
        sb.AppendLine("   \cf1 If\cf2  IsNumeric(TB01_SAYI.Text) = \cf1 False\cf2  \cf1 Then\cf2  TB01_SAYI.Text = 1\par")
        sb.AppendLine("   \cf1 Dim\cf2  SAYI \cf1 As\cf2  \cf1 Long\cf2  = TB01_SAYI.Text\par")
        sb.AppendLine("   \cf1 Dim\cf2  TABAN \cf1 As\cf2  \cf1 Integer\cf2  = TB02_TABAN.Text\par")
        sb.AppendLine("   SAYI *= TABAN\par")
        sb.AppendLine("   \cf1 Dim\cf2  A1 \cf1 As\cf2  \cf1 New\cf2  List(\cf1 Of\cf2  \cf1 Long\cf2 )\par")
        sb.AppendLine("   \cf1 For\cf2  R = 0 \cf1 To\cf2  SAYI\par")
        sb.AppendLine("    A1.Add(TABAN ^ R)\par")
        sb.AppendLine("    \cf1 If\cf2  A1.Sum >= SAYI \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 For\cf2\par")
        sb.AppendLine("   \cf1 Next\cf2\par")
        sb.AppendLine("   TB01_SAYI.Text = A1.Sum\par")
        sb.AppendLine("   HESAPLA_\'c7EV\f1\u304?R()\par")
        sb.AppendLine("  \cf1 Catch\cf2  ex \cf1 As\cf2  Exception\par")
        sb.AppendLine("   MsgBox(ex.Message)\par")
        sb.AppendLine("  \cf1 End\cf2  \cf1 Try\cf2\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        sb.AppendLine("")
        ' The last paragraph switches to font \f3 at \fs29, measured in half-points, before the
        ' document's closing brace.
        sb.AppendLine("\pard\cf0\f3\fs29\par")
        sb.AppendLine("}")
        sb.AppendLine("")

        ' Setting Rtf parses the whole string, and the RichTextBox throws an exception on
        ' malformed RTF, so braces in the lines above must stay balanced.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = sb.ToString
        ' The zoom enlarges only the display, not the stored font sizes.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show uses the default form instance, so the text, zoom, file name and FORM_CALL set
        ' above belong to the instance that appears.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub


End Class
