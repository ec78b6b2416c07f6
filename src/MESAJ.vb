' Runs a full-screen window holding a RichTextBox that serves as an on-screen note. In it the user
' types text, pastes pictures, inserts arrow glyphs and draws measurement lines, all from a
' context menu that MOUSE_SAG rebuilds each time it opens. Settings persist under
' HKEY_CURRENT_USER: the window position and dialog folders under SOFTWARE\MESAJ, and the move
' step, reset position and always-on-top flag under SOFTWARE\vbnet. Timer1 ticks once a second to
' watch for Ctrl+Shift, hide the caret and reassert TopMost, and several menu actions pause it
' while their dialogs are open. Timer2 drives a rubber-band rectangle from the mouse button state,
' and further notes are new MESAJ instances.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Public Class MESAJ
    'KEY
    Private Shared hKeyboardHook As Integer
    'MOUSE
    Private Shared hMouseHook As Integer
    Public Const WH_KEYBOARD_LL As Integer = 13
    Public Const WH_MOUSE_LL As Integer = 14
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_KEYUP As Integer = &H101
    Private Const WM_LBUTTONDBLCLK As Integer = &H203
    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const WM_LBUTTONUP As Integer = &H202
    Private Const WM_MBUTTONDBLCLK As Integer = &H209
    Private Const WM_MBUTTONDOWN As Integer = &H207
    Private Const WM_MBUTTONUP As Integer = &H208
    Private Const WM_MOUSEMOVE As Integer = &H200
    Private Const WM_RBUTTONDBLCLK As Integer = &H206
    Private Const WM_RBUTTONDOWN As Integer = &H204
    Private Const WM_RBUTTONUP As Integer = &H205
    Private Const WM_SYSKEYDOWN As Integer = &H104
    Private Const WM_SYSKEYUP As Integer = &H105


    ''' <summary>
    ''' Corners of the rectangle DORTGEN_ÇİZ draws, as pointer screen positions minus the form's
    ''' Left and Top. P1 follows the pointer while the left button is held and P2 while it is not.
    ''' </summary>
    Dim P1 As New Point()
    Dim P2 As New Point()

    ''' <summary>
    ''' Returns a nonzero value when the key is down. RichTextBox1_KeyDown calls it with the virtual
    ''' key codes 37 to 40, which are the four arrow keys.
    ''' </summary>
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vkey As Integer) As Integer
    Private Declare Function HideCaret Lib "user32" (ByVal hwnd As Integer) As Integer

    ''' <summary>
    ''' End stops the whole process, so closing any one MESAJ window also closes every other MESAJ
    ''' window that Ctrl+N or the menu opened.
    ''' </summary>
    Private Sub MESAJ_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
    ''' <summary>
    ''' Saves the position before any branch runs, so a Ctrl+arrow move made on this press is
    ''' recorded on the next key press. REGISTRY_GETVALUE reads these values back at load and before
    ''' file dialogs.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "MESAJX", Me.Location.X)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "MESAJY", Me.Location.Y)

        ' Shift+Up and Shift+Down only zoom and return early, so they never reach the step-size
        ' code or the DXDY registry read below.
        If e.KeyCode = Keys.Up And e.Shift Then
            ZOOM_ARTI()
            Exit Sub
        End If
        If e.KeyCode = Keys.Down And e.Shift Then
            ZOOM_EKSI()
            Exit Sub
        End If
        ' DXDY is the number of pixels one Ctrl+arrow press moves the window. Until the vbnet key
        ' exists, GetValue returns Nothing instead of the "2" default, and Nothing converts to 0.
        Dim DXDY As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DXDY", "2")
        If e.KeyCode = Keys.Right And e.Control = True Then
            Me.Left += DXDY
        End If
        If e.KeyCode = Keys.Left And e.Control = True Then
            Me.Left -= DXDY
        End If
        If e.KeyCode = Keys.Up And e.Control = True Then
            Me.Top -= DXDY
        End If

        If e.KeyCode = Keys.Down And e.Control = True Then
            Me.Top += DXDY
        End If

        ' Up and Down without modifiers only change the stored step, and the new step applies on
        ' the next Ctrl+arrow press. For example, 2 becomes 3 on Up.
        If e.KeyCode = Keys.Up And e.Control = False And e.Shift = False Then
            DXDY = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DXDY", "2")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DXDY", Math.Abs(DXDY + 1))
        End If

        ' Down lowers the step but keeps it at least 1. A step of 1 drops to 0 and is clamped back
        ' to 1, so the window can always move.
        If e.KeyCode = Keys.Down And e.Control = False And e.Shift = False Then
            DXDY = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DXDY", "2")
            DXDY -= 1
            If DXDY <= 0 Then DXDY = 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DXDY", Math.Abs(DXDY))
        End If
        ' Shift+Esc closes the form, and FormClosed then ends the program. The Apps (menu) key
        ' opens the same menu as a right click.
        If e.KeyCode = Keys.Escape And e.Shift Then Me.Close()
        If e.KeyCode = Keys.Apps Then MOUSE_SAG()
    End Sub
    ''' <summary>
    ''' Sizes the form to the primary screen before restoring the saved position. The menu is shown
    ''' straight away, so a new window opens with its commands visible.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Interval = 1000
        Timer1.Enabled = True
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height
        REGISTRY_GETVALUE()
        RTB1_ORTALA()
        MOUSE_SAG()
    End Sub
    ''' <summary>
    ''' Ctrl+N opens a separate MESAJ window with its own text and timers. Because FormClosed calls
    ''' End, closing either window ends both.
    ''' </summary>
    Private Sub RichTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyDown
        If e.KeyCode = Keys.N And e.Control Then
            Dim YZ As New MESAJ
            YZ.Show()
        End If
        ' BLOCK CURSOR MOVEMENT
        ' BLOCK CONTROL+ARROW KEYS'
        ' BLOCK SHIFT+ARROW KEYS'
        ' BLOCK ARROW KEYS'
        ' Mono: user32 has no GetAsyncKeyState; uncaught, the key's exception closes every form.
        Try
        ' CtrlKeyDown is a Boolean, and VB turns True into -1 (all bits set) for And. True And
        ' state therefore keeps the key state, and False gives 0. Marking the key handled stops
        ' the box from moving the caret. Up and Down are blocked with any modifier, but Left and
        ' Right only with Ctrl.
        If My.Computer.Keyboard.CtrlKeyDown And GetAsyncKeyState(37) Then
            e.Handled = True
        ElseIf My.Computer.Keyboard.CtrlKeyDown And GetAsyncKeyState(39) Then
            e.Handled = True
        ElseIf My.Computer.Keyboard.CtrlKeyDown And GetAsyncKeyState(38) Then
            e.Handled = True
        ElseIf My.Computer.Keyboard.CtrlKeyDown And GetAsyncKeyState(40) Then
            e.Handled = True
        ElseIf My.Computer.Keyboard.ShiftKeyDown And GetAsyncKeyState(38) Then
            e.Handled = True
        ElseIf My.Computer.Keyboard.ShiftKeyDown And GetAsyncKeyState(40) Then
            e.Handled = True
        ElseIf GetAsyncKeyState(38) Then
            e.Handled = True
        ElseIf GetAsyncKeyState(40) Then
            e.Handled = True
        End If
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub
    ''' <summary>
    ''' The wheel moves the whole window 10 pixels instead of scrolling the text. A positive delta
    ''' (wheel turned away from the user) raises the window, and a negative delta lowers it.
    ''' </summary>
    Private Sub RichTextBox1_MouseWheel(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseWheel
        If e.Delta > 0 Then
            Me.Top -= 10
        End If

        If e.Delta < 0 Then
            Me.Top += 10
        End If
    End Sub
    ''' <summary>
    ''' The caption mirrors the note's text, so the text also shows wherever the window title is
    ''' shown.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        Me.Text = RichTextBox1.Text
    End Sub
    ''' <summary>
    ''' Clears the menu first so repeated calls don't pile up items. Each AddHandler attaches to the
    ''' item just added (Count - 1). The handlers are parameterless Subs, which VB's relaxed
    ''' delegate conversion accepts for the Click event. Show does not block, so Timer1 is turned
    ''' back on as soon as the menu appears.
    ''' </summary>
    Sub MOUSE_SAG()
        Timer1.Enabled = False
        ContextMenuStrip1.Items.Clear()
        ContextMenuStrip1.Items.Add("RESİM DEĞİŞTİR")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RESİM_DEĞİŞTİR
        ContextMenuStrip1.Items.Add("YAZ... (KAYDIRMA CTR+OKLAR)  (ZOOM SHIFT+YUKARI/AŞAĞI OKLAR)")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ZOOM_ARTI
        ContextMenuStrip1.Items.Add("AÇ(RTF)")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB_AÇ
        ContextMenuStrip1.Items.Add("KAYDET(RTF)")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB_KAYDET
        ContextMenuStrip1.Items.Add("SİMGE EKLE")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SİMGE_EKLE
        ContextMenuStrip1.Items.Add("SOL OK")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CM_SOL_OK
        ContextMenuStrip1.Items.Add("SAĞ OK")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CM_SAĞ_OK
        ContextMenuStrip1.Items.Add("YUKARI OK")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CM_YUKARI_OK
        ContextMenuStrip1.Items.Add("AŞAĞI OK")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CM_AŞAĞI_OK
        ContextMenuStrip1.Items.Add("YATAY ÖLÇÜ")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CM_YATAY_ÖLÇÜ
        ContextMenuStrip1.Items.Add("SOLA YASLA")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SOLA_YASLA
        ContextMenuStrip1.Items.Add("ORTALA")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_ORTALA
        ContextMenuStrip1.Items.Add("SAĞA YASLA")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SAĞA_YASLA
        ContextMenuStrip1.Items.Add("SATIR ARALIĞI")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SATIR_ARALIĞI
        ContextMenuStrip1.Items.Add("FONT")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_FONT
        ContextMenuStrip1.Items.Add("RENK")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_RENK
        ' The flag is stored as the text of a Boolean, such as "True", and converts back to a
        ' Boolean here. The default "0" gives False, and the label shows the current state, as in
        ' "(False)".
        Dim ÜSTTE As Boolean = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "ÜSTTE", "0")
        ContextMenuStrip1.Items.Add("HER ZAMAN ÜSTTE (" & CStr(ÜSTTE) & ")")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf HER_ZAMAN_ÜSTTE
        ContextMenuStrip1.Items.Add("LB1_OK")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LB1_OK
        ContextMenuStrip1.Items.Add("GİZLE")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CM_GİZLE
        ContextMenuStrip1.Items.Add("GÖSTER")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf CM_GÖSTER
        ContextMenuStrip1.Items.Add("KONUM_SIFIRLA")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KONUM_SIFIRLA
        ContextMenuStrip1.Items.Add("YENİ RESİM EKLE")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf YENİ_RESİM_EKLE
        ContextMenuStrip1.Items.Add("RESİM İLAVE ET")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RESİM_İLAVE_ET
        ContextMenuStrip1.Items.Add("GÖZAT")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖZAT
        ' This item has no handler; it only reminds the user of the Ctrl+Shift shortcut that
        ' Timer1_Tick watches for.
        ContextMenuStrip1.Items.Add("KOMUTLARI GÖSTER (SHIFT+CONTROL)")
        ContextMenuStrip1.Items.Add("KAPAT")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAPAT
        ' Selecting the first item lets arrow keys and Enter work in the menu at once.
        ContextMenuStrip1.Items(0).Select()
        'Side by side display's
        If Screen.AllScreens.Length > 1 Then
            ' In either branch the menu opens at 100 pixels past the primary working area's width,
            ' at the pointer's current height.
            ContextMenuStrip1.Show(My.Computer.Screen.WorkingArea.Width + 100, MousePosition.Y)
        Else
            ContextMenuStrip1.Show(My.Computer.Screen.WorkingArea.Width + 100, MousePosition.Y)
        End If
        Timer1.Enabled = True
    End Sub
    Sub YENİ_MESAJ()
        ' Static keeps the counter for this window between calls, so each note opened from it gets
        ' the next number in its tray tooltip.
        Static I As Integer
        'PRESERVED = STATIC'
        I += 1
        Dim MESAJ As New MESAJ
        MESAJ.NotifyIcon1.Text = "MESAJ -" & I.ToString
        MESAJ.Width = Screen.PrimaryScreen.Bounds.Width
        MESAJ.Height = Screen.PrimaryScreen.Bounds.Height
        Dim X As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJX", "0")
        Dim Y As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJY", "0")
        Me.Location = New Point(X, Y)
        MESAJ.Show()
    End Sub
    Sub GÖZAT()
        ' The folder path is wrapped in quotes so Explorer gets it as one argument even when it
        ' contains spaces.
        Shell("EXPLORER """ & Application.StartupPath & """", AppWinStyle.NormalFocus)
    End Sub
    ''' <summary>
    ''' Writes the reset position under the vbnet key, then reads it back and applies it. With a
    ''' 1080-pixel-tall form, Y becomes 540, which puts the window's top edge at mid-screen.
    ''' YENİ_RESİM_EKLE reads the same values.
    ''' </summary>
    Sub KONUM_SIFIRLA()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJX", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJY", Me.Height \ 2)

        Dim X As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJX", "0")
        Dim Y As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJY", "0")
        Me.Location = New Point(X, Y)
    End Sub
    ''' <summary>
    ''' Adds a 40x100 label that carries a red upward arrow. It is centred horizontally on the
    ''' pointer, with the arrow tip at the pointer's height. Every call adds another label, all with
    ''' the same name.
    ''' </summary>
    Sub LB1_OK()
        Dim MP As New System.Drawing.Point(MousePosition.X, MousePosition.Y)
        Dim JP As New Label
        With JP
            .Name = "MESAJ1"
            .Size = New Size(40, 100)
            .Location = New Point(MP.X - JP.Width \ 2, MP.Y)
            .BorderStyle = BorderStyle.None
            .TabStop = False
            .Font = New Font("Arial", 12, FontStyle.Bold)
            .ForeColor = Color.Red
            .BackColor = Color.White
            ' Inside the With block this still sets the form's TopMost, not the label's.
            Me.TopMost = True
        End With

        Dim bmp As New Bitmap(JP.Width, JP.Height)
        Dim g As Graphics
        g = Graphics.FromImage(bmp)
        ' These locals hide the P1 and P2 fields. The tip sits at (20,0), the head's base runs
        ' from (12,40) to (28,40), and the 2-pixel shaft runs from y=3 down to the label's bottom
        ' edge at 100.
        Dim P1 As New Point(JP.Width \ 2, 0)
        Dim P2 As New Point(P1.X, P1.Y + 3)
        Dim P3 As New Point(P1.X, P1.Y + 100)
        Dim P4 As New Point(P1.X - 8, P1.Y + 40)
        Dim P5 As New Point(P1.X + 8, P1.Y + 40)
        g.FillPolygon(Brushes.Red, {P1, P4, P5, P1})
        g.DrawLine(New Pen(Color.Red, 2), P2, P3)
        JP.BackgroundImage = bmp

        Me.Controls.Add(JP)
        JP.BringToFront()
        ' A mouse down on the arrow opens the menu.
        AddHandler JP.MouseDown, AddressOf MOUSE_SAG
    End Sub
    ''' <summary>
    ''' Close raises FormClosed, which already calls End, so the End that follows is reached only if
    ''' that handler returns.
    ''' </summary>
    Sub KAPAT()
        Me.Close()
        End
    End Sub
    ''' <summary>
    ''' Flips the stored flag with Xor True, so False becomes True and True becomes False. It then
    ''' reads the flag back and applies it. Timer1_Tick keeps reapplying TopMost while the flag is
    ''' True.
    ''' </summary>
    Sub HER_ZAMAN_ÜSTTE()
        Dim x As Boolean = True
        Dim ÜSTTE As Boolean = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "ÜSTTE", "0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "ÜSTTE", ÜSTTE Xor x)
        Dim ÜSTTE1 As Boolean = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "ÜSTTE", "0")
        Me.TopMost = ÜSTTE1
    End Sub
    ''' <summary>
    ''' Draws a double-headed measurement arrow with a caption on an 8000x8000 bitmap. Color, angle,
    ''' length and text are Static, so each prompt offers the last answer. A docked label named
    ''' CIZIM, which replaces any earlier one, shows the result. Clicking the drawing opens the
    ''' menu.
    ''' </summary>
    Sub ÖLÇÜ()
        Timer1.Enabled = False

        Dim PİCTURE As New Bitmap(8000, 8000)
        Dim g As Graphics = Graphics.FromImage(PİCTURE)
        ' Moves the origin to the bitmap's centre at (4000,4000). Rotating by -A then turns the
        ' line counterclockwise on screen, because GDI+ y points down and positive rotation is
        ' clockwise. For example, A=90 makes the line point straight up.
        g.TranslateTransform(PİCTURE.Height \ 2, PİCTURE.Width \ 2)
        Static D As Color = Color.Blue
        ColorDialog1.Color = D
        ColorDialog1.ShowDialog()
        D = ColorDialog1.Color
        Dim Brush As New SolidBrush(D)
        Static A As Integer
        A = InputBox("AÇI", "AÇI", A)
        g.RotateTransform(-A)
        Dim X1 As New Point(0, 0)
        Dim O1 As New List(Of Point)
        ' The left head is a triangle with its tip at the origin and a 12-pixel-wide base 20
        ' pixels to the right. The right head below mirrors it at XB.
        O1.Add(New Point(X1.X, X1.Y))
        O1.Add(New Point(X1.X + 20, X1.Y + 6))
        O1.Add(New Point(X1.X + 20, X1.Y - 6))
        g.FillPolygon(Brush, O1.ToArray)
        Static XB As Integer = 200
        XB = InputBox("ÇİZGİ BOYU", "ÇİZGİ OLUŞTURMA", XB) + X1.X
        Dim X2 As New Point(XB, 0)
        Dim O2 As New List(Of Point)
        O2.Add(New Point(X2.X, X2.Y))
        O2.Add(New Point(X2.X - 20, X2.Y + 6))
        O2.Add(New Point(X2.X - 20, X2.Y - 6))
        g.FillPolygon(Brush, O2.ToArray)
        ' The shaft stops 4 pixels short of each tip so the 3-pixel pen does not blunt the arrow
        ' points.
        g.DrawLine(New Pen(D, 3), New Point(X1.X + 4, X1.Y), New Point(X2.X - 4, X2.Y))
        ' R is the midpoint of the line; XB=200 gives R=(100,0). Far line alignment puts the
        ' text's bottom at R, so the caption sits just above the line and is centred on it.
        Dim R As New Point(X1.X + Math.Abs((X1.X - X2.X) \ 2), 0)
        Dim FORMAT As New StringFormat
        FORMAT.LineAlignment = StringAlignment.Far
        FORMAT.Alignment = StringAlignment.Center
        Static S As String = "VB NET"
        S = InputBox("METİN", "BİLGİ GİRİŞİ", S)
        g.DrawString(S, New Font("ARIAL", 20), Brush, R, FORMAT)
        Dim PIC_ÖLÇÜ As New Label
        With PIC_ÖLÇÜ
            .Name = "CIZIM"
            .Left = Me.Width
            .Dock = DockStyle.Fill
        End With
        ' Removing the CIZIM control before adding the new one means at most one drawing is on the
        ' form at a time.
        Me.Controls.RemoveByKey("CIZIM")
        Me.Controls.Add(PIC_ÖLÇÜ)
        Dim picture2 As Bitmap
        ' The bitmap is created after the label is added and docked, so it takes the form's client
        ' size.
        picture2 = New Bitmap(PIC_ÖLÇÜ.Width, PIC_ÖLÇÜ.Height)
        Dim I = Graphics.FromImage(picture2)
        ' Centres the 8000-pixel image on the label. For a 1920x1080 label the offset is
        ' (960-4000, 540-4000) = (-3040,-3460), so the arrow's origin lands at the label's centre.
        I.TranslateTransform(((picture2.Width \ 2) - PİCTURE.Width \ 2), (picture2.Height \ 2) - PİCTURE.Height \ 2)
        I.DrawImage(PİCTURE, 0, 0, PİCTURE.Width, PİCTURE.Height)
        ' The large work bitmap and its Graphics are freed now, but picture2 stays alive as the
        ' label's image.
        I.Dispose() : g.Dispose() : PİCTURE.Dispose()
        PIC_ÖLÇÜ.Visible = True
        PIC_ÖLÇÜ.Image = picture2
        PIC_ÖLÇÜ.BringToFront()
        AddHandler PIC_ÖLÇÜ.Click, AddressOf MOUSE_SAG
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Works like ÖLÇÜ but draws only the head at the line's start. Clicking the drawing runs this
    ''' method again, so it can be redrawn with a new angle, length or text. Its Static values are
    ''' kept apart from ÖLÇÜ's.
    ''' </summary>
    Sub ÖLÇÜ_SOL()
        Timer1.Enabled = False
        Dim PİCTURE As New Bitmap(8000, 8000)
        Dim g As Graphics = Graphics.FromImage(PİCTURE)
        Static D As Color = Color.Blue
        ColorDialog1.Color = D
        ColorDialog1.ShowDialog()
        D = ColorDialog1.Color
        Dim Brush As New SolidBrush(D)
        g.TranslateTransform(PİCTURE.Height \ 2, PİCTURE.Width \ 2)
        Static A As Integer
        A = InputBox("AÇI", "AÇI", A)
        g.RotateTransform(-A)
        Dim X1 As New Point(0, 0)
        Dim O1 As New List(Of Point)
        O1.Add(New Point(X1.X, X1.Y))
        O1.Add(New Point(X1.X + 20, X1.Y + 6))
        O1.Add(New Point(X1.X + 20, X1.Y - 6))
        g.FillPolygon(Brush, O1.ToArray)
        Static XB As Integer = 200
        XB = InputBox("ÇİZGİ BOYU", "ÇİZGİ OLUŞTURMA", XB) + X1.X
        Dim X2 As New Point(XB, 0)
        g.DrawLine(New Pen(D, 3), New Point(X1.X + 4, X1.Y), New Point(X2.X - 4, X2.Y))
        Dim R As New Point(X1.X + Math.Abs((X1.X - X2.X) \ 2), 0)
        Dim FORMAT As New StringFormat
        FORMAT.LineAlignment = StringAlignment.Far
        FORMAT.Alignment = StringAlignment.Center
        Static S As String = "VB NET"
        S = InputBox("METİN", "BİLGİ GİRİŞİ", S)
        g.DrawString(S, New Font("ARIAL", 20), Brush, R, FORMAT)
        Dim PIC_ÖLÇÜ As New Label
        With PIC_ÖLÇÜ
            .Name = "CIZIM"
            .Left = Me.Width
            .Dock = DockStyle.Fill
        End With
        Me.Controls.RemoveByKey("CIZIM")
        Me.Controls.Add(PIC_ÖLÇÜ)
        Dim picture2 As Bitmap
        picture2 = New Bitmap(PIC_ÖLÇÜ.Width, PIC_ÖLÇÜ.Height)
        Dim I = Graphics.FromImage(picture2)
        I.TranslateTransform(((picture2.Width \ 2) - PİCTURE.Width \ 2), (picture2.Height \ 2) - PİCTURE.Height \ 2)
        I.DrawImage(PİCTURE, 0, 0, PİCTURE.Width, PİCTURE.Height)
        I.Dispose() : g.Dispose() : PİCTURE.Dispose()
        PIC_ÖLÇÜ.Visible = True
        PIC_ÖLÇÜ.Image = picture2
        PIC_ÖLÇÜ.BringToFront()
        AddHandler PIC_ÖLÇÜ.Click, AddressOf ÖLÇÜ_SOL
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Works like ÖLÇÜ_SOL but draws only the head at the far end, at XB. Clicking the drawing runs
    ''' this method again.
    ''' </summary>
    Sub ÖLÇÜ_SAG()
        Timer1.Enabled = False
        Dim PİCTURE As New Bitmap(8000, 8000)
        Dim g As Graphics = Graphics.FromImage(PİCTURE)
        Static D As Color = Color.Blue
        ColorDialog1.Color = D
        ColorDialog1.ShowDialog()
        D = ColorDialog1.Color
        Dim Brush As New SolidBrush(D)
        g.TranslateTransform(PİCTURE.Height \ 2, PİCTURE.Width \ 2)
        Static A As Integer
        A = InputBox("AÇI", "AÇI", A)
        g.RotateTransform(-A)
        Dim X1 As New Point(0, 0)
        Static XB As Integer = 200
        XB = InputBox("ÇİZGİ BOYU", "ÇİZGİ OLUŞTURMA", XB) + X1.X
        Dim X2 As New Point(XB, 0)
        Dim O2 As New List(Of Point)
        O2.Add(New Point(X2.X, X2.Y))
        O2.Add(New Point(X2.X - 20, X2.Y + 6))
        O2.Add(New Point(X2.X - 20, X2.Y - 6))
        g.FillPolygon(Brush, O2.ToArray)
        g.DrawLine(New Pen(D, 3), New Point(X1.X + 4, X1.Y), New Point(X2.X - 4, X2.Y))
        Dim R As New Point(X1.X + Math.Abs((X1.X - X2.X) \ 2), 0)
        Dim FORMAT As New StringFormat
        FORMAT.LineAlignment = StringAlignment.Far
        FORMAT.Alignment = StringAlignment.Center
        Static S As String = "VB NET"
        S = InputBox("METİN", "BİLGİ GİRİŞİ", S)
        g.DrawString(S, New Font("ARIAL", 20), Brush, R, FORMAT)
        Dim PIC_ÖLÇÜ As New Label
        With PIC_ÖLÇÜ
            .Name = "CIZIM"
            .Left = Me.Width
            .Dock = DockStyle.Fill
        End With
        'E ÖNCEKİNİ SİLİYOR'
        Me.Controls.RemoveByKey("CIZIM")
        Me.Controls.Add(PIC_ÖLÇÜ)
        Dim picture2 As Bitmap
        picture2 = New Bitmap(PIC_ÖLÇÜ.Width, PIC_ÖLÇÜ.Height)
        Dim I = Graphics.FromImage(picture2)
        I.TranslateTransform(((picture2.Width \ 2) - PİCTURE.Width \ 2), (picture2.Height \ 2) - PİCTURE.Height \ 2)
        I.DrawImage(PİCTURE, 0, 0, PİCTURE.Width, PİCTURE.Height)
        I.Dispose() : g.Dispose() : PİCTURE.Dispose()
        PIC_ÖLÇÜ.Visible = True
        PIC_ÖLÇÜ.Image = picture2
        PIC_ÖLÇÜ.BringToFront()
        AddHandler PIC_ÖLÇÜ.Click, AddressOf ÖLÇÜ_SAG
        Timer1.Enabled = True
    End Sub
    Sub SİMGE_EKLE()
        ' Timer1 ticks while a modal dialog is open, so it is stopped to keep its Ctrl+Shift check
        ' and TopMost changes out of the way until fontlar closes.
        Timer1.Enabled = False
        fontlar.ShowDialog()
        Timer1.Enabled = True
    End Sub
    Sub RTB_KAYDET()
        ' Restores the saved folders and window position before the dialog opens. With more than
        ' one screen, the window is then moved right to 100 pixels past the primary working area's
        ' width.
        REGISTRY_GETVALUE()
        SaveFileDialog1.Filter = "RTF|*.RTF|*.*|*.*"
        SaveFileDialog1.FileName = "SAYFA01.RTF"
        If Screen.AllScreens.Length > 1 Then
            Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        End If
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            REGISTRY_GETVALUE()
            ' SaveFile with only a path writes RTF, whatever extension the user typed.
            RichTextBox1.SaveFile(SaveFileDialog1.FileName)
        End If
    End Sub
    Sub RTB_AÇ()
        OpenFileDialog1.Filter = "RTF|*.RTF|*.*|*.*"
        OpenFileDialog1.FileName = "SAYFA01.RTF"
        If Screen.AllScreens.Length > 1 Then
            Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        End If
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            REGISTRY_GETVALUE()
            ' Stores the chosen file path under the keys that REGISTRY_GETVALUE later uses as the
            ' dialogs' starting folders.
            REGISTRY_SETVALUE()
            ' LoadFile with only a path expects RTF and throws ArgumentException for a file that
            ' is not RTF: such a file, picked through *.*, is loaded as plain text.
            Try
                RichTextBox1.LoadFile(OpenFileDialog1.FileName)
            Catch ex As ArgumentException
                RichTextBox1.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            End Try
        End If
    End Sub
    Sub RTB1_SOLA_YASLA()
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
    End Sub
    Sub RTB1_ORTALA()
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Sub RTB1_SAĞA_YASLA()
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
    End Sub
    ''' <summary>
    ''' SelectionCharOffset moves the selected text's baseline up for positive values and down for
    ''' negative ones, in pixels. Cancel returns an empty string, which is not numeric, so the
    ''' method exits without changing anything.
    ''' </summary>
    Sub RTB1_SATIR_ARALIĞI()
        Dim S As String = InputBox("BİLGİ GİRİŞİ", "SATIR ARALIĞI", RichTextBox1.SelectionCharOffset)
        If Not (IsNumeric(S)) Then Exit Sub
        RichTextBox1.SelectionCharOffset = S
    End Sub
    ''' <summary>
    ''' The dialog starts from the selection's font, and whatever font the dialog ends with is
    ''' applied to the selection. Setting SelectionLength to 0 afterwards collapses the selection.
    ''' </summary>
    Sub RTB1_FONT()
        Timer1.Enabled = False
        FontDialog1.Font = RichTextBox1.SelectionFont
        FontDialog1.ShowDialog()
        RichTextBox1.SelectionFont = FontDialog1.Font
        Timer1.Enabled = True
        RichTextBox1.SelectionLength = 0
    End Sub
    Sub RTB1_RENK()
        ColorDialog1.Color = RichTextBox1.SelectionColor
        ColorDialog1.ShowDialog()
        RichTextBox1.SelectionColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' Only the right button opens the menu. MOUSE_SAG turns Timer1 back on after showing the menu.
    ''' </summary>
    Public Sub RichTextBox1_MouseDown( _
    ByVal sender As Object, _
    ByVal e As MouseEventArgs) _
    Handles RichTextBox1.MouseDown
        If e.Button = MouseButtons.Right Then
            Timer1.Enabled = False
            MOUSE_SAG()
        End If
    End Sub
    ''' <summary>
    ''' Saves the full file names the two dialogs hold, and REGISTRY_GETVALUE uses them as starting
    ''' folders.
    ''' </summary>
    Sub REGISTRY_SETVALUE()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "OpenFileDialog1.InitialDirectory", OpenFileDialog1.FileName)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "SaveFileDialog1.InitialDirectory", SaveFileDialog1.FileName)
    End Sub
    ''' <summary>
    ''' Falls back to the application folder when a value is missing. If the SOFTWARE\MESAJ key
    ''' itself is absent, GetValue returns Nothing instead of the default, and X and Y then convert
    ''' to 0. Restoring the position here is why file actions also move the window.
    ''' </summary>
    Sub REGISTRY_GETVALUE()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "OpenFileDialog1.InitialDirectory", Application.StartupPath)
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "SaveFileDialog1.InitialDirectory", Application.StartupPath)
        Dim X As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "MESAJX", "0")
        Dim Y As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\MESAJ", "MESAJY", "0")

        Me.Location = New Point(X, Y)
    End Sub
    ''' <summary>
    ''' Replaces the whole note with the picture's file name (without extension) on one line,
    ''' followed by the picture.
    ''' </summary>
    Sub RESİM_DEĞİŞTİR()
        REGISTRY_GETVALUE()
        Timer1.Enabled = False
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = "Png" ' Webb dostu
        OpenFileDialog1.Filter = "(*.Png)|*.Png;*.BMP;*.JPG|Tüm dosyalar (*.*)|*.*" ' *Png seçeneği düzenlendi
        If Screen.AllScreens.Length > 1 Then
            Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        End If
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            REGISTRY_GETVALUE()
            REGISTRY_SETVALUE()
            RichTextBox1.Clear()
            RichTextBox1.AppendText(Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName) & vbNewLine)
            ' The picture goes in through the clipboard because Paste is how RichTextBox takes an
            ' image. Whatever the user had on the clipboard is replaced. A file that is no picture,
            ' picked through Tüm dosyalar, makes FromFile throw OutOfMemoryException.
            Try
                Dim iImage As Image = Image.FromFile(OpenFileDialog1.FileName)
                Clipboard.SetDataObject(iImage)
                RichTextBox1.Paste()
            Catch ex As OutOfMemoryException
                MsgBox("RESİM DOSYASI DEĞİL", MsgBoxStyle.Critical, "UYARI")
            End Try
        End If
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Same steps as RESİM_DEĞİŞTİR, but it appends the caption and picture to the existing content
    ''' instead of clearing it.
    ''' </summary>
    Sub RESİM_İLAVE_ET()
        REGISTRY_GETVALUE()
        Timer1.Enabled = False
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = "Png" ' Webb dostu
        OpenFileDialog1.Filter = "(*.Png)|*.Png;*.BMP;*.JPG|Tüm dosyalar (*.*)|*.*" ' *Png seçeneği düzenlendi
        If Screen.AllScreens.Length > 1 Then
            Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        End If
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            REGISTRY_GETVALUE()
            REGISTRY_SETVALUE()
            RichTextBox1.AppendText(Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName) & vbNewLine)
            Try
                Dim iImage As Image = Image.FromFile(OpenFileDialog1.FileName)
                Clipboard.SetDataObject(iImage)
                RichTextBox1.Paste()
            Catch ex As OutOfMemoryException
                MsgBox("RESİM DOSYASI DEĞİL", MsgBoxStyle.Critical, "UYARI")
            End Try
        End If
        Timer1.Enabled = True
    End Sub
    Sub ZOOM_ARTI()
        ' ZoomFactor throws on values outside its allowed range, and On Error Resume Next turns
        ' that into no change. The remaining lines also run from the "YAZ..." menu item: they make
        ' the text box visible, bring it above any drawing label and keep the window on top for
        ' writing.
        On Error Resume Next
        MyBase.Select()
        RichTextBox1.ZoomFactor += 0.1
        RichTextBox1.Visible = True
        Timer1.Enabled = True
        RichTextBox1.BringToFront()
        Me.TopMost = True
    End Sub
    Sub ZOOM_EKSI()
        ' Each call lowers the zoom by 0.1; for example, 1.0 becomes 0.9. A value the box rejects
        ' is skipped.
        On Error Resume Next
        RichTextBox1.ZoomFactor -= 0.1
    End Sub
    ''' <summary>
    ''' Opens a new window, hides its text box and uses a centred red double arrow as its
    ''' background. The prompts default to an angle of 90, which after negation points the line up,
    ''' and a length of 350.
    ''' </summary>
    Sub CM_ÇİZGİ()
        Dim MESAJ As New MESAJ
        MESAJ.Location = New Point(0, 0)
        MESAJ.Width = Screen.PrimaryScreen.Bounds.Height
        MESAJ.Height = Screen.PrimaryScreen.Bounds.Height
        MESAJ.NotifyIcon1.Text = "ÇİZGİ"
        Dim picture As New Bitmap(MESAJ.Height, MESAJ.Height)
        Dim g As Graphics = Graphics.FromImage(picture)
        ' The square bitmap's origin moves to its centre, so the line starts at the middle of the
        ' square and turns about that point.
        g.TranslateTransform(MESAJ.Height \ 2, MESAJ.Height \ 2)
        Dim A As Integer = InputBox("AÇI", "AÇI", 90) * -1
        g.RotateTransform(A)
        Dim X1 As New Point(0, 0)
        Dim O1 As New List(Of Point)
        O1.Add(New Point(X1.X - 2, X1.Y))
        O1.Add(New Point(X1.X + 20, X1.Y + 6))
        O1.Add(New Point(X1.X + 20, X1.Y - 6))
        g.FillPolygon(Brushes.Red, O1.ToArray)
        Dim XB As Integer = InputBox("ÇİZGİ BOYU", "ÇİZGİ OLUŞTURMA", 350) + X1.X
        Dim X2 As New Point(XB, 0)
        Dim O2 As New List(Of Point)
        O2.Add(New Point(X2.X + 2, X2.Y))
        O2.Add(New Point(X2.X - 20, X2.Y + 6))
        O2.Add(New Point(X2.X - 20, X2.Y - 6))
        g.FillPolygon(Brushes.Red, O2.ToArray)
        g.DrawLine(New Pen(Color.Red, 3), X1, X2)
        Dim piccture2 As Bitmap
        piccture2 = New Bitmap(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
        Dim gg = Graphics.FromImage(piccture2)
        ' Copies the square into a screen-sized bitmap, centred. The window sits at (0,0) with
        ' ImageLayout.None, which draws the image from the top-left, so the arrow's start lands at
        ' the screen centre.
        gg.TranslateTransform(((piccture2.Width \ 2) - picture.Width \ 2), (piccture2.Height \ 2) - picture.Height \ 2)
        gg.DrawImage(picture, 0, 0, picture.Width, picture.Height)
        MESAJ.RichTextBox1.Visible = False
        MESAJ.BackgroundImageLayout = ImageLayout.None
        MESAJ.BackgroundImage = piccture2
        MESAJ.Location = New Point(0, 0)
        MESAJ.Show()
    End Sub
    ''' <summary>
    ''' Sets the whole box to Wingdings, then puts the letters back in Arial, so only the characters
    ''' left unselected are drawn as Wingdings symbols. Here "ßbilgià" has 7 characters, and start 1
    ''' with length 5 covers "bilgi", leaving the first and last characters in Wingdings. Setting
    ''' Text replaces all content, pictures included.
    ''' </summary>
    Sub CM_YATAY_ÖLÇÜ()
        RichTextBox1.Font = New Font("WINGDINGS", 24)
        RichTextBox1.Text = "ßbilgià"
        RichTextBox1.SelectionStart = 1
        RichTextBox1.SelectionLength = 5
        RichTextBox1.SelectionFont = New Font("Arial", 24)
        RichTextBox1.SelectionLength = 0
    End Sub
    ''' <summary>
    ''' "ASAGI" fills positions 0 to 4 and goes back to Arial. The line feed and the last character
    ''' stay in Wingdings.
    ''' </summary>
    Sub CM_AŞAĞI_OK()
        RichTextBox1.Font = New Font("WINGDINGS", 24)
        RichTextBox1.Text = "ASAGI" & vbLf & "â"
        RichTextBox1.SelectionStart = 0
        RichTextBox1.SelectionLength = 5
        RichTextBox1.SelectionFont = New Font("Arial", 24)
        RichTextBox1.SelectionLength = 0
    End Sub
    ''' <summary>
    ''' The first character and the line feed take positions 0 and 1, so start 2 with length 6
    ''' covers exactly "YUKARI".
    ''' </summary>
    Sub CM_YUKARI_OK()
        RichTextBox1.Font = New Font("WINGDINGS", 24)
        RichTextBox1.Text = "á" & vbLf & "YUKARI"
        RichTextBox1.SelectionStart = 2
        RichTextBox1.SelectionLength = 6
        RichTextBox1.SelectionFont = New Font("Arial", 24)
        RichTextBox1.SelectionLength = 0
    End Sub
    ''' <summary>
    ''' The first three letters "sag" return to Arial, leaving only the last character in Wingdings.
    ''' </summary>
    Sub CM_SAĞ_OK()
        RichTextBox1.Font = New Font("WINGDINGS", 24)
        RichTextBox1.Text = "sagà"
        RichTextBox1.SelectionStart = 0
        RichTextBox1.SelectionLength = 3
        RichTextBox1.SelectionFont = New Font("Arial", 24)
        RichTextBox1.SelectionLength = 0
    End Sub
    ''' <summary>
    ''' Start 1 with length 3 covers "sol", leaving the first character in Wingdings.
    ''' </summary>
    Sub CM_SOL_OK()
        RichTextBox1.Font = New Font("WINGDINGS", 24)
        RichTextBox1.Text = "ßsol"
        RichTextBox1.SelectionStart = 1
        RichTextBox1.SelectionLength = 3
        RichTextBox1.SelectionFont = New Font("Arial", 24)
        RichTextBox1.SelectionLength = 0
    End Sub
    Sub CM_FONT()
        FontDialog1.ShowDialog()
        RichTextBox1.SelectionFont = FontDialog1.Font
    End Sub
    ''' <summary>
    ''' Unlike RTB1_RENK, this sets the control's default text color rather than only the
    ''' selection's color.
    ''' </summary>
    Sub CM_RENK()
        ColorDialog1.ShowDialog()
        RichTextBox1.ForeColor = ColorDialog1.Color
    End Sub
    Sub CM_GÖSTER()
        Me.TopMost = True
        RichTextBox1.Visible = True
        Me.Show()
    End Sub
    ''' <summary>
    ''' Hides the window but leaves the tray icon. NotifyIcon1_MouseDown opens the menu from the
    ''' icon, and its GÖSTER entry brings the window back.
    ''' </summary>
    Sub CM_GİZLE()
        RichTextBox1.Visible = False
        NotifyIcon1.Text = Me.Name
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The new window is placed at the vbnet MESAJX and MESAJY values that KONUM_SIFIRLA writes, or
    ''' at (0,0) before they exist.
    ''' </summary>
    Sub YENİ_RESİM_EKLE()
        Static I As Long
        I += 100
        Dim MESAJ As New MESAJ
        Dim X As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJX", "0")
        Dim Y As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "MESAJY", "0")
        MESAJ.Location = New Point(X, Y)
        MESAJ.Show()
    End Sub
    Private Sub GÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Show()
    End Sub
    ''' <summary>
    ''' Holding Ctrl and Shift when a tick fires opens the menu, so the keys may need to be held for
    ''' up to a second. Exit Sub skips the rest of that tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.ShiftKeyDown Then
            MOUSE_SAG()
            Exit Sub
        End If
        ' HideCaret lasts only until the caret is shown or created again, which the box does on
        ' focus, so it is repeated every tick.
        ' Mono: user32 has no HideCaret; the exception would leave the tick and end the program.
        Try : HideCaret(RichTextBox1.Handle()) : Catch ex As EntryPointNotFoundException : End Try
        RichTextBox1.Cursor = Cursors.Hand
        Dim ÜSTTE As Boolean = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "ÜSTTE", "0")
        If ÜSTTE Then
            ' TopMost is reapplied only on ticks that fall on a clock second divisible by 5, such
            ' as :10 or :15, so about every five seconds while the flag is on.
            If Now.Second Mod 5 = 0 Then
                Me.TopMost = ÜSTTE
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any mouse button on the tray icon opens the menu, which is how a hidden window is reached
    ''' again.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDown(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDown
        MOUSE_SAG()
    End Sub
    ''' <summary>
    ''' Called on each Timer2 tick. Drawing starts True, and MouseButtons.None is 0. HasFlag with 0
    ''' is always True, so the ElseIf branch runs on every tick where the left button is up and P2
    ''' follows the pointer. On a tick with the left button held, Drawing flips to False and P1
    ''' moves to the pointer. The check below then draws the rectangle and flips Drawing back to
    ''' True. The result is a rectangle from where the pointer was when the button went down to
    ''' where it is now.
    ''' </summary>
    Private Sub DORTGEN_ÇİZ()
        Dim x As Boolean = True
        Static Drawing As Boolean = True
        If MouseButtons.HasFlag(MouseButtons.Left) Then
            Drawing = Drawing Xor x
            P1 = New Point((MousePosition.X) - Me.Left, (MousePosition.Y) - Me.Top)
        ElseIf MouseButtons.HasFlag(MouseButtons.None) Then
            P2 = New Point((MousePosition.X) - Me.Left, (MousePosition.Y) - Me.Top)
        End If
        If Drawing Xor x Then
            ' Refresh repaints the box first, erasing the previous tick's rectangle.
            ' CreateGraphics output is not kept, so the next repaint also wipes this one.
            RichTextBox1.Refresh()
            Dim rect As New Rectangle(Math.Min(P1.X, P2.X), Math.Min(P1.Y, P2.Y), Math.Abs(P1.X - P2.X), Math.Abs(P1.Y - P2.Y))
            RichTextBox1.CreateGraphics.DrawRectangle(New Pen(Brushes.Red, 4), rect)
            Drawing = Drawing Xor x
        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        DORTGEN_ÇİZ()
    End Sub
End Class
