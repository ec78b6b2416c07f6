' Drives the system volume from a form by sending WM_APPCOMMAND messages to the form's own window
' handle, one message per click for mute, volume down and volume up. Loading the form reuses the
' volume-down handler in a loop, so fifty down commands are sent before the user does anything. A
' menu item builds a syntax-coloured RTF listing of this class's source by hand. It then hands
' that listing to the KOD_GÖSTER_RTF form, setting that form's text, zoom, default save name and
' caller name before showing it.
Imports System.Runtime.InteropServices
Public Class VOLUME

    ''' <summary>
    ''' Declare Auto picks the ANSI or Unicode export to match the platform. SendMessage waits until
    ''' the window has processed the message, so each handler's command finishes before it returns.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32.dll" Alias "SendMessage" ( _
          ByVal hWnd As IntPtr, _
          ByVal Msg As UInteger, _
          ByVal wParam As IntPtr, _
          ByVal lParam As IntPtr _
          ) As IntPtr

    ''' <summary>
    ''' The three command codes below belong in the high word of lParam, which is why every handler
    ''' multiplies them by &amp;H10000.
    ''' </summary>
    Const WM_APPCOMMAND As UInteger = &H319
    Const APPCOMMAND_VOLUME_UP As UInteger = &HA
    Const APPCOMMAND_VOLUME_DOWN As UInteger = &H9
    Const APPCOMMAND_VOLUME_MUTE As UInteger = &H8

    Private Sub AÇ_KAPA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AÇ_KAPA.Click
        ' Here lParam is 8 * &H10000 = &H80000, with the low word left at zero.
        SendMessage(Me.Handle, WM_APPCOMMAND, &H200EB0, APPCOMMAND_VOLUME_MUTE * &H10000)
    End Sub

    Private Sub AZALT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AZALT.Click
        ' Here lParam is 9 * &H10000 = &H90000. The Load handler calls this method directly, so
        ' changing it also changes startup.
        SendMessage(Me.Handle, WM_APPCOMMAND, &H30292, APPCOMMAND_VOLUME_DOWN * &H10000)
    End Sub

    Private Sub ARTTIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARTTIR.Click
        ' Here lParam is &HA * &H10000 = &HA0000.
        SendMessage(Me.Handle, WM_APPCOMMAND, &H30292, APPCOMMAND_VOLUME_UP * &H10000)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        REM PROGRAM ÇALIŞTIRILDINDA SES TAMAMEN KISILIR
        For L = 1 To 50
            ' Calls the handler directly, passing AZALT as sender. All fifty synchronous sends run
            ' on the UI thread during Load, before the form is first displayed.
            AZALT_Click(AZALT, EventArgs.Empty)
        Next
    End Sub

    Private Sub KODUGÖSERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KODUGÖSERToolStripMenuItem.Click
        Dim str As New System.Text.StringBuilder()
        ' The header sets code page 1254 and a font table, and the later \f switches refer to
        ' these font indices.
        str.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Entry 0 is the empty default. \cf3 marks keywords, \cf4 type names, \cf5 strings and
        ' \cf6 comments, and \highlight2 gives a white background.
        str.AppendLine("{\colortbl ;\red0\green0\blue0;\red255\green255\blue255;\red0\green0\blue255;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        str.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19\par")
        str.AppendLine("\cf3 Imports\cf1  System.Runtime.InteropServices\par")
        str.AppendLine("\cf3 Public\cf1  \cf3 Class\cf1  \cf4 VOLUME\cf1\par")
        str.AppendLine(" <\cf4 DllImport\cf1 (\cf5 ""user32.dll""\cf1 , SetLastError:=\cf3 True\cf1 , CharSet:=\cf4 CharSet\cf1 .Auto)>\par")
        str.AppendLine(" \cf3 Private\cf1  \cf3 Shared\cf1  \cf3 Function\cf1  SendMessage(\cf3 ByVal\cf1  hWnd \cf3 As\cf1  \cf4 IntPtr\cf1 , _\par")
        str.AppendLine("            \cf3 ByVal\cf1  Msg \cf3 As\cf1  \cf3 UInteger\cf1 , \cf3 ByVal\cf1  wParam \cf3 As\cf1  \cf4 IntPtr\cf1 , \cf3 ByVal\cf1  lParam \cf3 As\cf1  \cf4 IntPtr\cf1 ) \cf3 As\cf1  \cf4 IntPtr\cf1\par")
        str.AppendLine(" \cf3 End\cf1  \cf3 Function\cf1\par")
        str.AppendLine("\par")
        str.AppendLine(" \cf3 Const\cf1  WM_APPCOMMAND \cf3 As\cf1  \cf3 UInteger\cf1  = &H319\par")
        str.AppendLine(" \cf3 Const\cf1  APPCOMMAND_VOLUME_UP \cf3 As\cf1  \cf3 UInteger\cf1  = &HA\par")
        str.AppendLine(" \cf3 Const\cf1  APPCOMMAND_VOLUME_DOWN \cf3 As\cf1  \cf3 UInteger\cf1  = &H9\par")
        str.AppendLine(" \cf3 Const\cf1  APPCOMMAND_VOLUME_MUTE \cf3 As\cf1  \cf3 UInteger\cf1  = &H8\par")
        str.AppendLine("\par")
        ' Non-ASCII letters in identifiers are written as \' hex escapes wrapped in font switches,
        ' rather than as literal characters.
        str.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  A\f1\'c7\f0 _KAPA_Click(\cf3 ByVal\cf1  sender \cf3 As\cf1  \cf3 Object\cf1 , \cf3 ByVal\cf1  e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  A\f1\'c7\f0 _KAPA.Click\par")
        str.AppendLine("  SendMessage(\cf3 Me\cf1 .Handle, WM_APPCOMMAND, &H200EB0, APPCOMMAND_VOLUME_MUTE * &H10000)\par")
        str.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        str.AppendLine("\par")
        str.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  AZALT_Click(\cf3 ByVal\cf1  sender \cf3 As\cf1  \cf3 Object\cf1 , \cf3 ByVal\cf1  e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  AZALT.Click\par")
        str.AppendLine("  SendMessage(\cf3 Me\cf1 .Handle, WM_APPCOMMAND, &H30292, APPCOMMAND_VOLUME_DOWN * &H10000)\par")
        str.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        str.AppendLine("\par")
        str.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  ARTTIR_Click(sender \cf3 As\cf1  \cf3 Object\cf1 , e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  ARTTIR.Click\par")
        str.AppendLine("  SendMessage(\cf3 Me\cf1 .Handle, WM_APPCOMMAND, &H30292, APPCOMMAND_VOLUME_UP * &H10000)\par")
        str.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        str.AppendLine("\par")
        str.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  Form1_Load(\cf3 ByVal\cf1  sender \cf3 As\cf1  \cf3 Object\cf1 , \cf3 ByVal\cf1  e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  \cf3 MyBase\cf1 .Load\par")
        str.AppendLine("  \cf6 REM PROGRAM \f1\'c7\f0 ALI\f2\'aa\f0 TIRILDI\f2\u286?\f0 INDA SES TAMAMEN KISILIR\cf1\par")
        str.AppendLine("  \cf3 For\cf1  L = 1 \cf3 To\cf1  50\par")
        str.AppendLine("   AZALT_Click(AZALT, \cf4 EventArgs\cf1 .Empty)\par")
        str.AppendLine("  \cf3 Next\cf1\par")
        str.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        str.AppendLine("\par")
        ' \pard resets the paragraph, and \cf0 and \highlight0 restore the default colours before
        ' the next line closes the group opened by \rtf1.
        str.AppendLine("\pard\cf3 End\cf1  \cf3 Class\cf0\highlight0\f3\fs29\par")
        str.AppendLine("}")
        str.AppendLine("")

        ' Assigning Rtf parses the whole string, so every brace appended above must balance. A
        ' malformed string makes the RichTextBox reject it with an exception.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = str.ToString()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Records this form's Name on the viewer before showing it. Show is modeless, so this
        ' handler returns at once and both forms stay usable.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
