''' <summary>
''' Solves the quadratic equation A·x² + B·x + C = 0 from three values typed into input boxes, and
''' can show a colored RTF listing of the class in a viewer form. The button handler reads the
''' coefficients and computes the discriminant. The sign of the discriminant picks one of three
''' outcomes, and each result is shown in its own message box. The menu handler gives the text from
''' KONU01 to the KOD_GÖSTER_RTF form, sets that form up, then shows it.
''' </summary>
Public Class DENKLEM2_INPUTBOX

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Math.Sqrt and ^ work in Double, so each result is narrowed back into these Single
        ' variables when it is assigned.
        Dim A, B, C, DELTA, X1, X2 As Single

        ' Defaults 3, 6, 2 give DELTA=12, X1=-1.5774, X2=-0.4226. Single.TryParse reads the decimal separator
        ' of the current culture.
        If Not Single.TryParse(InputBox("A DEĞERİNİ GİRİNİZ", "UYARI", 3), A) Then Exit Sub
        If Not Single.TryParse(InputBox("B DEĞERİNİ GİRİNİZ", "UYARI", 6), B) Then Exit Sub
        If Not Single.TryParse(InputBox("C DEĞERİNİ GİRİNİZ", "UYARI", 2), C) Then Exit Sub

        DELTA = B ^ 2 - 4 * A * C

        ' For A=1, B=0, C=1, DELTA is -4 and only this message appears.
        If DELTA < 0 Then MsgBox("HİÇ KÖK YOKTUR") : Exit Sub

        If DELTA = 0 Then
            MsgBox("TEK KÖK VARDIR")
            ' When DELTA is exactly 0 the two roots coincide, and A=1, B=2, C=1 gives X1 = -2/2 =
            ' -1.
            X1 = -B / (2 * A)
            MsgBox("X1=" & Math.Round(X1, 4))
            Exit Sub
        End If

        If DELTA > 0 Then
            MsgBox("İKİ KÖK VARDIR")

            ' X1 takes the minus square root, so for positive A it is the smaller root: A=1, B=-3,
            ' C=2 gives DELTA=1, X1=(3-1)/2=1 and X2=(3+1)/2=2.
            X1 = (-B - Math.Sqrt(DELTA)) / (2 * A)
            X2 = (-B + Math.Sqrt(DELTA)) / (2 * A)

            MsgBox("X1=" & Math.Round(X1, 4))
            MsgBox("X2=" & Math.Round(X2, 4))
        End If

    End Sub
    ''' <summary>
    ''' Builds one RTF document by joining strings: a header with font and color tables, then the
    ''' listing line by line. The \cf switches color keywords, type names and string literals, and
    ''' \par ends each line. Doubled quotes put literal quote marks into the text. Since no type is
    ''' declared, the string is returned as Object.
    ''' </summary>
    Function KONU01()
        Dim txt As String
        txt = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}"
        txt = txt & "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}"
        txt = txt & "\viewkind4\uc1"
        txt = txt & "\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 DENKLEM2_INPUTBOX\cf3\par "
        txt = txt & "\par "
        txt = txt & " \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par "
        txt = txt & "  \cf1 Dim\cf3  A, B, C, DELTA, X1, X2 \cf1 As\cf3  \cf1 Single\cf3\par "
        txt = txt & "  A = \cf1 CSng\cf3 (InputBox(\cf5 ""A DE\f1\u286?\f0 ER\f1\u304?\f0 N\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf3 , \cf5 ""UYARI""\cf3 , 3))\par "
        txt = txt & "  B = \cf1 CSng\cf3 (InputBox(\cf5 ""B DE\f1\u286?\f0 ER\f1\u304?\f0 N\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf3 , \cf5 ""UYARI""\cf3 , 6))\par "
        txt = txt & "  C = \cf1 CSng\cf3 (InputBox(\cf5 ""C DE\f1\u286?\f0 ER\f1\u304?\f0 N\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf3 , \cf5 ""UYARI""\cf3 , 2))\par "
        txt = txt & "\par "
        txt = txt & "  DELTA = B ^ 2 - 4 * A * C\par "
        txt = txt & "\par "
        txt = txt & "  \cf1 If\cf3  DELTA < 0 \cf1 Then\cf3  MsgBox(\cf5 ""H\f1\u304?\f2\'c7\f0  K\f2\'d6\f0 K YOKTUR""\cf3 ) : \cf1 Exit Sub\cf3\par "
        txt = txt & "\par "
        txt = txt & "  \cf1 If\cf3  DELTA = 0 \cf1 Then\cf3\par "
        txt = txt & "   MsgBox(\cf5 ""TEK K\f2\'d6\f0 K VARDIR""\cf3 )\par "
        txt = txt & "   X1 = -B / (2 * A)\par "
        txt = txt & "   MsgBox(\cf5 ""X1=""\cf3  & \cf4 Math\cf3 .Round(X1, 4))\par "
        txt = txt & "   \cf1 Exit Sub\cf3\par "
        txt = txt & "  \cf1 End\cf3  \cf1 If\cf3\par "
        txt = txt & "\par "
        txt = txt & "  \cf1 If\cf3  DELTA > 0 \cf1 Then\cf3\par "
        txt = txt & "   MsgBox(\cf5 ""\f1\u304?\f0 K\f1\u304?\f0  K\f2\'d6\f0 K VARDIR""\cf3 )\par "
        txt = txt & "\par "
        txt = txt & "   X1 = (-B - \cf4 Math\cf3 .Sqrt(DELTA)) / (2 * A)\par "
        txt = txt & "   X2 = (-B + \cf4 Math\cf3 .Sqrt(DELTA)) / (2 * A)\par "
        txt = txt & "\par "
        txt = txt & "   MsgBox(\cf5 ""X1=""\cf3  & \cf4 Math\cf3 .Round(X1, 4))\par "
        txt = txt & "   MsgBox(\cf5 ""X2=""\cf3  & \cf4 Math\cf3 .Round(X2, 4))\par "
        txt = txt & "  \cf1 End\cf3  \cf1 If\cf3\par "
        txt = txt & "\par "
        txt = txt & " \cf1 End\cf3  \cf1 Sub\cf3\par "
        txt = txt & "\par "
        txt = txt & "\pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f3\fs29\par "
        txt = txt & "}"
        KONU01 = txt
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Rtf is filled before Show, so the viewer opens with the listing already loaded.
        ' KOD_GÖSTER_RTF is the default form instance, so each click reuses that one form and
        ' overwrites its content.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "DENKLEM_2D_INPUTBOX.DOC"
        ' Records which form opened the viewer.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
