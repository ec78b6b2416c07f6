''' <summary>
''' Animates a crank-and-piston drawing on Panel1 and can show its own code as colored RTF in a
''' separate viewer form. Each tick of the timer handler advances a persistent crank angle, erases
''' and redraws the crank arm, the connecting rod and the crank circle, and slides two labels that
''' act as the piston. Pressing Escape or clicking the button closes the form.
''' </summary>
Public Class OPT12_piston
    Private Sub KOD1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs)
        ' Puts the mouse position in the title bar as "x/y", which helps when picking drawing
        ' coordinates.
        Me.Text = e.X & "/" & e.Y

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)
        ' ACI is Static, so the crank angle carries over between ticks. A new Graphics is taken
        ' from Panel1 on every tick and disposed at the end.
        Static ACI As Single : Dim CIZ As Graphics : CIZ = Panel1.CreateGraphics : Dim p1(2) As Point
        ' A 200-pixel pen in the form's back color covers y 100 to 300 from x 500 to 1000. This
        ' wipes the previous frame's arm, rod and circle before anything is redrawn.
        Using P As New Pen(Me.BackColor, 200)
            CIZ.DrawLine(P, 500, 200, 1000, 200)
        End Using

        ' The angle grows by 0.062 radians per tick and wraps just under 2π, so one revolution
        ' takes about 101 ticks.
        Dim RADYUS As Integer = 100 : ACI = (ACI + 0.062) Mod 6.283
        p1(0).X = 875 : p1(0).Y = 200
        ' Places the crank pin on a radius-100 circle around (875,200). For example, ACI 0 gives
        ' (975,200) and ACI π/2 gives (875,300).
        p1(1).X = p1(0).X + Math.Cos(ACI) * RADYUS : p1(1).Y = p1(0).Y + Math.Sin(ACI) * RADYUS
        ' The rod's far end is fixed to the right edge of Label2, at its vertical middle.
        p1(2).X = Label2.Left + Label2.Width : p1(2).Y = Label2.Top + Label2.Height / 2

        Using P As New Pen(Color.Tomato, 10)
            CIZ.DrawLine(P, p1(0).X, p1(0).Y, p1(1).X, p1(1).Y)
        End Using
        Using P As New Pen(Color.Green, 10)
            CIZ.DrawLine(P, p1(1).X, p1(1).Y, p1(2).X, p1(2).Y)
        End Using
        ' Label1 follows the cosine of the same angle, so it swings between x 100 and 300 in step
        ' with the crank. Label2 sits directly to its right.
        Label1.Left = 200 + Math.Cos(ACI) * RADYUS
        Label2.Left = 200 + Math.Cos(ACI) * RADYUS + Label1.Width
        Using P As New Pen(Color.Black, 10)
            ' The bounding box 775,100 with size 200 matches the crank's centre and radius, so the
            ' ring outlines the pin's path.
            CIZ.DrawEllipse(P, 775, 100, 200, 200)
        End Using
        CIZ.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Function KONU01()
        ' Returns a fixed RTF document holding a color-highlighted listing of this form's code.
        Dim TMP As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT12_piston\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  KOD1_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par   \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  \cf1 Me\cf3 .Close()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  PictureBox1_MouseMove(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 MouseEventArgs\cf3 )\par   \cf1 Me\cf3 .Text = e.X & \cf5 ""/""\cf3  & e.Y\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Timer1_Tick(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 )\par   \cf1 Static\cf3  ACI \cf1 As\cf3  \cf1 Single\cf3  : \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  : CIZ = Panel1.CreateGraphics : \cf1 Dim\cf3  p1(2) \cf1 As\cf3  \cf4 Point\cf3\par   CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf1 Me\cf3 .BackColor, 200), 500, 200, 1000, 200)\par \par   \cf1 Dim\cf3  RADYUS \cf1 As\cf3  \cf1 Integer\cf3  = 100 : ACI = (ACI + 0.062) \cf1 Mod\cf3  6.283\par   p1(0).X = 875 : p1(0).Y = 200\par   p1(1).X = p1(0).X + \cf4 Math\cf3 .Cos(ACI) * RADYUS : p1(1).Y = p1(0).Y + \cf4 Math\cf3 .Sin(ACI) * RADYUS\par   p1(2).X = Label2.Left + Label2.Width : p1(2).Y = Label2.Top + Label2.Height / 2\par \par   CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Tomato, 10), p1(0).X, p1(0).Y, p1(1).X, p1(1).Y)\par   CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Green, 10), p1(1).X, p1(1).Y, p1(2).X, p1(2).Y)\par   Label1.Left = 200 + \cf4 Math\cf3 .Cos(ACI) * RADYUS\par   Label2.Left = 200 + \cf4 Math\cf3 .Cos(ACI) * RADYUS + Label1.Width\par   CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 10), 775, 100, 200, 200)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 )\par   \cf1 Me\cf3 .Close()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \cf1 End\cf3  \cf1 Class\cf3\par \par \pard\cf0\highlight0\f1\fs29\par }"
        Return TMP
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Loads the listing into the viewer and sets its zoom and default save name. It also
        ' records this form's name in FORM_CALL before the viewer is shown.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "PISTON1.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
