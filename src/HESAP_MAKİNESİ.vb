''' <summary>
''' This form computes one operation on two whole-number inputs. It shows the steps and the bit
''' layout, and it saves the inputs and the chosen operation for the current user.
''' </summary>
Public Class HESAP_MAKİNESİ
    ''' <summary>
    ''' This is True only while the operation list is being filled in Form1_Load, and it blocks
    ''' registry writes in that window.
    ''' </summary>
    Private YUKLENIYOR As Boolean

    ''' <summary>
    ''' Changing the operation, releasing a key in either input or clicking Button1 all run the same
    ''' full recalculation.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' This handler runs for user picks and also for index changes made in code. Binding the
        ' list in ComboBox1_LIST and restoring the index in REGISTRY_GETVALUE both arrive here. In
        ' the list-binding pass, YUKLENIYOR blocks only the registry write. The calculation and
        ' the output still happen, using whatever the text boxes hold at that moment.
        HESAPLA_IF_THEN()
    End Sub
    ''' <summary>
    ''' KeyUp fires for every key that is released, including arrows, Home, End and Shift. Moving
    ''' the caret therefore recalculates and rewrites the registry just like typing does. Text that
    ''' changes without a key release, such as a paste from the context menu, is not picked up until
    ''' the next key release or a Button1 click.
    ''' </summary>
    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        HESAPLA_IF_THEN()
    End Sub
    ''' <summary>
    ''' Both boxes feed the same calculation, and neither box keeps any state of its own. Typing in
    ''' the second box recomputes with the first box's current text too, and every branch reconverts
    ''' both boxes from scratch.
    ''' </summary>
    Private Sub TextBox2_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyUp
        HESAPLA_IF_THEN()
    End Sub
    ''' <summary>
    ''' Button1 repeats the calculation with no change to the inputs. Use it to refresh the output
    ''' after text reached a box without a key release, or after Button3 emptied the output.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        HESAPLA_IF_THEN()
    End Sub
    ''' <summary>
    ''' The boxes and the selection are unchanged, so the next key release or Button1 click rebuilds
    ''' exactly the output that was cleared.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' This clears only the output. The inputs and the saved registry values are kept.
        RichTextBox1.Clear()
    End Sub
    ''' <summary>
    ''' Startup runs in a fixed order: size the window and the output box, fill the operation list
    ''' while registry writes are blocked, restore the saved inputs and index, then calculate once.
    ''' REGISTRY_GETVALUE cannot run before ComboBox1_LIST. With no items in the list, setting
    ''' SelectedIndex to 0 or above throws, and REGISTRY_GETVALUE has no error trap to absorb that.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' Randomize seeds the generator behind the VB Rnd function from the system timer. None of
        ' the calculations in this class call Rnd, so the output for given inputs is the same on
        ' every run.
        Randomize()

        RichTextBox1.Multiline = True
        ' A monospaced face is what makes the bit tables readable. Each digit, dash and index
        ' character takes the same width, so a bit in one row sits exactly above the same bit
        ' position in the next row. A proportional font would let narrow characters such as 1
        ' shift the columns out of line.
        RichTextBox1.Font = New Font("Courier", 20, FontStyle.Bold)
        ' The box is sized once at load to reach 50 pixels above the form's bottom edge, and it is
        ' not resized later.
        RichTextBox1.Height = Me.Height - RichTextBox1.Top - 50
        ' This sets the alignment only for the still-empty box, and HESAPLA_IF_THEN right-aligns
        ' the full text again after each run. Right alignment plus the fixed-width font lines up
        ' the right ends of all lines. In the bit tables the binary strings are the last
        ' characters of their lines and have equal width, so they form columns under the index row
        ' even though the decimal labels before them differ in length.
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
        ' The flag must be True before ComboBox1_LIST runs. Setting DataSource and SelectedIndex
        ' there raises SelectedIndexChanged, which recalculates and calls REGISTRY_SETVALUE.
        ' Without the flag, the empty text boxes and index 0 would overwrite the saved values
        ' before REGISTRY_GETVALUE reads them.
        YUKLENIYOR = True
        ' When ComboBox1_LIST returns, index 0 is selected. REGISTRY_GETVALUE therefore raises
        ' SelectedIndexChanged only when the saved index differs from 0, and the explicit call at
        ' the end of this method covers the other case.
        ComboBox1_LIST()
        ' AddRange takes a collection, and DataSource here holds the String array built in
        ' ComboBox1_LIST. myAL therefore receives the 25 operation names in list order, and the
        ' binding itself is left unchanged.
        Dim myAL As New ArrayList
        myAL.AddRange(Me.ComboBox1.DataSource)
        ' The flag is cleared before REGISTRY_GETVALUE so that the recalculation raised by
        ' restoring the index also writes the restored values back.
        YUKLENIYOR = False
        REGISTRY_GETVALUE()
        ' A restored index equal to the current one raises no SelectedIndexChanged: calculate once here.
        HESAPLA_IF_THEN()
    End Sub
    ''' <summary>
    ''' Builds the 25 operation names in five groups: seven arithmetic, six trigonometric (radian
    ''' then degree), six bitwise, and three conversions each from and to decimal. The position of
    ''' each Add is the index saved under ComboBox1.SelectedIndex. Inserting an entry at the top
    ''' would make a saved 0 restore the new entry instead of "+ TOPLAMA".
    ''' </summary>
    Sub ComboBox1_LIST()
        Dim dizi As New ArrayList
        dizi.Add("+ TOPLAMA")
        dizi.Add("- ÇIKARMA")
        dizi.Add("* ÇARPMA")
        dizi.Add("/ BÖLME")
        ' VB string literals have no escape sequences, so this backslash is stored as a single
        ' character. The matching test in HESAPLA_IF_THEN uses the same single backslash, while
        ' the RTF listing in Button4_Click has to double it.
        dizi.Add("\ TAM SAYI BÖLME")
        dizi.Add("^ ÜS ALMA")
        dizi.Add("MOD KALAN BULMA")

        ' "SİNÜS" here is spelled with a dotted capital İ, while "SINÜS DERECE" below uses a plain
        ' I. HESAPLA_IF_THEN repeats each spelling exactly, so swapping the letter in only one of
        ' the two places leaves that entry without a matching branch.
        dizi.Add("SİNÜS RADYAN")
        dizi.Add("COSİNÜS RADYAN")
        dizi.Add("TANGANT RADYAN")

        dizi.Add("SINÜS DERECE")
        ' "COSINUS DERECE" contains no Turkish letters at all, whereas the radian entry is
        ' "COSİNÜS RADYAN". Each spelling is compared verbatim, so the two must not be harmonized
        ' in one place only.
        dizi.Add("COSINUS DERECE")
        dizi.Add("TANGANT DERECE")

        ' The six bitwise entries work on the 32-bit two's-complement form of the Integer inputs.
        ' That is why a negative input produces 32-digit rows in their tables, while a small
        ' positive input produces only as many digits as its highest set bit needs.
        dizi.Add("AND OPERATÖRÜ(0 VARSA SONUÇ 0)")
        dizi.Add("OR OPERATÖRÜ(1 VARSA SONUÇ 1)")
        dizi.Add("XOR OPERATÖRÜ (FARKLI İSE SONUÇ 1)")
        dizi.Add(">> OPERATÖRÜ(2 TABANINDA SAĞA KAYDIR)")
        dizi.Add("<< OPERATÖRÜ(2 TABANINDA SOLA KAYDIR)")
        dizi.Add("NOT OPERATÖRÜ")

        ' The three entries from decimal take the inputs as the decimal Integers already converted
        ' from the boxes. The three entries after them re-read the typed digits as base 2, 8 or 16
        ' instead.
        dizi.Add("ONLUK SİSTEMDEN İKİLİK SİSTEM")
        dizi.Add("ONLUK SİSTEMDEN SEKİZLİK SİSTEM")
        dizi.Add("ONLUK SİSTEMDEN ONALTILIK SİSTEM")

        dizi.Add("İKİLİK SİSTEMDEN ONLUK SİSTEM")
        dizi.Add("SEKİZLİK SİSTEMDEN ONLUK SİSTEM")
        dizi.Add("ONALTILIK SİSTEMDEN ONLUK SİSTEM")


        ' DropDownList allows only list entries, so ComboBox1.Text always equals one of the
        ' strings compared in HESAPLA_IF_THEN.
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' ToArray hands the control a separate String array, so later changes to dizi would not
        ' reach the list. Calling this method again after startup would rebind and select index 0.
        ' With YUKLENIYOR then False, that index 0 would also be written to the registry.
        ComboBox1.DataSource = dizi.ToArray()
        ' Items.Count is 25 after the binding above, so this line selects index 0 on every call.
        ' If the binding has already selected index 0, this assignment raises no second
        ' SelectedIndexChanged.
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each run builds the whole output afresh and replaces RichTextBox1's text, then saves the
    ''' inputs.
    ''' </summary>
    Private Sub HESAPLA_IF_THEN()
        ' Any statement that fails is skipped and execution goes on with the next one. Text that
        ' does not convert leaves the Integer below at 0. A failing expression, such as integer
        ' division by zero or a digit the base parse rejects, drops only its own AppendLine, so
        ' the output is shown with that line missing.
        On Error Resume Next
        ' This first builder is never appended to. Each matching branch replaces it with its own
        ' instance, so only that branch's lines reach the output box.
        Dim SB As New System.Text.StringBuilder
        ' Text is converted with the VB string-to-Integer rules, so a fractional entry is rounded
        ' half to even: "2.5" gives 2 and "3.5" gives 4. Empty text fails and DEG_1 stays 0.
        Dim DEG_1 As Integer = TextBox1.Text
        ' The two conversions are independent. Under On Error Resume Next, a failure in one box
        ' leaves only that variable at 0. Text beyond the Integer range, such as "3000000000",
        ' throws and also gives 0. The same happens to text with letters, such as "1a".
        Dim DEG_2 As Integer = TextBox2.Text

        ' Each branch is chosen by the exact display text of the list entry. Renaming an entry in
        ' ComboBox1_LIST without changing its If here leaves no branch matching, and the previous
        ' output stays in RichTextBox1.
        If ComboBox1.Text = "+ TOPLAMA" Then
            ' Each branch starts a fresh builder and ends by assigning its text to RichTextBox1.
            ' The box therefore never shows lines from two operations at once, and the previous
            ' run leaves nothing behind.
            SB = New System.Text.StringBuilder
            ' The vbNewLine inside the argument plus the line break that AppendLine adds leave an
            ' empty line between the header and the expression line. Every branch that prints a
            ' header repeats this pattern.
            SB.AppendLine("İŞLEM: " & ComboBox1.Text & vbNewLine)
            ' The expression line joins the two values and the symbol with no spaces, so the
            ' defaults 9 and 2 show "9+2" and then "SONUÇ=11".
            SB.AppendLine(DEG_1.ToString() & "+" & DEG_2.ToString())
            ' Arithmetic binds tighter than &, so the sum is formed before concatenation: "SONUÇ="
            ' & 9 + 2 gives "SONUÇ=11".
            SB.AppendLine("SONUÇ=" & DEG_1 + DEG_2)
            RichTextBox1.Text = SB.ToString()
        Else
            ' "İŞLEM : " here has a space before the colon, unlike the addition header. Only the
            ' displayed text differs; the branch selection depends solely on ComboBox1.Text.
            If ComboBox1.Text = "- ÇIKARMA" Then
                SB = New System.Text.StringBuilder
                SB.AppendLine("İŞLEM : " & ComboBox1.Text & vbNewLine)
                SB.AppendLine(DEG_1.ToString() & "-" & DEG_2.ToString())
                ' Subtraction also binds tighter than &, so inputs 2 and 9 print "SONUÇ=-7". With
                ' the defaults the result is 7.
                SB.AppendLine("SONUÇ=" & DEG_1 - DEG_2)
                RichTextBox1.Text = SB.ToString()
            Else
                If ComboBox1.Text = "* ÇARPMA" Then
                    SB = New System.Text.StringBuilder
                    SB.AppendLine("İŞLEM : " & ComboBox1.Text & vbNewLine)
                    SB.AppendLine(DEG_1.ToString() & "*" & DEG_2.ToString())
                    ' When integer overflow checking is on, which is the VB default, a product
                    ' outside the Integer range throws. For example, 65536 * 65536 throws and this
                    ' result line is skipped, leaving the output to end at the expression line.
                    ' The same applies to + and - at the extremes, such as 2147483647 + 1. With
                    ' the defaults the product is 18.
                    SB.AppendLine("SONUÇ=" & DEG_1 * DEG_2)
                    RichTextBox1.Text = SB.ToString()
                Else
                    If ComboBox1.Text = "/ BÖLME" Then
                        SB = New System.Text.StringBuilder
                        SB.AppendLine("İŞLEM : " & ComboBox1.Text & vbNewLine)
                        ' The expression line echoes the converted Integers, not the typed text.
                        ' An entry of "2.5" therefore shows as 2 here, and the quotient printed
                        ' below is computed from that 2.
                        SB.AppendLine(DEG_1.ToString() & "/" & DEG_2.ToString())
                        ' / on two Integers yields a Double and never throws: 9 / 2 = 4.5, x / 0
                        ' gives infinity, and 0 / 0 gives NaN.
                        SB.AppendLine("SONUÇ=" & DEG_1 / DEG_2)
                        RichTextBox1.Text = SB.ToString()
                    Else
                        If ComboBox1.Text = "\ TAM SAYI BÖLME" Then
                            SB = New System.Text.StringBuilder
                            SB.AppendLine("İŞLEM : " & ComboBox1.Text & vbNewLine)
                            ' The expression line prints the same single backslash that the
                            ' operator uses. With the defaults the line reads "9\2" and the result
                            ' is 4.
                            SB.AppendLine(DEG_1.ToString() & "\" & DEG_2.ToString())
                            ' \ truncates toward zero: 9 \ 2 = 4 and -7 \ 2 = -3. A zero divisor
                            ' throws, so this line is skipped.
                            SB.AppendLine("SONUÇ=" & DEG_1 \ DEG_2)
                            RichTextBox1.Text = SB.ToString()
                        Else
                            If ComboBox1.Text = "^ ÜS ALMA" Then
                                SB = New System.Text.StringBuilder
                                SB.AppendLine("İŞLEM : " & ComboBox1.Text & vbNewLine)
                                ' The operands are widened to Double before the power is taken, so
                                ' 2 ^ 31 gives 2147483648 with no Integer overflow. Large results
                                ' switch to exponent notation, for example 10 ^ 20 prints as
                                ' 1E+20.
                                SB.AppendLine(DEG_1.ToString() & "^" & DEG_2.ToString())
                                ' ^ always works in Double: 9 ^ 2 = 81, and 2 ^ -1 = 0.5.
                                SB.AppendLine("SONUÇ=" & DEG_1 ^ DEG_2)
                                RichTextBox1.Text = SB.ToString()
                            Else
                                If ComboBox1.Text = "MOD KALAN BULMA" Then
                                    SB = New System.Text.StringBuilder
                                    SB.AppendLine("İŞLEM : " & ComboBox1.Text & vbNewLine)
                                    ' Mod is written with spaces because it is a word operator.
                                    ' With the defaults this line reads "9 MOD 2" and the result
                                    ' line "SONUÇ=1".
                                    SB.AppendLine(DEG_1.ToString() & " MOD " & DEG_2.ToString())
                                    ' The remainder takes the sign of the dividend: -7 Mod 3 = -1.
                                    ' A zero divisor throws and the line is skipped.
                                    SB.AppendLine("SONUÇ=" & DEG_1 Mod DEG_2)
                                    RichTextBox1.Text = SB.ToString()

                                Else
                                    ' The trigonometric branches evaluate each input on its own,
                                    ' with no operation combining the two. Each input gets a pair
                                    ' of lines: the call written out as text, then its value. With
                                    ' the defaults, Sin(9) is about 0.4121 and Sin(2) about
                                    ' 0.9093.
                                    If ComboBox1.Text = "SİNÜS RADYAN" Then
                                        SB = New System.Text.StringBuilder
                                        SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                        ' The inputs are taken as radians, and since they are
                                        ' whole numbers only integer angles can be entered.
                                        SB.AppendLine("Sin(" & DEG_1 & ")" &
                                                      "=Math.Sin(" & DEG_1.ToString() & ")")
                                        ' DEG_1 widens from Integer to Double for Math.Sin. The
                                        ' vbNewLine at the end of this value line leaves an empty
                                        ' line before the second input's pair.
                                        SB.AppendLine("Sin(" & DEG_1 & ")" &
                                                      "=" & Math.Sin(DEG_1) & vbNewLine)
                                        SB.AppendLine("Sin(" & DEG_2 & ")" &
                                                      "=Math.Sin(" & DEG_2.ToString() & ")")
                                        ' This last value line has no vbNewLine, so the sine
                                        ' output ends without an empty line. The cosine and
                                        ' tangent degree branches below do end with one.
                                        SB.AppendLine("Sin(" & DEG_2 & ")" &
                                                      "=" & Math.Sin(DEG_2))
                                        RichTextBox1.Text = SB.ToString()
                                    Else
                                        ' With the defaults, Cos(9) is about -0.9111 and Cos(2)
                                        ' about -0.4161. Both values carry their sign directly
                                        ' into the printed text.
                                        If ComboBox1.Text = "COSİNÜS RADYAN" Then
                                            SB = New System.Text.StringBuilder
                                            SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                            SB.AppendLine("Cos(" & DEG_1 & ")" &
                                                          "=Math.Cos(" & DEG_1.ToString() & ")")
                                            SB.AppendLine("Cos(" & DEG_1 & ")" &
                                                          "=" & Math.Cos(DEG_1) & vbNewLine)
                                            SB.AppendLine("Cos(" & DEG_2 & ")" &
                                                          "=Math.Cos(" & DEG_2.ToString() & ")")
                                            SB.AppendLine("Cos(" & DEG_2 & ")" &
                                                          "=" & Math.Cos(DEG_2))
                                            RichTextBox1.Text = SB.ToString()
                                        Else
                                            ' With the defaults, Tan(9) is about -0.4523 and
                                            ' Tan(2) about -2.185. No integer is an odd multiple
                                            ' of PI / 2, so every result here is finite. Results
                                            ' can still be large near those points: Tan(11) is
                                            ' about -226, because 11 lies just past 7 * PI / 2.
                                            If ComboBox1.Text = "TANGANT RADYAN" Then
                                                SB = New System.Text.StringBuilder
                                                SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                SB.AppendLine("Tan(" & DEG_1 & ")" &
                                                          "=Math.Tan(" & DEG_1.ToString() & ")")
                                                SB.AppendLine("Tan(" & DEG_1 & ")" &
                                                          "=" & Math.Tan(DEG_1) & vbNewLine)
                                                SB.AppendLine("Tan(" & DEG_2 & ")" &
                                                          "=Math.Tan(" & DEG_2.ToString() & ")")
                                                SB.AppendLine("Tan(" & DEG_2 & ")" &
                                                          "=" & Math.Tan(DEG_2))
                                                RichTextBox1.Text = SB.ToString()
                                            Else
                                                ' With the defaults, Sin(9°) is about 0.1564 and
                                                ' Sin(2°) about 0.0349. Angles with exact textbook
                                                ' values can come out slightly off in Double.
                                                ' Sin(30) is computed as a value just below 0.5, so
                                                ' the printed digits may not read exactly 0.5.
                                                If ComboBox1.Text = "SINÜS DERECE" Then
                                                    SB = New System.Text.StringBuilder
                                                    SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                    ' The first line of each pair shows the conversion
                                                    ' expression as text, and the second line shows its
                                                    ' value. DEG_1 * Math.PI is an Integer times a
                                                    ' Double, so the product is a Double and cannot
                                                    ' overflow even at the Integer extremes.
                                                    SB.AppendLine("Sin(" & DEG_1 & ")" &
                                                                  "=Math.Sin(" & DEG_1.ToString() & " * Math.PI / 180)")
                                                    ' Degrees are scaled by PI / 180, so 90 gives PI / 2
                                                    ' and Sin is 1. Because PI / 2 is not exact in
                                                    ' Double, Cos(90) gives about 6.1E-17 rather than 0,
                                                    ' and Tan(90) gives about 1.6E+16 rather than
                                                    ' infinity.
                                                    SB.AppendLine("Sin(" & DEG_1 & ")" &
                                                                  "=" & Math.Sin(DEG_1 * Math.PI / 180) & vbNewLine)
                                                    SB.AppendLine("Sin(" & DEG_2 & ")" &
                                                                  "=Math.Sin(" & DEG_2.ToString() & " * Math.PI / 180)")
                                                    SB.AppendLine("Sin(" & DEG_2 & ")" &
                                                                  "=" & Math.Sin(DEG_2 * Math.PI / 180))
                                                    RichTextBox1.Text = SB.ToString()
                                                Else
                                                    ' With the defaults, Cos(9°) is about 0.9877 and
                                                    ' Cos(2°) about 0.9994. Cos(60) is computed just
                                                    ' above 0.5 rather than exactly 0.5, for the same
                                                    ' rounding reason as in the sine branch.
                                                    If ComboBox1.Text = "COSINUS DERECE" Then
                                                        SB = New System.Text.StringBuilder
                                                        SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                        SB.AppendLine("Cos(" & DEG_1 & ")" &
                                                                      "=Math.Cos(" & DEG_1.ToString() & " * Math.PI / 180)")
                                                        SB.AppendLine("Cos(" & DEG_1 & ")" &
                                                                      "=" & Math.Cos(DEG_1 * Math.PI / 180) & vbNewLine)
                                                        SB.AppendLine("Cos(" & DEG_2 & ")" &
                                                                      "=Math.Cos(" & DEG_2.ToString() & " * Math.PI / 180)")
                                                        ' Unlike the sine degree branch, this last value
                                                        ' line ends with vbNewLine, so the cosine output
                                                        ' finishes with an empty line.
                                                        SB.AppendLine("Cos(" & DEG_2 & ")" &
                                                                      "=" & Math.Cos(DEG_2 * Math.PI / 180) & vbNewLine)

                                                        RichTextBox1.Text = SB.ToString()
                                                    Else
                                                        ' With the defaults, Tan(9°) is about 0.1584 and
                                                        ' Tan(2°) about 0.0349. Tan(45) is computed just
                                                        ' below 1.
                                                        If ComboBox1.Text = "TANGANT DERECE" Then
                                                            SB = New System.Text.StringBuilder
                                                            SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                            SB.AppendLine("Tan(" & DEG_1 & ")" &
                                                                      "=Math.Tan(" & DEG_1.ToString() & " * Math.PI / 180)")
                                                            SB.AppendLine("Tan(" & DEG_1 & ")" &
                                                                      "=" & Math.Tan(DEG_1 * Math.PI / 180) & vbNewLine)
                                                            SB.AppendLine("Tan(" & DEG_2 & ")" &
                                                                      "=Math.Tan(" & DEG_2.ToString() & " * Math.PI / 180)")
                                                            SB.AppendLine("Tan(" & DEG_2 & ")" &
                                                                      "=" & Math.Tan(DEG_2 * Math.PI / 180) & vbNewLine)
                                                            RichTextBox1.Text = SB.ToString()

                                                        Else


                                                            ' Each bitwise branch prints the expression line
                                                            ' first and then a table: an index row, a dash rule,
                                                            ' one row per operand, another rule and the result
                                                            ' row. With the defaults the header reads "9 And 2 =
                                                            ' 0", because 1001 and 0010 have no bit position set
                                                            ' in both.
                                                            If ComboBox1.Text = "AND OPERATÖRÜ(0 VARSA SONUÇ 0)" Then
                                                                SB = New System.Text.StringBuilder
                                                                SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                                ' The bitwise And is parenthesized because And binds
                                                                ' looser than &. Without the parentheses it would
                                                                ' apply to the concatenated strings.
                                                                SB.AppendLine(DEG_1 & " And " & DEG_2 & " = " & (DEG_1 And DEG_2) & vbNewLine)
                                                                Dim AL As New ArrayList
                                                                ' AL holds the binary digit count of each operand
                                                                ' and of the result. The widest one sets the column
                                                                ' width, and shorter values are left-padded with
                                                                ' zeros so the bits line up. Example: 9 = 1001 and 2
                                                                ' = 10 give width 4, so 2 prints as 0010 and 9 And 2
                                                                ' = 0 prints as 0000. A negative value prints as 32
                                                                ' two's-complement digits, which makes the width 32.
                                                                AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                ' The result's length is measured too, because it
                                                                ' can be longer or shorter than either operand. -1
                                                                ' And 5 gives 5, whose three digits are far shorter
                                                                ' than the 32 of -1. Two negative inputs keep a
                                                                ' 32-digit result.
                                                                AL.Add(Convert.ToString(DEG_1 And DEG_2, 2).Length())
                                                                ' The index row labels each character column from
                                                                ' the left, repeating 0 to 9, so column 0 is the
                                                                ' leftmost printed bit.
                                                                For i = 0 To AL.ToArray.Max - 1
                                                                    ' For width 4 the index row reads 0123. For a
                                                                    ' 32-column table it reads
                                                                    ' 01234567890123456789012345678901: i Mod 10
                                                                    ' restarts the digit after 9, which keeps every
                                                                    ' label one character wide.
                                                                    SB.Append(i Mod 10)
                                                                Next
                                                                ' This ends the index row. The row was built with
                                                                ' Append, so without this line the dash rule would
                                                                ' continue on the same line.
                                                                SB.AppendLine()
                                                                ' The dash rule has exactly the table width. With
                                                                ' right alignment it covers the same columns as the
                                                                ' bit rows it separates.
                                                                SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                ' The decimal value and "=" come before the padded
                                                                ' bits. Their length varies from row to row, so only
                                                                ' the right-aligned bit strings line up, not the "="
                                                                ' signs. With the defaults this row is "9=1001".
                                                                SB.AppendLine(DEG_1 & "=" & StrDup((AL.ToArray.Max - AL(0)), "0") & Convert.ToString(DEG_1, 2))
                                                                ' AL(1) holds the length of DEG_2 in binary, so the
                                                                ' padding brings the second operand up to the table
                                                                ' width: 2 becomes 0010.
                                                                SB.AppendLine(DEG_2 & "=" & StrDup((AL.ToArray.Max - AL(1)), "0") & Convert.ToString(DEG_2, 2))
                                                                SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                ' The result row recomputes DEG_1 And DEG_2 instead
                                                                ' of reusing a stored value. It pads with AL(2), the
                                                                ' length measured earlier for that same value, so a
                                                                ' result of 0 prints as 0000 at width 4.
                                                                SB.AppendLine((((DEG_1 And DEG_2).ToString()) & "=" & StrDup((AL.ToArray.Max() - AL(2)), "0") & Convert.ToString(DEG_1 And DEG_2, 2)))

                                                                RichTextBox1.Text = SB.ToString()

                                                            Else
                                                                ' With the defaults, 9 Or 2 = 11. 1001 and 0010 give
                                                                ' 1011, where each column is 1 if either input has a
                                                                ' 1 there.
                                                                If ComboBox1.Text = "OR OPERATÖRÜ(1 VARSA SONUÇ 1)" Then
                                                                    SB = New System.Text.StringBuilder
                                                                    SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                                    ' "OR" is only label text inside the string. The
                                                                    ' parentheses around DEG_1 Or DEG_2 keep the bitwise
                                                                    ' Or from applying to the joined strings, as in the
                                                                    ' And branch.
                                                                    SB.AppendLine(DEG_1 & " OR " & DEG_2 & " = " & (DEG_1 Or DEG_2) & vbNewLine)
                                                                    Dim AL As New ArrayList
                                                                    AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                    AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                    ' From here the table is built exactly as in the And
                                                                    ' branch, with Or in place of And: same width rule,
                                                                    ' index row, rules and padding.
                                                                    AL.Add(Convert.ToString(DEG_1 Or DEG_2, 2).Length())
                                                                    For i = 0 To AL.ToArray.Max - 1
                                                                        SB.Append(i Mod 10)
                                                                    Next
                                                                    SB.AppendLine()
                                                                    SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                    SB.AppendLine(DEG_1 & "=" & StrDup((AL.ToArray.Max - AL(0)), "0") & Convert.ToString(DEG_1, 2))
                                                                    SB.AppendLine(DEG_2 & "=" & StrDup((AL.ToArray.Max - AL(1)), "0") & Convert.ToString(DEG_2, 2))
                                                                    SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                    SB.AppendLine((((DEG_1 Or DEG_2).ToString()) & "=" & StrDup((AL.ToArray.Max() - AL(2)), "0") & Convert.ToString(DEG_1 Or DEG_2, 2)))

                                                                    RichTextBox1.Text = SB.ToString()
                                                                Else
                                                                    ' With the defaults, 9 Xor 2 also gives 11, because
                                                                    ' the inputs share no set bit. Inputs 9 and 3 show
                                                                    ' the difference from Or: 1001 against 0011 gives
                                                                    ' 1010, which is 10.
                                                                    If ComboBox1.Text = "XOR OPERATÖRÜ (FARKLI İSE SONUÇ 1)" Then
                                                                        SB = New System.Text.StringBuilder
                                                                        SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                                        ' As with And and Or, the parentheses keep Xor
                                                                        ' applied to the two Integers before the result is
                                                                        ' joined into the text.
                                                                        SB.AppendLine(DEG_1 & " XOR " & DEG_2 & " = " & (DEG_1 Xor DEG_2) & vbNewLine)
                                                                        Dim AL As New ArrayList
                                                                        AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                        AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                        AL.Add(Convert.ToString(DEG_1 Xor DEG_2, 2).Length())
                                                                        For i = 0 To AL.ToArray.Max - 1
                                                                            SB.Append(i Mod 10)
                                                                        Next
                                                                        SB.AppendLine()
                                                                        SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                        SB.AppendLine(DEG_1 & "=" & StrDup((AL.ToArray.Max - AL(0)), "0") & Convert.ToString(DEG_1, 2))
                                                                        SB.AppendLine(DEG_2 & "=" & StrDup((AL.ToArray.Max - AL(1)), "0") & Convert.ToString(DEG_2, 2))
                                                                        SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                        SB.AppendLine((((DEG_1 Xor DEG_2).ToString()) & "=" & StrDup((AL.ToArray.Max() - AL(2)), "0") & Convert.ToString(DEG_1 Xor DEG_2, 2)))

                                                                        RichTextBox1.Text = SB.ToString()
                                                                    Else
                                                                        ' In the shift branches AL is filled before the
                                                                        ' header is written. The order has no effect on the
                                                                        ' output, because AL is read only when the table is
                                                                        ' printed.
                                                                        If ComboBox1.Text = ">> OPERATÖRÜ(2 TABANINDA SAĞA KAYDIR)" Then
                                                                            SB = New System.Text.StringBuilder
                                                                            Dim AL As New ArrayList
                                                                            AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                            ' The shift count's own bit length takes part in the
                                                                            ' width even though no row prints the count in
                                                                            ' binary. A count of 33, which is 100001, widens the
                                                                            ' table for 9 >> 33 to six columns, with rows 001001
                                                                            ' and 000100.
                                                                            AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                            ' The shifted value is measured once here and used
                                                                            ' for both rows below the input row. With the
                                                                            ' defaults, 9 >> 2 = 2, so the input row reads 1001
                                                                            ' and the result rows read 0010.
                                                                            AL.Add(Convert.ToString(DEG_1 >> DEG_2, 2).Length())

                                                                            SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                                            ' Only the low 5 bits of the shift count are used
                                                                            ' for Integer, so 9 >> 33 equals 9 >> 1 = 4. The
                                                                            ' right shift is arithmetic, so a negative value
                                                                            ' stays negative.
                                                                            SB.AppendLine(DEG_1 & " >> " & DEG_2 & " = " & (DEG_1 >> DEG_2) & vbNewLine)
                                                                            For i = 0 To AL.ToArray.Max - 1
                                                                                SB.Append(i Mod 10)
                                                                            Next
                                                                            SB.AppendLine()
                                                                            SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                            SB.AppendLine(DEG_1 & " = " & StrDup((AL.ToArray.Max - AL(0)), "0") & Convert.ToString(DEG_1, 2))
                                                                            ' This row shows the shifted bits labelled with the
                                                                            ' expression. The row under the second rule repeats
                                                                            ' the same bits labelled with the decimal result, so
                                                                            ' for 9 >> 2 both rows end in 0010.
                                                                            SB.AppendLine(DEG_1 & " >> " & DEG_2 & " = " & StrDup((AL.ToArray.Max - AL(2)), "0") & Convert.ToString(DEG_1 >> DEG_2, 2))
                                                                            SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                            SB.AppendLine(((DEG_1 >> DEG_2).ToString()) & " = " & StrDup((AL.ToArray.Max - AL(2)), "0") & Convert.ToString(DEG_1 >> DEG_2, 2))

                                                                            RichTextBox1.Text = SB.ToString()


                                                                        Else
                                                                            ' With the defaults, 9 << 2 = 36 = 100100. That
                                                                            ' result has six digits, so the table width is 6 and
                                                                            ' the input row reads 001001.
                                                                            If ComboBox1.Text = "<< OPERATÖRÜ(2 TABANINDA SOLA KAYDIR)" Then
                                                                                SB = New System.Text.StringBuilder
                                                                                Dim AL As New ArrayList
                                                                                AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                                AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                                ' A left shift grows the value, so here the result's
                                                                                ' length usually sets the width. 1 << 31 gives a
                                                                                ' 32-digit string: a single 1 followed by 31 zeros.
                                                                                AL.Add(Convert.ToString(DEG_1 << DEG_2, 2).Length())

                                                                                SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                                                ' The shift count is masked the same way: 9 << 33 =
                                                                                ' 18. Bits shifted past bit 31 are lost without
                                                                                ' error, so 1 << 31 gives Int32.MinValue.
                                                                                SB.AppendLine(DEG_1 & " << " & DEG_2 & " = " & (DEG_1 << DEG_2) & vbNewLine)
                                                                                For i = 0 To AL.ToArray.Max - 1
                                                                                    SB.Append(i Mod 10)
                                                                                Next
                                                                                SB.AppendLine()
                                                                                SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                                SB.AppendLine(DEG_1 & " = " & StrDup((AL.ToArray.Max - AL(0)), "0") & Convert.ToString(DEG_1, 2))
                                                                                SB.AppendLine(DEG_1 & " << " & DEG_2 & " = " & StrDup((AL.ToArray.Max - AL(2)), "0") & Convert.ToString(DEG_1 << DEG_2, 2))
                                                                                SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                                SB.AppendLine(((DEG_1 << DEG_2).ToString()) & " = " & StrDup((AL.ToArray.Max - AL(2)), "0") & Convert.ToString(DEG_1 << DEG_2, 2))

                                                                                RichTextBox1.Text = SB.ToString()

                                                                            Else
                                                                                ' Only TextBox1 is used here; DEG_2 is converted but
                                                                                ' this branch ignores it. Either the input or its
                                                                                ' complement is negative, so one of the two binary
                                                                                ' strings has 32 digits and this table is 32 columns
                                                                                ' wide for every input.
                                                                                If ComboBox1.Text = "NOT OPERATÖRÜ" Then
                                                                                    SB = New System.Text.StringBuilder
                                                                                    Dim AL As New ArrayList
                                                                                    ' AL(0) is the input's own length, so input 9, with
                                                                                    ' four digits, is padded with 28 zeros in its row.
                                                                                    AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                                    ' Not flips all 32 bits, so the binary form of a
                                                                                    ' non-negative input's complement is always 32
                                                                                    ' digits long: Not 9 = -10 =
                                                                                    ' 11111111111111111111111111110110.
                                                                                    AL.Add(Convert.ToString(Not DEG_1, 2).Length())
                                                                                    SB.AppendLine("İŞLEM:" & ComboBox1.Text & vbNewLine)
                                                                                    SB.AppendLine("NOT " & DEG_1 & " = " & Not (DEG_1 & vbNewLine))
                                                                                    For i = 0 To AL.ToArray.Max - 1
                                                                                        SB.Append(i Mod 10)
                                                                                    Next
                                                                                    SB.AppendLine()
                                                                                    SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                                    ' For a negative input the roles swap. -1 prints as
                                                                                    ' 32 ones, and Not -1 = 0 is padded to 32 zeros in
                                                                                    ' the row below.
                                                                                    SB.AppendLine(DEG_1 & "=" & StrDup((AL.ToArray.Max - AL(0)), "0") & Convert.ToString(DEG_1, 2))
                                                                                    SB.AppendLine("NOT " & DEG_1 & "=" & StrDup((AL.ToArray.Max - AL(1)), "0") & Convert.ToString(Not DEG_1, 2))
                                                                                    SB.AppendLine(StrDup(AL.ToArray.Max(), "-"))
                                                                                    ' Parsing a 32-digit base-2 string reads bit 31 as
                                                                                    ' the sign, so the complement's bits convert back to
                                                                                    ' the same negative value, -10 for input 9.
                                                                                    SB.AppendLine("NOT " & DEG_1 & "=" & Convert.ToInt32(Convert.ToString(Not DEG_1, 2), 2))

                                                                                    RichTextBox1.Text = SB.ToString()

                                                                                Else
                                                                                    ' The conversion branches print no "İŞLEM" header.
                                                                                    ' The first line of each pair shows the call with
                                                                                    ' the value filled in, such as
                                                                                    ' Convert.ToString(CInt(9), 2), and the second line
                                                                                    ' shows the converted result.
                                                                                    If ComboBox1.Text = "ONLUK SİSTEMDEN İKİLİK SİSTEM" Then
                                                                                        SB = New System.Text.StringBuilder
                                                                                        Dim AL As New ArrayList
                                                                                        ' Both values are padded to the longer binary width
                                                                                        ' so the two lines align: 9 and 2 show as 1001 and
                                                                                        ' 0010.
                                                                                        AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                                        AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                                        SB.AppendLine("Convert.ToString(CInt(" & DEG_1 & "), 2)")
                                                                                        ' With the defaults this prints "9 (10) = 1001 (2)"
                                                                                        ' and, after the empty line, "2 (10) = 0010 (2)". A
                                                                                        ' negative input produces 32 two's-complement
                                                                                        ' digits, which also pads the other value out to 32
                                                                                        ' digits.
                                                                                        SB.AppendLine(DEG_1 & " (10) = " & StrDup((AL.ToArray.Max - AL(0)), "0") & Convert.ToString(DEG_1, 2) & " (2)")
                                                                                        SB.AppendLine()
                                                                                        SB.AppendLine("Convert.ToString(CInt(" & DEG_2 & "), 2)")
                                                                                        SB.AppendLine(DEG_2 & " (10) = " & StrDup((AL.ToArray.Max - AL(1)), "0") & Convert.ToString(DEG_2, 2) & " (2)")
                                                                                        RichTextBox1.Text = SB.ToString()

                                                                                    Else
                                                                                        If ComboBox1.Text = "ONLUK SİSTEMDEN SEKİZLİK SİSTEM" Then
                                                                                            SB = New System.Text.StringBuilder
                                                                                            Dim AL As New ArrayList
                                                                                            AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                                            AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                                            ' The octal and hexadecimal branches apply no
                                                                                            ' padding. With the defaults, 9 prints as 11 in base
                                                                                            ' 8 and 2 stays 2.
                                                                                            SB.AppendLine("Convert.ToString(CInt(" & DEG_1 & "), 8)")
                                                                                            ' A negative input prints its 32-bit
                                                                                            ' two's-complement form, so -1 gives 37777777777.
                                                                                            SB.AppendLine(DEG_1 & " (10) = " & Convert.ToString(DEG_1, 8) & " (8)")
                                                                                            SB.AppendLine()
                                                                                            SB.AppendLine("Convert.ToString(CInt(" & DEG_2 & "), 8)")
                                                                                            SB.AppendLine(DEG_2 & " (10) = " & Convert.ToString(DEG_2, 8) & " (8)")
                                                                                            RichTextBox1.Text = SB.ToString()

                                                                                        Else
                                                                                            If ComboBox1.Text = "ONLUK SİSTEMDEN ONALTILIK SİSTEM" Then
                                                                                                SB = New System.Text.StringBuilder
                                                                                                Dim AL As New ArrayList
                                                                                                AL.Add(Convert.ToString(DEG_1, 2).Length())
                                                                                                AL.Add(Convert.ToString(DEG_2, 2).Length())
                                                                                                SB.AppendLine("Convert.ToString(CInt(" & DEG_1 & "),16)")
                                                                                                ' Hex digits come out in lower case, so 255 gives
                                                                                                ' ff. A negative input gives eight digits: -1 gives
                                                                                                ' ffffffff.
                                                                                                SB.AppendLine(DEG_1 & " (10) = " & Convert.ToString(DEG_1, 16) & " (16)")
                                                                                                SB.AppendLine()
                                                                                                SB.AppendLine("Convert.ToString(CInt(" & DEG_2 & "), 16)")
                                                                                                SB.AppendLine(DEG_2 & " (10) = " & Convert.ToString(DEG_2, 16) & " (16)")
                                                                                                RichTextBox1.Text = SB.ToString()

                                                                                            Else
                                                                                                ' With the defaults 9 and 2, both parse lines of
                                                                                                ' this branch are skipped, because neither 9 nor 2
                                                                                                ' is a binary digit. The output then holds only the
                                                                                                ' two call lines and the empty line between them.
                                                                                                If ComboBox1.Text = "İKİLİK SİSTEMDEN ONLUK SİSTEM" Then
                                                                                                    SB = New System.Text.StringBuilder
                                                                                                    ' Chr(34) puts double quotes around the value, so
                                                                                                    ' the line reads like a call with a string argument,
                                                                                                    ' for example Convert.ToInt32("101", 2).
                                                                                                    SB.AppendLine("Convert.ToInt32(" & Chr(34) & DEG_1 & Chr(34) & ", 2)")
                                                                                                    ' The input has already been read as a decimal
                                                                                                    ' Integer, and its decimal digits are re-read as
                                                                                                    ' base 2. Text "101" becomes DEG_1 = 101, which
                                                                                                    ' parses as 5. Any digit other than 0 or 1 throws,
                                                                                                    ' so that line is skipped. Leading zeros are dropped
                                                                                                    ' by the decimal read, which does not change the
                                                                                                    ' value.
                                                                                                    SB.AppendLine(DEG_1 & " (2) = " & Convert.ToInt32(DEG_1.ToString, 2) & " (10)")
                                                                                                    SB.AppendLine()
                                                                                                    SB.AppendLine("Convert.ToInt32(" & Chr(34) & DEG_2 & Chr(34) & ", 2)")
                                                                                                    ' The input first passes through an Integer, so at
                                                                                                    ' most ten binary digits can be entered: 1111111111
                                                                                                    ' still fits and gives 1023. Eleven digits exceed
                                                                                                    ' the Integer range, so DEG_2 becomes 0 and the line
                                                                                                    ' reads "0 (2) = 0 (10)". A minus sign is not
                                                                                                    ' accepted for base 2, so a negative input skips the
                                                                                                    ' line.
                                                                                                    SB.AppendLine(DEG_2 & " (2) = " & Convert.ToInt32(DEG_2.ToString, 2) & " (10)")
                                                                                                    RichTextBox1.Text = SB.ToString()
                                                                                                Else
                                                                                                    ' With the defaults, 9 is rejected in base 8 and
                                                                                                    ' only the second value's lines produce a result, "2
                                                                                                    ' (8) = 2 (10)".
                                                                                                    If ComboBox1.Text = "SEKİZLİK SİSTEMDEN ONLUK SİSTEM" Then
                                                                                                        SB = New System.Text.StringBuilder
                                                                                                        SB.AppendLine("Convert.ToInt32(" & Chr(34) & DEG_1 & Chr(34) & ", 8)")
                                                                                                        ' As with binary, the decimal digits are re-read as
                                                                                                        ' base 8: "17" gives 15. A digit 8 or 9 throws and
                                                                                                        ' the line is skipped.
                                                                                                        SB.AppendLine(DEG_1 & " (8) = " & Convert.ToInt32(DEG_1.ToString, 8) & " (10)")
                                                                                                        SB.AppendLine()
                                                                                                        SB.AppendLine("Convert.ToInt32(" & Chr(34) & DEG_2 & Chr(34) & ", 8)")
                                                                                                        ' Entries too large for an Integer as decimal text,
                                                                                                        ' such as 7777777777, become 0 before the base-8
                                                                                                        ' parse, so the line shows 0 for them.
                                                                                                        SB.AppendLine(DEG_2 & " (8) = " & Convert.ToInt32(DEG_2.ToString, 8) & " (10)")
                                                                                                        RichTextBox1.Text = SB.ToString()

                                                                                                    Else
                                                                                                        ' This branch alone shows the raw box text on both
                                                                                                        ' of its lines instead of a converted Integer. The
                                                                                                        ' defaults 9 and 2 therefore display as 9 and 2 in
                                                                                                        ' both bases.
                                                                                                        If ComboBox1.Text = "ONALTILIK SİSTEMDEN ONLUK SİSTEM" Then
                                                                                                            SB = New System.Text.StringBuilder
                                                                                                            ' The raw text is parsed here because input with hex
                                                                                                            ' letters does not convert to Integer and leaves
                                                                                                            ' DEG_1 at 0. "ff" gives 255, and eight digits with
                                                                                                            ' the top bit set give a negative value.
                                                                                                            SB.AppendLine("Convert.ToInt32(" & Chr(34) & TextBox1.Text & Chr(34) & ", 16)")
                                                                                                            ' Parsing in base 16 accepts an optional 0x prefix,
                                                                                                            ' so "0x1F" gives 31. Empty text or any character
                                                                                                            ' that is not a hex digit throws, and the line is
                                                                                                            ' skipped.
                                                                                                            SB.AppendLine(TextBox1.Text & " (16) = " & Convert.ToInt32(TextBox1.Text, 16) & " (10)")
                                                                                                            SB.AppendLine()
                                                                                                            SB.AppendLine("Convert.ToInt32(" & Chr(34) & TextBox2.Text & Chr(34) & ", 16)")
                                                                                                            ' More than eight hex digits do not fit an Int32 and
                                                                                                            ' throw, so at most eight digits give a result. For
                                                                                                            ' example, 7fffffff gives 2147483647.
                                                                                                            SB.AppendLine(TextBox2.Text & " (16) = " & Convert.ToInt32(TextBox2.Text, 16) & " (10)")
                                                                                                            RichTextBox1.Text = SB.ToString()
                                                                                                        End If

                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If

                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' SelectionAlignment applies only to the selected paragraphs, so the whole text is
        ' selected to right-align every line of the new output.
        RichTextBox1.Select(0, RichTextBox1.TextLength)
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
        ' DeselectAll sets the selection length back to 0, so the newly right-aligned output is
        ' not left highlighted.
        RichTextBox1.DeselectAll()

        ' The inputs are saved after every recalculation, which runs on each key release in either
        ' text box.
        REGISTRY_SETVALUE()
    End Sub
    ''' <summary>
    ''' This runs at the end of every recalculation, whether or not a branch produced output, so the
    ''' saved state follows the current boxes and selection rather than only successful results.
    ''' </summary>
    Sub REGISTRY_SETVALUE()
        ' A registry write that throws, for example when the key cannot be written, is skipped and
        ' the remaining writes are still attempted. The calculation output has already been set
        ' and is not affected.
        On Error Resume Next
        ' This guard keeps the list setup in Form1_Load from overwriting the stored inputs.
        If YUKLENIYOR Then Exit Sub
        ' Values live under HKEY_CURRENT_USER\SOFTWARE\ plus the product name. The value names are
        ' the literal strings "TextBox1.Text", "TextBox2.Text" and "ComboBox1.SelectedIndex".
        ' Texts are stored as strings exactly as typed, even when they do not parse.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" + Application.ProductName, "TextBox1.Text", TextBox1.Text)
        ' SetValue creates the key under HKEY_CURRENT_USER\SOFTWARE on the first write if it does
        ' not exist yet, so no separate setup step is needed before saving.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" + Application.ProductName, "TextBox2.Text", TextBox2.Text)
        ' The index is stored as an Integer, which the registry keeps as a DWORD. It stays
        ' meaningful only while the list order in ComboBox1_LIST is unchanged.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" + Application.ProductName, "ComboBox1.SelectedIndex", ComboBox1.SelectedIndex)
    End Sub
    ''' <summary>
    ''' This loads the last inputs. Where the key exists but a value is missing, the defaults are
    ''' "9", "2" and index 0.
    ''' </summary>
    Sub REGISTRY_GETVALUE()
        ' When the key does not exist yet, as on a first start, GetValue returns Nothing instead
        ' of the default. The box then becomes empty, and Nothing assigned to SelectedIndex
        ' converts to index 0. This method has no On Error Resume Next, so an exception from a
        ' read or from setting the index leaves this method and Form1_Load at that point.
        TextBox1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" + Application.ProductName, "TextBox1.Text", "9")
        ' Stored texts come back exactly as they were written, including text that does not parse.
        ' An invalid entry therefore survives a restart and converts to 0 again in
        ' HESAPLA_IF_THEN.
        TextBox2.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" + Application.ProductName, "TextBox2.Text", "2")
        ' Setting the index raises SelectedIndexChanged when the index changes, which recalculates. The
        ' text boxes are filled first so that calculation sees the restored inputs, because
        ' assigning TextBox.Text raises no KeyUp. The stored index must lie within the 25 list
        ' entries (0 to 24), so reordering or shortening ComboBox1_LIST changes or breaks which
        ' operation is restored.
        ComboBox1.SelectedIndex = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" + Application.ProductName, "ComboBox1.SelectedIndex", "0")
    End Sub

    ''' <summary>
    ''' Builds an RTF document line by line from fixed string literals and loads it into the
    ''' RichTextBox of KOD_GÖSTER_RTF. The listing is not read from this class at run time. A change
    ''' to the methods above appears in the listing only if the matching string lines here are
    ''' edited too.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The RTF listing of this class: \cf1 keywords, \cf2 plain text, \cf4 string literals, \cf5 REM lines.
        Dim generator As New System.Text.StringBuilder
        ' The brace that opens this line starts the outer RTF group, which stays open until the
        ' single "}" appended last. Every line in between is content inside that group. The font
        ' table defines \f0 as the listing font and \f1 as Arial.
        generator.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Arial;}}")
        ' The color table starts with an empty entry before the first semicolon, the automatic
        ' color at index 0. \cf1 therefore refers to the first listed color, 0, 0, 255, and \cf5
        ' to the fifth, 0, 128, 0.
        generator.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        generator.AppendLine("\viewkind4\uc1\pard\cf2\f0\fs19 ")
        ' Each listed source line ends with \par. RTF ignores the plain line break that AppendLine
        ' adds, so without \par the whole listing would run together as one paragraph.
        generator.AppendLine("\cf1 Public\cf2  \cf1 Class\cf2  HESAP_MAK\u304?NES\u304?\par")
        ' Indentation in the listing uses one plain space per nesting level, and the comments of
        ' this class are not included. The listing lines correspond to statements only.
        generator.AppendLine(" \cf1 Private\cf2  YUKLENIYOR \cf1 As\cf2  \cf1 Boolean\cf2\par")
        generator.AppendLine("\par")
        ' Keywords are wrapped as "\cf1 word\cf2 " so the color switches back to black for the
        ' text after each keyword. A missing \cf2 would color the rest of the line blue until the
        ' next color change.
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ComboBox1_SelectedIndexChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  ComboBox1.SelectedIndexChanged\par")
        generator.AppendLine("  HESAPLA_IF_THEN()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TextBox1_KeyUp(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  KeyEventArgs) \cf1 Handles\cf2  TextBox1.KeyUp\par")
        generator.AppendLine("  HESAPLA_IF_THEN()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TextBox2_KeyUp(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  KeyEventArgs) \cf1 Handles\cf2  TextBox2.KeyUp\par")
        generator.AppendLine("  HESAPLA_IF_THEN()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        generator.AppendLine("  HESAPLA_IF_THEN()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button3_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button3.Click\par")
        generator.AppendLine("  RichTextBox1.Clear()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .Load\par")
        generator.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        generator.AppendLine("  Randomize()\par")
        generator.AppendLine("\par")
        generator.AppendLine("  RichTextBox1.Multiline = \cf1 True\cf2\par")
        ' A doubled quote inside a VB literal yields one quote character, so the listing shows the
        ' literal "Courier" in its ordinary quotes. \cf4 colors it as a string literal.
        generator.AppendLine("  RichTextBox1.Font = \cf1 New\cf2  Font(\cf4 ""Courier""\cf2 , 20, FontStyle.Bold)\par")
        generator.AppendLine("  RichTextBox1.Height = \cf1 Me\cf2 .Height - RichTextBox1.Top - 50\par")
        generator.AppendLine("  RichTextBox1.SelectionAlignment = HorizontalAlignment.Right\par")
        generator.AppendLine("  YUKLENIYOR = \cf1 True\cf2\par")
        generator.AppendLine("  ComboBox1_LIST()\par")
        generator.AppendLine("  \cf1 Dim\cf2  myAL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("  myAL.AddRange(\cf1 Me\cf2 .ComboBox1.DataSource)\par")
        generator.AppendLine("  YUKLENIYOR = \cf1 False\cf2\par")
        generator.AppendLine("  REGISTRY_GETVALUE()\par")
        generator.AppendLine("  HESAPLA_IF_THEN()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Sub\cf2  ComboBox1_LIST()\par")
        generator.AppendLine("  \cf1 Dim\cf2  dizi \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("  dizi.Add(\cf4 ""+ TOPLAMA""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""- \u199?IKARMA""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""* \u199?ARPMA""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""/ B\u214?LME""\cf2 )\par")
        ' In RTF a backslash starts a control word, so "\\" is needed to print one. The listing
        ' therefore shows the single backslash that the VB literal contains.
        generator.AppendLine("  dizi.Add(\cf4 ""\\ TAM SAYI B\u214?LME""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""^ \u220?S ALMA""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""MOD KALAN BULMA""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  dizi.Add(\cf4 ""S\u304?N\u220?S RADYAN""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""COS\u304?N\u220?S RADYAN""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""TANGANT RADYAN""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  dizi.Add(\cf4 ""SIN\u220?S DERECE""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""COSINUS DERECE""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""TANGANT DERECE""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  dizi.Add(\cf4 ""AND OPERAT\u214?R\u220?(0 VARSA SONU\u199? 0)""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""OR OPERAT\u214?R\u220?(1 VARSA SONU\u199? 1)""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""XOR OPERAT\u214?R\u220? (FARKLI \u304?SE SONU\u199? 1)""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 "">> OPERAT\u214?R\u220?(2 TABANINDA SA\u286?A KAYDIR)""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""<< OPERAT\u214?R\u220?(2 TABANINDA SOLA KAYDIR)""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""NOT OPERAT\u214?R\u220?""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  dizi.Add(\cf4 ""ONLUK S\u304?STEMDEN \u304?K\u304?L\u304?K S\u304?STEM""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""ONLUK S\u304?STEMDEN SEK\u304?ZL\u304?K S\u304?STEM""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""ONLUK S\u304?STEMDEN ONALTILIK S\u304?STEM""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  dizi.Add(\cf4 ""\u304?K\u304?L\u304?K S\u304?STEMDEN ONLUK S\u304?STEM""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""SEK\u304?ZL\u304?K S\u304?STEMDEN ONLUK S\u304?STEM""\cf2 )\par")
        generator.AppendLine("  dizi.Add(\cf4 ""ONALTILIK S\u304?STEMDEN ONLUK S\u304?STEM""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        generator.AppendLine("  ComboBox1.DataSource = dizi.ToArray()\par")
        generator.AppendLine("  \cf1 If\cf2  ComboBox1.Items.Count > 0 \cf1 Then\cf2  ComboBox1.SelectedIndex = 0\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  HESAPLA_IF_THEN()\par")
        ' The listing repeats HESAPLA_IF_THEN's nested If chain, adding one space of indent per
        ' level. The closing End If lines near the end step back by one space each.
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  SB \cf1 As\cf2  \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("  \cf1 Dim\cf2  DEG_1 \cf1 As\cf2  \cf1 Integer\cf2  = TextBox1.Text\par")
        generator.AppendLine("  \cf1 Dim\cf2  DEG_2 \cf1 As\cf2  \cf1 Integer\cf2  = TextBox2.Text\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 If\cf2  ComboBox1.Text = \cf4 ""+ TOPLAMA""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("   SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("   SB.AppendLine(\cf4 ""\u304?\u350?LEM: ""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("   SB.AppendLine(DEG_1.ToString() & \cf4 ""+""\cf2  & DEG_2.ToString())\par")
        generator.AppendLine("   SB.AppendLine(\cf4 ""SONU\u199?=""\cf2  & DEG_1 + DEG_2)\par")
        generator.AppendLine("   RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("  \cf1 Else\cf2\par")
        generator.AppendLine("   \cf1 If\cf2  ComboBox1.Text = \cf4 ""- \u199?IKARMA""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("    SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("    SB.AppendLine(\cf4 ""\u304?\u350?LEM : ""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("    SB.AppendLine(DEG_1.ToString() & \cf4 ""-""\cf2  & DEG_2.ToString())\par")
        generator.AppendLine("    SB.AppendLine(\cf4 ""SONU\u199?=""\cf2  & DEG_1 - DEG_2)\par")
        generator.AppendLine("    RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("   \cf1 Else\cf2\par")
        generator.AppendLine("    \cf1 If\cf2  ComboBox1.Text = \cf4 ""* \u199?ARPMA""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("     SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("     SB.AppendLine(\cf4 ""\u304?\u350?LEM : ""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("     SB.AppendLine(DEG_1.ToString() & \cf4 ""*""\cf2  & DEG_2.ToString())\par")
        generator.AppendLine("     SB.AppendLine(\cf4 ""SONU\u199?=""\cf2  & DEG_1 * DEG_2)\par")
        generator.AppendLine("     RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("    \cf1 Else\cf2\par")
        generator.AppendLine("     \cf1 If\cf2  ComboBox1.Text = \cf4 ""/ B\u214?LME""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("      SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("      SB.AppendLine(\cf4 ""\u304?\u350?LEM : ""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("      SB.AppendLine(DEG_1.ToString() & \cf4 ""/""\cf2  & DEG_2.ToString())\par")
        generator.AppendLine("      SB.AppendLine(\cf4 ""SONU\u199?=""\cf2  & DEG_1 / DEG_2)\par")
        generator.AppendLine("      RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("     \cf1 Else\cf2\par")
        generator.AppendLine("      \cf1 If\cf2  ComboBox1.Text = \cf4 ""\\ TAM SAYI B\u214?LME""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("       SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("       SB.AppendLine(\cf4 ""\u304?\u350?LEM : ""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("       SB.AppendLine(DEG_1.ToString() & \cf4 ""\\""\cf2  & DEG_2.ToString())\par")
        ' The symbol inside the quotes and the operator both need "\\" here, so this listing line
        ' shows DEG_1 \ DEG_2 with one backslash each.
        generator.AppendLine("       SB.AppendLine(\cf4 ""SONU\u199?=""\cf2  & DEG_1 \\ DEG_2)\par")
        generator.AppendLine("       RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("      \cf1 Else\cf2\par")
        generator.AppendLine("       \cf1 If\cf2  ComboBox1.Text = \cf4 ""^ \u220?S ALMA""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("        SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("        SB.AppendLine(\cf4 ""\u304?\u350?LEM : ""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("        SB.AppendLine(DEG_1.ToString() & \cf4 ""^""\cf2  & DEG_2.ToString())\par")
        generator.AppendLine("        SB.AppendLine(\cf4 ""SONU\u199?=""\cf2  & DEG_1 ^ DEG_2)\par")
        generator.AppendLine("        RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("       \cf1 Else\cf2\par")
        generator.AppendLine("        \cf1 If\cf2  ComboBox1.Text = \cf4 ""MOD KALAN BULMA""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("         SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("         SB.AppendLine(\cf4 ""\u304?\u350?LEM : ""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("         SB.AppendLine(DEG_1.ToString() & \cf4 "" MOD ""\cf2  & DEG_2.ToString())\par")
        ' Mod is colored with \cf1 as a keyword, while the symbolic operators in the lines above
        ' stay in the plain text color.
        generator.AppendLine("         SB.AppendLine(\cf4 ""SONU\u199?=""\cf2  & DEG_1 \cf1 Mod\cf2  DEG_2)\par")
        generator.AppendLine("         RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("        \cf1 Else\cf2\par")
        generator.AppendLine("         \cf1 If\cf2  ComboBox1.Text = \cf4 ""S\u304?N\u220?S RADYAN""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("          SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("          SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        ' Statements continued in the source with a trailing & are continued the same way in the
        ' listing, and each physical line becomes its own \par paragraph.
        generator.AppendLine("          SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("             \cf4 ""=Math.Sin(""\cf2  & DEG_1.ToString() & \cf4 "")""\cf2 )\par")
        generator.AppendLine("          SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("             \cf4 ""=""\cf2  & Math.Sin(DEG_1) & vbNewLine)\par")
        generator.AppendLine("          SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("             \cf4 ""=Math.Sin(""\cf2  & DEG_2.ToString() & \cf4 "")""\cf2 )\par")
        generator.AppendLine("          SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("             \cf4 ""=""\cf2  & Math.Sin(DEG_2))\par")
        generator.AppendLine("          RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("         \cf1 Else\cf2\par")
        generator.AppendLine("          \cf1 If\cf2  ComboBox1.Text = \cf4 ""COS\u304?N\u220?S RADYAN""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("           SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("           SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("           SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=Math.Cos(""\cf2  & DEG_1.ToString() & \cf4 "")""\cf2 )\par")
        generator.AppendLine("           SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=""\cf2  & Math.Cos(DEG_1) & vbNewLine)\par")
        generator.AppendLine("           SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=Math.Cos(""\cf2  & DEG_2.ToString() & \cf4 "")""\cf2 )\par")
        generator.AppendLine("           SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=""\cf2  & Math.Cos(DEG_2))\par")
        generator.AppendLine("           RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("          \cf1 Else\cf2\par")
        generator.AppendLine("           \cf1 If\cf2  ComboBox1.Text = \cf4 ""TANGANT RADYAN""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("            SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("            SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("            SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=Math.Tan(""\cf2  & DEG_1.ToString() & \cf4 "")""\cf2 )\par")
        generator.AppendLine("            SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=""\cf2  & Math.Tan(DEG_1) & vbNewLine)\par")
        generator.AppendLine("            SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=Math.Tan(""\cf2  & DEG_2.ToString() & \cf4 "")""\cf2 )\par")
        generator.AppendLine("            SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("              \cf4 ""=""\cf2  & Math.Tan(DEG_2))\par")
        generator.AppendLine("            RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("           \cf1 Else\cf2\par")
        generator.AppendLine("            \cf1 If\cf2  ComboBox1.Text = \cf4 ""SIN\u220?S DERECE""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("             SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("             SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("             SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                \cf4 ""=Math.Sin(""\cf2  & DEG_1.ToString() & \cf4 "" * Math.PI / 180)""\cf2 )\par")
        generator.AppendLine("             SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                \cf4 ""=""\cf2  & Math.Sin(DEG_1 * Math.PI / 180) & vbNewLine)\par")
        generator.AppendLine("             SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                \cf4 ""=Math.Sin(""\cf2  & DEG_2.ToString() & \cf4 "" * Math.PI / 180)""\cf2 )\par")
        generator.AppendLine("             SB.AppendLine(\cf4 ""Sin(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                \cf4 ""=""\cf2  & Math.Sin(DEG_2 * Math.PI / 180))\par")
        generator.AppendLine("             RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("            \cf1 Else\cf2\par")
        generator.AppendLine("             \cf1 If\cf2  ComboBox1.Text = \cf4 ""COSINUS DERECE""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("              SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("              SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("              SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=Math.Cos(""\cf2  & DEG_1.ToString() & \cf4 "" * Math.PI / 180)""\cf2 )\par")
        generator.AppendLine("              SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=""\cf2  & Math.Cos(DEG_1 * Math.PI / 180) & vbNewLine)\par")
        generator.AppendLine("              SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=Math.Cos(""\cf2  & DEG_2.ToString() & \cf4 "" * Math.PI / 180)""\cf2 )\par")
        generator.AppendLine("              SB.AppendLine(\cf4 ""Cos(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=""\cf2  & Math.Cos(DEG_2 * Math.PI / 180) & vbNewLine)\par")
        generator.AppendLine("\par")
        generator.AppendLine("              RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("             \cf1 Else\cf2\par")
        generator.AppendLine("              \cf1 If\cf2  ComboBox1.Text = \cf4 ""TANGANT DERECE""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("               SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("               SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("               SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=Math.Tan(""\cf2  & DEG_1.ToString() & \cf4 "" * Math.PI / 180)""\cf2 )\par")
        generator.AppendLine("               SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_1 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=""\cf2  & Math.Tan(DEG_1 * Math.PI / 180) & vbNewLine)\par")
        generator.AppendLine("               SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=Math.Tan(""\cf2  & DEG_2.ToString() & \cf4 "" * Math.PI / 180)""\cf2 )\par")
        generator.AppendLine("               SB.AppendLine(\cf4 ""Tan(""\cf2  & DEG_2 & \cf4 "")""\cf2  &\par")
        generator.AppendLine("                 \cf4 ""=""\cf2  & Math.Tan(DEG_2 * Math.PI / 180) & vbNewLine)\par")
        generator.AppendLine("               RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("              \cf1 Else\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("               \cf1 If\cf2  ComboBox1.Text = \cf4 ""AND OPERAT\u214?R\u220?(0 VARSA SONU\u199? 0)""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        ' And, Or, Xor and Not are marked with \cf1 inside the expressions, so the bitwise
        ' operators show in the keyword color.
        generator.AppendLine("                SB.AppendLine(DEG_1 & \cf4 "" And ""\cf2  & DEG_2 & \cf4 "" = ""\cf2  & (DEG_1 \cf1 And\cf2  DEG_2) & vbNewLine)\par")
        generator.AppendLine("                \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                AL.Add(Convert.ToString(DEG_1 \cf1 And\cf2  DEG_2, 2).Length())\par")
        generator.AppendLine("                \cf1 For\cf2  i = 0 \cf1 To\cf2  AL.ToArray.Max - 1\par")
        generator.AppendLine("                 SB.Append(i \cf1 Mod\cf2  10)\par")
        generator.AppendLine("                \cf1 Next\cf2\par")
        generator.AppendLine("                SB.AppendLine()\par")
        generator.AppendLine("                SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                SB.AppendLine(DEG_1 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(0)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1, 2))\par")
        generator.AppendLine("                SB.AppendLine(DEG_2 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(1)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_2, 2))\par")
        generator.AppendLine("                SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                SB.AppendLine((((DEG_1 \cf1 And\cf2  DEG_2).ToString()) & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max() - AL(2)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1 \cf1 And\cf2  DEG_2, 2)))\par")
        generator.AppendLine("\par")
        generator.AppendLine("                RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("               \cf1 Else\cf2\par")
        generator.AppendLine("                \cf1 If\cf2  ComboBox1.Text = \cf4 ""OR OPERAT\u214?R\u220?(1 VARSA SONU\u199? 1)""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                 SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                 SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("                 SB.AppendLine(DEG_1 & \cf4 "" OR ""\cf2  & DEG_2 & \cf4 "" = ""\cf2  & (DEG_1 \cf1 Or\cf2  DEG_2) & vbNewLine)\par")
        generator.AppendLine("                 \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                 AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                 AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                 AL.Add(Convert.ToString(DEG_1 \cf1 Or\cf2  DEG_2, 2).Length())\par")
        generator.AppendLine("                 \cf1 For\cf2  i = 0 \cf1 To\cf2  AL.ToArray.Max - 1\par")
        generator.AppendLine("                  SB.Append(i \cf1 Mod\cf2  10)\par")
        generator.AppendLine("                 \cf1 Next\cf2\par")
        generator.AppendLine("                 SB.AppendLine()\par")
        generator.AppendLine("                 SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                 SB.AppendLine(DEG_1 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(0)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1, 2))\par")
        generator.AppendLine("                 SB.AppendLine(DEG_2 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(1)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_2, 2))\par")
        generator.AppendLine("                 SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                 SB.AppendLine((((DEG_1 \cf1 Or\cf2  DEG_2).ToString()) & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max() - AL(2)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1 \cf1 Or\cf2  DEG_2, 2)))\par")
        generator.AppendLine("\par")
        generator.AppendLine("                 RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("                \cf1 Else\cf2\par")
        generator.AppendLine("                 \cf1 If\cf2  ComboBox1.Text = \cf4 ""XOR OPERAT\u214?R\u220? (FARKLI \u304?SE SONU\u199? 1)""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                  SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                  SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("                  SB.AppendLine(DEG_1 & \cf4 "" XOR ""\cf2  & DEG_2 & \cf4 "" = ""\cf2  & (DEG_1 \cf1 Xor\cf2  DEG_2) & vbNewLine)\par")
        generator.AppendLine("                  \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                  AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                  AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                  AL.Add(Convert.ToString(DEG_1 \cf1 Xor\cf2  DEG_2, 2).Length())\par")
        generator.AppendLine("                  \cf1 For\cf2  i = 0 \cf1 To\cf2  AL.ToArray.Max - 1\par")
        generator.AppendLine("                   SB.Append(i \cf1 Mod\cf2  10)\par")
        generator.AppendLine("                  \cf1 Next\cf2\par")
        generator.AppendLine("                  SB.AppendLine()\par")
        generator.AppendLine("                  SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                  SB.AppendLine(DEG_1 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(0)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1, 2))\par")
        generator.AppendLine("                  SB.AppendLine(DEG_2 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(1)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_2, 2))\par")
        generator.AppendLine("                  SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                  SB.AppendLine((((DEG_1 \cf1 Xor\cf2  DEG_2).ToString()) & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max() - AL(2)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1 \cf1 Xor\cf2  DEG_2, 2)))\par")
        generator.AppendLine("\par")
        generator.AppendLine("                  RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("                 \cf1 Else\cf2\par")
        generator.AppendLine("                  \cf1 If\cf2  ComboBox1.Text = \cf4 "">> OPERAT\u214?R\u220?(2 TABANINDA SA\u286?A KAYDIR)""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                   SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                   \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                   AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                   AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                   AL.Add(Convert.ToString(DEG_1 >> DEG_2, 2).Length())\par")
        generator.AppendLine("\par")
        generator.AppendLine("                   SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("                   SB.AppendLine(DEG_1 & \cf4 "" >> ""\cf2  & DEG_2 & \cf4 "" = ""\cf2  & (DEG_1 >> DEG_2) & vbNewLine)\par")
        generator.AppendLine("                   \cf1 For\cf2  i = 0 \cf1 To\cf2  AL.ToArray.Max - 1\par")
        generator.AppendLine("                    SB.Append(i \cf1 Mod\cf2  10)\par")
        generator.AppendLine("                   \cf1 Next\cf2\par")
        generator.AppendLine("                   SB.AppendLine()\par")
        generator.AppendLine("                   SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                   SB.AppendLine(DEG_1 & \cf4 "" = ""\cf2  & StrDup((AL.ToArray.Max - AL(0)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1, 2))\par")
        generator.AppendLine("                   SB.AppendLine(DEG_1 & \cf4 "" >> ""\cf2  & DEG_2 & \cf4 "" = ""\cf2  & StrDup((AL.ToArray.Max - AL(2)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1 >> DEG_2, 2))\par")
        generator.AppendLine("                   SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                   SB.AppendLine(((DEG_1 >> DEG_2).ToString()) & \cf4 "" = ""\cf2  & StrDup((AL.ToArray.Max - AL(2)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1 >> DEG_2, 2))\par")
        generator.AppendLine("\par")
        generator.AppendLine("                   RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("                  \cf1 Else\cf2\par")
        generator.AppendLine("                   \cf1 If\cf2  ComboBox1.Text = \cf4 ""<< OPERAT\u214?R\u220?(2 TABANINDA SOLA KAYDIR)""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                    SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                    \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                    AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                    AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                    AL.Add(Convert.ToString(DEG_1 << DEG_2, 2).Length())\par")
        generator.AppendLine("\par")
        generator.AppendLine("                    SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("                    SB.AppendLine(DEG_1 & \cf4 "" << ""\cf2  & DEG_2 & \cf4 "" = ""\cf2  & (DEG_1 << DEG_2) & vbNewLine)\par")
        generator.AppendLine("                    \cf1 For\cf2  i = 0 \cf1 To\cf2  AL.ToArray.Max - 1\par")
        generator.AppendLine("                     SB.Append(i \cf1 Mod\cf2  10)\par")
        generator.AppendLine("                    \cf1 Next\cf2\par")
        generator.AppendLine("                    SB.AppendLine()\par")
        generator.AppendLine("                    SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                    SB.AppendLine(DEG_1 & \cf4 "" = ""\cf2  & StrDup((AL.ToArray.Max - AL(0)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1, 2))\par")
        generator.AppendLine("                    SB.AppendLine(DEG_1 & \cf4 "" << ""\cf2  & DEG_2 & \cf4 "" = ""\cf2  & StrDup((AL.ToArray.Max - AL(2)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1 << DEG_2, 2))\par")
        generator.AppendLine("                    SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                    SB.AppendLine(((DEG_1 << DEG_2).ToString()) & \cf4 "" = ""\cf2  & StrDup((AL.ToArray.Max - AL(2)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1 << DEG_2, 2))\par")
        generator.AppendLine("\par")
        generator.AppendLine("                    RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("                   \cf1 Else\cf2\par")
        generator.AppendLine("                    \cf1 If\cf2  ComboBox1.Text = \cf4 ""NOT OPERAT\u214?R\u220?""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                     SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                     \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                     AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                     AL.Add(Convert.ToString(\cf1 Not\cf2  DEG_1, 2).Length())\par")
        generator.AppendLine("                     SB.AppendLine(\cf4 ""\u304?\u350?LEM:""\cf2  & ComboBox1.Text & vbNewLine)\par")
        generator.AppendLine("                     SB.AppendLine(\cf4 ""NOT ""\cf2  & DEG_1 & \cf4 "" = ""\cf2  & \cf1 Not\cf2  (DEG_1 & vbNewLine))\par")
        generator.AppendLine("                     \cf1 For\cf2  i = 0 \cf1 To\cf2  AL.ToArray.Max - 1\par")
        generator.AppendLine("                      SB.Append(i \cf1 Mod\cf2  10)\par")
        generator.AppendLine("                     \cf1 Next\cf2\par")
        generator.AppendLine("                     SB.AppendLine()\par")
        generator.AppendLine("                     SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                     SB.AppendLine(DEG_1 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(0)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1, 2))\par")
        generator.AppendLine("                     SB.AppendLine(\cf4 ""NOT ""\cf2  & DEG_1 & \cf4 ""=""\cf2  & StrDup((AL.ToArray.Max - AL(1)), \cf4 ""0""\cf2 ) & Convert.ToString(\cf1 Not\cf2  DEG_1, 2))\par")
        generator.AppendLine("                     SB.AppendLine(StrDup(AL.ToArray.Max(), \cf4 ""-""\cf2 ))\par")
        generator.AppendLine("                     SB.AppendLine(\cf4 ""NOT ""\cf2  & DEG_1 & \cf4 ""=""\cf2  & Convert.ToInt32(Convert.ToString(\cf1 Not\cf2  DEG_1, 2), 2))\par")
        generator.AppendLine("\par")
        generator.AppendLine("                     RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("                    \cf1 Else\cf2\par")
        generator.AppendLine("                     \cf1 If\cf2  ComboBox1.Text = \cf4 ""ONLUK S\u304?STEMDEN \u304?K\u304?L\u304?K S\u304?STEM""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                      SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                      \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                      AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                      AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                      SB.AppendLine(\cf4 ""Convert.ToString(CInt(""\cf2  & DEG_1 & \cf4 ""), 2)""\cf2 )\par")
        generator.AppendLine("                      SB.AppendLine(DEG_1 & \cf4 "" (10) = ""\cf2  & StrDup((AL.ToArray.Max - AL(0)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_1, 2) & \cf4 "" (2)""\cf2 )\par")
        generator.AppendLine("                      SB.AppendLine()\par")
        generator.AppendLine("                      SB.AppendLine(\cf4 ""Convert.ToString(CInt(""\cf2  & DEG_2 & \cf4 ""), 2)""\cf2 )\par")
        generator.AppendLine("                      SB.AppendLine(DEG_2 & \cf4 "" (10) = ""\cf2  & StrDup((AL.ToArray.Max - AL(1)), \cf4 ""0""\cf2 ) & Convert.ToString(DEG_2, 2) & \cf4 "" (2)""\cf2 )\par")
        generator.AppendLine("                      RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("                     \cf1 Else\cf2\par")
        generator.AppendLine("                      \cf1 If\cf2  ComboBox1.Text = \cf4 ""ONLUK S\u304?STEMDEN SEK\u304?ZL\u304?K S\u304?STEM""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                       SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                       \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                       AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                       AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                       SB.AppendLine(\cf4 ""Convert.ToString(CInt(""\cf2  & DEG_1 & \cf4 ""), 8)""\cf2 )\par")
        generator.AppendLine("                       SB.AppendLine(DEG_1 & \cf4 "" (10) = ""\cf2  & Convert.ToString(DEG_1, 8) & \cf4 "" (8)""\cf2 )\par")
        generator.AppendLine("                       SB.AppendLine()\par")
        generator.AppendLine("                       SB.AppendLine(\cf4 ""Convert.ToString(CInt(""\cf2  & DEG_2 & \cf4 ""), 8)""\cf2 )\par")
        generator.AppendLine("                       SB.AppendLine(DEG_2 & \cf4 "" (10) = ""\cf2  & Convert.ToString(DEG_2, 8) & \cf4 "" (8)""\cf2 )\par")
        generator.AppendLine("                       RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("                      \cf1 Else\cf2\par")
        generator.AppendLine("                       \cf1 If\cf2  ComboBox1.Text = \cf4 ""ONLUK S\u304?STEMDEN ONALTILIK S\u304?STEM""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                        SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                        \cf1 Dim\cf2  AL \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        generator.AppendLine("                        AL.Add(Convert.ToString(DEG_1, 2).Length())\par")
        generator.AppendLine("                        AL.Add(Convert.ToString(DEG_2, 2).Length())\par")
        generator.AppendLine("                        SB.AppendLine(\cf4 ""Convert.ToString(CInt(""\cf2  & DEG_1 & \cf4 ""),16)""\cf2 )\par")
        generator.AppendLine("                        SB.AppendLine(DEG_1 & \cf4 "" (10) = ""\cf2  & Convert.ToString(DEG_1, 16) & \cf4 "" (16)""\cf2 )\par")
        generator.AppendLine("                        SB.AppendLine()\par")
        generator.AppendLine("                        SB.AppendLine(\cf4 ""Convert.ToString(CInt(""\cf2  & DEG_2 & \cf4 ""), 16)""\cf2 )\par")
        generator.AppendLine("                        SB.AppendLine(DEG_2 & \cf4 "" (10) = ""\cf2  & Convert.ToString(DEG_2, 16) & \cf4 "" (16)""\cf2 )\par")
        generator.AppendLine("                        RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("                       \cf1 Else\cf2\par")
        generator.AppendLine("                        \cf1 If\cf2  ComboBox1.Text = \cf4 ""\u304?K\u304?L\u304?K S\u304?STEMDEN ONLUK S\u304?STEM""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                         SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                         SB.AppendLine(\cf4 ""Convert.ToInt32(""\cf2  & Chr(34) & DEG_1 & Chr(34) & \cf4 "", 2)""\cf2 )\par")
        generator.AppendLine("                         SB.AppendLine(DEG_1 & \cf4 "" (2) = ""\cf2  & Convert.ToInt32(DEG_1.ToString, 2) & \cf4 "" (10)""\cf2 )\par")
        generator.AppendLine("                         SB.AppendLine()\par")
        generator.AppendLine("                         SB.AppendLine(\cf4 ""Convert.ToInt32(""\cf2  & Chr(34) & DEG_2 & Chr(34) & \cf4 "", 2)""\cf2 )\par")
        generator.AppendLine("                         SB.AppendLine(DEG_2 & \cf4 "" (2) = ""\cf2  & Convert.ToInt32(DEG_2.ToString, 2) & \cf4 "" (10)""\cf2 )\par")
        generator.AppendLine("                         RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("                        \cf1 Else\cf2\par")
        generator.AppendLine("                         \cf1 If\cf2  ComboBox1.Text = \cf4 ""SEK\u304?ZL\u304?K S\u304?STEMDEN ONLUK S\u304?STEM""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                          SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                          SB.AppendLine(\cf4 ""Convert.ToInt32(""\cf2  & Chr(34) & DEG_1 & Chr(34) & \cf4 "", 8)""\cf2 )\par")
        generator.AppendLine("                          SB.AppendLine(DEG_1 & \cf4 "" (8) = ""\cf2  & Convert.ToInt32(DEG_1.ToString, 8) & \cf4 "" (10)""\cf2 )\par")
        generator.AppendLine("                          SB.AppendLine()\par")
        generator.AppendLine("                          SB.AppendLine(\cf4 ""Convert.ToInt32(""\cf2  & Chr(34) & DEG_2 & Chr(34) & \cf4 "", 8)""\cf2 )\par")
        generator.AppendLine("                          SB.AppendLine(DEG_2 & \cf4 "" (8) = ""\cf2  & Convert.ToInt32(DEG_2.ToString, 8) & \cf4 "" (10)""\cf2 )\par")
        generator.AppendLine("                          RichTextBox1.Text = SB.ToString()\par")
        generator.AppendLine("\par")
        generator.AppendLine("                         \cf1 Else\cf2\par")
        generator.AppendLine("                          \cf1 If\cf2  ComboBox1.Text = \cf4 ""ONALTILIK S\u304?STEMDEN ONLUK S\u304?STEM""\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("                           SB = \cf1 New\cf2  System.Text.StringBuilder\par")
        generator.AppendLine("                           SB.AppendLine(\cf4 ""Convert.ToInt32(""\cf2  & Chr(34) & TextBox1.Text & Chr(34) & \cf4 "", 16)""\cf2 )\par")
        generator.AppendLine("                           SB.AppendLine(TextBox1.Text & \cf4 "" (16) = ""\cf2  & Convert.ToInt32(TextBox1.Text, 16) & \cf4 "" (10)""\cf2 )\par")
        generator.AppendLine("                           SB.AppendLine()\par")
        generator.AppendLine("                           SB.AppendLine(\cf4 ""Convert.ToInt32(""\cf2  & Chr(34) & TextBox2.Text & Chr(34) & \cf4 "", 16)""\cf2 )\par")
        generator.AppendLine("                           SB.AppendLine(TextBox2.Text & \cf4 "" (16) = ""\cf2  & Convert.ToInt32(TextBox2.Text, 16) & \cf4 "" (10)""\cf2 )\par")
        generator.AppendLine("                           RichTextBox1.Text = SB.ToString()\par")
        ' These End If lines close the 25 nested Ifs of the listed chain in reverse order, each
        ' one indented one step less. The empty \par lines mirror the blank lines at the same
        ' places in the method.
        generator.AppendLine("                          \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("                         \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                        \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                       \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                      \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                    \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                  \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("                 \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("                \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("               \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("              \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("             \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("            \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("           \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("          \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("         \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("        \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("       \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("      \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("    \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        ' Select is a VB keyword as well as the name of this RichTextBox method, which is why the
        ' listing gives it the keyword color.
        generator.AppendLine("  RichTextBox1.\cf1 Select\cf2 (0, RichTextBox1.TextLength)\par")
        generator.AppendLine("  RichTextBox1.SelectionAlignment = HorizontalAlignment.Right\par")
        generator.AppendLine("  RichTextBox1.DeselectAll()\par")
        generator.AppendLine("\par")
        generator.AppendLine("  REGISTRY_SETVALUE()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Sub\cf2  REGISTRY_SETVALUE()\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 If\cf2  YUKLENIYOR \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        ' The registry path keeps its backslashes by doubling them for RTF, so the listing shows
        ' HKEY_CURRENT_USER\SOFTWARE\ as in the method above.
        generator.AppendLine("  My.Computer.Registry.SetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  + Application.ProductName, \cf4 ""TextBox1.Text""\cf2 , TextBox1.Text)\par")
        generator.AppendLine("  My.Computer.Registry.SetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  + Application.ProductName, \cf4 ""TextBox2.Text""\cf2 , TextBox2.Text)\par")
        generator.AppendLine("  My.Computer.Registry.SetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  + Application.ProductName, \cf4 ""ComboBox1.SelectedIndex""\cf2 , ComboBox1.SelectedIndex)\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Sub\cf2  REGISTRY_GETVALUE()\par")
        generator.AppendLine("  TextBox1.Text = My.Computer.Registry.GetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  + Application.ProductName, \cf4 ""TextBox1.Text""\cf2 , \cf4 ""9""\cf2 )\par")
        generator.AppendLine("  TextBox2.Text = My.Computer.Registry.GetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  + Application.ProductName, \cf4 ""TextBox2.Text""\cf2 , \cf4 ""2""\cf2 )\par")
        generator.AppendLine("  ComboBox1.SelectedIndex = My.Computer.Registry.GetValue(\cf4 ""HKEY_CURRENT_USER\\SOFTWARE\\""\cf2  + Application.ProductName, \cf4 ""ComboBox1.SelectedIndex""\cf2 , \cf4 ""0""\cf2 )\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        generator.AppendLine("\par")
        ' This brace closes the group opened on the first appended line. An unbalanced brace in
        ' any of the literal lines can make the Rtf assignment below reject the text.
        generator.AppendLine("}")

        ' KOD_GÖSTER_RTF is reached through its VB default form instance. Each click rebuilds the
        ' document and replaces the content of that instance's RichTextBox1.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = generator.ToString
        ' ZoomFactor scales only the display. At 1.5 the 9.5-point text from \fs19 appears at
        ' about 14.25 points, while the RTF still says \fs19.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5F
        ' The suggested file name is this form's Name followed by .DOC, set before the viewer is
        ' shown.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' FORM_CALL receives this form's Name before Show, so the value is in place when the
        ' viewer appears.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show opens the viewer without blocking, so this form stays usable and can keep
        ' recalculating while the listing is displayed.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
