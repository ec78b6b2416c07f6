' Draws an analog clock on this form once a second and can show a colored listing of its own code
' in a separate viewer form. Load starts Timer1. Each Tick clears the form and redraws everything
' from the current time: the three hands, the four numerals, the dial circle and twelve tick
' marks, all around a fixed centre of (300, 300). Escape closes the form. A menu item passes the
' RTF text built by KONU01 to KOD_GÖSTER_RTF and shows it. Option Strict Off lets the Double
' trigonometry results convert implicitly to Integer, and lets KONU01 be declared with no return
' type.
Option Strict Off

Public Class Opt10_saat

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The size is set again on every tick, so the fixed coordinates around (300, 300) keep the
        ' clock near the middle of a 600 by 600 form.
        Me.Width = 600 : Me.Height = 600 : Me.StartPosition = FormStartPosition.CenterScreen : Timer1.Interval = 1000
        ' Nothing is painted in OnPaint. The clock lives only on this temporary surface, so it is
        ' cleared and fully redrawn on each tick, and a window repaint can erase it until the next
        ' tick.
        Dim CIZ As Graphics : CIZ = Me.CreateGraphics : CIZ.Clear(Me.BackColor)
        ' The angle is in degrees, with 0 pointing right and increasing clockwise because screen Y
        ' grows downward. The +45 seconds offset adds 270°, so second 0 points up: 270° gives cos
        ' 0 and sin -1, which is (300, 100). Second 15 gives 360°, which is (500, 300).
        Dim SnX As Integer = 300 + 200 * Math.Cos(Math.PI / 180 * (Now.Second + 45) * 6)
        Dim SnY As Integer = 300 + 200 * Math.Sin(Math.PI / 180 * (Now.Second + 45) * 6)
        ' Each hour is 30°, and +9 shifts 12 o'clock to the top. Now.Hour runs 0 to 23, and hour
        ' 15 gives 720°, the same direction as hour 3. The hand ignores minutes, so it jumps once
        ' per hour. At 180 it is shorter than the other hands.
        Dim SaX As Integer = 300 + 180 * Math.Cos(Math.PI / 180 * (Now.Hour + 9) * 30)
        Dim SaY As Integer = 300 + 180 * Math.Sin(Math.PI / 180 * (Now.Hour + 9) * 30)
        ' The minute hand uses the same 6° steps and 45 offset as the second hand, also with a
        ' length of 200.
        Dim dkX As Integer = 300 + 200 * Math.Cos(Math.PI / 180 * (Now.Minute + 45) * 6)
        Dim dkY As Integer = 300 + 200 * Math.Sin(Math.PI / 180 * (Now.Minute + 45) * 6)
        ' The pens and font are created on every tick and disposed at the end of it.
        Dim KALEM As New Pen(Color.Black, 4), KALEM_SN As New Pen(Color.Red, 2), YAZI As New Font("Arial", 25, FontStyle.Bold)
        Dim KALEM_KADRAN As New Pen(Color.Blue, 4), KALEM_CENTIK As New Pen(Color.Blue, 2)
        ' The hour and minute hands share the black 4-pixel pen. The red second hand is drawn
        ' last, so it lies on top.
        CIZ.DrawLine(KALEM, 300, 300, SaX, SaY)
        CIZ.DrawLine(KALEM, 300, 300, dkX, dkY)
        CIZ.DrawLine(KALEM_SN, 300, 300, SnX, SnY)
        ' The numeral positions are hand-placed offsets that sit the text just outside the dial at
        ' 12, 3, 6 and 9.
        CIZ.DrawString("12", YAZI, Brushes.Red, 270, 40)
        CIZ.DrawString("3", YAZI, Brushes.Red, 520, 275)
        CIZ.DrawString("6", YAZI, Brushes.Red, 285, 525)
        CIZ.DrawString("9", YAZI, Brushes.Red, 40, 270)
        Dim RADYUS As Integer = 220
        ' The bounding box from 80 to 520 gives a circle of radius 220 centered on (300, 300),
        ' matching the outer end of the tick marks.
        CIZ.DrawEllipse(KALEM_KADRAN, 80, 80, 440, 440)
        ' Twelve marks are drawn 30° apart, each running from radius 220 in to radius 200. L = 0
        ' draws from (520, 300) to (500, 300), the 3 o'clock mark.
        For L As Integer = 0 To 11
            Dim X1 As Integer = 300 + 220 * Math.Cos(Math.PI / 180 * L * 30)
            Dim X2 As Integer = 300 + 200 * Math.Cos(Math.PI / 180 * L * 30)
            Dim Y1 As Integer = 300 + 220 * Math.Sin(Math.PI / 180 * L * 30)
            Dim Y2 As Integer = 300 + 200 * Math.Sin(Math.PI / 180 * L * 30)
            CIZ.DrawLine(KALEM_CENTIK, X1, Y1, X2, Y2)
        Next
        KALEM.Dispose() : KALEM_SN.Dispose() : YAZI.Dispose() : KALEM_KADRAN.Dispose() : KALEM_CENTIK.Dispose()
        CIZ.Dispose()
    End Sub

    Private Sub KOD1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' The first drawing appears only when the first tick fires, about one second after Load.
    ''' </summary>
    Private Sub Opt10_saat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' The function returns one RTF string that is a syntax-colored listing of a clock class. The
    ''' color table defines blue for keywords (\cf1), black for plain text (\cf3), teal for type
    ''' names (\cf4) and dark red for strings (\cf5). Doubled quotes inside the VB literal become
    ''' single quote characters in the RTF. The result is an Object because no As clause is given.
    ''' </summary>
    Function KONU01()
        Dim RTF As String
        RTF = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}" & _
            "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}" & _
            "\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 Opt10_saat\cf3\par " & _
            "\par " & _
            " \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 )\par " & _
            "  \cf1 Me\cf3 .Close()\par " & _
            " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
            "\par " & _
            " \cf1 Private\cf3  \cf1 Sub\cf3  Timer1_Tick(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer1.Tick\par " & _
            "  \cf1 Me\cf3 .Width = 600 : \cf1 Me\cf3 .Height = 600 : \cf1 Me\cf3 .StartPosition = \cf4 FormStartPosition\cf3 .CenterScreen : Timer1.Interval = 1000\par " & _
            "  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  : CIZ = \cf1 Me\cf3 .CreateGraphics : CIZ.Clear(\cf1 Me\cf3 .BackColor)\par " & _
            "  \cf1 Dim\cf3  SnX \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 200 * \cf4 Math\cf3 .Cos(\cf4 Math\cf3 .PI / 180 * (Now.Second + 45) * 6)\par " & _
            "  \cf1 Dim\cf3  SnY \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 200 * \cf4 Math\cf3 .Sin(\cf4 Math\cf3 .PI / 180 * (Now.Second + 45) * 6)\par " & _
            "  \cf1 Dim\cf3  SaX \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 180 * \cf4 Math\cf3 .Cos(\cf4 Math\cf3 .PI / 180 * (Now.Hour + 9) * 30)\par " & _
            "  \cf1 Dim\cf3  SaY \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 180 * \cf4 Math\cf3 .Sin(\cf4 Math\cf3 .PI / 180 * (Now.Hour + 9) * 30)\par " & _
            "  \cf1 Dim\cf3  dkX \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 200 * \cf4 Math\cf3 .Cos(\cf4 Math\cf3 .PI / 180 * (Now.Minute + 45) * 6)\par " & _
            "  \cf1 Dim\cf3  dkY \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 200 * \cf4 Math\cf3 .Sin(\cf4 Math\cf3 .PI / 180 * (Now.Minute + 45) * 6)\par " & _
            "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 4), 300, 300, SaX, SaY)\par " & _
            "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 4), 300, 300, dkX, dkY)\par " & _
            "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Red, 2), 300, 300, SnX, SnY)\par " & _
            "  CIZ.DrawString(\cf5 ""12""\cf3 , \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 25, \cf4 FontStyle\cf3 .Bold), \cf4 Brushes\cf3 .Red, 270, 40)\par " & _
            "  CIZ.DrawString(\cf5 ""3""\cf3 , \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 25, \cf4 FontStyle\cf3 .Bold), \cf4 Brushes\cf3 .Red, 520, 275)\par " & _
            "  CIZ.DrawString(\cf5 ""6""\cf3 , \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 25, \cf4 FontStyle\cf3 .Bold), \cf4 Brushes\cf3 .Red, 285, 525)\par " & _
            "  CIZ.DrawString(\cf5 ""9""\cf3 , \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 25, \cf4 FontStyle\cf3 .Bold), \cf4 Brushes\cf3 .Red, 40, 270)\par " & _
            "  \cf1 Dim\cf3  RADYUS \cf1 As\cf3  \cf1 Integer\cf3  = 220\par " & _
            "  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 4), 80, 80, 440, 440)\par " & _
            "  \cf1 For\cf3  L \cf1 As\cf3  \cf1 Integer\cf3  = 0 \cf1 To\cf3  11\par " & _
            "   \cf1 Dim\cf3  X1 \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 220 * \cf4 Math\cf3 .Cos(\cf4 Math\cf3 .PI / 180 * L * 30)\par " & _
            "   \cf1 Dim\cf3  X2 \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 200 * \cf4 Math\cf3 .Cos(\cf4 Math\cf3 .PI / 180 * L * 30)\par " & _
            "   \cf1 Dim\cf3  Y1 \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 220 * \cf4 Math\cf3 .Sin(\cf4 Math\cf3 .PI / 180 * L * 30)\par " & _
            "   \cf1 Dim\cf3  Y2 \cf1 As\cf3  \cf1 Integer\cf3  = 300 + 200 * \cf4 Math\cf3 .Sin(\cf4 Math\cf3 .PI / 180 * L * 30)\par " & _
            "   CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 2), X1, Y1, X2, Y2)\par " & _
            "  \cf1 Next\cf3\par " & _
            " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
            "\par " & _
            " \cf1 Private\cf3  \cf1 Sub\cf3  KOD1_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par " & _
            "  \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  \cf1 Me\cf3 .Close()\par " & _
            " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
            "\par " & _
            " \cf1 Private\cf3  \cf1 Sub\cf3  Opt10_saat_Load(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .Load\par " & _
            "  Timer1.Interval = 1000\par " & _
            "  Timer1.Enabled = \cf1 True\cf3\par " & _
            " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
            "\par " & _
            "\cf1 End\cf3  \cf1 Class\cf3\par " & _
            "\pard\cf0\highlight0\f1\fs29\par " & _
            "}"

        Return RTF
    End Function

    ''' <summary>
    ''' The viewer form is filled before Show: the RTF goes into its RichTextBox, the zoom is set to
    ''' 1.6, a default save name is set, and FORM_CALL records this form's Name. Show opens the
    ''' viewer without blocking this form.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "SAAT.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name : KOD_GÖSTER_RTF.Show()
    End Sub

End Class
