''' <summary>
''' A form that demonstrates the logical operators And, Or, Not and Xor, one button per operator,
''' each applied first to Boolean comparisons and then bitwise to the integers 10 and 8. Each demo
''' handler works only on locals: MyCheck is overwritten by every line and nothing is displayed. The
''' fifth button builds a colour-coded RTF copy of this class's source with KONU01 and hands it to
''' the KOD_GÖSTER_RTF form. That form's zoom, save file name and FORM_CALL are set before it is
''' shown. Escape hides this form.
''' </summary>
Public Class opt06

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        REM AND (VE) OPERATÖRÜ (BİRİ YANLIŞ İSE SONUÇ YANLIŞ)
        Dim A, B, C As Integer, MyCheck As Boolean
        A = 10 : B = 8 : C = 6 ' Initialize variables.
        ' And evaluates both operands, unlike AndAlso: 10 > 8 is True and 8 > 6 is True, so the
        ' result is True.
        MyCheck = A > B And B > C   ' Returns True.
        MyCheck = B > A And B > C   ' Returns False.
        ' On integers And works bit by bit: 1010 And 1000 gives 1000, which is 8. Because MyCheck
        ' is Boolean, the nonzero 8 is stored as True.
        MyCheck = A And B   ' Returns 8 (bitwise comparison).
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        REM OR (VEYA) OPERATÖRÜ (BİRİ DOĞRU İSE SONUÇ DOĞRU)
        Dim A, B, C As Integer, MyCheck As Boolean
        A = 10 : B = 8 : C = 6 ' Initialize variables.
        ' Or needs only one True operand. Both operands are still evaluated, unlike OrElse.
        MyCheck = A > B Or B > C   ' Returns True.
        MyCheck = B > A Or B > C   ' Returns True.
        ' 1010 Or 1000 gives 1010, so 10 comes back unchanged, and MyCheck stores it as True.
        MyCheck = A Or B   ' Returns 10 (bitwise comparison).
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        REM NOT (DEĞİL) OPERATÖRÜ
        Dim A, B, C As Integer, MyCheck As Boolean
        A = 10 : B = 8 : C = 6 ' Initialize variables.
        MyCheck = Not (A > B)   ' Returns False.
        MyCheck = Not (B > A)   ' Returns True.
        ' Not on an Integer flips every bit in two's complement, so Not n equals -(n + 1): Not 10
        ' is -11.
        MyCheck = Not A   ' Returns -11 (bitwise comparison).
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        REM XOR OPERATÖRÜ (AYNI OLANLAR FALSE FARKLI OLANLAR TRUE)
        Dim A, B, C As Integer, MyCheck As Boolean
        A = 10 : B = 8 : C = 6 ' Initialize variables.
        ' Xor is True only when the operands differ: True Xor True gives False.
        MyCheck = A > B Xor B > C   ' Returns False.
        ' 8 > 10 is False and 8 > 6 is True; they differ, so the result is True.
        MyCheck = B > A Xor B > C   ' Returns True.
        ' 8 > 10 and 6 > 8 are both False, so Xor gives False.
        MyCheck = B > A Xor C > B   ' Returns False.
        ' 1010 Xor 1000 keeps only the differing bit, 0010, which is 2.
        MyCheck = A Xor B   ' Returns 2 (bitwise comparison).
    End Sub

    ''' <summary>
    ''' Hide keeps the form instance alive, so a later Show reuses it. The two checks are identical,
    ''' and hiding an already hidden form has no further effect.
    ''' </summary>
    Private Sub opt06_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        REM FORM-PROPERTIES KEYPREVIEW=TRUE SEÇİLMELİDİR
        REM KLAVYEDEN ESC TUŞUNA BASILIRSA FORMU GİZLE
        If e.KeyCode = Keys.Escape Then Hide()
        REM VEYA
        If e.KeyCode = Keys.Escape Then Hide()
    End Sub

    ''' <summary>
    ''' Has no As clause, so the RTF text is returned as Object. The listing inside is a separate
    ''' copy of this class, so changes to the handlers above must be mirrored in the string by hand.
    ''' </summary>
    Public Function KONU01()
        Dim myRTF As String
        myRTF = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}" & _
  "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;}" & _
  "\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 opt06\cf3\par " & _
  "\par " & _
  " \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par " & _
  "  \cf5 REM AND (VE) OPERAT\f1\'d6\f0 R\f1\'dc\f0  (B\f2\u304?\f0 R\f2\u304?\f0  YANLI\f2\'aa\f0  \f2\u304?\f0 SE SONU\f1\'c7\f0  YANLI\f2\'aa\f0 )\cf3\par " & _
  "  \cf1 Dim\cf3  A, B, C \cf1 As\cf3  \cf1 Integer\cf3 , MyCheck \cf1 As\cf3  \cf1 Boolean\cf3\par " & _
  "  A = 10 : B = 8 : C = 6 \cf5 ' Initialize variables.\cf3\par " & _
  "  MyCheck = A > B \cf1 And\cf3  B > C   \cf5 ' Returns True.\cf3\par " & _
  "  MyCheck = B > A \cf1 And\cf3  B > C   \cf5 ' Returns False.\cf3\par " & _
  "  MyCheck = A \cf1 And\cf3  B   \cf5 ' Returns 8 (bitwise comparison).\cf3\par " & _
  " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
  "\par " & _
  " \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par " & _
  "  \cf5 REM OR (VEYA) OPERAT\f1\'d6\f0 R\f1\'dc\f0  (B\f2\u304?\f0 R\f2\u304?\f0  DO\f2\u286?\f0 RU \f2\u304?\f0 SE SONU\f1\'c7\f0  DO\f2\u286?\f0 RU)\cf3\par " & _
  "  \cf1 Dim\cf3  A, B, C \cf1 As\cf3  \cf1 Integer\cf3 , MyCheck \cf1 As\cf3  \cf1 Boolean\cf3\par " & _
  "  A = 10 : B = 8 : C = 6 \cf5 ' Initialize variables.\cf3\par " & _
  "  MyCheck = A > B \cf1 Or\cf3  B > C   \cf5 ' Returns True.\cf3\par " & _
  "  MyCheck = B > A \cf1 Or\cf3  B > C   \cf5 ' Returns True.\cf3\par " & _
  "  MyCheck = A \cf1 Or\cf3  B   \cf5 ' Returns 10 (bitwise comparison).\cf3\par " & _
  " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
  "\par " & _
  " \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par " & _
  "  \cf5 REM NOT (DE\f2\u286?\u304?\f0 L) OPERAT\f1\'d6\f0 R\f1\'dc\cf3\f0\par " & _
  "  \cf1 Dim\cf3  A, B, C \cf1 As\cf3  \cf1 Integer\cf3 , MyCheck \cf1 As\cf3  \cf1 Boolean\cf3\par " & _
  "  A = 10 : B = 8 : C = 6 \cf5 ' Initialize variables.\cf3\par " & _
  "  MyCheck = \cf1 Not\cf3  (A > B)   \cf5 ' Returns False.\cf3\par " & _
  "  MyCheck = \cf1 Not\cf3  (B > A)   \cf5 ' Returns True.\cf3\par " & _
  "  MyCheck = \cf1 Not\cf3  A   \cf5 ' Returns -11 (bitwise comparison).\cf3\par " & _
  " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
  "\par " & _
  " \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par " & _
  "  \cf5 REM XOR OPERAT\f1\'d6\f0 R\f1\'dc\f0  (AYNI OLANLAR FALSE FARKLI OLANLAR TRUE)\cf3\par " & _
  "  \cf1 Dim\cf3  A, B, C \cf1 As\cf3  \cf1 Integer\cf3 , MyCheck \cf1 As\cf3  \cf1 Boolean\cf3\par " & _
  "  A = 10 : B = 8 : C = 6 \cf5 ' Initialize variables.\cf3\par " & _
  "  MyCheck = A > B \cf1 Xor\cf3  B > C   \cf5 ' Returns False.\cf3\par " & _
  "  MyCheck = B > A \cf1 Xor\cf3  B > C   \cf5 ' Returns True.\cf3\par " & _
  "  MyCheck = B > A \cf1 Xor\cf3  C > B   \cf5 ' Returns False.\cf3\par " & _
  "  MyCheck = A \cf1 Xor\cf3  B   \cf5 ' Returns 2 (bitwise comparison).\cf3\par " & _
  " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
  "\par " & _
  " \cf1 Private\cf3  \cf1 Sub\cf3  opt06_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par " & _
  "  \cf5 REM FORM-PROPERTIES KEYPREVIEW=TRUE SE\f1\'c7\f2\u304?\f0 LMEL\f2\u304?\f0 D\f2\u304?\f0 R\cf3\par " & _
  "  \cf5 REM KLAVYEDEN ESC TU\f2\'aa\f0 UNA BASILIRSA FORMU G\f2\u304?\f0 ZLE\cf3\par " & _
  "  \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  Hide()\par " & _
  "  \cf5 REM VEYA\cf3\par " & _
  "  \cf1 If\cf3  e.KeyCode = \cf4 Keys\cf3 .Escape \cf1 Then\cf3  Hide()\par " & _
  " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
  "\par " & _
  "\cf1 End\cf3  \cf1 Class\cf3\par " & _
  "\pard\cf0\highlight0\f3\fs29\par " & _
  "}"
        Return myRTF
    End Function

    ''' <summary>
    ''' Order matters only in that Show comes last, so the text, zoom and file name are already in
    ''' place when the viewer appears.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' Setting Rtf replaces whatever the viewer's RichTextBox held before.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        ' Presets the name that this dialog on the viewer form will offer.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "MANTIKSAL OPERATÖRLER.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is non-modal, so this form stays usable while the listing is open.
        KOD_GÖSTER_RTF.Show()

    End Sub
End Class
