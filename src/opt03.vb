''' <summary>
''' A form whose Buttons 1 to 7 each evaluate a fixed set of Visual Basic arithmetic or
''' concatenation expressions into a local variable; each result is overwritten by the next and
''' never shown. KONU01 holds the same handlers as a colour-highlighted RTF string. RTB1_KONU01
''' toggles a RichTextBox on this form that shows that string, and Button8 passes it to the
''' RichTextBox of the KOD_GÖSTER_RTF form. Pressing Escape hides the form instead of closing it, so
''' the instance and its state stay alive.
''' </summary>
Public Class opt03
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        REM ÜS ALMA İŞLEMİ
        Dim MyValue As Integer
        ' The ^ operator always yields a Double, and the assignment converts it back to Integer,
        ' so 2 ^ 2 gives 4.0, which is stored as 4.
        MyValue = 2 ^ 2   ' Returns 4.
        ' The ^ operator is evaluated left to right, so this is (3 ^ 3) ^ 3 = 27 ^ 3 = 19683, not
        ' 3 ^ 27.
        MyValue = 3 ^ 3 ^ 3   ' Returns 19683.
        ' The parentheses make the base itself negative before raising: -5 * -5 * -5 = -125.
        MyValue = (-5) ^ 3   ' Returns -125.
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        REM ÇARPMA İŞLEMİ
        Dim MyValue As Single
        ' Both operands are Integer literals, so the product 4 is an Integer that widens to
        ' Single.
        MyValue = 2 * 2   ' Returns 4.
        MyValue = 459.35 * 334.9    ' Returns 153836.315.
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        REM BÖLME İŞLEMİ
        Dim MyValue As Double
        ' The / operator always divides as floating point, even for two integers, so 10 / 4 keeps
        ' the fraction, giving 2.5.
        MyValue = 10 / 4   ' Returns 2.5.
        MyValue = 10 / 3   ' Returns 3.333333.
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        REM  TAMSAYI BÖLME İŞLEMİ
        Dim MyValue As Double
        ' The \ operator divides integers and drops the remainder: 11 = 2 * 4 + 3, so the result
        ' is 2, which is then widened to Double.
        MyValue = 11 \ 4   ' Returns 2.
        MyValue = 9 \ 3   ' Returns 3. 
        ' 100 = 33 * 3 + 1, and the remainder 1 is discarded.
        MyValue = 100 \ 3   ' Returns 33.
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        REM KALAN BULMA İŞLEMİ
        Dim MyResult As Double
        MyResult = 10 Mod 5   ' Returns 0.
        ' Mod returns what is left after the largest whole multiple: 10 - 3 * 3 = 1.
        MyResult = 10 Mod 3   ' Returns 1.
        ' With a fractional divisor Mod works in floating point: 12 - 2 * 4.3 leaves about 3.4.
        MyResult = 12 Mod 4.3
        ' 12.6 - 2 * 5 leaves about 2.6.
        MyResult = 12.6 Mod 5
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        REM TOPLAMA İŞLEMİ
        Dim MyNumber, Var1, Var2
        MyNumber = 2 + 2   ' Returns 4.
        MyNumber = 4257.04 + 98112   ' Returns 102369.04.

        Var1 = "34" : Var2 = 6   ' Initialize mixed variables.
        ' When one operand is a String and the other is numeric, + converts "34" to a number and
        ' adds, so 34 + 6 = 40.
        MyNumber = Var1 + Var2   ' Returns 40.

        REM  BİRLEŞTİRME İŞLEMİ
        Var1 = "34" : Var2 = "6"    ' Initialize variables with strings.
        ' When both operands are Strings, + joins them instead of adding.
        MyNumber = Var1 + Var2   ' Returns "346" (string concatenation).
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        REM ÇIKARTMA İŞLEMİ
        Dim MyResult
        MyResult = 4 - 2   ' Returns 2.
        ' MyResult is an Object holding the Double difference of the two literals.
        MyResult = 459.35 - 334.9   ' Returns 124.45.
    End Sub

    ''' <summary>
    ''' Hide only makes the form invisible, so a later Show reuses the same instance.
    ''' </summary>
    Private Sub opt03_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        REM FORM-PROPERTIES KEYPREVIEW=TRUE SEÇİLMELİDİR
        REM ESC TUŞUNA BASILDIĞINDA FORMU GİZLEME
        If e.KeyCode = Keys.Escape Then Hide()
    End Sub

    ''' <summary>
    ''' The function has no declared return type, so it returns Object. Callers assign the result
    ''' straight to a Rtf property.
    ''' </summary>
    Public Function KONU01()
        ' The RTF is a font table and colour table followed by the class source. Each \cfN picks a
        ' colour from that table to mark keywords, type names, comments and strings, and \par ends
        ' a line. Visual Basic strings do not escape backslashes, so "\\" reaches RTF as two
        ' characters that it reads as one backslash. Doubled quotes give one literal quote
        ' character.
        Dim RTF As String =
            "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}" &
            "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}" &
            "\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 opt03\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par   " &
            "\cf5 REM \f1\'dc\f0 S ALMA \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "\cf1 Dim\cf3  MyValue \cf1 As\cf3  \cf1 Integer\cf3\par   MyValue = 2 ^ 2   \cf5 ' Returns 4.\cf3\par   MyValue = 3 ^ 3 ^ 3   \cf5 ' Returns 19683.\cf3\par   MyValue = (-5) ^ 3   \cf5 ' Returns -125.\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par   " &
            "\cf5 REM \f1\'c7\f0 ARPMA \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "\cf1 Dim\cf3  MyValue \cf1 As\cf3  \cf1 Single\cf3\par   MyValue = 2 * 2   \cf5 ' Returns 4.\cf3\par   MyValue = 459.35 * 334.9    \cf5 ' Returns 153836.315.\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par   " &
            "\cf5 REM B\f1\'d6\f0 LME \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "\cf1 Dim\cf3  MyValue \cf1 As\cf3  \cf1 Double\cf3\par   MyValue = 10 / 4   \cf5 ' Returns 2.5.\cf3\par   MyValue = 10 / 3   \cf5 ' Returns 3.333333.\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par   " &
            "\cf5 REM  TAMSAYI B\f1\'d6\f0 LME \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "\cf1 Dim\cf3  MyValue \cf1 As\cf3  \cf1 Double\cf3\par   MyValue = 11 \\ 4   \cf5 ' Returns 2.\cf3\par   MyValue = 9 \\ 3   \cf5 ' Returns 3. \cf3\par   MyValue = 100 \\ 3   \cf5 ' Returns 33.\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par   " &
            "\cf5 REM KALAN BULMA \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "\cf1 Dim\cf3  MyResult \cf1 As\cf3  \cf1 Double\cf3\par   MyResult = 10 \cf1 Mod\cf3  5   \cf5 ' Returns 0.\cf3\par   MyResult = 10 \cf1 Mod\cf3  3   \cf5 ' Returns 1.\cf3\par   MyResult = 12 \cf1 Mod\cf3  4.3   \cf5 ' Returns 0.\cf3\par   MyResult = 12.6 \cf1 Mod\cf3  5   \cf5 ' Returns 3.\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  Button6_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button6.Click\par   " &
            "\cf5 REM TOPLAMA \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "\cf1 Dim\cf3  MyNumber, Var1, Var2\par   MyNumber = 2 + 2   \cf5 ' Returns 4.\cf3\par   MyNumber = 4257.04 + 98112   \cf5 ' Returns 102369.04.\cf3\par \par   " &
            "Var1 = \cf6 ""34""\cf3  : Var2 = 6   \cf5 ' Initialize mixed variables.\cf3\par   MyNumber = Var1 + Var2   \cf5 ' Returns 40.\cf3\par \par   " &
            "\cf5 REM  B\f2\u304?\f0 RLE\f2\'aa\f0 T\f2\u304?\f0 RME \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "Var1 = \cf6 ""34""\cf3  : Var2 = \cf6 ""6""\cf3    \cf5 ' Initialize variables with strings.\cf3\par   MyNumber = Var1 + Var2   \cf5 ' Returns ""346"" (string concatenation).\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  Button7_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button7.Click\par   " &
            "\cf5 REM \f1\'c7\f0 IKARTMA \f2\u304?\'aa\f0 LEM\f2\u304?\cf3\f0\par   " &
            "\cf1 Dim\cf3  MyResult\par   MyResult = 4 - 2   \cf5 ' Returns 2.\cf3\par   MyResult = 459.35 - 334.9   \cf5 ' Returns 124.45.\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  " &
            "\cf1 Private\cf3  \cf1 Sub\cf3  opt03_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par   " &
            "\cf5 REM FORM-PROPERTIES KEYPREVIEW=TRUE SE\f1\'c7\f2\u304?\f0 LMEL\f2\u304?\f0 D\f2\u304?\f0 R\cf3\par   " &
            "\cf5 REM ESC TU\f2\'aa\f0 UNA BASILDI\f2\u286?\f0 INDA FORMU G\f2\u304?\f0 ZLEME\cf3\par   " &
            "\cf1 If\cf3  e.KeyCode = \cf4 Keys\cf3 .Escape \cf1 Then\cf3  Hide()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par " &
            "\cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f3\fs29\par }"
        Return RTF
    End Function

    ''' <summary>
    ''' Each call toggles the box: the first call creates and shows it, and the next call removes
    ''' it. Its Name "KONU01" is the key used to detect it.
    ''' </summary>
    Public Sub RTB1_KONU01() 'RichTextBox Örneği
        Dim RTB1 As RichTextBox
        If Controls.ContainsKey("KONU01") = False Then
            RTB1 = New RichTextBox
            ' ContainsKey looks up the Name at the time of the call. Setting the Name right after
            ' Add is still enough for the next toggle to find the box.
            Controls.Add(RTB1)
            RTB1.Name = "KONU01"
            ' Location is still at its default here, so Left is 0 and the width works out to the
            ' form width minus 50.
            RTB1.Size = New Size(Me.Width - RTB1.Left - 50, 60)
            RTB1.Location = New Point(20, 50)
            RTB1.BorderStyle = BorderStyle.None
            RTB1.ScrollBars = RichTextBoxScrollBars.None
            RTB1.TabStop = False
            ' BringToFront keeps the box above any controls it overlaps at (20, 50).
            RTB1.BringToFront()
            RTB1.Rtf = KONU01()
            ' The zoom is set after the Rtf is loaded, so it applies to the loaded content.
            RTB1.ZoomFactor = 1.4
        Else
            ' The reference is taken before removal so that the control can still be disposed once
            ' it leaves the collection. RemoveByKey only detaches it.
            Dim OLD_RTB As Control = Controls("KONU01")
            Controls.RemoveByKey("KONU01")
            OLD_RTB.Dispose()
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' KOD_GÖSTER_RTF is reached through its default form instance, so these settings and the
        ' Show call act on the same shared instance each time.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "İŞLEMLER.DOC"
        ' The name of this form is passed on as FORM_CALL before the other form is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
