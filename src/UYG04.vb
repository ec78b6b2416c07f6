''' <summary>
''' Writes each day of 2012 with its weekday name to a text file, opens Explorer on the
''' application's folder, and shows a colour-highlighted RTF listing of this form's code in the
''' KOD_GÖSTER_RTF form.
''' </summary>
Public Class UYG04
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Date literals are always read as month/day/year, whatever the current culture.
        Dim date1 As Date = #1/1/2012#
        Dim date2 As Date = #12/31/2012#

        ' File number 1 ties together FileOpen, PrintLine and FileClose; Output mode replaces any
        ' existing 2012.txt, resolved against the current directory.
        FileOpen(1, "2012.txt", OpenMode.Output)

        ' The comparison is inclusive and 2012 is a leap year, so 366 lines are written.
        While date1 <= date2
            ' Both the date text and the "dddd" weekday name follow the current culture; under
            ' en-US the first line reads "1/1/2012-Sunday".
            PrintLine(1, date1 & "-" & Format(date1, "dddd"))
            date1 = DateAdd(DateInterval.Day, 1, date1)
        End While

        ' With no arguments FileClose closes every file opened through FileOpen, not only number
        ' 1.
        FileClose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The quotes keep a startup path containing spaces as one argument to Explorer.
        Shell("explorer """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click

        Dim VB As New System.Text.StringBuilder
        VB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Colour indices used below: cf1 blue keywords, cf3 black text, cf4 teal type names, cf5
        ' red strings; highlight2 gives the white background.
        VB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        VB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 UYG04\cf3\par")
        VB.AppendLine("\par")
        VB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        VB.AppendLine("  \cf1 Dim\cf3  date1 \cf1 As\cf3  \cf1 Date\cf3  = #1/1/2012#\par")
        VB.AppendLine("  \cf1 Dim\cf3  date2 \cf1 As\cf3  \cf1 Date\cf3  = #12/31/2012#\par")
        VB.AppendLine("\par")
        VB.AppendLine("  FileOpen(1, \cf5 ""2012.txt""\cf3 , \cf4 OpenMode\cf3 .Output)\par")
        VB.AppendLine("\par")
        VB.AppendLine("  \cf1 While\cf3  date1 <= date2\par")
        VB.AppendLine("   PrintLine(1, date1 & \cf5 ""-""\cf3  & Format(date1, \cf5 ""dddd""\cf3 ))\par")
        VB.AppendLine("   date1 = DateAdd(\cf4 DateInterval\cf3 .Day, 1, date1)\par")
        VB.AppendLine("  \cf1 End\cf3  \cf1 While\cf3\par")
        VB.AppendLine("\par")
        VB.AppendLine("  FileClose()\par")
        VB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        VB.AppendLine("\par")
        VB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        VB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf4 Application\cf3 .StartupPath, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        VB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        VB.AppendLine("\par")
        VB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        VB.AppendLine("\pard\cf0\highlight0\f1\fs29\par")
        VB.AppendLine("}")
        VB.AppendLine("")

        ' Assigning Rtf parses the whole string, so the builder must hold a complete,
        ' brace-balanced document before this line.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = VB.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
