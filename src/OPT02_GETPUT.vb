''' <summary>
''' A form that keeps staff records in a random-access file of fixed-size records and lets the user
''' append to it and page through it. The shared ELEMANLAR field serves both as the record buffer
''' for FilePut and FileGet and as the source of the record length passed to FileOpen. The add and
''' browse handlers both use file number 1 and close it before returning, so neither leaves the file
''' open for the other. A menu item shows a syntax-colored code listing in a separate form, and
''' Escape hides this form.
''' </summary>
Public Class OPT02_GETPUT
    Structure ELEMAN
        <VBFixedString(50)> Dim ADSOYAD As String
        <VBFixedString(50)> Dim SEHIR As String
        <VBFixedString(10)> Dim TELEFON As String
        Dim YAS As Integer
        Dim MAAS As Single
        Dim GIRIS As Date
    End Structure
    ''' <summary>
    ''' Its size, from Len, sets the record length for every open, so each record's position in the
    ''' file is the record number times that length.
    ''' </summary>
    Dim ELEMANLAR As ELEMAN
    ''' <summary>
    ''' ELEMANLAR.TXT is opened by relative name, so it resolves against the current directory,
    ''' which may differ from the startup path shown here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox(Application.StartupPath)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Random mode creates the file if it is missing, which lets FileLen on the next line
        ' succeed even on the very first add.
        FileOpen(1, "ELEMANLAR.TXT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ELEMANLAR))
        ' Integer division counts whole records, and the new record goes one past them; e.g. a
        ' file holding three records gives 4. An empty file gives 1.
        Dim KAYITNO As Integer = FileLen("ELEMANLAR.TXT") \ Len(ELEMANLAR) + 1
        Try
        ' The record number is put into the default name and city, so test entries can be told
        ' apart when browsing.
        ELEMANLAR.ADSOYAD = InputBox("AD VE SOYAD:", "BİLGİ GİRİŞİ ", "AHMET YILDIZ(" & KAYITNO & ")")
        ELEMANLAR.SEHIR = InputBox("ŞEHİR", "BİLGİ GİRİŞİ", "ZONGULDAK(" & KAYITNO & ")")
        ELEMANLAR.TELEFON = InputBox("TELEFON:", "BİLGİ GİRİŞİ", "5550001122")
        ' Cancel or a value that isn't a number or date ends the add here, before anything is
        ' written; Finally still closes the file.
        Dim YAS As String = InputBox("YAŞ:", "BİLGİ GİRİŞİ", "47")
        If Not IsNumeric(YAS) Then Exit Sub
        ' IsNumeric accepts fractions and large values; the conversion to Integer rounds, and a
        ' value outside the Integer range throws, with Finally still closing the file.
        ELEMANLAR.YAS = YAS
        Dim MAAS As String = InputBox("MAAŞ:", "BİLGİ GİRİŞİ", "1200")
        If Not IsNumeric(MAAS) Then Exit Sub
        ELEMANLAR.MAAS = MAAS
        ' IsDate and the assignment both parse by the current culture, so the day and month order
        ' of the default depends on the machine's settings.
        Dim GIRIS As String = InputBox("GİRİŞ TARİHİ:", "BİLGİ GİRİŞİ", "06.11.1986")
        If Not IsDate(GIRIS) Then Exit Sub
        ELEMANLAR.GIRIS = GIRIS
        ' FilePut pads or cuts each fixed string to its declared length, which keeps every record
        ' the same size, so the count in the next add stays correct.
        FilePut(1, ELEMANLAR, KAYITNO)
        Finally
        FileClose(1)
        End Try
        ' Reached only when the record was written. The new record's number is the total number of
        ' records in the file.
        MsgBox(KAYITNO & " ADET KAYIT OLDU...")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The count is taken once, before the loop, and sets the wrap limits. The title recomputes
        ' the total from LOF on each step.
        Dim KAYITNO As Integer = 1 : Dim KAYITSAYISI As Integer = FileLen("ELEMANLAR.TXT") \ Len(ELEMANLAR)
        FileOpen(1, "ELEMANLAR.TXT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ELEMANLAR))
        Do
            ' Reading into the shared field overwrites whatever the last add left in it.
            FileGet(1, ELEMANLAR, KAYITNO)
            Dim DEVAM As Integer = MsgBox("EVET=İLERİ / HAYIR=GERİ / İPTAL=ÇIKIŞ? " & Chr(10) & Chr(10) &
            "AD VE SOYAD: " & ELEMANLAR.ADSOYAD & Chr(10) &
           "ŞEHİR: " & ELEMANLAR.SEHIR & Chr(10) &
            "TELEFON: " & ELEMANLAR.TELEFON & Chr(10) &
             "YAŞ: " & ELEMANLAR.YAS & Chr(10) &
              "MAAŞ :" & ELEMANLAR.MAAS & Chr(10) &
               "GİRİŞ: " & ELEMANLAR.GIRIS _
          , MsgBoxStyle.YesNoCancel, "AKTİF KAYIT: " & KAYITNO & "/" & LOF(1) \ Len(ELEMANLAR))
            ' Cancel is the only way out of the loop. Closing the box with its close button also
            ' returns Cancel.
            If DEVAM = MsgBoxResult.Cancel Then Exit Do
            If DEVAM = MsgBoxResult.Yes Then KAYITNO = KAYITNO + 1
            If DEVAM = MsgBoxResult.No Then KAYITNO = KAYITNO - 1
            ' Paging wraps in both directions; e.g. with five records, No at record 1 gives 0,
            ' which becomes 5, and Yes at 5 gives 6, which becomes 1.
            If KAYITNO < 1 Then KAYITNO = KAYITSAYISI
            If KAYITNO > KAYITSAYISI Then KAYITNO = 1
        Loop
        FileClose(1)
    End Sub

    Private Sub KOD1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Key code 27 is Escape. The form is hidden rather than closed, so it keeps its state and
        ' can be shown again.
        If e.KeyCode = 27 Then Me.Hide()
    End Sub
    ''' <summary>
    ''' Declared without an As clause, so it returns Object. It holds a fixed RTF document whose
    ''' color table and font switches render a highlighted code listing.
    ''' </summary>
    Function KONU01()
        Dim KOD As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT02_GETPUT\cf3\par  \cf1 Structure\cf3  \cf4 ELEMAN\cf3\par   <\cf4 VBFixedString\cf3 (50)> \cf1 Dim\cf3  ADSOYAD \cf1 As\cf3  \cf1 String\cf3\par   <\cf4 VBFixedString\cf3 (50)> \cf1 Dim\cf3  SEHIR \cf1 As\cf3  \cf1 String\cf3\par   <\cf4 VBFixedString\cf3 (10)> \cf1 Dim\cf3  TELEFON \cf1 As\cf3  \cf1 String\cf3\par   \cf1 Dim\cf3  YAS \cf1 As\cf3  \cf1 Integer\cf3\par   \cf1 Dim\cf3  MAAS \cf1 As\cf3  \cf1 Single\cf3\par   \cf1 Dim\cf3  GIRIS \cf1 As\cf3  \cf1 Date\cf3\par  \cf1 End\cf3  \cf1 Structure\cf3\par \par  \cf1 Dim\cf3  ELEMANLAR \cf1 As\cf3  \cf4 ELEMAN\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par   MsgBox(\cf4 Application\cf3 .StartupPath)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par   FileOpen(1, \cf5 ""ELEMANLAR.TXT""\cf3 , \cf4 OpenMode\cf3 .Random, \cf4 OpenAccess\cf3 .ReadWrite, \cf4 OpenShare\cf3 .Shared, Len(ELEMANLAR))\par   \cf1 Dim\cf3  KAYITNO \cf1 As\cf3  \cf1 Integer\cf3  = FileLen(\cf5 ""ELEMANLAR.TXT""\cf3 ) \\ Len(ELEMANLAR) + 1\par   ELEMANLAR.ADSOYAD = InputBox(\cf5 ""AD VE SOYAD:""\cf3 , \cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\'aa\u304?\f0  ""\cf3 , \cf5 ""AHMET YILDIZ(""\cf3  & KAYITNO & \cf5 "")""\cf3 )\par   ELEMANLAR.SEHIR = InputBox(\cf5 ""\f1\'aa\f0 EH\f1\u304?\f0 R""\cf3 , \cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\'aa\u304?\f0 ""\cf3 , \cf5 ""ZONGULDAK(""\cf3  & KAYITNO & \cf5 "")""\cf3 )\par   ELEMANLAR.TELEFON = InputBox(\cf5 ""AD VE SOYAD:""\cf3 , \cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\'aa\u304?\f0 ""\cf3 , \cf5 ""5550001122""\cf3 )\par   ELEMANLAR.YAS = InputBox(\cf5 ""YA\f1\'aa\f0 :""\cf3 , \cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\'aa\u304?\f0 ""\cf3 , \cf5 ""47""\cf3 )\par   ELEMANLAR.MAAS = InputBox(\cf5 ""MAA\f1\'aa\f0 :""\cf3 , \cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\'aa\u304?\f0 ""\cf3 , \cf5 ""1200""\cf3 )\par   ELEMANLAR.GIRIS = InputBox(\cf5 ""G\f1\u304?\f0 R\f1\u304?\'aa\f0  TAR\f1\u304?\f0 H\f1\u304?\f0 :""\cf3 , \cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0  G\f1\u304?\f0 R\f1\u304?\'aa\u304?\f0 ""\cf3 , \cf5 ""06.11.1986""\cf3 )\par   FilePut(1, ELEMANLAR, KAYITNO)\par   FileClose(1)\par   MsgBox(KAYITNO & \cf5 "" ADET KAYIT OLDU...""\cf3 )\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par   \cf1 Dim\cf3  KAYITNO \cf1 As\cf3  \cf1 Integer\cf3  = 1 : \cf1 Dim\cf3  KAYITSAYISI \cf1 As\cf3  \cf1 Integer\cf3  = FileLen(\cf5 ""ELEMANLAR.TXT""\cf3 ) \\ Len(ELEMANLAR)\par   FileOpen(1, \cf5 ""ELEMANLAR.TXT""\cf3 , \cf4 OpenMode\cf3 .Random, \cf4 OpenAccess\cf3 .ReadWrite, \cf4 OpenShare\cf3 .Shared, Len(ELEMANLAR))\par   \cf1 Do\cf3\par    FileGet(1, ELEMANLAR, KAYITNO)\par    \cf1 Dim\cf3  DEVAM \cf1 As\cf3  \cf1 Integer\cf3  = MsgBox( _\par     \cf5 ""EVET=\f1\u304?\f0 LER\f1\u304?\f0  / HAYIR=GER\f1\u304?\f0  / \f1\u304?\f0 PTAL=\f2\'c7\f0 IKI\f1\'aa\f0 ? ""\cf3  & Chr(10) & Chr(10) & _\par     \cf5 ""AD VE SOYAD: ""\cf3  & ELEMANLAR.ADSOYAD & Chr(10) & _\par    \cf5 ""\f1\'aa\f0 EH\f1\u304?\f0 R: ""\cf3  & ELEMANLAR.SEHIR & Chr(10) & _\par     \cf5 ""TELEFON: ""\cf3  & ELEMANLAR.TELEFON & Chr(10) & _\par      \cf5 ""YA\f1\'aa\f0 : ""\cf3  & ELEMANLAR.YAS & Chr(10) & _\par       \cf5 ""MAA\f1\'aa\f0  :""\cf3  & ELEMANLAR.MAAS & Chr(10) & _\par        \cf5 ""G\f1\u304?\f0 R\f1\u304?\'aa\f0 : ""\cf3  & ELEMANLAR.GIRIS _\par   , \cf4 MsgBoxStyle\cf3 .YesNoCancel, \cf5 ""AKT\f1\u304?\f0 F KAYIT: ""\cf3  & KAYITNO & \cf5 ""/""\cf3  & LOF(1) \\ Len(ELEMANLAR))\par    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .Cancel \cf1 Then\cf3  \cf1 Exit Do\cf3\par    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .Yes \cf1 Then\cf3  KAYITNO = KAYITNO + 1\par    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .No \cf1 Then\cf3  KAYITNO = KAYITNO - 1\par    \cf1 If\cf3  KAYITNO < 1 \cf1 Then\cf3  KAYITNO = KAYITSAYISI\par    \cf1 If\cf3  KAYITNO > KAYITSAYISI \cf1 Then\cf3  KAYITNO = 1\par   \cf1 Loop\cf3\par   FileClose(1)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  KOD1_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par   \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  Hide()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f3\fs29\par }"
        Return KOD
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Assigning through Rtf makes the RichTextBox parse the markup instead of showing it as
        ' text.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "GETPUT.DOC"
        ' The display form is given this form's name, and GETPUT.DOC is set as the suggested file
        ' name for its save dialog.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
