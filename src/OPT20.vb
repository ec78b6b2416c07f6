''' <summary>
''' A set of button handlers that each show the result of one Visual Basic runtime function in
''' message boxes. The functions cover numbers, characters, dates, directory listing, formatting and
''' file attributes. Button15 creates "gizli.txt" and marks it hidden, and Button16 reads its
''' attributes back, so Button16 needs Button15 to have run first in the same current directory. A
''' menu handler builds an RTF listing of the class's code by hand and passes it to the
''' KOD_GÖSTER_RTF form for display.
''' </summary>
Public Class OPT20
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Shows 60, since Abs drops the sign.
        MsgBox(Math.Abs(-60))
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim RAKAMLAR As New ArrayList
        ' The values are boxed Integers, so Sort compares them as numbers and the order becomes 8,
        ' 15, 18, 20, 25.
        RAKAMLAR.Add(25) : RAKAMLAR.Add(15) : RAKAMLAR.Add(18) : RAKAMLAR.Add(20) : RAKAMLAR.Add(8)
        RAKAMLAR.Sort()
        ' O takes its type from the loop and holds each boxed value, so the five numbers appear
        ' one box at a time in ascending order.
        For Each O In RAKAMLAR : MsgBox(O) : Next
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Shows the character codes 65 and 97; the upper- and lower-case letters differ by 32.
        MsgBox(Asc("A"))
        MsgBox(Asc("a"))
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Choose is 1-based, so index 1 gives "EV" and index 2 gives "HOUSE"; an index outside 1
        ' to 2 returns Nothing.
        MsgBox(Choose(1, "EV", "HOUSE"))
        MsgBox(Choose(2, "EV", "HOUSE"))
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        MsgBox(Chr(65)) 'BÜYÜK (A)
        MsgBox(Chr(97)) 'KÜÇÜK (a)
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' With no argument CurDir gives the process's current directory; with a drive letter it
        ' gives that drive's current directory.
        MsgBox(CurDir)
        MsgBox(CurDir("C"))
        MsgBox(CurDir("D"))
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Date.Today carries a midnight time, and concatenation formats both values with the
        ' current culture.
        MsgBox("TARİH:" & Date.Today)
        MsgBox("ŞU AN:" & Date.Now)
        ' Each Date.Now is read separately, so a rollover between calls can make hour, minute and
        ' second come from different instants.
        MsgBox("SAAT:" & Date.Now.Hour)
        MsgBox("DAKİKA:" & Date.Now.Minute)
        MsgBox("SANİYE:" & Date.Now.Second)
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' CDate parses the text with the current culture, so it is 12 February 2012 or 2 December
        ' 2012. Plus 25 days from 12 February (a leap year, 29 days) gives 8 March 2012, and from
        ' 2 December it gives 27 December 2012.
        MsgBox(DateAdd(DateInterval.Day, 25, CDate("12/02/2012")))
        ' Five months on gives 12 July 2012 or 2 May 2013, depending on which date was parsed.
        MsgBox(DateAdd(DateInterval.Month, 5, CDate("12/02/2012")))
        ' -325 hours is 13 days and 13 hours back from midnight, so 12 February gives 29 January
        ' 11:00 AM and 2 December gives 18 November 11:00 AM.
        MsgBox(DateAdd(DateInterval.Hour, -325, CDate("12/02/2012")))
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' A #...# literal is always month/day, whatever the culture. DateDiff by Year counts year
        ' boundaries crossed, so it is the current year minus 1965 whatever the month and day.
        MsgBox(DateDiff(DateInterval.Year, #5/15/1965#, Date.Now))
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' InputBox returns a String that is converted to Date. Cancel or unreadable text ends
        ' the handler without showing anything.
        Dim giris As String = InputBox("Bir tarih giriniz", "DATEPART", Date.Today)
        ' IsDate uses the same culture rules as CDate, so the conversion below cannot fail once
        ' this test passes; the empty string that Cancel returns is rejected here.
        If Not IsDate(giris) Then Exit Sub
        Dim tarih As Date = CDate(giris)
        ' The third MsgBox argument is the title, so each box is captioned with the entered date;
        ' "d" is the day of the month.
        MsgBox("GÜN:" & DatePart("d", tarih), MsgBoxStyle.Information, tarih)
        ' "ww" counts weeks with DatePart's defaults, Sunday as first day and the week holding 1
        ' January as week 1.
        MsgBox("HAFTA:" & DatePart("ww", tarih), MsgBoxStyle.Information, tarih)
        MsgBox("AY:" & DatePart("m", tarih), MsgBoxStyle.Information, tarih)
        MsgBox("YIL:" & DatePart("yyyy", tarih), MsgBoxStyle.Information, tarih)
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Dir returns only the file name without its path when the file exists, and an empty
        ' string otherwise, which gives an empty box.
        MsgBox(Dir("C:\WINDOWS\WIN.INI"))
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' A relative pattern searches the current directory, and only the first match is shown.
        MsgBox(Dir("*.*"))
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' The text is joined straight onto "*.*", so it must end with a backslash: "C:\Windows"
        ' would search C:\ for names beginning "Windows". Cancel gives "", which lists the current
        ' directory.
        Dim dizin As String = InputBox("Bir dizin yazınız", "DIR kullanımı", "C:\")
        ' Calling Dir with a pattern starts a new search; calling it with no argument continues
        ' that search, and the search state is shared across the process.
        Dim dosyavar As String = Dir(dizin & "*.*")
        Do While dosyavar <> ""
            Dim cevap = MsgBox(dosyavar & " BULUNDU", MsgBoxStyle.YesNo, "DEVAM EDECEK MİSİNİZ?")
            ' Any answer other than Yes stops the listing early.
            If cevap <> MsgBoxResult.Yes Then Exit Do
            ' Returns "" after the last match, which ends the loop.
            dosyavar = Dir()
        Loop
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' "#" keeps no decimals and rounds, so 13.5 shows "14" and 13.3 shows "13".
        MsgBox(Format(13.5, "#"))
        MsgBox(Format(13.3, "#"))
        ' The literal is 27 January 2001, a Saturday; day and month names follow the current
        ' culture, for example "Saturday, Jan 27 2001".
        MsgBox(Format(#1/27/2001 5:04:23 PM#, "dddd, MMM d yyyy"))
        ' "h" is the 12-hour clock without leading zeros, so 5:04:23 PM shows "5:4:23".
        MsgBox(Format(#1/27/2001 5:04:23 PM#, "h:m:s"))
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Opening a hidden file for Output fails, so the attribute is reset first when a hidden
        ' copy from an earlier click exists.
        If IO.File.Exists("gizli.txt") Then SetAttr("gizli.txt", FileAttribute.Normal)
        ' Output mode truncates or creates the file under file number 1. Print adds no line break,
        ' and FileClose with no argument closes every file opened through FileOpen.
        FileOpen(1, "gizli.txt", OpenMode.Output) : Print(1, "Gizli dosya olacak") : FileClose()
        ' SetAttr replaces the whole attribute set, so the file is left with Hidden only.
        SetAttr("gizli.txt", FileAttribute.Hidden)
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Shows the attribute flags as a number, 2 (Hidden) after Button15 has run; a missing file
        ' raises an exception.
        MsgBox(GetAttr("gizli.txt"))
    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Same results as the Date.Now properties in Button7, with each Now read separately.
        MsgBox(Hour(Now))
        MsgBox(Minute(Now))
        MsgBox(Second(Now))
    End Sub

    ''' <summary>
    ''' Builds the RTF text line by line, then passes it to the default instance of KOD_GÖSTER_RTF.
    ''' Reaching the form through its class name gives the same instance on every call, so each
    ''' click overwrites its content.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim sb As New System.Text.StringBuilder
        ' The header sets code page 1254 and a font table; later \f1 and \f2 switches pick fonts
        ' for non-ASCII letters and \f0 returns to the main font.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Entry 0 of the color table is empty (automatic), so \cf1 to \cf4 index the four listed
        ' colors: keywords use cf1, plain text cf2, the class name cf3 and string literals cf4.
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' \fs19 is a size in half-points, and every listed code line ends with \par.
        sb.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 OPT20\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        sb.AppendLine("  MsgBox(Math.Abs(-60))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button2.Click\par")
        sb.AppendLine("  \cf1 Dim\cf2  RAKAMLAR \cf1 As\cf2  \cf1 New\cf2  ArrayList\par")
        sb.AppendLine("  RAKAMLAR.Add(25) : RAKAMLAR.Add(15) : RAKAMLAR.Add(18) : RAKAMLAR.Add(20) : RAKAMLAR.Add(8)\par")
        sb.AppendLine("  RAKAMLAR.Sort()\par")
        sb.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  O \cf1 In\cf2  RAKAMLAR : MsgBox(O) : \cf1 Next\cf2\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button3_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button3.Click\par")
        ' A doubled quote inside the VB string puts one quote mark into the RTF.
        sb.AppendLine("  MsgBox(Asc(\cf4 ""A""\cf2 ))\par")
        sb.AppendLine("  MsgBox(Asc(\cf4 ""a""\cf2 ))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button4_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button4.Click\par")
        sb.AppendLine("  MsgBox(Choose(1, \cf4 ""EV""\cf2 , \cf4 ""HOUSE""\cf2 ))\par")
        sb.AppendLine("  MsgBox(Choose(2, \cf4 ""EV""\cf2 , \cf4 ""HOUSE""\cf2 ))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button5_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button5.Click\par")
        sb.AppendLine("  MsgBox(Chr(65))\par")
        sb.AppendLine("  MsgBox(Chr(97))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button6_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button6.Click\par")
        sb.AppendLine("  MsgBox(CurDir)\par")
        sb.AppendLine("  MsgBox(CurDir(\cf4 ""C""\cf2 ))\par")
        sb.AppendLine("  MsgBox(CurDir(\cf4 ""D""\cf2 ))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button7_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button7.Click\par")
        sb.AppendLine("  MsgBox(\cf4 ""TAR\f1\u304?\f0 H:""\cf2  & \cf1 Date\cf2 .Today)\par")
        sb.AppendLine("  MsgBox(\cf4 ""\f1\'aa\f0 U AN:""\cf2  & \cf1 Date\cf2 .Now)\par")
        sb.AppendLine("  MsgBox(\cf4 ""SAAT:""\cf2  & \cf1 Date\cf2 .Now.Hour)\par")
        sb.AppendLine("  MsgBox(\cf4 ""DAK\f1\u304?\f0 KA:""\cf2  & \cf1 Date\cf2 .Now.Minute)\par")
        sb.AppendLine("  MsgBox(\cf4 ""SAN\f1\u304?\f0 YE:""\cf2  & \cf1 Date\cf2 .Now.Second)\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button8_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button8.Click\par")
        sb.AppendLine("  MsgBox(DateAdd(DateInterval.Day, 25, \cf1 CDate\cf2 (\cf4 ""12/02/2012""\cf2 )))\par")
        sb.AppendLine("  MsgBox(DateAdd(DateInterval.Month, 5, \cf1 CDate\cf2 (\cf4 ""12/02/2012""\cf2 )))\par")
        sb.AppendLine("  MsgBox(DateAdd(DateInterval.Hour, -325, \cf1 CDate\cf2 (\cf4 ""12/02/2012""\cf2 )))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button9_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button9.Click\par")
        sb.AppendLine("  MsgBox(DateDiff(DateInterval.Year, #5/15/1965#, \cf1 Date\cf2 .Now))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button10_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button10.Click\par")
        sb.AppendLine("  \cf1 Dim\cf2  tarih \cf1 As\cf2  \cf1 Date\cf2  = InputBox(\cf4 ""Bir tarih giriniz""\cf2 , \cf4 ""DATEPART""\cf2 , \cf1 Date\cf2 .Today)\par")
        sb.AppendLine("  MsgBox(\cf4 ""G\f2\'dc\f0 N:""\cf2  & DatePart(\cf4 ""d""\cf2 , tarih), MsgBoxStyle.Information, tarih)\par")
        sb.AppendLine("  MsgBox(\cf4 ""HAFTA:""\cf2  & DatePart(\cf4 ""ww""\cf2 , tarih), MsgBoxStyle.Information, tarih)\par")
        sb.AppendLine("  MsgBox(\cf4 ""AY:""\cf2  & DatePart(\cf4 ""m""\cf2 , tarih), MsgBoxStyle.Information, tarih)\par")
        sb.AppendLine("  MsgBox(\cf4 ""YIL:""\cf2  & DatePart(\cf4 ""yyyy""\cf2 , tarih), MsgBoxStyle.Information, tarih)\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button11_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button11.Click\par")
        ' Backslashes are doubled because a single backslash starts an RTF control word.
        sb.AppendLine("  MsgBox(Dir(\cf4 ""C:\\WINDOWS\\WIN.INI""\cf2 ))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button12_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button12.Click\par")
        sb.AppendLine("  MsgBox(Dir(\cf4 ""*.*""\cf2 ))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button13_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button13.Click\par")
        sb.AppendLine("  \cf1 Dim\cf2  dizin \cf1 As\cf2  \cf1 String\cf2  = InputBox(\cf4 ""Bir dizin yaz\f1\u305?\f0 n\f1\u305?\f0 z""\cf2 , \cf4 ""DIR kullan\f1\u305?\f0 m\f1\u305?\f0 ""\cf2 , \cf4 ""C:\\""\cf2 )\par")
        sb.AppendLine("  \cf1 Dim\cf2  dosyavar \cf1 As\cf2  \cf1 String\cf2  = Dir(dizin & \cf4 ""*.*""\cf2 )\par")
        sb.AppendLine("  \cf1 Do\cf2  \cf1 While\cf2  dosyavar <> \cf4 """"\cf2\par")
        sb.AppendLine("   \cf1 Dim\cf2  cevap = MsgBox(dosyavar & \cf4 "" BULUNDU""\cf2 , MsgBoxStyle.YesNo, \cf4 ""DEVAM EDECEK M\f1\u304?\f0 S\f1\u304?\f0 N\f1\u304?\f0 Z?""\cf2 )\par")
        sb.AppendLine("   \cf1 If\cf2  cevap <> MsgBoxResult.Yes \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Do\cf2\par")
        sb.AppendLine("   dosyavar = Dir()\par")
        sb.AppendLine("  \cf1 Loop\cf2\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button14_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button14.Click\par")
        sb.AppendLine("  MsgBox(Format(13.5, \cf4 ""#""\cf2 ))\par")
        sb.AppendLine("  MsgBox(Format(13.3, \cf4 ""#""\cf2 ))\par")
        sb.AppendLine("  MsgBox(Format(#1/27/2001 5:04:23 PM#, \cf4 ""dddd, MMM d yyyy""\cf2 ))\par")
        sb.AppendLine("  MsgBox(Format(#1/27/2001 5:04:23 PM#, \cf4 ""h:m:s""\cf2 ))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button15_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button15.Click\par")
        sb.AppendLine("  FileOpen(1, \cf4 ""gizli.txt""\cf2 , OpenMode.Output) : Print(1, \cf4 ""Gizli dosya olacak""\cf2 ) : FileClose()\par")
        sb.AppendLine("  SetAttr(\cf4 ""gizli.txt""\cf2 , FileAttribute.Hidden)\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button16_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button16.Click\par")
        sb.AppendLine("  MsgBox(GetAttr(\cf4 ""gizli.txt""\cf2 ))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button17_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button17.Click\par")
        sb.AppendLine("  MsgBox(Hour(Now))\par")
        sb.AppendLine("  MsgBox(Minute(Now))\par")
        sb.AppendLine("  MsgBox(Second(Now))\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        ' \pard resets paragraph formatting before the closing line, which switches to font 3 at
        ' \fs29.
        sb.AppendLine("\pard\cf1 End\cf2  \cf1 Class\cf0\f3\fs29\par")
        ' This brace closes the group opened by {\rtf1; unbalanced braces would make the Rtf
        ' setter reject the text with an exception.
        sb.AppendLine("}")
        sb.AppendLine("")
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString
        ' 1.4 shows the text at 140 percent.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        ' Presets the name offered when that form's save dialog opens.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's Name to the viewer through its FORM_CALL member.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is not modal, so this handler returns while the listing stays open.
        KOD_GÖSTER_RTF.Show()

    End Sub
End Class
