' Gives the main form its help window, transparency and stacking commands for the three extra
' screens, a layout reset, a shutdown step and an on-screen dimension line drawing. Most commands
' choose SCREEN2, SCREEN3 or SCREEN4 from TabControl1.SelectedIndex (0, 1 or 2), change that form,
' then call REGISTRY_SETVALUE so the new state is stored. The two drawing routines draw arrows, a
' line and text into a large bitmap that is rotated about its center. They then copy the middle of
' that bitmap onto a full-size Label named CIZIM, removing any earlier CIZIM first through
' CIZIM_KALDIR. Their Static color, angle, length and text become the defaults offered on the next
' call.
Option Explicit On

Partial Public Class SCREEN1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text box tied to tab 0: TRANSPARENT and TRANSPARENT_TÜMÜ make its background white together
    ''' with SCREEN2's white TransparencyKey, so that background becomes see-through.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Shared menu that RTB_MouseDown empties and refills each time it opens.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Builds a new maximized help window on each call, holding one RichTextBox filled from
    ''' hand-written RTF.
    ''' </summary>
    Sub YARDIM()
        'YARDIM%
        Dim BİLGİ As New Form
        BİLGİ.Text = "SCREEN PEN HAKKINDA"
        BİLGİ.Size = Screen.PrimaryScreen.WorkingArea.Size
        BİLGİ.StartPosition = FormStartPosition.CenterScreen
        BİLGİ.WindowState = FormWindowState.Maximized
        Dim RTB = New RichTextBox()
        BİLGİ.Controls.Add(RTB)
        RTB.Dock = DockStyle.Fill

        ' The RTF is built line by line, and its groups must stay balanced. The RichTextBox.Rtf
        ' setter throws ArgumentException on text it cannot parse.
        Dim DATA As New System.Text.StringBuilder
        '==========SETTİNGS==========
        DATA.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fswiss\fprq2\fcharset162 Calibri;}{\f1\fnil\fprq2\fcharset2 Wingdings;}{\f2\fnil\fcharset162 Arial;}}")
        '=========COLOR PALLET=======
        DATA.AppendLine("{\colortbl ;\red255\green0\blue0;\red0\green112\blue192;\red0\green0\blue255;}")
        ' The \cfN codes in the body pick entries from the color table above: 1 is pure red, 2 is
        ' red 0, green 112, blue 192, and 3 is pure blue. \cf0 is the default text color.
        DATA.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        '==========BODY============
        DATA.AppendLine("\pard\li567\cf1\f0\fs22 [SCREEN] SUNU DESTEK PROGRAMI \cf2 (AHMET DEMIR" & "-" & "29/06/2021)\par")
        ' The link is an RTF HYPERLINK field. Clicking it raises LinkClicked, which
        ' RTB_LinkClicked handles.
        DATA.AppendLine("\cf1 Program\'fdn g\'fcncel versiyonu: {\cf0{\field{\*\fldinst{HYPERLINK http://www.ornek-yazar.example/depo/SCREEN/ }}{\fldrslt{http://www.ornek-yazar.example/depo/SCREEN/\ul0\cf0}}}}\cf2\f0\fs22\par")
        DATA.AppendLine("")
        ' \fi-360 with \li567 gives a hanging indent: the Wingdings glyph (font 1) sits at the
        ' left, and the tab returns to font 0 for the text.
        DATA.AppendLine("\pard\fi-360\li567\cf1\f1\'d8\tab\cf0\f0 Bu program sunumlar\'fd desteklemek amac\'fdyla geli\'fetirilmi\'fetir, \par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 Program otomatik olarak ikinci ekranda ba\'felar,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 Birinci ekranda 3 farkl\'fd b\'f6lgede istenen konumlarda yaz\'fd ve resimler g\'f6sterebilmektedir,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 Gerekti\'f0inde istenen b\'f6lge \'feeffaf yap\'fdlabilmektedir,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0\'ddstenen b\'f6lge G\'d6STER/G\'ddZLE komutu ile kontrol edilebilmektedir,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 Son kullan\'fdlan bilgiler ve konumlar otomatik kaydedilmektedir,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 RTF, PNG, JPG, BMP ve TXT uzant\'fdl\'fd dosyalarda \'d6NCEK\'dd ve SONRAK\'dd dosya komutlar\'fdn\'fd desteklemektedir,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 CTRL+ OK tu\'felar\'fd ile aktif b\'f6lge g\'f6r\'fcnt\'fcleri konumlar\'fd ayarlan\'fdr,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 SHIFT+YUKARI veya A\'deA\'d0I ok tu\'felar\'fd ile g\'f6r\'fcnt\'fc boyutlar\'fd de\'f0i\'fetirilebilir,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 Fare sa\'f0 tu\'fe men\'fcs\'fcnde bulunan \'e7e\'feitli komutlar kullan\'fdlabilmektedir,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 Klavyede bulunan fare sa\'f0 tu\'fe ile komutlar men\'fcs\'fc a\'e7\'fdlmaktad\'fdr,\par")
        DATA.AppendLine("\cf1\f1\'d8\tab\cf0\f0 G\'f6rev \'e7ubu\'f0undaki program simgesi \'fczerinde fare sa\'f0 butonu ile komutlara ula\'fe\'fdlabilmektedir.\par")
        DATA.AppendLine("")
        DATA.AppendLine("\pard\cf1\par")
        DATA.AppendLine("")
        DATA.AppendLine("\pard\cf0\f2\fs29\par")
        ' This brace closes the group opened by {\rtf1 on the first line; without it the whole
        ' text is rejected.
        DATA.AppendLine("}")
        DATA.AppendLine("")

        '==========SHOW==============
        RTB.Rtf = DATA.ToString
        ' Zoom scales the whole document to 1.7 times. The next step puts the raw RTF on the
        ' clipboard as Rtf each time help opens, which is what the KOPYALA item reports.
        RTB.ZoomFactor = 1.7
        '=========CLIPBOARD==============
        Clipboard.SetText(DATA.ToString, TextDataFormat.Rtf)
        '=========LİNK CLİK==============
        RTB.DetectUrls = True
        ' These handlers are attached to this window's own RTB, so every help window gets its own
        ' pair.
        AddHandler RTB.LinkClicked, AddressOf RTB_LinkClicked
        '=========SAĞ BUTON==============
        AddHandler RTB.MouseDown, AddressOf RTB_MouseDown
        ' Show is modeless, so YARDIM returns at once. TopMost is applied once the window exists.
        BİLGİ.Show()
        BİLGİ.TopMost = True
    End Sub
    ''' <summary>
    ''' Hands the clicked link text to explorer as a command-line argument.
    ''' </summary>
    Private Sub RTB_LinkClicked(sender As Object, e As LinkClickedEventArgs)
        Shell("explorer " & e.LinkText, AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' On a right click the menu is cleared first, so it always shows exactly one KOPYALA item. The
    ''' click lambda is attached only to that new item. The menu opens at the cursor's screen
    ''' position.
    ''' </summary>
    Private Sub RTB_MouseDown(sender As Object, e As MouseEventArgs)
        ContextMenuStrip1.Font = Me.Font
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() RTB_KOPYALA()
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Only reports the copy; the RTF was placed on the clipboard when YARDIM ran.
    ''' </summary>
    Sub RTB_KOPYALA()
        MsgBox("YARDIM KOPYALANDI")
    End Sub

    ''' <summary>
    ''' Toggles transparency of the screen for the selected tab. An opaque screen becomes
    ''' white-keyed, and a transparent one becomes opaque again.
    ''' </summary>
    Sub TRANSPARENT()
        '*********************************
        'ARKAYI EK EKRAN ŞEFFAF YAPMA/HOLD
        '*********************************
        Dim SE02 As Boolean = True
        ' SE02 holds the screen's current state, so True means transparency is now switched off.
        If TabControl1.SelectedIndex = 0 Then SE02 = SCREEN2.AllowTransparency
        If TabControl1.SelectedIndex = 1 Then SE02 = SCREEN3.AllowTransparency
        If TabControl1.SelectedIndex = 2 Then SE02 = SCREEN4.AllowTransparency
        Dim SEme As Form = SCREEN2
        If TabControl1.SelectedIndex = 0 Then SEme = SCREEN2
        If TabControl1.SelectedIndex = 1 Then SEme = SCREEN3
        If TabControl1.SelectedIndex = 2 Then SEme = SCREEN4
        ' For the True case, clearing the key and AllowTransparency makes the screen opaque. For
        ' False, the matching text box is whitened first, so that once White is the key its
        ' background shows through.
        If SE02 Then
            SEme.TransparencyKey = Nothing
            SEme.AllowTransparency = False
        ElseIf SE02 = False Then
            If TabControl1.SelectedIndex = 0 Then RichTextBox1.BackColor = Color.White
            If TabControl1.SelectedIndex = 1 Then RichTextBox2.BackColor = Color.White
            If TabControl1.SelectedIndex = 2 Then RichTextBox3.BackColor = Color.White
            SEme.TransparencyKey = Color.White
            SEme.AllowTransparency = True
        End If
        ' Persists the toggled state right away.
        REGISTRY_SETVALUE()
    End Sub
    ''' <summary>
    ''' Unlike TRANSPARENT, this does not toggle: all three screens end up transparent with white
    ''' text-box backgrounds.
    ''' </summary>
    Sub TRANSPARENT_TÜMÜ()
        RichTextBox1.BackColor = Color.White
        SCREEN2.AllowTransparency = True
        SCREEN2.TransparencyKey = Color.White
        RichTextBox2.BackColor = Color.White
        SCREEN3.AllowTransparency = True
        SCREEN3.TransparencyKey = Color.White
        RichTextBox3.BackColor = Color.White
        SCREEN4.AllowTransparency = True
        SCREEN4.TransparencyKey = Color.White
        RTF_GÖSTER()
        REGISTRY_SETVALUE()
    End Sub
    Sub REGEDIT_SCREEN1()
        ' Sets regedit's LastKey to this form's settings path, written in regedit's own display
        ' form, so the editor opens at that key.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", "Bilgisayar\HKEY_CURRENT_USER\SOFTWARE\vbnet\" & Name)
        Shell("explorer C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Puts the main form and the three screens back to fixed sizes and positions on the first
    ''' screen in Screen.AllScreens, then saves and redisplays.
    ''' </summary>
    Sub KONUM_SIFIRLA()
        Dim REGKEY_SCREEN_YOL As String = "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Name
        Dim BİRİNCİ_BOYUT As Size = Screen.AllScreens(0).Bounds.Size
        Dim LOCATION As Point = New Point
        '=====================================================================================
        'EKRAN OLUŞTURMA
        '=====================================================================================
        Size = New Size(600, 400)
        ' Centers the form horizontally and places it against the bottom edge. On a 1920x1080
        ' screen: (960-300, 1080-400) = (660, 680).
        LOCATION = New Point(BİRİNCİ_BOYUT.Width \ 2 - Width \ 2, BİRİNCİ_BOYUT.Height - Height)
        Me.Location = LOCATION
        ' The position boxes first show the main form's position. The block for the selected tab
        ' then overwrites them, so they end up showing that screen.
        TB01_X.Text = LOCATION.X
        TB01_Y.Text = LOCATION.Y
        '--------------------------------------------------------------------------------------------------------
        'EK EKRAN 2
        '--------------------------------------------------------------------------------------------------------
        LOCATION = New Point(50, 150)
        SCREEN2.Size = New Size(200, 400)
        SCREEN2.Location = LOCATION
        If TabControl1.SelectedIndex = 0 Then
            TB01_X.Text = LOCATION.X
            TB01_Y.Text = LOCATION.Y
        End If
        '--------------------------------------------------------------------------------------------------------
        'EK EKRAN 3
        '--------------------------------------------------------------------------------------------------------
        SCREEN3.Size = New Size(200, 400)
        ' SCREEN3 is centered at the top band. With a width of 1920, its X is 960-100 = 860.
        LOCATION = New Point(BİRİNCİ_BOYUT.Width \ 2 - SCREEN3.Width \ 2, 150)
        SCREEN3.Location = LOCATION
        If TabControl1.SelectedIndex = 1 Then
            TB01_X.Text = LOCATION.X
            TB01_Y.Text = LOCATION.Y
        End If
        '--------------------------------------------------------------------------------------------------------
        'EK EKRAN 4
        '--------------------------------------------------------------------------------------------------------
        SCREEN4.Size = New Size(200, 400)
        ' SCREEN4 is flush with the right edge. With a width of 1920, its X is 1920-200 = 1720.
        LOCATION = New Point(BİRİNCİ_BOYUT.Width - SCREEN4.Width, 150)
        SCREEN4.Location = LOCATION
        If TabControl1.SelectedIndex = 2 Then
            TB01_X.Text = LOCATION.X
            TB01_Y.Text = LOCATION.Y
        End If
        ' Saves the reset positions before the content is redrawn.
        REGISTRY_SETVALUE()
        RTF_GÖSTER()
    End Sub

    ''' <summary>
    ''' Saves settings and text first, because End stops the program at once.
    ''' </summary>
    Sub KAPAT()
        '**********************
        'PROGRAMIN KAPATILMASI
        '**********************
        REGISTRY_SETVALUE()
        RTF_KAYDET()
        End
    End Sub
    ''' <summary>
    ''' Makes the main form and the selected tab's screen topmost. For any other tab index, SESS
    ''' stays Me.
    ''' </summary>
    Sub GETİR_ÜSTE()
        '*********************************
        'ARKAPLAN PROGRAMINI ÖNE GETİRME
        '*********************************
        Dim SESS As Form = Me
        If TabControl1.SelectedIndex = 0 Then SESS = SCREEN2
        If TabControl1.SelectedIndex = 1 Then SESS = SCREEN3
        If TabControl1.SelectedIndex = 2 Then SESS = SCREEN4
        Me.TopMost = True
        SESS.TopMost = True
        REGISTRY_SETVALUE()
    End Sub
    ''' <summary>
    ''' Reverses GETİR_ÜSTE for the same pair of forms.
    ''' </summary>
    Sub GETİR_ALTA()
        '********************************
        'ARKAYI AKTİF PROGRAMIN ALTINA GETİR
        '********************************
        Dim SESS As Form = Me
        If TabControl1.SelectedIndex = 0 Then SESS = SCREEN2
        If TabControl1.SelectedIndex = 1 Then SESS = SCREEN3
        If TabControl1.SelectedIndex = 2 Then SESS = SCREEN4
        Me.TopMost = False
        SESS.TopMost = False
        REGISTRY_SETVALUE()
    End Sub
    ''' <summary>
    ''' Keeps a reference before RemoveByKey so the removed label and its image can still be
    ''' disposed. When no control has that name, TryCast yields Nothing and nothing is removed.
    ''' </summary>
    Private Sub CIZIM_KALDIR(ByVal AD As String)
        Dim ESKİ As Label = TryCast(Me.Controls(AD), Label)
        Me.Controls.RemoveByKey(AD)
        If ESKİ IsNot Nothing Then
            If ESKİ.Image IsNot Nothing Then ESKİ.Image.Dispose()
            ESKİ.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Draws a dimension line with arrowheads at both ends and centered text at a chosen angle. It
    ''' shows the drawing on a full-form label that replaces any earlier one.
    ''' </summary>
    Sub ÖLÇÜ()
        'AÇI HESAPLAMASI
        Dim RSBD As New Bitmap(8000, 8000)
        Dim RSBD_G As Graphics = Graphics.FromImage(RSBD)
        RSBD_G.TranslateTransform(RSBD.Height \ 2, RSBD.Width \ 2)
        ' Static keeps the last color between calls. Cancelling the dialog leaves Color at its
        ' preset value, so the previous color stays.
        Static RSBD_BRS As Color = Color.Blue
        ColorDialog1.Color = RSBD_BRS
        ColorDialog1.ShowDialog()
        RSBD_BRS = ColorDialog1.Color
        Dim RSBD_FR As New SolidBrush(RSBD_BRS)
        Static RSBD_ANGLE As Integer = 0
        ' InputBox returns text that is converted to Integer. An empty entry, a
        ' cancelled box or a non-numeric entry keeps the previous angle.
        Dim RSBD_ANGLE_YENİ As Double
        ' CInt rounds half to even, so 30.5 gives 30 and 31.5 gives 32.
        If Double.TryParse(InputBox("AÇI", "AÇI", RSBD_ANGLE), RSBD_ANGLE_YENİ) Then RSBD_ANGLE = CInt(RSBD_ANGLE_YENİ)
        ' A positive GDI+ angle turns clockwise on screen, so the negation makes positive input
        ' turn counterclockwise. With 90, the line points straight up.
        RSBD_G.RotateTransform(0 - RSBD_ANGLE)
        Dim ANGLE_START As New Point(0, 0)
        Dim RSBD_TRI_START As New List(Of Point)
        RSBD_TRI_START.Add(New Point(ANGLE_START.X, ANGLE_START.Y))
        ' The start arrowhead's tip is at the origin, with its 12-pixel-wide base 20 pixels along
        ' the line.
        RSBD_TRI_START.Add(New Point(ANGLE_START.X + 20, ANGLE_START.Y + 6))
        RSBD_TRI_START.Add(New Point(ANGLE_START.X + 20, ANGLE_START.Y - 6))
        RSBD_G.FillPolygon(RSBD_FR, RSBD_TRI_START.ToArray)
        'ÖLÇÜ GÖSTERİMİ
        Static RSBD_BS As Integer = 200
        Dim RSBD_BS_YENİ As Double
        ' The parsed length is rounded into the Integer; ANGLE_START.X is 0, so it adds nothing. A
        ' length of 200 puts the end tip at x = 200.
        If Double.TryParse(InputBox("ÇİZGİ BOYU", "ÇİZGİ OLUŞTURMA", RSBD_BS), RSBD_BS_YENİ) Then RSBD_BS = RSBD_BS_YENİ + ANGLE_START.X
        Dim RSBD_END As New Point(RSBD_BS, 0)
        Dim RSBD_TRI_END As New List(Of Point)
        RSBD_TRI_END.Add(New Point(RSBD_END.X, RSBD_END.Y))
        RSBD_TRI_END.Add(New Point(RSBD_END.X - 20, RSBD_END.Y + 6))
        RSBD_TRI_END.Add(New Point(RSBD_END.X - 20, RSBD_END.Y - 6))
        RSBD_G.FillPolygon(RSBD_FR, RSBD_TRI_END.ToArray)
        Using RSBD_PEN As New Pen(RSBD_BRS, 3)
            ' The 3-pixel line is inset 4 pixels at both ends so it does not poke out past the
            ' arrow tips.
            RSBD_G.DrawLine(RSBD_PEN, New Point(ANGLE_START.X + 4, ANGLE_START.Y), New Point(RSBD_END.X - 4, RSBD_END.Y))
        End Using
        'YAZI GÖSTERİMİ
        Dim RSBD_TEXT_END As New Point(ANGLE_START.X + Math.Abs((ANGLE_START.X - RSBD_END.X) \ 2), 0)
        ' Far line alignment places the text above the anchor, and Center centers it on it, both
        ' in the rotated frame.
        Dim RSBD_TEXT_DIZ As New StringFormat With {
           .LineAlignment = StringAlignment.Far,
           .Alignment = StringAlignment.Center
       }
        Static RSBD_TEXT As String = "VB NET"
        ' A cancelled box returns an empty string, which draws nothing and becomes the next
        ' default.
        RSBD_TEXT = InputBox("METİN", "BİLGİ GİRİŞİ", RSBD_TEXT)
        Using RSBD_FONT As New Font("ARIAL", 20)
            RSBD_G.DrawString(RSBD_TEXT, RSBD_FONT, RSBD_FR, RSBD_TEXT_END, RSBD_TEXT_DIZ)
        End Using
        ' These GDI objects are released here; the bitmap RSBD is still needed for the copy below.
        RSBD_FR.Dispose()
        RSBD_TEXT_DIZ.Dispose()
        RSBD_G.Dispose()
        '===========================================
        Dim RSBD_LBL As New Label
        ' The fixed name is the key CIZIM_KALDIR looks up, so removing before adding leaves only
        ' one drawing label.
        RSBD_LBL.Name = "CIZIM"
        RSBD_LBL.Left = Me.Width
        RSBD_LBL.Dock = DockStyle.Fill
        CIZIM_KALDIR(RSBD_LBL.Name)
        Me.Controls.Add(RSBD_LBL)
        ' The image takes the label's size as it is at this point.
        Dim RSBD_LBL_IMG As New Bitmap(RSBD_LBL.Width, RSBD_LBL.Height)
        Dim RSBD_LBL_IMG_G As Graphics = Graphics.FromImage(RSBD_LBL_IMG)
        ' Shifts the copy so the bitmap's center lands on the label's center. For a 600x400 label
        ' the offset is (-3700, -3800), placing (4000, 4000) at (300, 200).
        RSBD_LBL_IMG_G.TranslateTransform(CInt(RSBD_LBL_IMG.Width \ 2 - RSBD.Width \ 2), CInt(RSBD_LBL_IMG.Height \ 2 - RSBD.Height \ 2))
        RSBD_LBL_IMG_G.DrawImage(RSBD, 0, 0, RSBD.Width, RSBD.Height)
        RSBD_LBL_IMG_G.Dispose()
        RSBD.Dispose()
        RSBD_LBL.Visible = True
        RSBD_LBL.Image = RSBD_LBL_IMG
        ' Brings the drawing in front of the form's other controls.
        RSBD_LBL.BringToFront()
        '*================================================================
        'AÇI+ÖLÇÜ
        '*================================================================
    End Sub
    '=====================================================================================
    'ÖLÇÜ'LÜ ÇİZGİ ÇİZİMİ
    Sub ÖLÇÜ_SOL()
        'AÇI HESAPLAMASI
        Dim RSBD As New Bitmap(8000, 8000)
        Dim RSBD_G As Graphics = Graphics.FromImage(RSBD)
        Static RSBD_BRS As Color = Color.Blue
        ColorDialog1.Color = RSBD_BRS
        ColorDialog1.ShowDialog()
        RSBD_BRS = ColorDialog1.Color
        Dim RSBD_FR As New SolidBrush(RSBD_BRS)
        ' The origin move only has to happen before the first drawing call, so its place after the
        ' color dialog changes nothing.
        RSBD_G.TranslateTransform(RSBD.Height \ 2, RSBD.Width \ 2)
        Static RSBD_ANGLE As Integer = 0
        Dim RSBD_ANGLE_YENİ As Double
        If Double.TryParse(InputBox("AÇI", "AÇI", RSBD_ANGLE), RSBD_ANGLE_YENİ) Then RSBD_ANGLE = CInt(RSBD_ANGLE_YENİ)
        RSBD_G.RotateTransform(0 - RSBD_ANGLE)
        Dim ANGLE_START As New Point(0, 0)
        Dim RSBD_TRI_START As New List(Of Point)
        RSBD_TRI_START.Add(New Point(ANGLE_START.X, ANGLE_START.Y))
        RSBD_TRI_START.Add(New Point(ANGLE_START.X + 20, ANGLE_START.Y + 6))
        RSBD_TRI_START.Add(New Point(ANGLE_START.X + 20, ANGLE_START.Y - 6))
        RSBD_G.FillPolygon(RSBD_FR, RSBD_TRI_START.ToArray)
        'ÖLÇÜ GÖSTERİMİ
        Static RSBD_BS As Integer = 200
        Dim RSBD_BS_YENİ As Double
        If Double.TryParse(InputBox("ÇİZGİ BOYU", "ÇİZGİ OLUŞTURMA", RSBD_BS), RSBD_BS_YENİ) Then RSBD_BS = RSBD_BS_YENİ + ANGLE_START.X
        ' With no end arrowhead, the line simply stops 4 pixels short of the entered length.
        Dim RSBD_END As New Point(RSBD_BS, 0)
        Using RSBD_PEN As New Pen(RSBD_BRS, 3)
            RSBD_G.DrawLine(RSBD_PEN, New Point(ANGLE_START.X + 4, ANGLE_START.Y), New Point(RSBD_END.X - 4, RSBD_END.Y))
        End Using
        'YAZI GÖSTERİMİ
        Dim RSBD_TEXT_END As New Point(ANGLE_START.X + Math.Abs((ANGLE_START.X - RSBD_END.X) \ 2), 0)
        Dim RSBD_TEXT_DIZ As New StringFormat With {
       .LineAlignment = StringAlignment.Far,
       .Alignment = StringAlignment.Center
        }
        Static RSBD_TEXT As String = "VB NET"
        RSBD_TEXT = InputBox("METİN", "BİLGİ GİRİŞİ", RSBD_TEXT)
        Using RSBD_FONT As New Font("ARIAL", 20)
            RSBD_G.DrawString(RSBD_TEXT, RSBD_FONT, RSBD_FR, RSBD_TEXT_END, RSBD_TEXT_DIZ)
        End Using
        RSBD_FR.Dispose()
        RSBD_TEXT_DIZ.Dispose()
        RSBD_G.Dispose()
        '===========================================
        Dim RSBD_LBL As New Label
        RSBD_LBL.Name = "CIZIM"
        RSBD_LBL.Left = Me.Width
        RSBD_LBL.Dock = DockStyle.Fill
        CIZIM_KALDIR(RSBD_LBL.Name)
        Me.Controls.Add(RSBD_LBL)
        Dim RSBD_LBL_IMG As New Bitmap(RSBD_LBL.Width, RSBD_LBL.Height)
        Dim RSBD_LBL_IMG_G As Graphics = Graphics.FromImage(RSBD_LBL_IMG)
        RSBD_LBL_IMG_G.TranslateTransform(CInt(RSBD_LBL_IMG.Width \ 2 - RSBD.Width \ 2), CInt(RSBD_LBL_IMG.Height \ 2 - RSBD.Height \ 2))
        RSBD_LBL_IMG_G.DrawImage(RSBD, 0, 0, RSBD.Width, RSBD.Height)
        RSBD_LBL_IMG_G.Dispose()
        RSBD.Dispose()
        RSBD_LBL.Visible = True
        RSBD_LBL.Image = RSBD_LBL_IMG
        ' The click handler added next reruns this routine, which removes and disposes this label
        ' through CIZIM_KALDIR before making a new one.
        RSBD_LBL.BringToFront()
        '*================================================================
        'AÇI+ÖLÇÜ
        '*================================================================
        AddHandler RSBD_LBL.Click, Sub() ÖLÇÜ_SOL()
    End Sub
End Class
