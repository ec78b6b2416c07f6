' Draws a red picture with a white crescent and a white star into a 600 by 400 bitmap, shows it in
' PictureBox1, and offers a right-click menu to redraw, save, copy, print, clear or replace it.
' All these actions share one piece of state, PictureBox1.Image. The drawing and opening routines
' swap in a new image and then dispose the old one, and clearing sets it to Nothing. The save,
' copy and print routines read whatever image is there and skip it when there is none. Button1
' passes the fixed RTF text from KONU01 to the KOD_GÖSTER_RTF form for display.
Imports System.Drawing.Printing

Public Class Opt13_bayrak
    Private Sub Opt13_bayrak_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Because KeyPreview is True, the form sees the key even when the button has focus.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' The picture is drawn here, so the box already holds an image before the form first appears.
    ''' </summary>
    Private Sub Opt13_bayrak_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BAYRAK_ÇİZİMİ()
        Me.KeyPreview = True
    End Sub
    ''' <summary>
    ''' The crescent comes from two overlapping disks. The white disk spans x 100 to 300, centred at
    ''' (200,200) with radius 100. The red disk spans x 145 to 305, centred at (225,200) with radius
    ''' 80. Because the red disk reaches 305, past the white disk's right edge at 300, no white is
    ''' left on the right. White remains only as a band that is 45 pixels wide at its widest, on the
    ''' left side.
    ''' </summary>
    Private Sub BAYRAK_ÇİZİMİ()
        ' The box is resized to match the bitmap, so the pixel size here also becomes the size
        ' used when printing.
        PictureBox1.Width = 600 : PictureBox1.Height = 400
        Dim RESİM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        ' Only the DPI stored with the bitmap changes. The bitmap stays 600 by 400 pixels, and
        ' every coordinate below is in those pixels.
        RESİM.SetResolution(300, 300)
        Dim ÇİZ As Graphics = Graphics.FromImage(RESİM)

        ÇİZ.FillRectangle(Brushes.Red, 0, 0, 600, 400)
        ÇİZ.FillEllipse(Brushes.White, 100, 100, 200, 200)
        ÇİZ.FillEllipse(Brushes.Red, 145, 120, 160, 160)

        ' The ten points alternate between tips and inner corners of a five-pointed star to the
        ' right of the crescent. The tips are (278,200), (312,247), (368,229), (368,170) and
        ' (312,152). The other five points are the inner corners. FillPolygon joins the points in
        ' list order, so the order matters.
        Dim YILDIZ As New List(Of Point)
        YILDIZ.Add(New Point(278, 200))
        YILDIZ.Add(New Point(312, 211))
        YILDIZ.Add(New Point(312, 247))
        YILDIZ.Add(New Point(334, 218))
        YILDIZ.Add(New Point(368, 229))
        YILDIZ.Add(New Point(347, 200))
        YILDIZ.Add(New Point(368, 170))
        YILDIZ.Add(New Point(334, 181))
        YILDIZ.Add(New Point(312, 152))
        YILDIZ.Add(New Point(312, 188))
        ÇİZ.FillPolygon(Brushes.White, YILDIZ.ToArray)
        ÇİZ.Dispose()

        ' The new image is assigned before the old one is disposed, so the box never holds a
        ' disposed image while it might repaint. The same swap is used in DOSYADAN_RESİM_AAÇ and
        ' RESİM_TEMİZLE.
        Dim ESKİ As Image = PictureBox1.Image
        PictureBox1.Image = RESİM
        If ESKİ IsNot Nothing Then ESKİ.Dispose()
    End Sub
    Private Sub BAYRAK_HAFIZAYA_AL()
        ' When the box is empty, for example after RESİM_TEMİZLE, nothing is copied and no message
        ' is shown.
        If PictureBox1.Image Is Nothing Then Exit Sub
        Clipboard.SetImage(PictureBox1.Image)
        ' Chr(10) splits the confirmation text onto two lines in the message box.
        MsgBox("RESİM HAFIZAYA ALINDI" & Chr(10) & " DİĞER PROGRAMLARDA YAPIŞTIR KOMUTU İLE KULLANILABİLİR...")
    End Sub
    Private Sub BAYRAK_DOSYAYA_KAYDET()
        ' If the user types a name without an extension, "png" is added. The file is always
        ' written as PNG, whatever extension the name has.
        SaveFileDialog1.DefaultExt = "png"
        SaveFileDialog1.Filter = "(*.png)|*.png|Tüm dosyalar (*.*)|*.*"
        SaveFileDialog1.FileName = "bayrak"
        ' The dialog appears even when the box is empty. In that case the next check leaves
        ' without writing anything.
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        If PictureBox1.Image Is Nothing Then Exit Sub
        PictureBox1.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
        ' The saved path is wrapped in quotes so that a path containing spaces reaches explorer as
        ' a single argument.
        Shell("explorer """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
    End Sub
    Private Sub BAYRAK_YAZDIR()
        ' Cancel prints nothing. PrintDialog1.Document is PrintDocument1, so copies and other
        ' settings chosen in the dialog are applied to it directly.
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Portrait orientation is forced after the dialog, so an orientation chosen there does not
        ' take effect.
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' The printer chosen in the dialog is copied onto the document's page settings before
        ' Print raises PrintPage.
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        PrintDocument1.Print()
    End Sub
    Private Sub DOSYADAN_RESİM_AÇ()
        ' The name is cleared so the dialog does not start with the previously chosen file.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = "Png"
        OpenFileDialog1.Filter = "(*.Png)|*.Png|Tüm dosyalar (*.*)|*.*"
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Image.FromFile keeps the file open for as long as the image lives, so the picture is read
        ' from a copy of the file's bytes, as stored, and the file is closed.
        Dim ESKİ As Image = PictureBox1.Image
        ' Any format that Image.FromStream can read is accepted through the "all files" filter.
        ' The loaded image replaces the drawn one as-is; the box size stays 600 by 400.
        PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(OpenFileDialog1.FileName)))
        If ESKİ IsNot Nothing Then ESKİ.Dispose()
    End Sub
    ''' <summary>
    ''' Printer Graphics measure in hundredths of an inch by default. The rule runs from 1 to 7
    ''' inches across at 1.5 inches down, and the title's top edge sits on that line. The picture is
    ''' drawn at 1 inch across and 2 inches down, scaled to the box's 600 by 400, which is 6 by 4
    ''' inches.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Using disposes the pen and the font once each page has been drawn.
        Using KALEM As New Pen(Color.Black, 3), YAZI As New Font("Arial", 16, FontStyle.Bold)
            e.Graphics.DrawLine(KALEM, 100, 150, 700, 150)
            e.Graphics.DrawString("TÜRK BAYRAĞI", YAZI, Brushes.Blue, 300, 150)
        End Using
        ' After RESİM_TEMİZLE PictureBox1.Image is Nothing and only the title is printed.
        If PictureBox1.Image IsNot Nothing Then e.Graphics.DrawImage(PictureBox1.Image, 100, 200, PictureBox1.Width, PictureBox1.Height)
    End Sub
    ''' <summary>
    ''' Clearing leaves the box empty. Saving, copying and printing then skip the image until the
    ''' picture is redrawn or a file is opened.
    ''' </summary>
    Private Sub RESİM_TEMİZLE()
        Dim ESKİ As Image = PictureBox1.Image
        PictureBox1.Image = Nothing ' RESİM SİLİNİR
        If ESKİ IsNot Nothing Then ESKİ.Dispose()
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
    End Sub
    ''' <summary>
    ''' The menu is rebuilt on every right-click. Clearing the items first keeps the six entries
    ''' from piling up across clicks.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("BAYRAK ÇİZİMİ")
            ' Items.Count - 1 is the index of the item just added, so each handler attaches to its
            ' own entry. The parameterless Subs can handle Click because Visual Basic relaxes
            ' delegate signatures for AddressOf.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf BAYRAK_ÇİZİMİ
            ContextMenuStrip1.Items.Add("DOSYAYA_KAYDET")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf BAYRAK_DOSYAYA_KAYDET
            ContextMenuStrip1.Items.Add("HAFIZAYA_AL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf BAYRAK_HAFIZAYA_AL
            ContextMenuStrip1.Items.Add("YAZDIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf BAYRAK_YAZDIR
            ContextMenuStrip1.Items.Add("RESİM TEMİZLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RESİM_TEMİZLE
            ContextMenuStrip1.Items.Add("DOSYADAN RESİM AÇ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DOSYADAN_RESİM_AÇ

            ' Control.MousePosition is in screen coordinates, which is what this Show overload
            ' expects, so the menu opens at the cursor.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub


    ''' <summary>
    ''' KONU01 returns a fixed RTF document and does not depend on the form's state. Its only caller
    ''' here is Button1_Click.
    ''' </summary>
    Public Function KONU01()
        Dim KOD = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 Opt13_bayrak\cf3\par  \cf1 Private\cf3  \cf1 Sub\cf3  Opt13_bayrak_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par   \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  \cf1 Me\cf3 .Close()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Opt13_bayrak_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par   BAYRAK_\f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M\f2\u304?\f0 ()\par   \cf1 Me\cf3 .KeyPreview = \cf1 True\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  BAYRAK_\f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M\f2\u304?\f0 ()\par   PictureBox1.Width = 600 : PictureBox1.Height = 400\par   \cf1 Dim\cf3  RES\f2\u304?\f0 M \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par   RES\f2\u304?\f0 M.SetResolution(300, 300)\par   \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RES\f2\u304?\f0 M)\par \par   \f1\'c7\f2\u304?\f0 Z.FillRectangle(\cf4 Brushes\cf3 .Red, 0, 0, 600, 400)\par   \f1\'c7\f2\u304?\f0 Z.FillEllipse(\cf4 Brushes\cf3 .White, 100, 100, 200, 200)\par   \f1\'c7\f2\u304?\f0 Z.FillEllipse(\cf4 Brushes\cf3 .Red, 145, 120, 160, 160)\par \par   \cf1 Dim\cf3  YILDIZ \cf1 As\cf3  \cf1 New\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf4 Point\cf3 )\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (278, 200))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (312, 211))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (312, 247))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (334, 218))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (368, 229))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (347, 200))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (368, 170))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (334, 181))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (312, 152))\par   YILDIZ.Add(\cf1 New\cf3  \cf4 Point\cf3 (312, 188))\par   \f1\'c7\f2\u304?\f0 Z.FillPolygon(\cf4 Brushes\cf3 .White, YILDIZ.ToArray)\par \par   PictureBox1.Image = RES\f2\u304?\f0 M\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  BAYRAK_HAFIZAYA_AL()\par   \cf4 Clipboard\cf3 .SetImage(PictureBox1.Image)\par   MsgBox(\cf5 ""RES\f2\u304?\f0 M HAFIZAYA ALINDI""\cf3  & Chr(10) & \cf5 "" D\f2\u304?\u286?\f0 ER PROGRAMLARDA YAPI\f2\'aa\f0 TIR KOMUTU \f2\u304?\f0 LE KULLANILAB\f2\u304?\f0 L\f2\u304?\f0 R...""\cf3 )\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  BAYRAK_DOSYAYA_KAYDET()\par   SaveFileDialog1.DefaultExt = \cf5 ""png""\cf3\par   SaveFileDialog1.Filter = \cf5 ""(*.png)|*.png|T\f1\'fc\f0 m dosyalar (*.*)|*.*""\cf3\par   SaveFileDialog1.FileName = \cf5 ""bayrak""\cf3\par   \cf1 If\cf3  SaveFileDialog1.ShowDialog <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par   PictureBox1.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.\cf4 ImageFormat\cf3 .Png)\par   Shell(\cf5 ""explorer ""\cf3  & SaveFileDialog1.FileName, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  BAYRAK_YAZDIR()\par   \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par   PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf3\par   PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par   PrintDocument1.Print()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  DOSYADAN_RES\f2\u304?\f0 M_A\f1\'c7\f0 ()\par   OpenFileDialog1.FileName = \cf5 """"\cf3\par   OpenFileDialog1.DefaultExt = \cf5 ""Png""\cf3\par   OpenFileDialog1.Filter = \cf5 ""(*.Png)|*.Png|T\f1\'fc\f0 m dosyalar (*.*)|*.*""\cf3\par   \cf1 If\cf3  OpenFileDialog1.ShowDialog <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par   PictureBox1.Image = \cf4 Image\cf3 .FromFile(OpenFileDialog1.FileName)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument1_PrintPage(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Drawing.Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument1.PrintPage\par   e.Graphics.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), 100, 150, 700, 150)\par   e.Graphics.DrawString(\cf5 ""T\f1\'dc\f0 RK BAYRA\f2\u286?\f0 I""\cf3 , \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 16, \cf4 FontStyle\cf3 .Bold), \cf4 Brushes\cf3 .Blue, 300, 150)\par   e.Graphics.DrawImage(PictureBox1.Image, 100, 200, PictureBox1.Width, PictureBox1.Height)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  RES\f2\u304?\f0 M_TEM\f2\u304?\f0 ZLE()\par   PictureBox1.Image = \cf1 Nothing\cf3  \cf6 ' RES\f2\u304?\f0 M S\f2\u304?\f0 L\f2\u304?\f0 N\f2\u304?\f0 R\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  PictureBox1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  PictureBox1.Click\par  \cf1 End\cf3  \cf1 Sub\cf3\par  \cf1 Private\cf3  \cf1 Sub\cf3  PictureBox1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  PictureBox1.MouseDown\par   \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par    ContextMenuStrip1.Items.Clear()\par    ContextMenuStrip1.Items.Add(\cf5 ""BAYRAK \f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M\f2\u304?\f0 ""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  BAYRAK_\f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M\f2\u304?\f0\par    ContextMenuStrip1.Items.Add(\cf5 ""DOSYAYA_KAYDET""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  BAYRAK_DOSYAYA_KAYDET\par    ContextMenuStrip1.Items.Add(\cf5 ""HAFIZAYA_AL""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  BAYRAK_HAFIZAYA_AL\par    ContextMenuStrip1.Items.Add(\cf5 ""YAZDIR""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  BAYRAK_YAZDIR\par    ContextMenuStrip1.Items.Add(\cf5 ""RES\f2\u304?\f0 M TEM\f2\u304?\f0 ZLE""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  RES\f2\u304?\f0 M_TEM\f2\u304?\f0 ZLE\par    ContextMenuStrip1.Items.Add(\cf5 ""DOSYADAN RES\f2\u304?\f0 M A\f1\'c7\f0 ""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DOSYADAN_RES\f2\u304?\f0 M_A\f1\'c7\f0\par \par    ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par   \cf1 End\cf3  \cf1 If\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f3\fs29\par }"
        Return KOD
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Rtf is set before the zoom, and the zoom of 1.4 shows the text at 140 percent.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        ' This is the name offered when the viewer's save dialog opens. FORM_CALL receives this
        ' form's Name before the viewer is shown.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "BAYRAK.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
