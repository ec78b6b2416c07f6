' Main window that edits three rich text documents, one per tab, each paired with a companion
' form: tab 0 with SCREEN2, tab 1 with SCREEN3 and tab 2 with SCREEN4. CheckBox1, CheckBox2 and
' CheckBox3 show or hide those forms at positions read from the registry key named after this
' form, and switch to the matching tab. The documents live in r1.rtf, r2.rtf and r3.rtf beside the
' executable. They are read once at load and rewritten on every key release and at closing.
' RTF_GÖSTER is called after content or visibility changes, and key presses on the form are routed
' to the selected tab's box and companion form.
Imports System.IO
Imports System.Text

Partial Public Class SCREEN1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents TB01_X As TextBox
    Friend WithEvents TB01_Y As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' Receives the selected box's ZoomFactor when Shift+Up or Shift+Down is pressed on the form.
    ''' </summary>
    Friend WithEvents TB03_ZOOM As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Timer1 As Timer

#Region "DEGISKENLER"

#End Region

#Region " SCREEN1 "

    Private Sub SCREEN1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        ' The registry save is skipped while minimized, so nothing is stored from the minimized
        ' state; the documents are saved in either case.
        If WindowState <> FormWindowState.Minimized Then
            REGISTRY_SETVALUE()
        End If

        RTF_KAYDET()
    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' RichTextBox3 and SCREEN4 are the fallbacks, so any index other than 0 to 2, such as -1
        ' with no tab selected, still yields a box and a form.
        Dim RTF As RichTextBox = RichTextBox3

        If TabControl1.SelectedIndex = 0 Then
            RTF = RichTextBox1
        End If

        If TabControl1.SelectedIndex = 1 Then
            RTF = RichTextBox2
        End If

        If TabControl1.SelectedIndex = 2 Then
            RTF = RichTextBox3
        End If

        Dim A As Form = SCREEN4

        If TabControl1.SelectedIndex = 0 Then
            A = SCREEN2
        End If

        If TabControl1.SelectedIndex = 1 Then
            A = SCREEN3
        End If

        If TabControl1.SelectedIndex = 2 Then
            A = SCREEN4
        End If

        ' The selected tab's companion form is kept above other windows before the key is handled.
        A.TopMost = True

        Me.Select()

        ' Control.ModifierKeys must equal Keys.Control exactly, so Ctrl+Shift+9 does not match.
        ' Ctrl+9 centers the window and Ctrl+0 moves it past the right edge.
        If Control.ModifierKeys = Keys.Control And e.KeyCode = Keys.D9 Then
            PROGRAM_GÖSTER_M1()
        ElseIf Control.ModifierKeys = Keys.Control And e.KeyCode = Keys.D0 Then
            PROGRAM_GÖSTER_M2()
        End If

        ' The Apps key opens the list and returns without the registry save. Every other key ends
        ' in REGISTRY_SETVALUE.
        If e.KeyCode = Keys.Apps Then

            FARESAĞ_FORM_LİSTBOX_GÖSTER(A1())

        Else

            If Control.ModifierKeys = Keys.Shift And (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then
                TB03_ZOOM.Text = RTF.ZoomFactor
                TB03_ZOOM.Select()
            Else
                If Control.ModifierKeys = Keys.Control And (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                    TB01_X.Select()
                Else
                    If e.Control And e.Shift Then
                        RTF.Select()
                    End If
                End If
            End If

            REGISTRY_SETVALUE()

        End If

    End Sub

    Private Sub SCREEN1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Saves all three documents after every key release reaching the form, so text survives
        ' even without a normal close.
        RTF_KAYDET()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Interval = 500
        Timer1.Enabled = True

        ' Uses the first screen's working area, which excludes the taskbar. Each companion form
        ' gets that full size.
        Dim myRectangle As Size = Screen.AllScreens(0).WorkingArea.Size

        SCREEN2.Size = myRectangle
        SCREEN3.Size = myRectangle
        SCREEN4.Size = myRectangle

        RichTextBox1.Select()

        ' The alignment is set before RTF_OKU, so a loaded file's own paragraph formatting
        ' replaces it. Centering tab 1 applies only when no r2.rtf exists.
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
        RichTextBox2.SelectionAlignment = HorizontalAlignment.Center
        RichTextBox3.SelectionAlignment = HorizontalAlignment.Left

        RTF_OKU()

        REGISTRY_GETVALUE()

        ICON1()

        RTF_GÖSTER()
    End Sub

    Public Sub ICON1()

        ' Draws a 400x300 blue image with a 50-pixel red frame and a red vertical stroke at x =
        ' 400 \ 2 = 200. The same HICON then serves as the window icon and the tray icon.
        Dim bmp As New Bitmap(400, 300)
        Dim graphic As Graphics = Graphics.FromImage(bmp)
        graphic.FillRectangle(Brushes.Blue, 0, 0, bmp.Width, bmp.Height)
        graphic.DrawRectangle(New Pen(Brushes.Red, 50), 0, 0, bmp.Width, bmp.Height)
        graphic.DrawLine(New Pen(Brushes.Red, 50), bmp.Width \ 2, 20, bmp.Width \ 2, bmp.Height)

        Dim hd As IntPtr = bmp.GetHicon()
        Me.Icon = System.Drawing.Icon.FromHandle(hd)
        Me.NotifyIcon1.Icon = System.Drawing.Icon.FromHandle(hd)

    End Sub

    ''' <summary>
    ''' White pixels of each companion form become see-through, and each form stays above other
    ''' windows.
    ''' </summary>
    Public Sub HEPSİ_ŞEFFAF()
        With SCREEN2
            .AllowTransparency = True
            .TransparencyKey = Color.White
            .TopLevel = True
            .TopMost = True
        End With

        With SCREEN3
            .AllowTransparency = True
            .TransparencyKey = Color.White
            .TopLevel = True
            .TopMost = True
        End With

        With SCREEN4
            .AllowTransparency = True
            .TransparencyKey = Color.White
            .TopLevel = True
            .TopMost = True
        End With
    End Sub

    Public Sub RTF_OKU()
        ' Each file is loaded only if it exists; a missing file leaves that box's current content
        ' in place.
        On Error Resume Next
        '********* AÇILIŞ KODLARI *********

        If File.Exists(Application.StartupPath & "\r1.rtf") Then RichTextBox1.Rtf = File.ReadAllText(Application.StartupPath & "\r1.rtf")
        If File.Exists(Application.StartupPath & "\r2.rtf") Then RichTextBox2.Rtf = File.ReadAllText(Application.StartupPath & "\r2.rtf")
        If File.Exists(Application.StartupPath & "\r3.rtf") Then RichTextBox3.Rtf = File.ReadAllText(Application.StartupPath & "\r3.rtf")
    End Sub

    Private Sub RTF_KAYDET()
        ' Each file is overwritten, not appended. On Error Resume Next means a failed write still
        ' lets the remaining files be attempted.
        On Error Resume Next
        '********* KAPANIŞ KODLARI *********
        Dim sw As New StreamWriter(Application.StartupPath & "\r1.rtf", False, Encoding.Default)
        sw.WriteLine(RichTextBox1.Rtf)
        sw.Close()

        sw = New StreamWriter(Application.StartupPath & "\r2.rtf", False, Encoding.Default)
        sw.WriteLine(RichTextBox2.Rtf)
        sw.Close()

        sw = New StreamWriter(Application.StartupPath & "\r3.rtf", False, Encoding.Default)
        sw.WriteLine(RichTextBox3.Rtf)
        sw.Close()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs)
        Me.Width = 600
        Me.Height = 100
        Me.Refresh()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The Static value survives between clicks and starts True. The first click flips it to
        ' False and shrinks the window to 550x90; the next click flips it back and calls
        ' REGISTRY_GETVALUE.
        Static b As Boolean = True

        b = Not b

        If b = True Then
            REGISTRY_GETVALUE()
        Else
            WindowState = FormWindowState.Normal
            Me.Size = New Size(550, 90)
        End If

    End Sub


    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Dim KEY As String = "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Name

        If CheckBox1.Checked Then
            ' Registry.GetValue returns Nothing when the key path is absent, and the default when
            ' only the value is absent. The If(..., 50) covers both cases.
            SCREEN2.Left = If(My.Computer.Registry.GetValue(KEY, "SCREEN2.Left", 50), 50)
            SCREEN2.Top = If(My.Computer.Registry.GetValue(KEY, "SCREEN2.Top", 150), 150)
            SCREEN2.Show()
            TabControl1.SelectedIndex = 0
        Else
            TabControl1.SelectedIndex = 0
            SCREEN2.Hide()
        End If

        RTF_GÖSTER()
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Dim KEY As String = "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Name

        Dim myRectangle As Size = Screen.AllScreens(0).Bounds.Size


        If CheckBox2.Checked Then
            ' The default left centers the form on the first screen. For example, with a width of
            ' 1920 and a form 800 wide, 960 - 400 = 560.
            SCREEN3.Left = My.Computer.Registry.GetValue(KEY, "SCREEN3.Left", myRectangle.Width \ 2 - SCREEN3.Width \ 2)
            SCREEN3.Top = My.Computer.Registry.GetValue(KEY, "SCREEN3.Top", 150)
            SCREEN3.Show()
            TabControl1.SelectedIndex = 1
        Else
            TabControl1.SelectedIndex = 1
            SCREEN3.Hide()
        End If

        RTF_GÖSTER()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Dim myRectangle As Size = Screen.AllScreens(0).Bounds.Size
        Dim KEY As String = "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Name

        If CheckBox3.Checked Then
            ' The default left aligns the form's right edge with the screen's, e.g. 1920 - 800 =
            ' 1120.
            SCREEN4.Left = My.Computer.Registry.GetValue(KEY, "SCREEN4.Left", myRectangle.Width - SCREEN4.Width)
            SCREEN4.Top = My.Computer.Registry.GetValue(KEY, "SCREEN4.Top", 150)

            SCREEN4.Show()

            TabControl1.SelectedIndex = 2

        Else
            SCREEN4.Hide()
            TabControl1.SelectedIndex = 2
        End If

        RTF_GÖSTER()
    End Sub

    Private Sub RichTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyUp, RichTextBox2.KeyUp, RichTextBox3.KeyUp
        RTF_GÖSTER()
    End Sub

    Public Sub PROGRAM_GİZLE()
        Me.Select()
        Me.Visible = False
    End Sub

    Public Sub PROGRAM_GÖSTER_M1()
        Me.Visible = True
        Me.Activate()
        Me.WindowState = FormWindowState.Normal

        Dim myRectangle As Size = Screen.AllScreens(0).WorkingArea.Size
        ' Centers the window in the working area. For a 1920x1040 area and a 550x90 window, the
        ' result is (960 - 275, 520 - 45) = (685, 475).
        Dim MyPoint As Point = New Point(myRectangle.Width \ 2 - Me.Width \ 2, myRectangle.Height \ 2 - Me.Height \ 2)

        Me.Location = MyPoint

        Me.TopMost = True

        REGISTRY_SETVALUE()
    End Sub

    Public Sub PROGRAM_GÖSTER_M2()
        Me.Visible = True
        Me.Activate()
        Me.WindowState = FormWindowState.Normal

        Dim myRectangle As Size = Screen.AllScreens(0).WorkingArea.Size
        ' X is the working-area width plus 10, e.g. 1930 on a 1920-wide screen. The window lands
        ' just right of the first screen's area, at the top.
        Dim MyPoint As Point = New Point(myRectangle.Width + 10, 0)

        Me.Location = MyPoint

        Me.TopMost = True

        REGISTRY_SETVALUE()
    End Sub

#End Region

End Class
