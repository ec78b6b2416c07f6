' Drives an editor form whose three tabs each pair a RichTextBox with a separate display form
' (SCREEN2, SCREEN3, SCREEN4). When a pair's checkbox is ticked, the box's content, zoom and
' background are mirrored to its display. TabControl1.SelectedIndex 0, 1 or 2 picks which display
' the X/Y boxes, arrow keys, zoom box and registry lookups act on. Right-clicking a box or
' pressing the tray icon builds a topmost popup list from A1. Picking an item by click or Enter
' disposes the popup and passes the list to KOMUTÇALIŞTIR, which matches the item's exact text to
' a routine. Next/previous navigation steps the image, RTF and text sources, then calls RTF_GÖSTER
' so the displays show the new content.
Partial Public Class SCREEN1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Popup form rebuilt by each FARESAĞ_FORM_LİSTBOX_GÖSTER call; the deactivate, mouse and key
    ''' handlers act on whichever popup this field last held.
    ''' </summary>
    Dim F1 As Form
    ''' <summary>
    ''' List inside the current popup, replaced together with F1; its DataSource is the ArrayList
    ''' passed to the popup builder.
    ''' </summary>
    Dim ListBox1 As ListBox

    ''' <summary>
    ''' Fills the X/Y boxes from the location of the display matching the current tab. Then, for
    ''' each ticked checkbox, it copies that box's RTF, zoom and background to its display; only the
    ''' third pair also carries the caret position.
    ''' </summary>
    Sub RTF_GÖSTER()
        If TabControl1.SelectedIndex = 0 Then
            TB01_X.Text = My.Forms.SCREEN2.Location.X
            TB01_Y.Text = My.Forms.SCREEN2.Location.Y
        ElseIf TabControl1.SelectedIndex = 1 Then
            TB01_X.Text = My.Forms.SCREEN3.Location.X
            TB01_Y.Text = My.Forms.SCREEN3.Location.Y
        ElseIf TabControl1.SelectedIndex = 2 Then
            TB01_X.Text = My.Forms.SCREEN4.Location.X
            TB01_Y.Text = My.Forms.SCREEN4.Location.Y
        End If

        If CheckBox1.CheckState = CheckState.Checked Then
            ' An empty box gets red as its selection color so the first text typed into it comes
            ' out red.
            If RichTextBox1.Text = "" Then
                RichTextBox1.SelectionColor = Color.Red
            End If
            My.Forms.SCREEN2.RichTextBox1.Rtf = RichTextBox1.Rtf
            ' Setting 1 first makes the next assignment a real change, so the display reapplies
            ' the zoom after its Rtf was replaced, even when both factors are already equal.
            My.Forms.SCREEN2.RichTextBox1.ZoomFactor = 1
            My.Forms.SCREEN2.RichTextBox1.ZoomFactor = RichTextBox1.ZoomFactor
            My.Forms.SCREEN2.RichTextBox1.BackColor = RichTextBox1.BackColor
        End If

        If CheckBox2.CheckState = CheckState.Checked Then
            If RichTextBox2.Text = "" Then
                RichTextBox2.SelectionColor = Color.Red
            End If
            My.Forms.SCREEN3.RichTextBox2.Rtf = RichTextBox2.Rtf
            My.Forms.SCREEN3.RichTextBox2.ZoomFactor = 1
            My.Forms.SCREEN3.RichTextBox2.ZoomFactor = RichTextBox2.ZoomFactor
            My.Forms.SCREEN3.RichTextBox2.BackColor = RichTextBox2.BackColor
        End If

        If CheckBox3.CheckState = CheckState.Checked Then
            If RichTextBox3.Text = "" Then
                RichTextBox3.SelectionColor = Color.Red
            End If
            My.Forms.SCREEN4.RichTextBox3.Rtf = RichTextBox3.Rtf
            My.Forms.SCREEN4.RichTextBox3.ZoomFactor = 1
            My.Forms.SCREEN4.RichTextBox3.ZoomFactor = RichTextBox3.ZoomFactor
            My.Forms.SCREEN4.RichTextBox3.BackColor = RichTextBox3.BackColor
            ' SelectionStart is valid in the display because the same Rtf was just copied there,
            ' so both boxes scroll to the same place.
            My.Forms.SCREEN4.RichTextBox3.SelectionStart = RichTextBox3.SelectionStart
            My.Forms.SCREEN4.RichTextBox3.ScrollToCaret()
        End If
        ' Runs whether or not CheckBox3 is ticked, so the editor's third box scrolls to its caret
        ' on every refresh.
        RichTextBox3.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Master switch: ticking CheckBox4 ticks all three mirror boxes and unticking clears them. One
    ''' RTF_GÖSTER pass then pushes content for whatever is now ticked.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            CheckBox3.Checked = True
        Else
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
        End If
        RTF_GÖSTER()
    End Sub

    ''' <summary>
    ''' The three source steps run before RTF_GÖSTER so the displays receive the newly loaded
    ''' content rather than the previous one.
    ''' </summary>
    Private Sub GÖSTER_SONRAKİ()
        RESİM_SONRAKI()
        RTF_SONRAKI()
        TXT_SONRAKI()
        RTF_GÖSTER()
    End Sub

    Private Sub GÖSTER_ÖNCEKİ()
        RESİM_ÖNCEKİ()
        RTF_ÖNCEKİ()
        TXT_ÖNCEKİ()
        RTF_GÖSTER()
    End Sub

    ''' <summary>
    ''' Stores the chosen file's path in a registry key named after this form, under SONDOSYA plus
    ''' the tab index (SONDOSYA2 for the third tab). The three _ENSON routines then run before the
    ''' displays are refreshed, and Label1 shows the file name prefixed with "*".
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Dim RTB As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then RTB = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB = RichTextBox3
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = "Png"
        ' The filter alternates description and pattern, giving six choices; "all files" comes
        ' first and is selected by default.
        Dim FI As String = "Tüm dosyalar (*.*)|*.*|*.Png|*.Png|*.Jpg|*.Jpg|*.Bmp|*.Bmp|*.Txt|*.Txt|*.Rtf|*.Rtf"
        OpenFileDialog1.Filter = FI
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Label1.Text = "*" + System.IO.Path.GetFileName(OpenFileDialog1.FileName)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" + Name, "SONDOSYA" & TabControl1.SelectedIndex, OpenFileDialog1.FileName)
            RESİM_ENSON()
            RTF_ENSON()
            TXT_ENSON()
            RTF_GÖSTER()
        End If
    End Sub

    Private Sub NotifyIcon1_MouseDown(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDown
        FARESAĞ_FORM_LİSTBOX_GÖSTER(A1())
    End Sub

    ''' <summary>
    ''' Applies only when both boxes hold numbers. CInt rounds half to even, so "12.5" places the
    ''' form at 12 and "13.5" at 14. A tab index outside 0 to 2 changes nothing.
    ''' </summary>
    Private Sub KONUM_AYARLA()
        If IsNumeric(TB01_X.Text) And IsNumeric(TB01_Y.Text) Then
            If TabControl1.SelectedIndex = 0 Then
                My.Forms.SCREEN2.Location = New System.Drawing.Point(CInt(TB01_X.Text), CInt(TB01_Y.Text))
            ElseIf TabControl1.SelectedIndex = 1 Then
                My.Forms.SCREEN3.Location = New System.Drawing.Point(CInt(TB01_X.Text), CInt(TB01_Y.Text))
            ElseIf TabControl1.SelectedIndex = 2 Then
                My.Forms.SCREEN4.Location = New System.Drawing.Point(CInt(TB01_X.Text), CInt(TB01_Y.Text))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nudges the selected display by 5 pixels per arrow key. X is late bound, so the text is
    ''' converted to a number and back: "100" with Right becomes "105", and "40" in Y with Up
    ''' becomes "35". KONUM_AYARLA then applies the boxes even if no arrow was pressed.
    ''' </summary>
    Private Sub KONUM_KAYDIR(e As KeyEventArgs)
        Static X As Object = 5
        If IsNumeric(TB01_X.Text) And IsNumeric(TB01_Y.Text) Then
            If e.KeyCode = Keys.Left Then
                TB01_X.Text -= X
            ElseIf e.KeyCode = Keys.Right Then
                TB01_X.Text += X
            ElseIf e.KeyCode = Keys.Up Then
                TB01_Y.Text -= X
            ElseIf e.KeyCode = Keys.Down Then
                TB01_Y.Text += X
            End If
        End If
        KONUM_AYARLA()
    End Sub

    ''' <summary>
    ''' Also handles TB03_ZOOM, so an arrow key there both nudges the position and, through
    ''' TB03_ZOOM_KeyDown, changes the zoom. ModifierKeys must equal Control alone, so Ctrl+Shift+M
    ''' does not count; PageDown and PageUp work without modifiers.
    ''' </summary>
    Private Sub TB01_X_KeyDown(sender As Object, e As KeyEventArgs) Handles TB01_X.KeyDown, TB01_Y.KeyDown, TB03_ZOOM.KeyDown
        KONUM_KAYDIR(e)

        If (Control.ModifierKeys = Keys.Control And e.KeyCode = Keys.M) Or e.KeyCode = Keys.Next Then
            GÖSTER_SONRAKİ()
        ElseIf (Control.ModifierKeys = Keys.Control And e.KeyCode = Keys.N) Or e.KeyCode = Keys.Prior Then
            GÖSTER_ÖNCEKİ()
        ElseIf Control.ModifierKeys = Keys.Control And e.KeyCode = Keys.D9 Then
            PROGRAM_GÖSTER_M1()
        ElseIf Control.ModifierKeys = Keys.Control And e.KeyCode = Keys.D0 Then
            PROGRAM_GÖSTER_M2()
        End If
    End Sub

    ''' <summary>
    ''' Steps the zoom of the display matching the tab by 0.05, rounded to two places so repeated
    ''' steps do not drift: Up or Right takes 1.00 to 1.05. Down or Left applies only while the
    ''' result stays above 1/64, the RichTextBox minimum. Stepping down from 1.00 therefore stops at
    ''' 0.05, because 0.00 is refused.
    ''' </summary>
    Private Sub ZOOM(e As KeyEventArgs)
        Dim RTB As RichTextBox = RichTextBox3
        Dim RTB3 As RichTextBox = RichTextBox3
        If TabControl1.SelectedIndex = 0 Then RTB = My.Forms.SCREEN2.RichTextBox1
        If TabControl1.SelectedIndex = 1 Then RTB = My.Forms.SCREEN3.RichTextBox2
        If TabControl1.SelectedIndex = 2 Then RTB = My.Forms.SCREEN4.RichTextBox3
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Then
            RTB.ZoomFactor = Math.Round(RTB.ZoomFactor + 0.05, 2)
        ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left) And Math.Round(RTB.ZoomFactor - 0.05, 2) > 1 / 64 Then
            RTB.ZoomFactor = Math.Round(RTB.ZoomFactor - 0.05, 2)
        End If
        TB03_ZOOM.Text = RTB.ZoomFactor
        ' Modifiers then decide focus: Shift+Up/Down stays in the zoom box, Ctrl plus an arrow
        ' moves to TB01_X, and any other Ctrl+Shift press focuses the display's box.
        If Control.ModifierKeys = Keys.Shift And (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then
            TB03_ZOOM.Text = RTB.ZoomFactor
            TB03_ZOOM.Select()
        ElseIf Control.ModifierKeys = Keys.Control And (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
            TB01_X.Select()
        ElseIf e.Control And e.Shift Then
            RTB.Select()
        End If
    End Sub

    Private Sub TB03_ZOOM_KeyDown(sender As Object, e As KeyEventArgs) Handles TB03_ZOOM.KeyDown
        ZOOM(e)
    End Sub

    ''' <summary>
    ''' KeyUp reapplies the position after digits are typed, since the text box only holds the new
    ''' character once KeyDown has passed.
    ''' </summary>
    Private Sub TB01_X_KeyUp(sender As Object, e As KeyEventArgs) Handles TB01_X.KeyUp, TB01_Y.KeyUp
        KONUM_AYARLA()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GÖSTER_SONRAKİ()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        GÖSTER_ÖNCEKİ()
    End Sub

    ''' <summary>
    ''' F7 and F8 in any of the three boxes run the previous-row and next-row background routines,
    ''' the same ones ButtonÖNCEKİ and ButtonSONRAKİ call.
    ''' </summary>
    Private Sub RichTextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyDown, RichTextBox2.KeyDown, RichTextBox3.KeyDown
        If e.KeyCode = Keys.F7 Then
            RTB1_ARKAPLAN_ÖNCEKİ_SATIR_RENK_BELİRLE()
        End If

        If e.KeyCode = Keys.F8 Then
            RTB1_ARKAPLAN_SONRAKİ_SATIR_RENK_BELİRLE()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles ButtonÖNCEKİ.Click
        RTB1_ARKAPLAN_ÖNCEKİ_SATIR_RENK_BELİRLE()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles ButtonSONRAKİ.Click
        RTB1_ARKAPLAN_SONRAKİ_SATIR_RENK_BELİRLE()
    End Sub

    ''' <summary>
    ''' End terminates the whole process when this form closes, taking the display forms with it.
    ''' </summary>
    Private Sub SCREEN1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Same shape as A1 but with one entry, whose text KOMUTÇALIŞTIR recognises.
    ''' </summary>
    Function A2() As ArrayList
        Dim A1 As New ArrayList
        A1.Add("ARKAPLAN_SEÇİM_RENGİNİ_BELİRLE")
        Return A1
    End Function

    ''' <summary>
    ''' Builds the popup entries. Each string must match a test in KOMUTÇALIŞTIR exactly, so
    ''' renaming one needs the same change there. Entries that appear twice run the same routine.
    ''' </summary>
    Public Function A1() As ArrayList
        Dim LISTE As New ArrayList
        LISTE.Add("KAPAT")
        LISTE.Add("PROGRAM_GİZLE")
        LISTE.Add("PROGRAM_GÖSTER_M1 (CTRL+*)")
        LISTE.Add("PROGRAM_GÖSTER_M2")
        LISTE.Add("KONUM_SIFIRLA")
        LISTE.Add("ÖNCEKİ_SATIRI_SEÇ")
        LISTE.Add("SONRAKİ_SATIRI_SEÇ")
        LISTE.Add("RESİM İLAVE ET")
        LISTE.Add("RESİM DEĞİŞTİR")
        LISTE.Add("GÖSTER_ÖNCEKİ")
        LISTE.Add("GÖSTER_SONRAKİ")
        LISTE.Add("AÇ(RTF)")
        LISTE.Add("KAYDET(RTF)")
        LISTE.Add("SİMGE EKLE")
        LISTE.Add("SOL OK")
        LISTE.Add("SAĞ OK")
        LISTE.Add("YUKARI OK")
        LISTE.Add("AŞAĞI OK")
        LISTE.Add("YATAY ÖLÇÜ")
        LISTE.Add("SOLA YASLA")
        LISTE.Add("ORTALA")
        LISTE.Add("SAĞA YASLA")
        LISTE.Add("SATIR ARALIĞI")
        LISTE.Add("SOLDAN GİRİNTİ")
        LISTE.Add("FONT")
        LISTE.Add("RENK")
        LISTE.Add("RTB1_RENK_KIRMIZI")
        LISTE.Add("ARKAPLAN_SATIR_RENGİNİ_BELİRLE")
        LISTE.Add("ARKAPLAN_SEÇİM_RENGİNİ_BELİRLE")
        LISTE.Add("ARKAPLAN_RENGİ_BELİRLE")
        LISTE.Add("GETİR_ÜSTE")
        LISTE.Add("GETİR_ALTA")
        LISTE.Add("REGEDIT_SCREEN1")
        LISTE.Add("GÖZAT")

        ' The transparency labels embed the stored setting for the current tab's display; a
        ' missing value gives the default True, so the item reads "TRANSPARENT (True)".
        Dim TM As String = ""
        If TabControl1.SelectedIndex = 0 Then TM = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" + Name, "SCREEN2.AllowTransparency", True)
        If TabControl1.SelectedIndex = 1 Then TM = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" + Name, "SCREEN3.AllowTransparency", True)
        If TabControl1.SelectedIndex = 2 Then TM = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" + Name, "SCREEN4.AllowTransparency", True)
        LISTE.Add("TRANSPARENT (" & TM & ")")
        LISTE.Add("TRANSPARENT_TÜMÜ (" & TM & ")")
        LISTE.Add("ARKAPLAN_RENGİ_BELİRLE")
        LISTE.Add("ARKAPLAN_SATIR_RENK_BELİRLE")
        LISTE.Add("ARKAPLAN_SEÇİM_RENGİNİ_BELİRLE")
        LISTE.Add("YARDIM")
        LISTE.Add("YATAY ÖLÇÜ")
        LISTE.Add("YUKARI OK")

        Return LISTE
    End Function

    ''' <summary>
    ''' Any mouse-up in the three boxes mirrors content; the right button also opens the command
    ''' popup.
    ''' </summary>
    Private Sub RichTextBox3_MouseUp(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseUp, RichTextBox2.MouseUp, RichTextBox3.MouseUp
        RTF_GÖSTER()
        If e.Button = MouseButtons.Right Then
            FARESAĞ_FORM_LİSTBOX_GÖSTER(A1())
        End If
    End Sub

    ''' <summary>
    ''' Runs the command whose text is selected in the given list; with no selection it does
    ''' nothing.
    ''' </summary>
    Public Sub KOMUTÇALIŞTIR(ByVal sender As ListBox)
        If sender.SelectedIndex = -1 Then Exit Sub
        Dim S1 As String = sender.Text
        If S1 = "KAPAT" Then KAPAT()
        If S1 = "PROGRAM_GİZLE" Then PROGRAM_GİZLE()
        If S1 = "KONUM_SIFIRLA" Then KONUM_SIFIRLA()
        If S1 = "ÖNCEKİ_SATIRI_SEÇ" Then ÖNCEKİ_SATIRI_SEÇ()
        If S1 = "SONRAKİ_SATIRI_SEÇ" Then SONRAKİ_SATIRI_SEÇ()
        If S1 = "PROGRAM_GÖSTER_M1 (CTRL+*)" Then PROGRAM_GÖSTER_M1()
        If S1 = "PROGRAM_GÖSTER_M2" Then PROGRAM_GÖSTER_M2()
        If S1 = "RESİM İLAVE ET" Then RESİM_İLAVE_ET()
        If S1 = "RESİM DEĞİŞTİR" Then RESİM_DEĞİŞTİR()
        If S1 = "GÖSTER_ÖNCEKİ" Then GÖSTER_ÖNCEKİ()
        If S1 = "GÖSTER_SONRAKİ" Then GÖSTER_SONRAKİ()
        If S1 = "AÇ(RTF)" Then RTB_AÇ()
        If S1 = "KAYDET(RTF)" Then RTB_KAYDET()
        If S1 = "SİMGE EKLE" Then SİMGE_EKLE()
        If S1 = "SOL OK" Then CM_SOL_OK()
        If S1 = "SAĞ OK" Then CM_SAĞ_OK()
        If S1 = "YUKARI OK" Then CM_YUKARI_OK()
        If S1 = "AŞAĞI OK" Then CM_AŞAĞI_OK()
        If S1 = "YATAY ÖLÇÜ" Then CM_YATAY_ÖLÇÜ()
        If S1 = "SOLA YASLA" Then RTB1_SOLA_YASLA()
        If S1 = "ORTALA" Then RTB1_ORTALA()
        If S1 = "SAĞA YASLA" Then RTB1_SAĞA_YASLA()
        If S1 = "SATIR ARALIĞI" Then RTB1_SATIR_ARALIĞI()
        If S1 = "SOLDAN GİRİNTİ" Then RTB1_SOLDAN_GİRİNTİ()
        If S1 = "FONT" Then RTB1_FONT()
        If S1 = "RENK" Then RTB1_RENK()
        If S1 = "RTB1_RENK_KIRMIZI" Then SEÇİLEN_RENGİ_KIRMIZI()
        If S1 = "ARKAPLAN_SATIR_RENGİNİ_BELİRLE" Then ARKAPLAN_SATIR_RENGİNİ_BELİRLE()
        If S1 = "ARKAPLAN_SATIR_RENK_BELİRLE" Then RTB1_ARKAPLAN_SATIR_RENK_BELİRLE()
        If S1 = "ARKAPLAN_SEÇİM_RENGİNİ_BELİRLE" Then ARKAPLAN_SEÇİM_RENGİNİ_BELİRLE()
        If S1 = "ARKAPLAN_RENGİ_BELİRLE" Then ARKAPLAN_RENGİNİ_BELİRLE()
        If S1 = "GETİR_ÜSTE" Then GETİR_ÜSTE()
        If S1 = "GETİR_ALTA" Then GETİR_ALTA()
        If S1 = "REGEDIT_SCREEN1" Then REGEDIT_SCREEN1()
        If S1 = "GÖZAT" Then GÖZAT()
        ' TM is rebuilt exactly as A1 built it, so the transparency entries match only if the tab
        ' and the registry value are unchanged between opening the popup and choosing.
        Dim TM As String = ""
        If TabControl1.SelectedIndex = 0 Then TM = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" + Name, "SCREEN2.AllowTransparency", True)
        If TabControl1.SelectedIndex = 1 Then TM = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" + Name, "SCREEN3.AllowTransparency", True)
        If TabControl1.SelectedIndex = 2 Then TM = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" + Name, "SCREEN4.AllowTransparency", True)
        If S1 = "TRANSPARENT (" & TM & ")" Then TRANSPARENT()
        If S1 = "TRANSPARENT_TÜMÜ (" & TM & ")" Then TRANSPARENT_TÜMÜ()
        If S1 = "YARDIM" Then YARDIM()

        F1.Visible = False
    End Sub

    ''' <summary>
    ''' Builds a fresh popup on each call, sized from the items it shows. A throwaway bitmap
    ''' supplies a Graphics object for MeasureString.
    ''' </summary>
    Sub FARESAĞ_FORM_LİSTBOX_GÖSTER(A1 As ArrayList)
        F1 = New Form
        ListBox1 = New ListBox
        ListBox1.Font = Font
        F1.Name = "F1"
        F1.AutoScaleMode = AutoScaleMode.None
        F1.ShowIcon = False
        F1.ControlBox = False
        F1.Text = "KOMUTLAR"
        F1.WindowState = FormWindowState.Normal
        ListBox1.Parent = F1
        ListBox1.Dock = DockStyle.Fill

        Dim bmp As New Bitmap(Width, Height)
        Dim g = Graphics.FromImage(bmp)
        Dim maxWidth As Integer = 0
        For i As Integer = 0 To A1.Count - 1
            maxWidth = Math.Max(maxWidth, g.MeasureString(A1.Item(i), ListBox1.Font).Width)
        Next
        F1.Width = maxWidth + 40 '...based on widest item, plus margin for scroll-bar & border
        Dim maxSize As Size = Screen.AllScreens(0).WorkingArea.Size
        ' The height is the item count times one line height plus 50, capped at the first screen's
        ' working area: 42 items at 15 pixels gives 680.
        F1.Height = Math.Min(A1.Count * g.MeasureString("A", ListBox1.Font).Height + 50, maxSize.Height)
        g.Dispose()
        bmp.Dispose()
        Dim posLeft = MousePosition.X '...copy the current mouse position
        ' The popup's left edge sits at the mouse and it is vertically centred on it. The checks
        ' below push it back inside the working area: a bottom past 1040 moves it up, and a
        ' negative top becomes 10.
        Dim posTop = MousePosition.Y - F1.Height \ 2
        Dim popupPosition = New Point(posLeft, posTop)
        F1.StartPosition = FormStartPosition.Manual
        F1.Location = popupPosition
        If F1.Height > maxSize.Height - 100 Then F1.Height = maxSize.Height  '...fit to top & bottom
        If F1.Top + F1.Height > maxSize.Height Then F1.Top = maxSize.Height - F1.Height
        If F1.Left + F1.Width > maxSize.Width Then F1.Left = maxSize.Width - F1.Width  '...fit to right boundary only
        If F1.Top < 0 Then F1.Top = 10

        AddHandler ListBox1.MouseUp, AddressOf ListBox1_MouseUp
        AddHandler ListBox1.KeyDown, AddressOf ListBox1_KeyDown
        ' Losing focus disposes the popup, so clicking anywhere else closes it; the next request
        ' builds a new one.
        AddHandler F1.Deactivate, AddressOf F1_Deactivate

        ListBox1.DataSource = A1.ToArray()
        ListBox1.ClearSelected() '...so when it opens not "initialized" to highlight 1st entry
        F1.TopMost = True '...so it shows over the current menu bar (eg NotePad)
        F1.Show()
    End Sub

    Sub F1_Deactivate(ByVal sender As Form, ByVal e As EventArgs)
        F1.Dispose()
    End Sub

    ''' <summary>
    ''' A mouse-up on empty space leaves SelectedIndex at -1 and the popup open. Otherwise the popup
    ''' is disposed before the command runs.
    ''' </summary>
    Sub ListBox1_MouseUp(ByVal sender As ListBox, ByVal e As EventArgs)
        If sender.SelectedIndex = -1 Then Exit Sub
        F1.Dispose()
        KOMUTÇALIŞTIR(sender)
    End Sub

    ''' <summary>
    ''' Escape only hides the popup; Enter closes it and runs the highlighted entry, just as a click
    ''' does.
    ''' </summary>
    Sub ListBox1_KeyDown(ByVal sender As ListBox, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then F1.Visible = False
        If e.KeyCode = Keys.Enter Then
            F1.Dispose()
            KOMUTÇALIŞTIR(sender)
        End If
    End Sub

End Class
