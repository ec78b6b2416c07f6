''' <summary>
''' Evaluates an arithmetic expression typed into TextBox1, writes the result to TextBox2, and can
''' also open a colored code listing in another form. Button1_Click rewrites the text with "$"
''' separators around operators and after function names, then splits it into tokens held in a
''' Collection. It reduces those tokens in three ordered passes: trig functions (in degrees) and
''' powers first, then * and /, then +. Each reduction turns two or three tokens into one result
''' string and restarts the scan. Subtraction is folded into adding a negative number while
''' tokenizing, and the first remaining token is read as the answer. The menu handler builds an RTF
''' string line by line and hands it to the rich text box of KOD_GÖSTER_RTF.
''' </summary>
Public Class soru08_hesapla

    ''' <summary>
    ''' Writes each item of L1 on its own line of the debug output; L1 has no declared type, so For
    ''' Each runs late-bound over whatever enumerable is passed.
    ''' </summary>
    Sub C1(ByVal L1)
        For Each O In L1 : Debug.Print(O) : Next
    End Sub

    ''' <summary>
    ''' Worked trace: "3+4*2" becomes "3$+$4$*$2", which splits into 3, +, 4, *, 2. The first pass
    ''' finds nothing, the second gives 3, +, 8, and the third leaves 11.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim DEGER As String = TextBox1.Text
        ' Any casing of i is turned into the dotted capital İ before UCase, so "sin", "Sin" and
        ' "SIN" all reach the "SİN" marker below whatever the culture's casing of i.
        DEGER = Replace(DEGER, "i", "İ")
        DEGER = Replace(DEGER, "I", "İ")
        DEGER = UCase(DEGER)
        ' A leading minus would otherwise become "$+$-..." and leave an empty first token that
        ' CDbl cannot read. "-5+3" becomes "0-5+3", giving 0, +, -5, +, 3.
        If Microsoft.VisualBasic.Left(DEGER, 1) = "-" Then DEGER = "0" & DEGER
        ' Spaces go before any marker is placed, so "SİN 30" and "2 * -3" collapse and the "*-"
        ' pattern below can match.
        Do While InStr(DEGER, " ") > 0 : DEGER = Replace(DEGER, " ", "") : Loop
        ' A function name has no operator before its argument, so a "$" after the name is what
        ' splits "SİN30" into "SİN" and "30".
        DEGER = Replace(DEGER, "SİN", "SİN$")
        DEGER = Replace(DEGER, "COS", "COS$")
        DEGER = Replace(DEGER, "TAN", "TAN$")
        ' A minus right after ^, / or * is a sign, not a subtraction, so it is parked as "_" where
        ' the "-" rewrite below cannot split it from its number.
        DEGER = Replace(DEGER, "^-", "^_")
        DEGER = Replace(DEGER, "/-", "/_")
        DEGER = Replace(DEGER, "*-", "*_")
        ' Wrapping each operator in "$" makes it a token of its own; the sign-protecting rewrites
        ' above must run first, or "^-" would already be split apart.
        DEGER = Replace(DEGER, "^", "$^$")
        DEGER = Replace(DEGER, "/", "$/$")
        DEGER = Replace(DEGER, "*", "$*$")
        DEGER = Replace(DEGER, "+", "$+$")
        ' Every remaining minus becomes an added negative number: "5-3" turns into "5$+$-3",
        ' giving 5, +, -3, which sums to 2.
        DEGER = Replace(DEGER, "-", "$+$-")
        ' A minus before a function becomes -1 times it, so "1-COS60" gives 1, +, -1, *, COS, 60.
        DEGER = Replace(DEGER, "-SİN$", "-1$*$SİN$")
        DEGER = Replace(DEGER, "-COS$", "-1$*$COS$")
        DEGER = Replace(DEGER, "-TAN$", "-1$*$TAN$")
        ' The parked signs come back only now, after the "-" rewrite, so "2*-3" ends as "2$*$-3",
        ' giving 2, *, -3 and then -6.
        DEGER = Replace(DEGER, "_", "-")
        ' Split leaves numbers, operator symbols and function names as separate strings in one
        ' 0-based array.
        Dim DEGERLER = Split(DEGER, "$")

        ' Collection indexes from 1, so every pass below reads tokens as COZ(1) to COZ(Count).
        Dim COZ As New Collection
        For L = 0 To UBound(DEGERLER) : COZ.Add(DEGERLER(L)) : Next

        'OPERATÖRLER (SİN,COS,TAN,^)
        Dim VAR = 1
        ' VAR is cleared at the start of each pass and set again only by a reduction. After any
        ' change, Exit For restarts the scan from token 1, because removals shift the indexes and
        ' the For bound was fixed when the pass began. The loop stops after a pass that changes
        ' nothing.
        Do While VAR = 1
            VAR = 0

            For L = 1 To COZ.Count
                If COZ(L) = "SİN" Then
                    ' A bracketed argument arrives as one token such as "(30)", since only the
                    ' name was marked; both brackets are stripped before CDbl.
                    Dim d1 = Replace(COZ(L + 1), "(", "")
                    d1 = Replace(d1, ")", "")
                    ' Degrees are converted to radians first: 30 * π / 180 ≈ 0.5236, whose sine is
                    ' about 0.5.
                    Dim d2 = Math.Sin(CDbl(d1) * Math.PI / 180)
                    ' The second Remove(L) takes the argument, which slid into position L once the
                    ' name was removed; the result is then added with L as its Before position.
                    COZ.Remove(L) : COZ.Remove(L)
                    COZ.Add(d2.ToString, , L)
                    VAR = 1 : Exit For

                ElseIf COZ(L) = "COS" Then
                    Dim d1 = Replace(COZ(L + 1), "(", "")
                    d1 = Replace(d1, ")", "")
                    Dim d2 = Math.Cos(CDbl(d1) * Math.PI / 180)
                    COZ.Remove(L) : COZ.Remove(L)
                    COZ.Add(d2.ToString, , L)
                    VAR = 1 : Exit For

                ElseIf COZ(L) = "TAN" Then
                    Dim d1 = Replace(COZ(L + 1), "(", "")
                    d1 = Replace(d1, ")", "")
                    Dim d2 = Math.Tan(CDbl(d1) * Math.PI / 180)
                    COZ.Remove(L) : COZ.Remove(L)
                    COZ.Add(d2.ToString, , L)
                    VAR = 1 : Exit For

                ElseIf COZ(L) = "^" AndAlso Array.IndexOf({"SİN", "COS", "TAN"}, COZ(L + 1)) < 0 Then
                    ' A function in the exponent is reduced before the power.
                    ' The power of the base's magnitude is multiplied by the sign of the base because
                    ' a minus stays glued to its number: "-2^2" becomes 2^2 = 4, times Sign(-2) = -1,
                    ' giving -4.
                    Dim D1 As String = Math.Abs(CDbl(COZ(L - 1))) ^ CDbl(COZ(L + 1)) * Math.Sign(CDbl(COZ(L - 1)))
                    ' Removing at L twice drops the operator and then the right operand; the left
                    ' operand is removed at L-1 and the result is added with L-1 as Before.
                    ' Scanning from the left makes powers group leftward: "2^3^2" gives 8, then
                    ' 64.
                    COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)
                    COZ.Add(D1, , L - 1)
                    VAR = 1 : Exit For
                End If

            Next
        Loop

        'OPERATÖRLER (* , /)
        VAR = 1
        ' This pass starts only once no function or power is left, which gives * and / their
        ' precedence. Taking the leftmost operator each time makes "8/4/2" reduce to 2/2 = 1.
        Do While VAR = 1
            VAR = 0

            For L = 1 To COZ.Count

                If COZ(L) = "*" Then
                    ' The product is stored back as text, like every token, and the next step
                    ' reads it again with CDbl.
                    Dim D1 As String = CDbl(COZ(L - 1)) * CDbl(COZ(L + 1))
                    COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)
                    COZ.Add(D1, , L - 1)
                    VAR = 1 : Exit For

                ElseIf COZ(L) = "/" Then
                    ' A zero divisor gives a non-finite Double here instead of raising an error.
                    Dim D1 As String = CDbl(COZ(L - 1)) / CDbl(COZ(L + 1))
                    COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)
                    COZ.Add(D1, , L - 1)
                    VAR = 1 : Exit For
                End If

            Next
        Loop

        'OPERATÖRLER (+ , -)
        VAR = 1
        ' Because minus signs were turned into "+" followed by a negative number, this pass also
        ' performs every subtraction.
        Do While VAR = 1
            VAR = 0
            For L = 1 To COZ.Count

                If COZ(L) = "+" Then
                    Dim D1 As String = CDbl(COZ(L - 1)) + CDbl(COZ(L + 1))
                    COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)
                    COZ.Add(D1, , L - 1)
                    VAR = 1 : Exit For

                ElseIf COZ(L) = "-" Then
                    Dim D1 As String = CDbl(COZ(L - 1)) - CDbl(COZ(L + 1))
                    COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)
                    COZ.Add(D1, , L - 1)
                    VAR = 1 : Exit For
                End If

            Next
        Loop
        Try
            ' Rounding to 12 decimals removes floating noise: SİN30 computes to
            ' 0.49999999999999994 and shows as 0.5. The conversion to Decimal is what can raise
            ' the caught overflow.
            Dim SONUC As Decimal = Math.Round(CDbl(COZ(1)), 12)
            TextBox2.Text = SONUC
        Catch ex As OverflowException
            ' Infinity, NaN and values beyond the Decimal range are shown as computed.
            TextBox2.Text = CStr(COZ(1))
        End Try
    End Sub

    ''' <summary>
    ''' Assembles a fixed RTF listing of the class in a code-editor color scheme and shows it in the
    ''' KOD_GÖSTER_RTF form. Each AppendLine adds one listing line, ended by \par.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim RTF_KOD As New System.Text.StringBuilder
        ' The header sets the ANSI code page and a font table; \f1 and \f2 are switched in around
        ' non-ASCII letters in the lines below.
        RTF_KOD.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Color table entries are numbered from 1 in order; the listing uses \cf1 for keywords,
        ' \cf3 for plain text, \cf4 for type names, \cf5 for string literals and \cf6 for remarks,
        ' while \highlight2 sets the background.
        RTF_KOD.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        RTF_KOD.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 soru08_hesapla\cf3\par")

        RTF_KOD.AppendLine(" \cf1 Sub\cf3  C1(\cf1 ByVal\cf3  L1)\par")
        RTF_KOD.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  O \cf1 In\cf3  L1\par")
        RTF_KOD.AppendLine("   \cf4 Debug\cf3 .Print(O)\par")
        RTF_KOD.AppendLine("  \cf1 Next\cf3\par")
        RTF_KOD.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTF_KOD.AppendLine("\par")

        RTF_KOD.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        RTF_KOD.AppendLine("  \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 String\cf3  = TextBox1.Text\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""i""\cf3 , \cf5 ""\f1\u304?\f0 ""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""I""\cf3 , \cf5 ""\f1\u304?\f0 ""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = UCase(DEGER)\par")
        RTF_KOD.AppendLine("  \cf1 If\cf3  Microsoft.VisualBasic.Left(DEGER, 1) = \cf5 ""-""\cf3  \cf1 Then\cf3  DEGER = \cf5 ""0""\cf3  & DEGER\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  InStr(DEGER, \cf5 "" ""\cf3 ) > 0 : DEGER = Replace(DEGER, \cf5 "" ""\cf3 , \cf5 """"\cf3 ) : \cf1 Loop\cf3\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""S\f1\u304?\f0 N""\cf3 , \cf5 ""S\f1\u304?\f0 N$""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""COS""\cf3 , \cf5 ""COS$""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""TAN""\cf3 , \cf5 ""TAN$""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""^-""\cf3 , \cf5 ""^_""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""/-""\cf3 , \cf5 ""/_""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""*-""\cf3 , \cf5 ""*_""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""^""\cf3 , \cf5 ""$^$""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""/""\cf3 , \cf5 ""$/$""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""*""\cf3 , \cf5 ""$*$""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""+""\cf3 , \cf5 ""$+$""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""-""\cf3 , \cf5 ""$+$-""\cf3 )\par")
        RTF_KOD.AppendLine("  DEGER = Replace(DEGER, \cf5 ""_""\cf3 , \cf5 ""-""\cf3 )\par")
        RTF_KOD.AppendLine("  \cf1 Dim\cf3  DEGERLER = Split(DEGER, \cf5 ""$""\cf3 )\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("  \cf1 Dim\cf3  COZ \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        RTF_KOD.AppendLine("  \cf1 For\cf3  L = 0 \cf1 To\cf3  UBound(DEGERLER) : COZ.Add(DEGERLER(L)) : \cf1 Next\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("  \cf6 REM OPERAT\f2\'d6\f0 RLER (S\f1\u304?\f0 N,COS,TAN,^)\cf3\par")
        RTF_KOD.AppendLine("  \cf1 Dim\cf3  VAR = 1\par")
        RTF_KOD.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  VAR = 1\par")
        RTF_KOD.AppendLine("   VAR = 0\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("   \cf1 For\cf3  L = 1 \cf1 To\cf3  COZ.Count\par")
        RTF_KOD.AppendLine("    \cf1 If\cf3  COZ(L) = \cf5 ""S\f1\u304?\f0 N""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  d1 = Replace(COZ(L + 1), \cf5 ""(""\cf3 , \cf5 """"\cf3 )\par")
        RTF_KOD.AppendLine("     d1 = Replace(d1, \cf5 "")""\cf3 , \cf5 """"\cf3 )\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  d2 = \cf4 Math\cf3 .Sin(\cf1 CDbl\cf3 (d1) * \cf4 Math\cf3 .PI / 180)\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L)\par")
        RTF_KOD.AppendLine("     COZ.Add(d2.ToString, , L)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("    \cf1 ElseIf\cf3  COZ(L) = \cf5 ""COS""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  d1 = Replace(COZ(L + 1), \cf5 ""(""\cf3 , \cf5 """"\cf3 )\par")
        RTF_KOD.AppendLine("     d1 = Replace(d1, \cf5 "")""\cf3 , \cf5 """"\cf3 )\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  d2 = \cf4 Math\cf3 .Cos(\cf1 CDbl\cf3 (d1) * \cf4 Math\cf3 .PI / 180)\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L)\par")
        RTF_KOD.AppendLine("     COZ.Add(d2.ToString, , L)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("    \cf1 ElseIf\cf3  COZ(L) = \cf5 ""TAN""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  d1 = Replace(COZ(L + 1), \cf5 ""(""\cf3 , \cf5 """"\cf3 )\par")
        RTF_KOD.AppendLine("     d1 = Replace(d1, \cf5 "")""\cf3 , \cf5 """"\cf3 )\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  d2 = \cf4 Math\cf3 .Tan(\cf1 CDbl\cf3 (d1) * \cf4 Math\cf3 .PI / 180)\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L)\par")
        RTF_KOD.AppendLine("     COZ.Add(d2.ToString, , L)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("    \cf1 ElseIf\cf3  COZ(L) = \cf5 ""^""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 String\cf3  = \cf1 CDbl\cf3 (COZ(L - 1)) ^ \cf1 CDbl\cf3 (COZ(L + 1)) * \cf4 Math\cf3 .Sign(\cf1 CDbl\cf3 (COZ(L - 1)))\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)\par")
        RTF_KOD.AppendLine("     COZ.Add(D1, , L - 1)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("   \cf1 Next\cf3\par")
        RTF_KOD.AppendLine("  \cf1 Loop\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("  \cf6 REM OPERAT\f2\'d6\f0 RLER (* , /)\cf3\par")
        RTF_KOD.AppendLine("  VAR = 1\par")
        RTF_KOD.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  VAR = 1\par")
        RTF_KOD.AppendLine("   VAR = 0\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("   \cf1 For\cf3  L = 1 \cf1 To\cf3  COZ.Count\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("    \cf1 If\cf3  COZ(L) = \cf5 ""*""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 String\cf3  = \cf1 CDbl\cf3 (COZ(L - 1)) * \cf1 CDbl\cf3 (COZ(L + 1))\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)\par")
        RTF_KOD.AppendLine("     COZ.Add(D1, , L - 1)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("    \cf1 ElseIf\cf3  COZ(L) = \cf5 ""/""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 String\cf3  = \cf1 CDbl\cf3 (COZ(L - 1)) / \cf1 CDbl\cf3 (COZ(L + 1))\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)\par")
        RTF_KOD.AppendLine("     COZ.Add(D1, , L - 1)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("   \cf1 Next\cf3\par")
        RTF_KOD.AppendLine("  \cf1 Loop\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("  \cf6 REM OPERAT\f2\'d6\f0 RLER (+ , -)\cf3\par")
        RTF_KOD.AppendLine("  VAR = 1\par")
        RTF_KOD.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  VAR = 1\par")
        RTF_KOD.AppendLine("   VAR = 0\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("   \cf1 For\cf3  L = 1 \cf1 To\cf3  COZ.Count\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("    \cf1 If\cf3  COZ(L) = \cf5 ""+""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 String\cf3  = \cf1 CDbl\cf3 (COZ(L - 1)) + \cf1 CDbl\cf3 (COZ(L + 1))\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)\par")
        RTF_KOD.AppendLine("     COZ.Add(D1, , L - 1)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("    \cf1 ElseIf\cf3  COZ(L) = \cf5 ""-""\cf3  \cf1 Then\cf3\par")
        RTF_KOD.AppendLine("     \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 String\cf3  = \cf1 CDbl\cf3 (COZ(L - 1)) - \cf1 CDbl\cf3 (COZ(L + 1))\par")
        RTF_KOD.AppendLine("     COZ.Remove(L) : COZ.Remove(L) : COZ.Remove(L - 1)\par")
        RTF_KOD.AppendLine("     COZ.Add(D1, , L - 1)\par")
        RTF_KOD.AppendLine("     VAR = 1 : \cf1 Exit For\cf3\par")
        RTF_KOD.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("   \cf1 Next\cf3\par")
        RTF_KOD.AppendLine("  \cf1 Loop\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("  \cf1 Dim\cf3  SONUC \cf1 As\cf3  \cf1 Decimal\cf3  = \cf4 Math\cf3 .Round(\cf1 CDbl\cf3 (COZ(1)), 12)\par")
        RTF_KOD.AppendLine("  TextBox2.Text = SONUC\par")
        RTF_KOD.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTF_KOD.AppendLine("\par")
        RTF_KOD.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' The closing \pard resets the paragraph, color and font, and the final brace closes the
        ' group opened in the header; the Rtf property parses the text only if every brace is
        ' balanced.
        RTF_KOD.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        RTF_KOD.AppendLine("}")
        RTF_KOD.AppendLine("")
        ' The form is reached through its default instance, so these properties are set on the
        ' same object that Show displays.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = RTF_KOD.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        ' Only the suggested file name of the save dialog is set; it does not save anything by
        ' itself.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' The caller's form name is handed over before Show, so it is already set when the listing
        ' form appears.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
