''' <summary>
''' A two-sided countdown clock: two integer second counters, one per side, each driven by its own
''' timer and shown as minutes and seconds in two text boxes plus a dial in a picture box. RESET
''' loads both counters from TextBox1 (minutes) and TextBox2 (seconds), stops both timers and draws
''' a fresh dial shared by both picture boxes. Button3 and Button4 each start one timer and stop the
''' other, so at most one side counts down at a time, and Button2 pauses both. Each tick takes one
''' second off its side, rewrites its text boxes and replaces its dial image. Button5 builds an RTF
''' listing of class code and shows it on the KOD_GÖSTER_RTF form.
''' </summary>
Public Class SATRANC_SAATI
    ''' <summary>
    ''' Remaining seconds for the Timer1 side, shown in TextBox3/TextBox4 and PictureBox1; only
    ''' RESET and Timer1_Tick write it.
    ''' </summary>
    Dim SURE_BEYAZ_SANİYE As Integer
    ''' <summary>
    ''' Remaining seconds for the Timer2 side, shown in TextBox5/TextBox6 and PictureBox2; only
    ''' RESET and Timer2_Tick write it.
    ''' </summary>
    Dim SURE_SİYAH_SANİYE As Integer
    ''' <summary>
    ''' Running RESET at load fills the counters, text boxes and both dials before any button is
    ''' pressed.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RESET()
    End Sub
    Private Sub RESET()
        ' The text is converted implicitly, so the boxes must hold numbers or the conversion
        ' throws; for example "5" and "30" give 5 * 60 + 30 = 330 seconds for each side.
        SURE_BEYAZ_SANİYE = TextBox1.Text * 60 + TextBox2.Text
        SURE_SİYAH_SANİYE = TextBox1.Text * 60 + TextBox2.Text
        ' Stopping both timers first means a reset in the middle of a count does not keep ticking
        ' against the new totals.
        Timer1.Stop()
        Timer2.Stop()
        ' The inputs are copied as typed, so a seconds entry such as "75" is shown unchanged until
        ' the first tick splits the total into 6 and 15.
        TextBox3.Text = TextBox1.Text
        TextBox4.Text = TextBox2.Text
        TextBox5.Text = TextBox1.Text
        TextBox6.Text = TextBox2.Text

        ' The hand angle is 6 degrees per unit; 45 gives 270 degrees, i.e. cos 0 and sin -1, so
        ' the hand points to (0, -90), straight up because screen Y grows downward.
        Dim SANIYE As Integer = 45
        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Using CIZ As Graphics = Graphics.FromImage(RESIM), KIRMIZI As New Pen(Brushes.Red, 3), MAVI As New Pen(Color.Blue, 4)
            ' Moving the origin to (100, 100) lets the ellipse and the hand be drawn around (0,
            ' 0); the 196-pixel circle spans -100 to 96, so the drawing expects a box of about 200
            ' by 200.
            CIZ.TranslateTransform(100, 100)
            CIZ.DrawEllipse(KIRMIZI, -100, -100, 196, 196)
            ' The Double result is converted to Integer, which rounds to the nearest pixel.
            Dim SANIYE_X As Integer = 90 * Math.Cos(6 * SANIYE * Math.PI / 180)
            Dim SANIYE_Y As Integer = 90 * Math.Sin(6 * SANIYE * Math.PI / 180)
            CIZ.DrawLine(MAVI, 0, 0, SANIYE_X, SANIYE_Y)
        End Using
        ' The old images are kept before the swap so they can be disposed once they are no longer
        ' shown.
        Dim ESKI1 As Image = PictureBox1.Image
        Dim ESKI2 As Image = PictureBox2.Image
        PictureBox1.Image = RESIM
        PictureBox2.Image = RESIM
        If ESKI1 IsNot Nothing Then ESKI1.Dispose()
        ' Both boxes may hold the same bitmap, since this method and nothing else assigns one
        ' image to both, so the second dispose is skipped when it is the object already disposed.
        If ESKI2 IsNot Nothing AndAlso ESKI2 IsNot ESKI1 Then ESKI2.Dispose()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RESET()
    End Sub
    ''' <summary>
    ''' Pauses both sides while keeping the counters, so Button3 or Button4 resumes from the same
    ''' value.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Timer1.Stop()
        Timer2.Stop()
    End Sub
    ''' <summary>
    ''' Runs only the Timer2 side.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Timer1.Stop()
        Timer2.Start()
    End Sub
    ''' <summary>
    ''' Runs only the Timer1 side.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Timer1.Start()
        Timer2.Stop()
    End Sub
    ''' <summary>
    ''' One call per Timer1 interval takes one second off SURE_BEYAZ_SANİYE and redraws its display;
    ''' the tick period itself comes from the timer's settings.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' A side already at zero is stopped without a redraw, so Button4 on an expired side does
        ' nothing visible.
        If SURE_BEYAZ_SANİYE <= 0 Then Timer1.Stop() : Exit Sub
        SURE_BEYAZ_SANİYE -= 1
        ' Integer division and the remainder split the total; for example 329 gives 5 minutes and
        ' 329 - 300 = 29 seconds.
        TextBox3.Text = SURE_BEYAZ_SANİYE \ 60
        TextBox4.Text = SURE_BEYAZ_SANİYE - (SURE_BEYAZ_SANİYE \ 60) * 60
        ' The seconds text is converted back to a number before 45 is added; 29 gives 74, i.e. 444
        ' degrees, the same as 84, so the hand sits just right of straight down.
        Dim SANIYE As Integer = TextBox4.Text + 45

        ' Only this side's dial is rebuilt, at PictureBox1's current size.
        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Using CIZ As Graphics = Graphics.FromImage(RESIM), KIRMIZI As New Pen(Brushes.Red, 3), MAVI As New Pen(Color.Blue, 4)
            CIZ.TranslateTransform(100, 100)
            CIZ.DrawEllipse(KIRMIZI, -100, -100, 196, 196)

            Dim SANIYE_X As Integer = 90 * Math.Cos(6 * SANIYE * Math.PI / 180)
            Dim SANIYE_Y As Integer = 90 * Math.Sin(6 * SANIYE * Math.PI / 180)
            CIZ.DrawLine(MAVI, 0, 0, SANIYE_X, SANIYE_Y)
        End Using
        ' The old image is disposed only if PictureBox2 is not also showing it, which is the case
        ' after RESET.
        Dim ESKI As Image = PictureBox1.Image
        PictureBox1.Image = RESIM
        If ESKI IsNot Nothing AndAlso ESKI IsNot PictureBox2.Image Then ESKI.Dispose()
        ' Stopping on the tick that reaches zero leaves the 0:0 display drawn and keeps the timer
        ' from firing again.
        If SURE_BEYAZ_SANİYE <= 0 Then Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Same steps as Timer1_Tick, applied to SURE_SİYAH_SANİYE, TextBox5/TextBox6 and PictureBox2.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If SURE_SİYAH_SANİYE <= 0 Then Timer2.Stop() : Exit Sub
        SURE_SİYAH_SANİYE -= 1
        TextBox5.Text = SURE_SİYAH_SANİYE \ 60
        TextBox6.Text = SURE_SİYAH_SANİYE - (SURE_SİYAH_SANİYE \ 60) * 60

        Dim SANIYE As Integer = TextBox6.Text + 45
        ' The bitmap takes PictureBox2's size, while the drawing offsets stay fixed at 100.
        Dim RESIM As New Bitmap(PictureBox2.Width, PictureBox2.Height)
        Using CIZ As Graphics = Graphics.FromImage(RESIM), KIRMIZI As New Pen(Brushes.Red, 3), MAVI As New Pen(Color.Blue, 4)
            CIZ.TranslateTransform(100, 100)
            CIZ.DrawEllipse(KIRMIZI, -100, -100, 196, 196)

            Dim SANIYE_X As Integer = 90 * Math.Cos(6 * SANIYE * Math.PI / 180)
            Dim SANIYE_Y As Integer = 90 * Math.Sin(6 * SANIYE * Math.PI / 180)
            CIZ.DrawLine(MAVI, 0, 0, SANIYE_X, SANIYE_Y)
        End Using
        ' The shared-bitmap check mirrors Timer1_Tick, here against PictureBox1.
        Dim ESKI As Image = PictureBox2.Image
        PictureBox2.Image = RESIM
        If ESKI IsNot Nothing AndAlso ESKI IsNot PictureBox1.Image Then ESKI.Dispose()
        If SURE_SİYAH_SANİYE <= 0 Then Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Builds one RTF document line by line and hands it to the KOD_GÖSTER_RTF form for display.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim SB As New System.Text.StringBuilder
        ' The header declares three fonts, \f0 to \f2; \f1 carries a character set used only for
        ' the escaped letters in the names below.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Colour table entries are numbered from 1: \cf1 blue for keywords, \cf2 white used as
        ' highlight, \cf3 black for plain text, \cf4 the colour used for type names.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;}")
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 SATRANC_SAATI\cf3\par")
        SB.AppendLine(" \cf1 Dim\cf3  SURE_BEYAZ_SAN\f1\u304?\f0 YE \cf1 As\cf3  \cf1 Integer\cf3\par")
        SB.AppendLine(" \cf1 Dim\cf3  SURE_S\f1\u304?\f0 YAH_SAN\f1\u304?\f0 YE \cf1 As\cf3  \cf1 Integer\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  RESET()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  RESET()\par")
        SB.AppendLine("  SURE_BEYAZ_SAN\f1\u304?\f0 YE = TextBox1.Text * 60 + TextBox2.Text\par")
        SB.AppendLine("  SURE_S\f1\u304?\f0 YAH_SAN\f1\u304?\f0 YE = TextBox1.Text * 60 + TextBox2.Text\par")
        SB.AppendLine("  Timer1.Stop()\par")
        SB.AppendLine("  Timer2.Stop()\par")
        SB.AppendLine("  TextBox3.Text = TextBox1.Text\par")
        SB.AppendLine("  TextBox4.Text = TextBox2.Text\par")
        SB.AppendLine("  TextBox5.Text = TextBox1.Text\par")
        SB.AppendLine("  TextBox6.Text = TextBox2.Text\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE \cf1 As\cf3  \cf1 Integer\cf3  = 45\par")
        SB.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        SB.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        SB.AppendLine("  CIZ.TranslateTransform(100, 100)\par")
        SB.AppendLine("  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Red, 3), -100, -100, 196, 196)\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE_X \cf1 As\cf3  \cf1 Integer\cf3  = 90 * \cf4 Math\cf3 .Cos(6 * SANIYE * \cf4 Math\cf3 .PI / 180)\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE_Y \cf1 As\cf3  \cf1 Integer\cf3  = 90 * \cf4 Math\cf3 .Sin(6 * SANIYE * \cf4 Math\cf3 .PI / 180)\par")
        SB.AppendLine("  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 4), 0, 0, SANIYE_X, SANIYE_Y)\par")
        SB.AppendLine("  PictureBox1.Image = RESIM\par")
        SB.AppendLine("  PictureBox2.Image = RESIM\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  RESET()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  Timer1.Stop()\par")
        SB.AppendLine("  Timer2.Stop()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        SB.AppendLine("  Timer1.Stop()\par")
        SB.AppendLine("  Timer2.Start()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        SB.AppendLine("  Timer1.Start()\par")
        SB.AppendLine("  Timer2.Stop()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Timer1_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer1.Tick\par")
        SB.AppendLine("  SURE_BEYAZ_SAN\f1\u304?\f0 YE -= 1\par")
        ' VB strings do not treat backslash as an escape, so \\ reaches the RTF as is and RTF
        ' shows it as one backslash, the integer division sign.
        SB.AppendLine("  TextBox3.Text = SURE_BEYAZ_SAN\f1\u304?\f0 YE \\ 60\par")
        SB.AppendLine("  TextBox4.Text = SURE_BEYAZ_SAN\f1\u304?\f0 YE - (SURE_BEYAZ_SAN\f1\u304?\f0 YE \\ 60) * 60\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE \cf1 As\cf3  \cf1 Integer\cf3  = TextBox4.Text + 45\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        SB.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        SB.AppendLine("  CIZ.TranslateTransform(100, 100)\par")
        SB.AppendLine("  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Red, 3), -100, -100, 196, 196)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE_X \cf1 As\cf3  \cf1 Integer\cf3  = 90 * \cf4 Math\cf3 .Cos(6 * SANIYE * \cf4 Math\cf3 .PI / 180)\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE_Y \cf1 As\cf3  \cf1 Integer\cf3  = 90 * \cf4 Math\cf3 .Sin(6 * SANIYE * \cf4 Math\cf3 .PI / 180)\par")
        SB.AppendLine("  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 4), 0, 0, SANIYE_X, SANIYE_Y)\par")
        SB.AppendLine("  PictureBox1.Image = RESIM\par")
        SB.AppendLine("  \cf1 If\cf3  SURE_BEYAZ_SAN\f1\u304?\f0 YE <= 0 \cf1 Then\cf3  Timer1.Stop()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Timer2_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer2.Tick\par")
        SB.AppendLine("  SURE_S\f1\u304?\f0 YAH_SAN\f1\u304?\f0 YE -= 1\par")
        SB.AppendLine("  TextBox5.Text = SURE_S\f1\u304?\f0 YAH_SAN\f1\u304?\f0 YE \\ 60\par")
        SB.AppendLine("  TextBox6.Text = SURE_S\f1\u304?\f0 YAH_SAN\f1\u304?\f0 YE - (SURE_S\f1\u304?\f0 YAH_SAN\f1\u304?\f0 YE \\ 60) * 60\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE \cf1 As\cf3  \cf1 Integer\cf3  = TextBox6.Text + 45\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox2.Width, PictureBox2.Height)\par")
        SB.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        SB.AppendLine("  CIZ.TranslateTransform(100, 100)\par")
        SB.AppendLine("  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Red, 3), -100, -100, 196, 196)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE_X \cf1 As\cf3  \cf1 Integer\cf3  = 90 * \cf4 Math\cf3 .Cos(6 * SANIYE * \cf4 Math\cf3 .PI / 180)\par")
        SB.AppendLine("  \cf1 Dim\cf3  SANIYE_Y \cf1 As\cf3  \cf1 Integer\cf3  = 90 * \cf4 Math\cf3 .Sin(6 * SANIYE * \cf4 Math\cf3 .PI / 180)\par")
        SB.AppendLine("  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 4), 0, 0, SANIYE_X, SANIYE_Y)\par")
        SB.AppendLine("  PictureBox2.Image = RESIM\par")
        SB.AppendLine("  \cf1 If\cf3  SURE_S\f1\u304?\f0 YAH_SAN\f1\u304?\f0 YE <= 0 \cf1 Then\cf3  Timer2.Stop()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Closes the listing by resetting paragraph, colour and highlight and switching to \f2
        ' before the final brace.
        SB.AppendLine("\pard\cf0\highlight0\f2\fs29\par")

        SB.AppendLine("}")
        SB.AppendLine("")

        ' Assigning the text to the Rtf property parses it, so a syntax fault in any line above
        ' would fail here.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7

        ' These properties are set before Show so the form has its default save name and the
        ' caller's Name when it opens.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
