' Animates a crank-driven piston on a WinForms form. On each timer tick, a fresh frame is built
' from three generated bitmaps: the cylinder body from GOVDE, the piston from PISTON and the
' turning wheel from CARK. A red connecting rod is drawn between them and the frame is shown in
' PictureBox1. The crank angle DON lives in a Static inside the tick handler, and both the
' piston's sideways shift and the rod's wheel end come from it. While CheckBox1 is checked, frames
' are also saved as numbered JPEGs in a "resimler" folder beside the executable, counted by DOSYA.
' Button1 shows an RTF listing from KONU01 in the KOD_GÖSTER_RTF form.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Public Class PISTON_ANIMASYON

    ''' <summary>
    ''' Draws the wheel with its origin moved to (90,90), so the ring, hub and spoke are laid out
    ''' around the wheel centre. The whole drawing is turned by ACI degrees, which moves the spoke
    ''' tip from (-88,0) to (-88·cos ACI, -88·sin ACI) in screen coordinates.
    ''' </summary>
    Function CARK(Optional ACI = 0) As Bitmap
        Dim RESIM As New Bitmap(190, 190)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        CIZ.TranslateTransform(90, 90)
        CIZ.RotateTransform(ACI)
        Using KALEM As New Pen(Color.Blue, 8)
            CIZ.DrawEllipse(KALEM, -87, -87, 174, 174)
            CIZ.FillEllipse(Brushes.Blue, -20, -20, 40, 40)
            CIZ.DrawLine(KALEM, -88, 0, 0, 0)
        End Using
        CIZ.Dispose()
        Return RESIM
    End Function

    ''' <summary>
    ''' Traces the cylinder body as one 17-point outline. It covers an outer box 0–335 × 0–240 with
    ''' a 20 px wall round a 20–315 × 20–220 bore, and a guide sleeve out to x=465 with a 110–130
    ''' slot for the rod. The last point repeats the first, so DrawLines closes the shape.
    ''' </summary>
    Function GOVDE() As Bitmap
        Dim RESIM As New Bitmap(600, 300)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        Dim POL3 As List(Of Point)
        POL3 = New List(Of Point)
        POL3.Add(New Point(315, 130))
        POL3.Add(New Point(465, 130))
        POL3.Add(New Point(465, 150))
        POL3.Add(New Point(335, 150))
        POL3.Add(New Point(335, 240))
        POL3.Add(New Point(0, 240))
        POL3.Add(New Point(0, 0))
        POL3.Add(New Point(335, 0))
        POL3.Add(New Point(335, 90))
        POL3.Add(New Point(465, 90))
        POL3.Add(New Point(465, 110))
        POL3.Add(New Point(315, 110))
        POL3.Add(New Point(315, 20))
        POL3.Add(New Point(20, 20))
        POL3.Add(New Point(20, 220))
        POL3.Add(New Point(315, 220))
        POL3.Add(New Point(315, 130))
        CIZ.FillPolygon(Brushes.LightGreen, POL3.ToArray)
        ' Shifting by (2,2) draws the blue outline two pixels down and right of the green fill.
        CIZ.TranslateTransform(2, 2)
        Using KALEM As New Pen(Brushes.Blue, 4)
            CIZ.DrawLines(KALEM, POL3.ToArray)
        End Using
        CIZ.Dispose()
        Return RESIM
    End Function

    ''' <summary>
    ''' Builds the piston as a head (x 20–120, y 20–220) plus a rod (x 120–472, y 110–130), which
    ''' fits the body's bore and slot. The outline is drawn with a zero-width pen, which GDI+ draws
    ''' one pixel wide, and then the fill is painted over it.
    ''' </summary>
    Function PISTON() As Bitmap
        Dim RESIM As New Bitmap(800, 400)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        Dim POL3 As List(Of Point)
        POL3 = New List(Of Point)
        POL3.Add(New Point(472, 110))
        POL3.Add(New Point(120, 110))
        POL3.Add(New Point(120, 20))
        POL3.Add(New Point(20, 20))
        POL3.Add(New Point(20, 220))
        POL3.Add(New Point(120, 220))
        POL3.Add(New Point(120, 130))
        POL3.Add(New Point(472, 130))
        POL3.Add(New Point(472, 110))
        POL3.Add(New Point(120, 110))
        Using KALEM As New Pen(Brushes.Black, 0)
            CIZ.DrawLines(KALEM, POL3.ToArray)
        End Using
        CIZ.FillPolygon(Brushes.Blue, POL3.ToArray)
        CIZ.Dispose()
        Return RESIM
    End Function
    ''' <summary>
    ''' Counts saved frames for the file names. It is reset to 0 whenever CheckBox1 changes, so each
    ''' recording run starts again at 001.JPG.
    ''' </summary>
    Dim DOSYA As Long = 0
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' With Resume Next, any failing statement, such as a failed save, is skipped and the tick
        ' goes on.
        On Error Resume Next
        ' Being Static, these keep their values between ticks. DON is the crank angle in degrees
        ' and starts at 0.
        Static DON, X, Y As Long

        Dim RESIM As New Bitmap(846, 244)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        CIZ.Clear(Me.BackColor)
        Dim ARKA As Bitmap = GOVDE()
        CIZ.DrawImage(ARKA, 0, 0, 600, 300)
        ARKA.Dispose()
        ' Gives the crank pin offset at radius 87, with 180° added so the pin starts on the left.
        ' With DON=0, X=-87 and Y=0. With DON=90, X=0 and Y=-87 (the pin is up). These values
        ' match the spoke tip that CARK turns by DON.
        X = 87 * Math.Cos(Math.PI / 180 * (DON + 180))
        Y = 87 * Math.Sin(Math.PI / 180 * (DON + 180))

        Dim PIS As Bitmap = PISTON()
        ' The piston moves with X, so its left edge runs from x=13 to x=187 as the crank turns.
        CIZ.DrawImage(PIS, X + 100, 0, 800, 400)
        PIS.Dispose()
        Dim TEKER As Bitmap = CARK(DON)
        ' The wheel bitmap's centre (90,90) lands near (755,123). This is where the pin dot at
        ' (754+X, 121+Y) circles.
        CIZ.DrawImage(TEKER, 665, 33, 190, 190)
        TEKER.Dispose()

        Dim KALEM As New Pen(Brushes.Red, 5)
        ' Draws the connecting rod from the piston rod at (550+X, 120) to the crank pin. Both ends
        ' share X, so only the wheel end moves up and down.
        CIZ.DrawLine(KALEM, X + 550, 120, 752 + X, 120 + Y)
        KALEM.Dispose()
        CIZ.FillEllipse(Brushes.Red, X + 543, 113, 14, 14)
        CIZ.FillEllipse(Brushes.Red, 747 + X, 114 + Y, 14, 14)
        ' Moves the angle forward by the NumericUpDown value each tick, so the value sets the
        ' speed in degrees per frame. Mod 360 keeps positive angles below 360. A value of 0 stops
        ' the motion.
        DON = (DON + NumericUpDown1.Value) Mod 360
        CIZ.Dispose()
        ' The old image is kept and disposed only after the new one is assigned, so the PictureBox
        ' never holds a disposed bitmap.
        Dim ESKI As Image = PictureBox1.Image
        PictureBox1.Image = RESIM
        If ESKI IsNot Nothing Then ESKI.Dispose()
        If CheckBox1.Checked = True Then
            DOSYA += 1
            ' Saves at most 400 frames per run. The "000" format names them 001.JPG to 400.JPG,
            ' and existing files with those names are overwritten.
            If DOSYA <= 400 Then
                If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\resimler\") Then
                    MkDir(Application.StartupPath & "\resimler\")
                End If
                ' Each backslash is changed to the platform's directory separator before saving.
                ' RESIM is still the PictureBox's live image at this point.
                RESIM.Save((Application.StartupPath & "\resimler\" & _
               Format(DOSYA, "000") & ".JPG").Replace("\"c, IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
        End If

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Ticks every 10 ms, so one frame is built and shown per tick.
        Timer1.Interval = 10
        Timer1.Enabled = True
        ' Shows the folder where the frames are saved. Label1_Click opens this same text in
        ' Explorer.
        Label1.Text = Application.StartupPath & "\resimler\"
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        DOSYA = 0
    End Sub

    ''' <summary>
    ''' Returns a prompt string for 0 and an RTF listing for 1. For any other value, neither branch
    ''' runs and the function returns Nothing.
    ''' </summary>
    Function KONU01(Optional ByVal METIN = 1)
        If METIN = 0 Then
            Dim A_ As String = "KONU YAZINIZ..."
            Return A_
        ElseIf METIN = 1 Then
            ' An RTF document with a font table and a colour table. The \cfN codes colour
            ' keywords, type names and plain text differently when the RichTextBox loads it.
            Dim A_ As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 PISTON_ANIMASYON\cf3\par \par  \cf1 Function\cf3  CARK(\cf1 Optional\cf3  ACI = 0) \cf1 As\cf3  \cf4 Bitmap\cf3\par   \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (190, 190)\par   \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par   CIZ.TranslateTransform(90, 90)\par   CIZ.RotateTransform(ACI)\par   CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 8), -87, -87, 174, 174)\par   CIZ.FillEllipse(\cf4 Brushes\cf3 .Blue, -20, -20, 40, 40)\par   CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 8), -88, 0, 0, 0)\par   \cf1 Return\cf3  RESIM\par  \cf1 End\cf3  \cf1 Function\cf3\par \par  \cf1 Function\cf3  GOVDE() \cf1 As\cf3  \cf4 Bitmap\cf3\par   \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (600, 300)\par   \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par   \cf1 Dim\cf3  POL3 \cf1 As\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf4 Point\cf3 )\par   POL3 = \cf1 New\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf4 Point\cf3 )\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (315, 130))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (465, 130))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (465, 150))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (335, 150))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (335, 240))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (0, 240))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (0, 0))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (335, 0))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (335, 90))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (465, 90))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (465, 110))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (315, 110))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (315, 20))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (20, 20))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (20, 220))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (315, 220))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (315, 130))\par   CIZ.FillPolygon(\cf4 Brushes\cf3 .LightGreen, POL3.ToArray)\par   CIZ.TranslateTransform(2, 2)\par   CIZ.DrawLines(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Blue, 4), POL3.ToArray)\par   \cf1 Return\cf3  RESIM\par  \cf1 End\cf3  \cf1 Function\cf3\par \par  \cf1 Function\cf3  PISTON() \cf1 As\cf3  \cf4 Bitmap\cf3\par   \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (800, 400)\par   \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par   \cf1 Dim\cf3  POL3 \cf1 As\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf4 Point\cf3 )\par   POL3 = \cf1 New\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf4 Point\cf3 )\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (472, 110))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (120, 110))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (120, 20))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (20, 20))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (20, 220))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (120, 220))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (120, 130))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (472, 130))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (472, 110))\par   POL3.Add(\cf1 New\cf3  \cf4 Point\cf3 (120, 110))\par   CIZ.DrawLines(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0), POL3.ToArray)\par   CIZ.FillPolygon(\cf4 Brushes\cf3 .Blue, POL3.ToArray)\par   \cf1 Return\cf3  RESIM\par  \cf1 End\cf3  \cf1 Function\cf3\par  \cf1 Dim\cf3  DOSYA \cf1 As\cf3  \cf1 Long\cf3  = 0\par  \cf1 Private\cf3  \cf1 Sub\cf3  Timer1_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer1.Tick\par   \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par   \cf1 Static\cf3  DON, X, Y \cf1 As\cf3  \cf1 Long\cf3\par \par   \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (846, 244)\par   \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par   CIZ.Clear(\cf1 Me\cf3 .BackColor)\par   CIZ.DrawImage(GOVDE, 0, 0, 600, 300)\par   X = 87 * \cf4 Math\cf3 .Cos(\cf4 Math\cf3 .PI / 180 * (DON + 180))\par   Y = 87 * \cf4 Math\cf3 .Sin(\cf4 Math\cf3 .PI / 180 * (DON + 180))\par \par   CIZ.DrawImage(PISTON, X + 100, 0, 800, 400)\par   CIZ.DrawImage(CARK(DON), 665, 33, 190, 190)\par \par   CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Red, 5), X + 550, 120, 752 + X, 120 + Y)\par   CIZ.FillEllipse(\cf4 Brushes\cf3 .Red, X + 543, 113, 14, 14)\par   CIZ.FillEllipse(\cf4 Brushes\cf3 .Red, 747 + X, 114 + Y, 14, 14)\par   DON = (DON + NumericUpDown1.Value) \cf1 Mod\cf3  360\par   PictureBox1.Image = RESIM\par   \cf1 If\cf3  CheckBox1.Checked = \cf1 True\cf3  \cf1 Then\cf3\par    DOSYA += 1\par    \cf1 If\cf3  DOSYA <= 400 \cf1 Then\cf3\par     RESIM.Save(\cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3  & _\par                Format(DOSYA, \cf5 ""000""\cf3 ) & \cf5 "".JPG""\cf3 , System.Drawing.Imaging.\cf4 ImageFormat\cf3 .Jpeg)\par    \cf1 End\cf3  \cf1 If\cf3\par   \cf1 End\cf3  \cf1 If\cf3\par \par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par   Timer1.Interval = 10\par   Timer1.Enabled = \cf1 True\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  CheckBox1_CheckedChanged(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  CheckBox1.CheckedChanged\par   DOSYA = 0\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f1\fs29\par }"
            Return A_
        Else
        End If
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Fills KOD_GÖSTER_RTF's RichTextBox through its Rtf property, then sets 2× zoom and a
        ' default save name. It passes this form's name in FORM_CALL before showing that form.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01(1)
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 2.0
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "PISTON.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' The path is wrapped in quotes so that a startup path with spaces reaches Explorer as one
        ' argument. vbMaximizedFocus opens the window maximized and focused.
        Call Shell("explorer """ & Label1.Text & """", vbMaximizedFocus)
    End Sub
End Class
