''' <summary>
''' Runs small counting demos behind four buttons and shows this form's own source as coloured RTF
''' on a second form. Buttons 1 and 2 read a start, an end and a step through InputBox and walk a
''' For loop. Buttons 3 and 4 walk a Collection and an array of fixed strings. In all four, each
''' value is shown in a Yes/No MsgBox, and answering No leaves the loop early. The Escape key hides
''' the form, and the menu item loads the RTF text returned by KONU01 into KOD_GÖSTER_RTF before
''' showing it.
''' </summary>
Public Class opt08

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' InputBox returns a String that is converted to Integer here; Cancel or an empty or
        ' non-numeric entry cannot be converted, and the click then ends without running the loop.
        Dim GIRIS1 As String = InputBox("KÜÇÜK SAYI", "UYARI", "3")
        If Not IsNumeric(GIRIS1) Then Exit Sub
        Dim GIRIS2 As String = InputBox("BÜYÜK SAYI", "UYARI", "15")
        If Not IsNumeric(GIRIS2) Then Exit Sub
        Dim GIRIS3 As String = InputBox("ARTMA MİKTARI", "UYARI", "3")
        If Not IsNumeric(GIRIS3) Then Exit Sub
        ' Each numeric string is implicitly converted to Integer, so a fraction is rounded (for
        ' example "3.5" becomes 4 and "2.5" becomes 2). A numeric entry outside the Integer range
        ' still passes IsNumeric but cannot be converted.
        Dim ILKDEGER As Integer = GIRIS1, SONDEGER As Integer = GIRIS2, ARTI As Integer = GIRIS3

        ' With the defaults 3, 15 and 3, SAY takes the values 3, 6, 9, 12 and 15, so five boxes
        ' appear. If the start is above the end with a positive step, the body never runs. A step
        ' of 0 never changes SAY, so only answering No ends the loop.
        For SAY As Integer = ILKDEGER To SONDEGER Step ARTI

            ' Chr(10) puts the number and the question on separate lines. The MsgBoxResult is
            ' stored as an Integer and compared by its enum value.
            Dim DEVAM As Integer = MsgBox(SAY & Chr(10) & "DEVAM EDİLSİN Mİ?", MsgBoxStyle.YesNo, "UYARI")
            If DEVAM = MsgBoxResult.No Then Exit For
        Next SAY
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim GIRIS1 As String = InputBox("BÜYÜK SAYI", "UYARI", "15")
        If Not IsNumeric(GIRIS1) Then Exit Sub
        Dim GIRIS2 As String = InputBox("KÜÇÜK SAYI", "UYARI", "3")
        If Not IsNumeric(GIRIS2) Then Exit Sub
        Dim GIRIS3 As String = InputBox("AZALMA MİKTARI (NEGATİF SAYI)", "UYARI", "-3")
        If Not IsNumeric(GIRIS3) Then Exit Sub
        ' The defaults are entered in the reverse order of Button1, so the start is normally the
        ' larger number.
        Dim ILKDEGER As Integer = GIRIS1, SONDEGER As Integer = GIRIS2, AZALMA As Integer = GIRIS3

        ' A negative step counts down while SAY is at least SONDEGER, so 15, 12, 9, 6 and 3 are
        ' shown. A positive step here, with the start above the end, skips the body entirely.
        For SAY As Integer = ILKDEGER To SONDEGER Step AZALMA

            Dim DEVAM As Integer = MsgBox(SAY & Chr(10) & "DEVAM EDİLSİN Mİ?", MsgBoxStyle.YesNo, "UYARI")
            If DEVAM = MsgBoxResult.No Then Exit For
        Next SAY
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' A VB Collection keeps the insertion order, and For Each returns the seven names in that
        ' order.
        Dim GUNLER As New Collection
        GUNLER.Add("PAZARTESİ") : GUNLER.Add("SALI") : GUNLER.Add("ÇARŞAMBA") : GUNLER.Add("PERŞEMBE")
        GUNLER.Add("CUMA") : GUNLER.Add("CUMARTESİ") : GUNLER.Add("PAZAR")
        ' Each item is cast to String as it is read, which holds because only strings are added.
        For Each O As String In GUNLER
            Dim DEVAM As Integer = MsgBox(O & Chr(10) & "DEVAM ETMEK İSTİYOR MUSUNUZ?", MsgBoxStyle.YesNo, "GÜNLER")
            If DEVAM = MsgBoxResult.No Then Exit For
        Next

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim RENKLER() As String = {"SİYAH", "KAHVERENGİ", "KIRMIZI", "TURUNCU", "SARI", "YEŞİL", "MAVİ", "MOR", "GRİ", "BEYAZ"}

        ' The array literal is zero-based, so RAKAM runs from 0 to 9. Each index is shown next to
        ' the string at that position.
        For RAKAM As Integer = LBound(RENKLER) To UBound(RENKLER)

            Dim DEVAM As Integer = MsgBox(RAKAM & "=" & RENKLER(RAKAM) & Chr(10) & "DEVAM ETMEK İSTİYOR MUSUNUZ?",
                                      MsgBoxStyle.YesNo, "RENK NUMARALARI")
            If DEVAM = MsgBoxResult.No Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Escape only hides the form, so its state stays and it can be shown again. Per the REM,
    ''' KeyPreview must be on, or keys pressed while a child control has focus never reach this
    ''' handler.
    ''' </summary>
    Private Sub opt08_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        REM FORM-PROPERTIES KEYPREVIEW=TRUE SEÇİLMELİDİR
        If e.KeyCode = Keys.Escape Then Hide()

    End Sub

    ''' <summary>
    ''' No return type is declared, so the String comes back as Object, and the caller uses ToString
    ''' on it.
    ''' </summary>
    Function KONU01()
        ' This is RTF markup with a font table and a colour table; the \cf codes switch colours to
        ' highlight keywords, type names and strings. Doubled quotes inside the literal yield
        ' single quote characters in the text. The listing is fixed text and does not change when
        ' the code above is edited.
        Dim KOD As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 opt08\cf3\par " &
            " \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par   \cf1 Dim\cf3  ILKDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""K\f1\'dc\'c7\'dc\f0 K SAYI""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""3""\cf3 )\par   \cf1 Dim\cf3  SONDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""B\f1\'dc\f0 Y\f1\'dc\f0 K SAYI""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""15""\cf3 )\par   \cf1 Dim\cf3  ARTI\f2\'aa\f0  \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""ARTMA M\f2\u304?\f0 KTARI""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""3""\cf3 )\par   \cf1 For\cf3  SAY \cf1 As\cf3  \cf1 Integer\cf3  = ILKDEGER \cf1 To\cf3  SONDEGER \cf1 Step\cf3  ARTI\f2\'aa\f0\par    \cf1 Dim\cf3  DEVAM \cf1 As\cf3  \cf1 Integer\cf3  = MsgBox(SAY & Chr(10) & \cf5 ""DEVAM ED\f2\u304?\f0 LS\f2\u304?\f0 N M\f2\u304?\f0 ?""\cf3 , \cf4 MsgBoxStyle\cf3 .YesNo, \cf5 ""UYARI""\cf3 )\par    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .No \cf1 Then\cf3  \cf1 Exit For\cf3\par   \cf1 Next\cf3  SAY\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par   \cf1 Dim\cf3  ILKDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""B\f1\'dc\f0 Y\f1\'dc\f0 K SAYI""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""15""\cf3 )\par   \cf1 Dim\cf3  SONDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""K\f1\'dc\'c7\'dc\f0 K SAYI""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""3""\cf3 )\par   \cf1 Dim\cf3  AZALMA \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""AZALMA M\f2\u304?\f0 KTARI (NEGAT\f2\u304?\f0 F SAYI)""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""-3""\cf3 )\par   \cf1 For\cf3  SAY \cf1 As\cf3  \cf1 Integer\cf3  = ILKDEGER \cf1 To\cf3  SONDEGER \cf1 Step\cf3  AZALMA\par    \cf1 Dim\cf3  DEVAM \cf1 As\cf3  \cf1 Integer\cf3  = MsgBox(SAY & Chr(10) & \cf5 ""DEVAM ED\f2\u304?\f0 LS\f2\u304?\f0 N M\f2\u304?\f0 ?""\cf3 , \cf4 MsgBoxStyle\cf3 .YesNo, \cf5 ""UYARI""\cf3 )\par    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .No \cf1 Then\cf3  \cf1 Exit For\cf3\par   \cf1 Next\cf3  SAY\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par   \cf1 Dim\cf3  GUNLER \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par   GUNLER.Add(\cf5 ""PAZARTES\f2\u304?\f0 ""\cf3 ) : GUNLER.Add(\cf5 ""SALI""\cf3 ) : GUNLER.Add(\cf5 ""\f1\'c7\f0 AR\f2\'aa\f0 AMBA""\cf3 ) : GUNLER.Add(\cf5 ""PER\f2\'aa\f0 EMBE""\cf3 )\par   GUNLER.Add(\cf5 ""CUMA""\cf3 ) : GUNLER.Add(\cf5 ""CUMARTES\f2\u304?\f0 ""\cf3 ) : GUNLER.Add(\cf5 ""PAZAR""\cf3 )\par   \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  GUNLER\par    \cf1 Dim\cf3  DEVAM \cf1 As\cf3  \cf1 Integer\cf3  = MsgBox(O & Chr(10) & \cf5 ""DEVAM ETMEK \f2\u304?\f0 ST\f2\u304?\f0 YOR MUSUNUZ?""\cf3 , \cf4 MsgBoxStyle\cf3 .YesNo, \cf5 ""G\f1\'dc\f0 NLER""\cf3 )\par    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .No \cf1 Then\cf3  \cf1 Exit For\cf3\par   \cf1 Next\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par   \cf1 Dim\cf3  RENKLER() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 ""S\f2\u304?\f0 YAH""\cf3 , \cf5 ""KAHVERENG\f2\u304?\f0 ""\cf3 , \cf5 ""KIRMIZI""\cf3 , \cf5 ""TURUNCU""\cf3 , \cf5 ""SARI""\cf3 , \cf5 ""YE\f2\'aa\u304?\f0 L""\cf3 , \cf5 ""MAV\f2\u304?\f0 ""\cf3 , \cf5 ""MOR""\cf3 , \cf5 ""GR\f2\u304?\f0 ""\cf3 , \cf5 ""BEYAZ""\cf3\}\par   \cf1 For\cf3  RAKAM \cf1 As\cf3  \cf1 Integer\cf3  = LBound(RENKLER) \cf1 To\cf3  UBound(RENKLER)\par    \cf1 Dim\cf3  DEVAM \cf1 As\cf3  \cf1 Integer\cf3  = MsgBox(RAKAM & \cf5 ""=""\cf3  & RENKLER(RAKAM) & Chr(10) & \cf5 ""DEVAM ETMEK \f2\u304?\f0 ST\f2\u304?\f0 YOR MUSUNUZ?""\cf3 , _\par                                  \cf4 MsgBoxStyle\cf3 .YesNo, \cf5 ""RENK NUMARALARI""\cf3 )\par    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .No \cf1 Then\cf3  \cf1 Exit For\cf3\par   \cf1 Next\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  opt08_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par   \cf6 REM FORM-PROPERTIES KEYPREVIEW=TRUE SE\f1\'c7\f2\u304?\f0 LMEL\f2\u304?\f0 D\f2\u304?\f0 R\cf3\par   \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  Hide()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f3\fs29\par }"

        Return KOD
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' KONU01 is called without parentheses and its result is assigned to Rtf, so the box is
        ' filled from parsed markup rather than plain text.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' This only presets the name offered by that form's save dialog; nothing is written to
        ' disk here.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "PROGRAM.DOC"
        ' This records this form's Name on KOD_GÖSTER_RTF before it is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()

    End Sub
End Class
