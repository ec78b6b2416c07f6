''' <summary>
''' A small Windows Forms demo whose buttons exercise the Visual Basic legacy file functions and a
''' few shell calls. Two handlers write DOSYA1.TXT and SAYILAR.TXT and two read them back, all
''' through file number 1, which each handler opens and then releases with FileClose. A reader only
''' works after the matching writer has run at least once in the process's current directory, which
''' is not necessarily StartupPath. Escape hides the form, and a menu item fills the KOD_GÖSTER_RTF
''' form with the RTF listing built by KONU01 and shows it.
''' </summary>
Public Class OPT01
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        REM PROGRAM ÇALIŞMA KLASÖRÜNÜ MESAJLA BİLDİR
        MsgBox(Application.StartupPath)
    End Sub

    ''' <summary>
    ''' The path is wrapped in double quotes so a startup folder containing spaces reaches explorer
    ''' as one argument instead of being split.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        REM PROGRAM ÇALIŞMA KLASÖRÜNÜ EKRANI KAPLAYARAK AÇ
        Shell("explorer """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        REM DOSYA1.TXT DOSYASININ İÇİNE DENEME YAZ
        FileOpen(1, "DOSYA1.TXT", OpenMode.Output, OpenAccess.Write)
        ' Print adds no line ending, so the file holds just DENEME; OpenMode.Output has already
        ' created or emptied the file, so repeated clicks never append.
        Print(1, "DENEME")
        ' FileClose with no arguments closes every file opened through FileOpen; number 1 must be
        ' free before each FileOpen(1, ...) in this class, which holds as long as each handler
        ' reaches its FileClose.
        FileClose()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        REM DOSYA1.TXT DOSYASINI OKUYARAK MESAJLA BİLDİR
        Dim OKUNAN As String
        ' Input mode needs DOSYA1.TXT to exist in the current directory, so clicking this before
        ' Button3 has ever run raises a file-not-found error.
        FileOpen(1, "DOSYA1.TXT", OpenMode.Input, OpenAccess.Read)
        ' LineInput reads up to the next line break or end of file, so the text Button3 wrote
        ' without a line ending comes back whole as DENEME.
        OKUNAN = LineInput(1)
        MsgBox(OKUNAN)
        FileClose()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        REM SAYILAR.TXT DOSYASINA 1 DEN 100' E KADAR SAYILARI YAZ
        FileOpen(1, "SAYILAR.TXT", OpenMode.Output, OpenAccess.Write)
        ' Each PrintLine ends its number with a line break, giving 100 lines that Button6 later
        ' reads one per LineInput call.
        For SAYI = 1 To 100
            PrintLine(1, SAYI)
        Next
        FileClose()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        REM SAYILAR.TXT DOSYASINDAKİ SATIRLARI OKUYARAK MESAJ İLE BİLDİR
        Dim OKUNAN, MESAJ As String
        FileOpen(1, "SAYILAR.TXT", OpenMode.Input, OpenAccess.Read)
        ' EOF is tested before each read, so an empty file shows no box at all and the loop never
        ' reads past the last line.
        Do While Not (EOF(1))
            OKUNAN = LineInput(1)
            MESAJ = MsgBox(OKUNAN, MsgBoxStyle.YesNo, "DEVAM EDECEK MİSİNİZ?")
            ' Any answer other than Yes leaves the loop early; for example Yes, Yes, Yes, No over
            ' the file from Button5 shows the lines for 1 to 4 and then stops.
            If MESAJ <> MsgBoxResult.Yes Then Exit Do
        Loop
        ' Reached both after EOF and after Exit Do, so number 1 is released either way.
        FileClose()
    End Sub

    ''' <summary>
    ''' Hide keeps the form object alive, so showing it again brings back the same instance with its
    ''' state.
    ''' </summary>
    Private Sub OPT01_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        REM FORM-PROPERTIES KEYPREVIEW=TRUE SEÇİLMELİDİR
        If e.KeyCode = Keys.Escape Then Hide()
    End Sub

    ''' <summary>
    ''' Returns, typed as Object, an RTF document whose text is a colour-highlighted listing of this
    ''' form's handlers; the caller assigns it straight to a RichTextBox Rtf property.
    ''' </summary>
    Function KONU01() As Object
        ' The colortbl group defines the palette that the \cfN control words index; the pieces
        ' joined with & form a single RTF document that the final piece closes.
        Dim KONU As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}" &
        "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}" &
        "\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT01\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par " &
        "  \cf5 REM PROGRAM \f1\'c7\f0 ALI\f2\'aa\f0 MA KLAS\f1\'d6\f0 R\f1\'dc\f0 N\f1\'dc\f0  MESAJLA B\f2\u304?\f0 LD\f2\u304?\f0 R\cf3\par " &
        "  MsgBox(\cf4 Application\cf3 .StartupPath)\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par " &
        "  \cf5 REM PROGRAM \f1\'c7\f0 ALI\f2\'aa\f0 MA KLAS\f1\'d6\f0 R\f1\'dc\f0 N\f1\'dc\f0  EKRANI KAPLAYARAK A\f1\'c7\cf3\f0\par " &
        "  Shell(\cf6 ""explorer ""\cf3  & \cf4 Application\cf3 .StartupPath, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par " &
        "  \cf5 REM DOSYA1.TXT DOSYASI \f2\u304?\f1\'c7\f2\u304?\f0 NE DENEME YAZ\cf3\par " &
        "  FileOpen(1, \cf6 ""DOSYA1.TXT""\cf3 , \cf4 OpenMode\cf3 .Output, \cf4 OpenAccess\cf3 .Write)\par " &
        "  Print(1, \cf6 ""DENEME""\cf3 )\par " &
        "  FileClose()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par " &
        "  \cf5 REM DOSYA1.TXT DOSYASINI OKUYARAK MESAJLA B\f2\u304?\f0 LD\f2\u304?\f0 R\cf3\par " &
        "  \cf1 Dim\cf3  OKUNAN \cf1 As\cf3  \cf1 String\cf3\par " &
        "  FileOpen(1, \cf6 ""DOSYA1.TXT""\cf3 , \cf4 OpenMode\cf3 .Input, \cf4 OpenAccess\cf3 .Read)\par " &
        "  OKUNAN = LineInput(1)\par " &
        "  MsgBox(OKUNAN)\par " &
        "  FileClose()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par " &
        "  \cf5 REM SAYILAR.TXT DOSYASINA 1 DEN 100' E KADAR SAYILARI YAZ\cf3\par " &
        "  FileOpen(1, \cf6 ""SAYILAR.TXT""\cf3 , \cf4 OpenMode\cf3 .Output, \cf4 OpenAccess\cf3 .Write)\par " &
        "  \cf1 For\cf3  SAYI = 1 \cf1 To\cf3  100\par " &
        "   PrintLine(1, SAYI)\par " &
        "  \cf1 Next\cf3\par " &
        "  FileClose()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button6_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button6.Click\par " &
        "  \cf5 REM SAYILAR.TXT DOSYASINDAK\f2\u304?\f0  SATIRLARI OKUYARAK MESAJ \f2\u304?\f0 LE B\f2\u304?\f0 LD\f2\u304?\f0 R\cf3\par " &
        "  \cf1 Dim\cf3  OKUNAN \cf1 As\cf3  \cf1 String\cf3 , MESAJ \cf1 As\cf3  \cf1 String\cf3\par " &
        "  FileOpen(1, \cf6 ""SAYILAR.TXT""\cf3 , \cf4 OpenMode\cf3 .Input, \cf4 OpenAccess\cf3 .Read)\par " &
        "  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  (EOF(1))\par " &
        "   OKUNAN = LineInput(1)\par " &
        "   MESAJ = MsgBox(OKUNAN, \cf4 MsgBoxStyle\cf3 .YesNo, \cf6 ""DEVAM EDECEK M\f2\u304?\f0 S\f2\u304?\f0 N\f2\u304?\f0 Z?""\cf3 )\par " &
        "   \cf1 If\cf3  MESAJ <> \cf4 MsgBoxResult\cf3 .Yes \cf1 Then\cf3  \cf1 Exit Do\cf3\par " &
        "  \cf1 Loop\cf3\par " &
        "  FileClose()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  OPT01_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par " &
        "  \cf5 REM FORM-PROPERTIES KEYPREVIEW=TRUE SE\f1\'c7\f2\u304?\f0 LMEL\f2\u304?\f0 D\f2\u304?\f0 R\cf3\par " &
        "  \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  Hide()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        "\cf1 End\cf3  \cf1 Class\cf3\par " &
        "\pard\cf0\highlight0\f3\fs29\par }"
        Return (KONU)
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Setting Rtf parses the markup from KONU01 and replaces the box's whole content, so each
        ' click shows a fresh copy.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        ' Enlarges the displayed text by 70 percent; RichTextBox accepts zoom values only between
        ' 1/64 and 64.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        ' Only the name suggested by the save dialog is preset; nothing is saved here.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "PROGRAM.DOC"
        ' Records this form's Name on the viewer as the form that opened it.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is modeless, so this form stays usable while the viewer is open.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
