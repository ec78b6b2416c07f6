''' <summary>
''' Simulates a projectile launched with the speed in TextBox1 and the angle in degrees in TextBox2.
''' It animates the ball in PictureBox1 and logs each step in DataGridView1. Button1 clears the
''' grid, starts a new YOL and enables Timer1 at 100 ms. Each tick advances the shared counter T,
''' computes the position, appends it to YOL and redraws the ball and its path on a new bitmap. The
''' flight ends when Y passes 400 or an input is not numeric, and in both cases T is set back to 0.
''' The menu handler builds an RTF listing and shows it in the KOD_GÖSTER_RTF form.
''' </summary>
Public Class ATIS
    ''' <summary>
    ''' Counts ticks since launch and is reset when the ball lands or the flight stops.
    ''' </summary>
    Dim T
    ''' <summary>
    ''' Holds the path points in launch order, each a two-element array with the ball's center.
    ''' Collection indices start at 1.
    ''' </summary>
    Dim YOL As Collection
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' T is not reset here, so a new flight relies on T being 0 after the last landing or
        ' invalid-input stop. A click during a flight keeps counting from the current T.
        Timer1.Enabled = True
        Timer1.Interval = 100
        DataGridView1.Rows.Clear()
        ' Rows made after this are tall enough for the 15.75 pt font (Mono draws no text in a lower row).
        DataGridView1.RowTemplate.Height = 32
        ' A new Collection drops the previous path, so only this flight's lines are drawn.
        YOL = New Collection
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Assigning the Double results to Long rounds them to whole pixels, so -14.64 becomes -15.
        Dim X, Y As Long
        If Not IsNumeric(TextBox1.Text) OrElse Not IsNumeric(TextBox2.Text) Then
            T = 0 : Timer1.Stop()
            Exit Sub
        End If
        T += 1
        ' The text is converted on every tick. Non-numeric or empty input stops the flight,
        ' and edits made during flight apply from the next step.
        Dim V0 As Double = TextBox1.Text
        Dim ACI As Double = TextBox2.Text
        ' With V0 = 50, ACI = 45 and T = 1, this gives 50 × 0.7071 × 1 − 50 = −14.64, which is
        ' stored as −15.
        X = V0 * Math.Cos(ACI * Math.PI / 180) * T - 50
        ' Screen Y grows downward, so the upward term is subtracted and gravity is added. Here 1 /
        ' 2 is floating division giving 0.5, so the drop is 5·T². With the same inputs and T = 1,
        ' Y is 400 − 35.36 + 5 = 369.64, which is stored as 370.
        Y = 400 - V0 * Math.Sin(ACI * Math.PI / 180) * T + 1 / 2 * 10 * T ^ 2

        ' Adding 25 moves the 50×50 ellipse's top-left corner to its center, so the path runs
        ' through the middle of the ball.
        YOL.Add({X + 25, Y + 25})
        DataGridView1.Rows.Add(T, X, Y)
        Dim resim As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim çiz As Graphics = Graphics.FromImage(resim)
        çiz.FillEllipse(Brushes.Red, X, Y, 50, 50)

        ' The loop starts at 2 so that each segment joins point R−1 to point R. With a single
        ' point, no line is drawn.
        For R = 2 To YOL.Count
            çiz.DrawLine(Pens.Black, YOL(R - 1)(0), YOL(R - 1)(1),
                         YOL(R)(0), YOL(R)(1))
        Next
        çiz.Dispose()

        ' The old image is disposed only after the new one is assigned, so the PictureBox never
        ' holds a disposed bitmap.
        Dim eski As Image = PictureBox1.Image
        PictureBox1.Image = resim
        If eski IsNot Nothing Then eski.Dispose()

        ' With V0 = 50 and 45°, T = 7 gives 397.5, stored as 398, and T = 8 gives 437.16, stored
        ' as 437. The flight therefore stops on the eighth tick.
        If Y > 400 Then
            T = 0 : Timer1.Enabled = False : Timer1.Stop()
            ' MsgBox is modal, so the redraw below waits until it is closed. The timer is already
            ' stopped, so no tick runs in the meantime.
            MsgBox("GÜLLE YERE DÜŞTÜ", MsgBoxStyle.Information)
            ' This replaces the path drawing with the ball at (0, 350), the same spot ATIS_Load
            ' draws. The grid rows stay in place.
            Dim resim2 As New Bitmap(PictureBox1.Width, PictureBox1.Height)
            Dim çiz2 As Graphics = Graphics.FromImage(resim2)
            çiz2.FillEllipse(Brushes.Red, 0, 350, 50, 50)
            çiz2.Dispose()
            Dim eski2 As Image = PictureBox1.Image
            PictureBox1.Image = resim2
            If eski2 IsNot Nothing Then eski2.Dispose()
        End If

    End Sub

    Private Sub ATIS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The box is widened to the form width before the bitmap is sized, so the drawing area
        ' spans the whole form.
        PictureBox1.Width = Me.Width
        Dim resim As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim çiz As Graphics = Graphics.FromImage(resim)
        çiz.FillEllipse(Brushes.Red, 0, 350, 50, 50)
        PictureBox1.Image = resim
    End Sub

    Private Sub KToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KToolStripMenuItem.Click
        ' Builds a rich-text document line by line: a font table, a color table, then paragraphs
        ' in which \cf switches the color of keywords, names and strings.
        Dim s As New System.Text.StringBuilder
        s.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        s.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        s.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 ATIS\cf2\par")
        s.AppendLine(" \cf1 Dim\cf2  T\par")
        s.AppendLine(" \cf1 Dim\cf2  YOL \cf1 As\cf2  Collection\par")
        s.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        s.AppendLine("  Timer1.Enabled = \cf1 True\cf2\par")
        s.AppendLine("  Timer1.Interval = 100\par")
        s.AppendLine("  DataGridView1.Rows.Clear()\par")
        s.AppendLine("  DataGridView1.RowTemplate.Height = 32\par")
        s.AppendLine("  YOL = \cf1 New\cf2  Collection\par")
        s.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        s.AppendLine("\par")
        s.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Timer1_Tick(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Timer1.Tick\par")
        s.AppendLine("  \cf1 Dim\cf2  X, Y \cf1 As\cf2  \cf1 Long\cf2\par")
        s.AppendLine("  T += 1\par")
        s.AppendLine("  \cf1 Dim\cf2  V0 \cf1 As\cf2  \cf1 Double\cf2  = TextBox1.Text\par")
        s.AppendLine("  \cf1 Dim\cf2  ACI \cf1 As\cf2  \cf1 Double\cf2  = TextBox2.Text\par")
        s.AppendLine("  X = V0 * Math.Cos(ACI * Math.PI / 180) * T - 50\par")
        s.AppendLine("  Y = 400 - V0 * Math.Sin(ACI * Math.PI / 180) * T + 1 / 2 * 10 * T ^ 2\par")
        s.AppendLine("\par")
        s.AppendLine("  YOL.Add(\{X + 25, Y + 25\})\par")
        s.AppendLine("  DataGridView1.Rows.Add(T, X, Y)\par")
        s.AppendLine("  \cf1 Dim\cf2  resim \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        s.AppendLine("  \cf1 Dim\cf2  \f1\'e7\f0 iz \cf1 As\cf2  Graphics = Graphics.FromImage(resim)\par")
        s.AppendLine("  \f1\'e7\f0 iz.FillEllipse(Brushes.Red, X, Y, 50, 50)\par")
        s.AppendLine("\par")
        s.AppendLine("  \cf1 For\cf2  R = 2 \cf1 To\cf2  YOL.Count\par")
        s.AppendLine("   \f1\'e7\f0 iz.DrawLine(Pens.Black, YOL(R - 1)(0), YOL(R - 1)(1),\par")
        s.AppendLine("                YOL(R)(0), YOL(R)(1))\par")
        s.AppendLine("  \cf1 Next\cf2\par")
        s.AppendLine("\par")
        s.AppendLine("  PictureBox1.Image = resim\par")
        s.AppendLine("\par")
        s.AppendLine("  \cf1 If\cf2  Y > 400 \cf1 Then\cf2\par")
        s.AppendLine("   T = 0 : Timer1.Enabled = \cf1 False\cf2  : Timer1.Stop()\par")
        s.AppendLine("   MsgBox(\cf4 ""G\f1\'dc\f0 LLE YERE D\f1\'dc\f2\'aa\f0 T\f1\'dc\f0 ""\cf2 , MsgBoxStyle.Information)\par")
        s.AppendLine("   \cf1 Dim\cf2  resim2 \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        s.AppendLine("   \cf1 Dim\cf2  \f1\'e7\f0 iz2 \cf1 As\cf2  Graphics = Graphics.FromImage(resim2)\par")
        s.AppendLine("   \f1\'e7\f0 iz2.FillEllipse(Brushes.Red, 0, 350, 50, 50)\par")
        s.AppendLine("   PictureBox1.Image = resim2\par")
        s.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        s.AppendLine("\par")
        s.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        s.AppendLine("\par")
        s.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ATIS_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        s.AppendLine("  PictureBox1.Width = \cf1 Me\cf2 .Width\par")
        s.AppendLine("  \cf1 Dim\cf2  resim \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        s.AppendLine("  \cf1 Dim\cf2  \f1\'e7\f0 iz \cf1 As\cf2  Graphics = Graphics.FromImage(resim)\par")
        s.AppendLine("  \f1\'e7\f0 iz.FillEllipse(Brushes.Red, 0, 350, 50, 50)\par")
        s.AppendLine("  PictureBox1.Image = resim\par")
        s.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        s.AppendLine("\par")
        s.AppendLine("\pard\cf1 End\cf2  \cf1 Class\cf0\f3\fs29\par")
        s.AppendLine("}")
        s.AppendLine("")
        ' Setting Rtf parses the whole string at once, so invalid RTF raises an exception here.
        ' The braces opened in the header are closed by the final brace line.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = s.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's Name to the viewer form before it is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
