' Supplies ready-made Windows Forms code snippets as data. Each public function builds a new
' Microsoft.VisualBasic.Collection of one-element string arrays. The first item holds the
' snippet's key and the rest hold its source lines in order, except in BOSLUK, which holds only
' two blank lines. The functions declare no return type, so callers get the Collection as Object
' and read it with the Collection's one-based indexing. No state is shared, so the functions can
' be called in any order, and empty strings stand for blank lines in the emitted code.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emits a form MouseDown handler that rebuilds ContextMenuStrip1 on each right-click.
    ''' Items.Clear runs before Add, so repeated clicks give a one-item menu instead of stacking
    ''' copies of KOMUT1.
    ''' </summary>
    Public Function FARESAĞ_ContextMenuStrip1_MENÜ()
        Dim e As New Collection
        e.Add({"FARESAĞ_ContextMenuStrip1_MENÜ"})
        e.Add({"Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown"})
        e.Add({"ContextMenuStrip1.Font = New Font(""ARIAL"", 12)"})
        e.Add({"If e.Button = Windows.Forms.MouseButtons.Right Then"})
        e.Add({"ContextMenuStrip1.Items.Clear()"})
        e.Add({"ContextMenuStrip1.Items.Add(""KOMUT1"")"})
        ' Count - 1 addresses the item just added. After Clear and one Add that index is 0, so
        ' KOMUT1 is wired to the new entry.
        e.Add({"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOMUT1"})
        e.Add({"ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)"})
        e.Add({"End If"})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"Sub KOMUT1()"})
        e.Add({"MsgBox(""OK"")"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' Emits a Form1 class that sets its background to a capture of the desktop on load, using
    ''' user32 and gdi32 functions declared with Int32 handles.
    ''' </summary>
    Public Function DESKTOP_IMAGE()
        Dim e As New Collection
        e.Add({"DESKTOP_IMAGE"})
        e.Add({"Public Class Form1"})
        e.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        e.Add({"Me.BackgroundImage = DesktopImage()"})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"#Region ""Desktop Capture Routines"""})
        e.Add({"Private Declare Function GetDesktopWindow Lib ""user32"" () As Int32"})
        e.Add({"Private Declare Function GetDC Lib ""user32"" (ByVal hwnd As Int32) As Int32"})
        e.Add({"Private Declare Function StretchBlt Lib ""gdi32"" (ByVal hdc As IntPtr, ByVal x As Int32, ByVal y As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hSrcDC As Int32, ByVal xSrc As Int32, ByVal ySrc As Int32, ByVal nSrcWidth As Int32, ByVal nSrcHeight As Int32, ByVal dwRop As Int32) As Int32"})
        e.Add({"Private Declare Function ReleaseDC Lib ""user32"" (ByVal hwnd As Int32, ByVal hdc As Int32) As Int32"})
        e.Add({"Private Structure RECT"})
        e.Add({"Dim Left As Int32"})
        e.Add({"Dim Top As Int32"})
        e.Add({"Dim Right As Int32"})
        e.Add({"Dim Bottom As Int32"})
        e.Add({"End Structure"})
        e.Add({"Private Const SRCCOPY As Int32 = &HCC0020"})
        e.Add({""})
        e.Add({"' Return an image of the desktop."})
        e.Add({"Private Function DesktopImage() As Bitmap"})
        e.Add({"' Get the desktop size in pixels."})
        e.Add({"Dim desktop_win As Int32 = GetDesktopWindow()"})
        e.Add({"Dim desktop_dc As Int32 = GetDC(desktop_win)"})
        ' Screen.GetBounds returns the bounds of the display containing point (1,1), so the bitmap
        ' takes that display's width and height.
        e.Add({"Dim desktop_bounds As Rectangle = Screen.GetBounds(New Point(1, 1))"})
        e.Add({"Dim desktop_wid As Int32 = desktop_bounds.Width"})
        e.Add({"Dim desktop_hgt As Int32 = desktop_bounds.Height"})
        e.Add({""})
        e.Add({"' Make a Bitmap to hold the image."})
        e.Add({"Dim bm As New Bitmap(desktop_wid, desktop_hgt)"})
        e.Add({"Dim bm_gr As Graphics = Graphics.FromImage(bm)"})
        ' GetHdc locks the bitmap's Graphics for GDI drawing. The snippet calls ReleaseHdc after
        ' the copy, before returning the bitmap.
        e.Add({"Dim bm_hdc As IntPtr = bm_gr.GetHdc"})
        e.Add({""})
        e.Add({"' Copy the desktop's image."})
        e.Add({"StretchBlt( _"})
        e.Add({"bm_hdc, 0, 0, desktop_wid, desktop_hgt, _"})
        e.Add({"desktop_dc, 0, 0, desktop_wid, desktop_hgt, _"})
        ' SRCCOPY makes StretchBlt copy source pixels unchanged. Because the source and
        ' destination sizes are equal, nothing is scaled.
        e.Add({"SRCCOPY)"})
        e.Add({""})
        e.Add({"' Release the bitmap's and desktop's DCs."})
        e.Add({"bm_gr.ReleaseHdc(bm_hdc)"})
        e.Add({"ReleaseDC(desktop_win, desktop_dc)"})
        e.Add({""})
        e.Add({"' Return the result."})
        e.Add({"Return bm"})
        e.Add({"End Function"})
        e.Add({"#End Region"})
        e.Add({""})
        e.Add({""})
        e.Add({"End Class"})
        e.Add({""})
        Return e
    End Function

    ''' <summary>
    ''' Emits a sub that loads 1.BMP from the startup folder into PictureBox1. Doubled quotes in the
    ''' literal become single quotes in the emitted code.
    ''' </summary>
    Public Function PictureBox1_Image_FromFile()
        Dim e As New Collection
        e.Add({"PictureBox1_Image_FromFile"})
        e.Add({"Private Sub PictureBox1_Image_FromFile()"})
        e.Add({"PictureBox1.Image = Image.FromFile(Application.StartupPath & ""\1.BMP"")"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' Emits a sub that draws a red two-headed arrow with centred text on an 8000 by 8000 bitmap.
    ''' It then shows the part around the bitmap's centre in a form-filling label.
    ''' </summary>
    Public Function OK_GOSTER()
        Dim e As New Collection
        e.Add({"OK_GOSTER"})
        e.Add({"Sub OK_GOSTER()"})
        e.Add({"Dim RESIM1 As New Bitmap(8000, 8000)"})
        e.Add({"Dim CIZ As Graphics = Graphics.FromImage(RESIM1)"})
        e.Add({"CIZ.TranslateTransform(RESIM1.Height \ 2, RESIM1.Width \ 2)"})
        ' Static keeps ACI across calls, so each InputBox opens with the previous angle. The
        ' drawing origin sits at (4000,4000) and is rotated by -ACI degrees.
        e.Add({"Static ACI As Integer = 0 : ACI = InputBox(""AÇI"", ""AÇI"", ACI)"})
        e.Add({"CIZ.RotateTransform(-ACI)"})
        e.Add({""})
        e.Add({"Dim X1 As New Point(0, 0)"})
        e.Add({"Dim OK1 As New List(Of Point)"})
        e.Add({"OK1.Add(New Point(X1.X, X1.Y))"})
        e.Add({"OK1.Add(New Point(X1.X + 20, X1.Y + 6))"})
        e.Add({"OK1.Add(New Point(X1.X + 20, X1.Y - 6))"})
        e.Add({"CIZ.FillPolygon(Brushes.Red, OK1.ToArray)"})
        e.Add({""})
        ' With the default BOY of 350, the right head spans (330,±6) to (350,0) and the left head
        ' spans (0,0) to (20,±6). The shaft runs from x=4 to x=346, so its ends sit inside the
        ' heads.
        e.Add({"Static BOY As Integer = 350 : BOY = InputBox(""ÇİZGİ BOYU"", ""ÇİZGİ OLUŞTURMA"", BOY) + X1.X"})
        e.Add({"Dim X2 As New Point(BOY, 0)"})
        e.Add({"Dim OK2 As New List(Of Point)"})
        e.Add({"OK2.Add(New Point(X2.X, X2.Y))"})
        e.Add({"OK2.Add(New Point(X2.X - 20, X2.Y + 6))"})
        e.Add({"OK2.Add(New Point(X2.X - 20, X2.Y - 6))"})
        e.Add({"CIZ.FillPolygon(Brushes.Red, OK2.ToArray)"})
        e.Add({"CIZ.DrawLine(New Pen(Color.Red, 3), New Point(X1.X + 4, X1.Y), New Point(X2.X - 4, X2.Y))"})
        e.Add({""})
        ' XMID is half the length from X1. For BOY 350 that gives x=175, and Far line alignment
        ' with Center alignment places the text centred just above the shaft.
        e.Add({"Dim XMID As New Point(X1.X + Math.Abs((X1.X - X2.X) \ 2), 0)"})
        e.Add({""})
        e.Add({"Dim YAZI_ORTA As New StringFormat"})
        e.Add({"YAZI_ORTA.LineAlignment = StringAlignment.Far"})
        e.Add({"YAZI_ORTA.Alignment = StringAlignment.Center"})
        e.Add({"Static METIN As String = ""VB NET"" : METIN = InputBox(""METİN"", ""BİLGİ GİRİŞİ"", METIN)"})
        e.Add({"CIZ.DrawString(METIN, New Font(""ARIAL"", 20), Brushes.Red, XMID, YAZI_ORTA)"})
        e.Add({""})
        e.Add({"Dim LB1 As New Label"})
        e.Add({"LB1.Name = ""CIZIM"""})
        e.Add({"LB1.Left = Me.Width"})
        e.Add({"LB1.Dock = DockStyle.Fill"})
        e.Add({""})
        ' The label from the previous call is found by the name CIZIM, removed, and disposed
        ' together with its image. Repeated calls therefore keep only one drawing label.
        e.Add({"Dim ESKI As Label = TryCast(Me.Controls(""CIZIM""), Label)"})
        e.Add({"Me.Controls.RemoveByKey(""CIZIM"")"})
        e.Add({"If ESKI IsNot Nothing Then"})
        e.Add({"Dim ESKI_RESIM As Image = ESKI.Image"})
        e.Add({"ESKI.Dispose()"})
        e.Add({"If ESKI_RESIM IsNot Nothing Then ESKI_RESIM.Dispose()"})
        e.Add({"End If"})
        e.Add({"Me.Controls.Add(LB1)"})
        e.Add({"Dim RESIM2 As New Bitmap(LB1.Width, LB1.Height)"})
        e.Add({"Dim CIZ2 As Graphics = Graphics.FromImage(RESIM2)"})
        ' RESIM2 is sized after Controls.Add, so it takes the label's docked size. The offset maps
        ' the big bitmap's centre onto the label's centre; for an 800 by 600 label it is
        ' (-3600,-3700).
        e.Add({"CIZ2.TranslateTransform(RESIM2.Width \ 2 - RESIM1.Width \ 2, RESIM2.Height \ 2 - RESIM1.Height \ 2)"})
        e.Add({"CIZ2.DrawImage(RESIM1, 0, 0, RESIM1.Width, RESIM1.Height)"})
        e.Add({"CIZ2.Dispose()"})
        e.Add({"CIZ.Dispose()"})
        e.Add({"RESIM1.Dispose()"})
        e.Add({""})
        e.Add({"'Static GOSTER As Boolean = False : GOSTER = GOSTER Xor True"})
        e.Add({"LB1.Visible = True"})
        e.Add({"LB1.Image = RESIM2"})
        e.Add({"LB1.BringToFront()"})
        ' Clicking the label runs OK_GOSTER again, which asks for new values and replaces the
        ' label.
        e.Add({"AddHandler LB1.Click, AddressOf OK_GOSTER"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' Emits a sub that fills TextBox1 through a StringBuilder. AppendLine ends every line, the
    ''' last included, with a line break.
    ''' </summary>
    Public Function TB1_SB()
        Dim e As New Collection
        e.Add({"TB1_SB"})
        e.Add({"SUB TB1_SB()"})
        e.Add({"Dim SB As New System.Text.StringBuilder"})
        e.Add({"SB.AppendLine(""TEXT1"")"})
        e.Add({"SB.AppendLine(""TEXT2"")"})
        e.Add({"TextBox1.Text=SB.ToString"})
        e.Add({"END SUB"})
        e.Add({""})
        Return e
    End Function

    ''' <summary>
    ''' Emits a RichTextBox1 right-click menu with two copy commands. Each AddHandler follows its
    ''' own Add, so Count - 1 always targets the matching item.
    ''' </summary>
    Public Function RichTextBox1_MOUSE_SAĞ()
        Dim e As New Collection
        e.Add({"RichTextBox1_MOUSE_SAĞ"})
        e.Add({"Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown"})
        e.Add({""})
        e.Add({"If e.Button = Windows.Forms.MouseButtons.Right Then"})
        e.Add({"ContextMenuStrip1.Items.Clear()"})
        e.Add({"ContextMenuStrip1.Items.Add(""SEÇİMİ KOPYALA"")"})
        e.Add({"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİMİ_KOPYALA"})
        e.Add({"ContextMenuStrip1.Items.Add(""TÜMÜNÜ KOPYALA"")"})
        e.Add({"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA"})
        e.Add({"ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)"})
        e.Add({"End If"})
        e.Add({""})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged"})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"Sub RTB1_SEÇİMİ_KOPYALA()"})
        e.Add({"RichTextBox1.Copy()"})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"Sub RTB1_TÜMÜNÜ_KOPYALA()"})
        ' In the emitted code, On Error Resume Next lets the sub continue past an error from
        ' SelectAll or Copy.
        e.Add({"On Error Resume Next"})
        e.Add({"RichTextBox1.SelectAll()"})
        e.Add({"RichTextBox1.Copy()"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' Emits a sub that inserts a chosen image into RichTextBox1 through the clipboard. Clearing
    ''' FileName first keeps the dialog from offering the last choice, and Cancel leaves the sub.
    ''' </summary>
    Public Function RichTextBox1_RESİM_EKLE()
        Dim e As New Collection
        e.Add({"RichTextBox1_RESİM_EKLE"})
        e.Add({"Sub RichTextBox1_RESİM_EKLE()"})
        e.Add({"OpenFileDialog1.FileName = """""})
        e.Add({"OpenFileDialog1.DefaultExt = ""Png"""})
        e.Add({"OpenFileDialog1.Filter = ""(*.Png)|*.Png|Tüm dosyalar (*.*)|*.*"""})
        e.Add({"If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        e.Add({""})
        e.Add({"Dim RESIM As Image = Image.FromFile(OpenFileDialog1.FileName)"})
        ' Passing True keeps the image on the clipboard after the application exits. Paste then
        ' inserts it at the caret, and the Image is disposed afterwards.
        e.Add({"Clipboard.SetDataObject(RESIM, True)"})
        e.Add({"RichTextBox1.Paste()"})
        e.Add({"RESIM.Dispose()"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' Emits a Form1 whose load sets the application culture to en-US, so numbers such as r1 (10 /
    ''' 3) format with a period as the decimal separator.
    ''' </summary>
    Public Function NOKTA_KULLAN()
        Dim e As New Collection
        e.Add({"NOKTA_KULLAN"})
        e.Add({"Imports System.Globalization"})
        e.Add({"Public Class Form1"})
        e.Add({""})
        e.Add({"Sub Form1_Load()"})
        e.Add({"REM ***ONDALIKLAR NOKTA OLSUN"})
        e.Add({"Application.CurrentCulture = New CultureInfo(""EN-US"")"})
        e.Add({"Dim r1 As Double = 10 / 3"})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"End Class"})
        Return e
    End Function

    ''' <summary>
    ''' Returns two blank entries and, unlike the other functions, no key item.
    ''' </summary>
    Public Function BOSLUK()
        Dim e As New Collection
        e.Add({""})
        e.Add({""})
        Return e
    End Function

    ''' <summary>
    ''' Emits a sub that copies the whole of DataGridView1 to the clipboard with its header text.
    ''' SelectAll makes GetClipboardContent cover every cell, and ClearSelection then removes the
    ''' highlight.
    ''' </summary>
    Public Function DATAGRIDVIEW1_TABLO_KOPYALA()
        Dim e As New Collection
        e.Add({"DATAGRIDVIEW1_TABLO_KOPYALA"})
        e.Add({"Sub DATAGRIDVIEW1_TABLO_KOPYALA()"})
        e.Add({"Dim DG1 As DataGridView = DataGridView1"})
        e.Add({"DG1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        e.Add({"DG1.SelectAll()"})
        e.Add({"Clipboard.SetDataObject(DG1.GetClipboardContent)"})
        e.Add({"DG1.ClearSelection()"})
        e.Add({"End Sub"})
        Return e
    End Function

End Class
