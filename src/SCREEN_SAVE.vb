' Drives a form that sweeps the mouse cursor along one screen row, left-clicking at each step and
' saving a PNG screenshot after every click. Button2 saves the whole primary screen and Button5
' saves a chosen rectangle. Three timers pick the corner coordinates and the row: they copy the
' live mouse position into text boxes until the left button is seen held. Each pick and each run
' writes the boxes to the registry under HKEY_CURRENT_USER\SOFTWARE\VB1 plus the form's name.
' Files go into the folder in TB_KLASÖR, which DIZIN_OLUSTUR creates before the first save. TABLO
' later lists the PNGs of a chosen folder, splits each name into columns of DataGridView1 and
' copies the table to the clipboard, while Button8 shows a fixed block of coloured RTF text in the
' KOD_GÖSTER_RTF form.
Imports System
Imports System.Runtime.InteropServices
Public Class SCREEN_SAVE
    ''' <summary>
    ''' Flag words for the dwFlags argument of mouse_event; in this class only the left and right
    ''' down/up pairs are passed, always with zero dx, dy and dwData.
    ''' </summary>
    Public Const MOUSEEVENTF_ABSOLUTE As UInt32 = &HE8000
    Public Const MOUSEEVENTF_LEFTDOWN As UInt32 = &HE0002
    Public Const MOUSEEVENTF_LEFTUP As UInt32 = &HE0004
    Public Const MOUSEEVENTF_HWHEEL As UInt32 = &HE1000
    Public Const MOUSEEVENTF_MIDDLEDOWN As UInt32 = &HE0020
    Public Const MOUSEEVENTF_MIDDLEUP As UInt32 = &HE0040
    Public Const MOUSEEVENTF_MOVE As UInt32 = &HE0001
    Public Const MOUSEEVENTF_RIGHTDOWN As UInt32 = &HE0008
    Public Const MOUSEEVENTF_RIGHTUP As UInt32 = &HE0010
    Public Const MOUSEEVENTF_WHEEL As UInt32 = &HE0800
    Public Const MOUSEEVENTF_XDOWN As UInt32 = &HE0080
    Public Const MOUSEEVENTF_XUP As UInt32 = &HE0100
    ''' <summary>
    ''' Callers place the cursor with Cursor.Position first and pass 0 for every other argument, so
    ''' the flags alone say which button goes down or up.
    ''' </summary>
    Public Declare Sub mouse_event Lib "user32" (ByVal dwFlags As UInteger, ByVal dx As UInteger, ByVal dy As UInteger, ByVal dwData As UInteger, ByVal dwExtraInfo As Integer)

    ''' <summary>
    ''' Presses and releases in two separate calls, and blocks the calling UI thread for the 100 ms
    ''' between them, so each step of a capture sweep lasts at least that long.
    ''' </summary>
    Public Sub LeftClick()
        ' Mono: user32 has no mouse_event; uncaught, the capture stopped before its first file with the form hidden.
        Try
        ' If the entry point is missing, this call throws before anything is pressed, so no button
        ' is left held down. The sweep then keeps saving files, only without clicks.
        mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
        Threading.Thread.Sleep(100)
        mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern with a 300 ms hold. There is no handler here, so an EntryPointNotFoundException
    ''' reaches whoever calls it.
    ''' </summary>
    Public Sub rightClick()
        mouse_event(MOUSEEVENTF_RIGHTDOWN, 0, 0, 0, 0)
        Threading.Thread.Sleep(300)
        mouse_event(MOUSEEVENTF_RIGHTUP, 0, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Captures the whole primary screen into a PNG named by DOSYA. The folder in the path must
    ''' already exist for Save to succeed, which is why both sweeps call DIZIN_OLUSTUR before their
    ''' loop.
    ''' </summary>
    Sub SAVE_SCREEN_BM(DOSYA As String)
        ' My.Computer.Screen is the primary screen, and Bounds includes the taskbar, so the bitmap
        ' can be taller than the WorkingArea that Form1_Load writes into the X2/Y2 boxes.
        Dim BM As New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
        ' Only the resolution stored in the file changes; a 1366 x 768 screen still gives 1366 x
        ' 768 pixels.
        BM.SetResolution(300, 300)
        Dim g As Graphics = Graphics.FromImage(BM)

        ' Source and destination are both the origin and the size is the whole bitmap, so the
        ' capture is a one-to-one copy of the screen.
        g.CopyFromScreen(New Point(0, 0), New Point(0, 0), New Size(BM.Size))
        ' Paths are built with "\" throughout the form. Turning each one into the platform
        ' separator makes the same names work where the separator is "/"; on Windows the replace
        ' changes nothing.
        BM.Save(DOSYA.Replace("\"c, IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
        g.Dispose() : BM.Dispose()
    End Sub
    Sub SAVE_SCREEN_AREA(DOSYA As String, X1 As Integer, Y1 As Integer, X2 As Integer, Y2 As Integer)
        ' The size is the absolute difference, but the copy starts at (X1, Y1), so X1,Y1 must be
        ' the top-left corner of the wanted area. (100, 50) and (400, 250) give a 300 x 200
        ' bitmap. Equal X or equal Y gives a zero width or height, and the Bitmap constructor
        ' throws ArgumentException; Button5 refuses such corners before it hides the form.
        Dim WIDTH1 As Integer = Math.Abs(X1 - X2)
        Dim HEIGHT1 As Integer = Math.Abs(Y1 - Y2)
        Dim BM As New Bitmap(WIDTH1, HEIGHT1)
        BM.SetResolution(300, 300)
        Dim g As Graphics = Graphics.FromImage(BM)

        ' Reads the screen starting at (X1, Y1) and writes into the bitmap starting at its own
        ' top-left pixel, so the PNG holds exactly the WIDTH1 x HEIGHT1 area and nothing else.
        g.CopyFromScreen(New Point(X1, Y1), New Point(0, 0), New Size(WIDTH1, HEIGHT1))
        BM.Save(DOSYA.Replace("\"c, IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
        g.Dispose() : BM.Dispose()
    End Sub
    ''' <summary>
    ''' Stores seven boxes as strings under the form's own subkey; SetValue creates the subkey on
    ''' first use. The value names do not follow the control names: TB07_SEÇ is stored as
    ''' TextBox6.Text and TB_KLASÖR as TextBox7.Text.
    ''' </summary>
    Sub REGISTRY_SET()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox1.Text", TB01_X1.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox2.Text", TB02_Y1.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox3.Text", TB03_X2.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox4.Text", TB04_Y2.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox5.Text", TB05_ADIM.Text)
        ' TABLO reads the value written two lines below, TextBox7.Text, back as the starting
        ' folder of its dialog.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox6.Text", TB07_SEÇ.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox7.Text", TB_KLASÖR.Text)

    End Sub
    ''' <summary>
    ''' Restores five of the seven boxes. The step box and the folder box are not restored here. For
    ''' a value missing from an existing subkey, GetValue returns the given default, so the row box
    ''' falls back to "300" and the coordinate boxes to empty text.
    ''' </summary>
    Sub REGISTRY_GET()
        TB02_Y1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox2.Text", "")
        TB03_X2.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox3.Text", "")
        TB04_Y2.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox4.Text", "")
        TB01_X1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox1.Text", "")
        TB07_SEÇ.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox6.Text", "300")

    End Sub
    ''' <summary>
    ''' Full-screen sweep. It saves the boxes and creates the folder before the values are checked,
    ''' so even a run refused by the zero-step test leaves both done.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        REGISTRY_SET()

        DIZIN_OLUSTUR(TB_KLASÖR.Text)
        ' Reads back the step that REGISTRY_SET stored a moment earlier, so the box keeps its
        ' text. The default "10" applies only if that value is absent.
        TB05_ADIM.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox5.Text", "10")

        ' These Integer assignments convert the box text implicitly; empty or non-numeric text
        ' throws InvalidCastException, before the form is hidden, so it stays on screen.
        Dim X1 As Integer = TB01_X1.Text
        Dim Y1 As Integer = TB02_Y1.Text
        Dim X2 As Integer = TB03_X2.Text
        Dim ADIM As Integer = TB05_ADIM.Text
        ' Y3 is the single row the cursor travels along. The sweep moves only in X, and the
        ' capture itself ignores Y3.
        Dim Y3 As Integer = TB07_SEÇ.Text
        If ADIM = 0 Then MsgBox("ADIM 0 OLAMAZ") : Exit Sub
        ' The form is hidden so that neither the clicks nor the screenshots fall on it. It is
        ' shown again only after the last file is saved.
        Me.Visible = False

        Dim DOSYA As String
        Dim DOSYANO As Integer = 0
        ' R runs from X1 up to X2 + ADIM inclusive, so the last step can land past X2. With X1 =
        ' 0, X2 = 1366 and ADIM = 10, R takes 0, 10, ..., 1370: 138 clicks and 138 files. A step
        ' of zero would never move R, so it is refused above. A negative step with X1 below X2
        ' skips the body entirely.
        For R = X1 To X2 + ADIM Step ADIM
            ' Cursor.Position takes screen coordinates, the same ones the timers copied from
            ' MousePosition, so a picked point is reached exactly.
            Windows.Forms.Cursor.Position = New Point(R, Y3)
            ' Writes the start value back into its own box on every step, which leaves the box
            ' unchanged when the sweep ends.
            TB01_X1.Text = X1
            LeftClick()

            ' Numbering starts at 1 on every run, so a second run into the same folder with the
            ' same picker text reuses the earlier names.
            DOSYANO += 1
            ' The name is the folder text, the picker text, "-", the number padded to three digits
            ' and a trailing "-": step 7 gives "...-007-" before ".png". From 1000 on, Format
            ' gives four digits. A folder typed without a final "\" gets the name glued onto its
            ' last part.
            DOSYA = TB_KLASÖR.Text & DateTimePicker1.Text & "-" & Format(DOSYANO, "000") & "-"
            ' The shot is taken straight after LeftClick returns, with no wait after the release.
            SAVE_SCREEN_BM(DOSYA & ".png")

        Next
        Me.Visible = True

        ' Quotes are stripped from the folder and the whole path is wrapped in one pair, so a
        ' folder with spaces still reaches explorer as a single argument.
        Shell("explorer """ & TB_KLASÖR.Text.Replace("""", "") & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Polls every 100 ms while enabled. The X1/Y1 boxes follow the mouse until a tick finds the
    ''' left button down, and that tick's position stays as the picked corner.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        TB01_X1.Text = MousePosition.X
        TB02_Y1.Text = MousePosition.Y
        ' HasFlag also matches when other buttons are held along with the left one. A press
        ' shorter than one interval can fall between two ticks and go unseen.
        If MouseButtons.HasFlag(MouseButtons.Left) Then
            ' Stopping the timer ends the pick. Saving at once keeps the picked corner in the
            ' registry even if no sweep follows.
            Timer1.Enabled = False
            Timer1.Interval = 100
            REGISTRY_SET()
        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        TB03_X2.Text = MousePosition.X
        TB04_Y2.Text = MousePosition.Y
        If MouseButtons.HasFlag(MouseButtons.Left) Then
            Timer2.Enabled = False
            Timer2.Interval = 100
            REGISTRY_SET()
        End If
    End Sub

    ''' <summary>
    ''' Click fires on release, so the button that pressed Button3 is already up at the first tick
    ''' and cannot end the pick at once.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Timer1.Enabled = True
        Timer1.Interval = 100
    End Sub

    ''' <summary>
    ''' Starts the same pick for the opposite corner, which fills X2/Y2 through Timer2.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Timer2.Enabled = True
        Timer2.Interval = 100

    End Sub
    ''' <summary>
    ''' Lets the user pick a folder, lists every PNG below it and turns each file name into one
    ''' table row, split at punctuation. It then sorts the rows by their first part, numbers them
    ''' and copies the whole table to the clipboard.
    ''' </summary>
    Sub TABLO()

        ' The folder REGISTRY_SET saved under the form's subkey; the startup folder is the fallback.
        Dim DIZIN_ROOT As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1\" & Me.Name, "TextBox7.Text", Application.StartupPath)
        OpenFileDialog1.InitialDirectory = DIZIN_ROOT
        ' With name checks off and no need for the file to exist, the user can accept the dialog
        ' while the placeholder name is still shown. Only the folder part of the returned path is
        ' used afterwards.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = "DİZİN SEÇİNİZ..."
        ' Cancel leaves the grid and the clipboard as they were.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DIZIN_ROOT = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' The chosen folder is not put into any box, so REGISTRY_SET stores TB_KLASÖR's text and
        ' not DIZIN_ROOT. The next call starts from the same stored folder again.
        REGISTRY_SET()

        Dim DOSYALAR As New ArrayList
        Dim DOSYA_TUR As String = "*.PNG"
        ' Subfolders are searched too. With no match DOSYALAR stays empty.
        ' UCase and Like: the extension in any case, as on Windows (Mono's GetFiles pattern is case-sensitive).
        If System.IO.Directory.GetFiles(DIZIN_ROOT, "*", IO.SearchOption.AllDirectories).Where(Function(F) UCase(F) Like DOSYA_TUR).Count > 0 Then _
        DOSYALAR.AddRange(System.IO.Directory.GetFiles(DIZIN_ROOT, "*", IO.SearchOption.AllDirectories).Where(Function(F) UCase(F) Like DOSYA_TUR).ToArray)

        ' Each character of this string is a column separator in the file names.
        Dim SA As ArrayList = New ArrayList("_-|(){}[]".ToString.ToCharArray)
        ' T1 collects one token list per file. S1 is scratch space: item 0 is the name being
        ' stripped and the last item is its token list. SUTUNSAYISI tracks the longest token list
        ' seen.
        Dim T1 As New ArrayList, S1 As ArrayList, SUTUNSAYISI As Integer = 0
        For Each R As String In DOSYALAR
            S1 = New ArrayList
            S1.Add(IO.Path.GetFileNameWithoutExtension(R))
            ' Every separator becomes a tab, and Split then cuts at the tabs. "AB_12(3)" becomes
            ' "AB", "12", "3" and an empty last token, four in all. Two separators in a row also
            ' give an empty token between them.
            For Each S In SA : S1(0) = Replace(S1(0), S, vbTab) : Next
            S1.Add(New ArrayList(Split(S1(0), vbTab)))
            T1.Add(S1(S1.Count - 1))
            ' COUNT is resolved at run time on the Object taken out of S1.
            SUTUNSAYISI = Math.Max(SUTUNSAYISI, S1(S1.Count - 1).COUNT)
        Next


        ' Both columns and rows are rebuilt on every call, so a table from an earlier folder never
        ' mixes with the new one.
        DataGridView1.Columns.Clear()
        ' One extra column holds the row number in column 0, so three tokens per name give four
        ' columns. Columns 1 to 3 get fixed headers below, so there are at least four columns even
        ' when the names have fewer tokens or there are no PNG files.
        For C = 1 To Math.Max(SUTUNSAYISI, 3) + 1
            ' The loop number is the column name as well as its first header. The headers of
            ' columns 0 to 3 are replaced just below.
            DataGridView1.Columns.Add(C, C.ToString)
        Next
        DataGridView1.Columns(0).HeaderText = "SIRA"
        DataGridView1.Columns(1).HeaderText = "YILAYGÜN"
        DataGridView1.Columns(2).HeaderText = "SAAT:DAKİKA"
        DataGridView1.Columns(3).HeaderText = "GÜÇ"
        DataGridView1.Rows.Clear()
        ' IndexOf compares the lists by reference and each file has its own list, so every row
        ' gets its place in the file listing plus one. Inserting it makes each row one cell longer
        ' than its token count, which the extra column allows for.
        For Each R As ArrayList In T1
            R.Insert(0, T1.IndexOf(R) + 1)
            DataGridView1.Rows.Add(R.ToArray)
        Next

        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        ' The first-part cells hold strings, so the sort is by text: "10" comes before "9".
        DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        ' The numbers given before the sort follow the file listing. They are rewritten here so
        ' that column 0 counts rows in their displayed order.
        For Each R As DataGridViewRow In DataGridView1.Rows
            R.Cells(0).Value = R.Index + 1
        Next

        Dim DG1 As DataGridView = DataGridView1
        DG1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DG1.SelectAll()
        ' GetClipboardContent returns Nothing when no cell is selected, as with an empty grid, and
        ' the clipboard is then left untouched. ClearSelection afterwards removes the visible
        ' selection that SelectAll made.
        Dim D As DataObject = DG1.GetClipboardContent : If D IsNot Nothing Then Clipboard.SetDataObject(D)
        DG1.ClearSelection()
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Obtain the current screen size.
        Dim ReSize As Size = Screen.AllScreens(0).WorkingArea.Size

        ' Default area is the whole working area of the first screen, from (0, 0) to its width and
        ' height.
        TB01_X1.Text = 0
        TB02_Y1.Text = 0
        TB03_X2.Text = ReSize.Width
        TB04_Y2.Text = ReSize.Height
        ' Default folder is a subfolder of the program folder named after the picker text, with a
        ' final "\" so that file names can be appended directly.
        TB_KLASÖR.Text = Application.StartupPath & "\" & DateTimePicker1.Text & "\"
    End Sub

    ''' <summary>
    ''' Creates a folder path one level at a time. It cuts at "\" and keeps the first piece as the
    ''' root, then joins the rest one by one, skipping empty pieces from doubled or trailing
    ''' backslashes. "C:\A\B\" gives "C:\A" and then "C:\A\B". The root is never created.
    ''' </summary>
    Sub DIZIN_OLUSTUR(Optional DIZIN As Object = "C:\1\2\3\4")
        Dim DIZINLER As New Collection
        Dim F1 = Split(DIZIN, "\")
        Dim F2 As String
        DIZINLER.Clear()
        F2 = F1(0)
        For L = 1 To UBound(F1)
            If F1(L) <> "" Then
                F2 = F2 & "\" & F1(L)
                DIZINLER.Add(F2)
            End If
        Next
        ' Goes from the shallowest level to the deepest, so each parent exists before MkDir is
        ' called on its child. Levels that already exist are skipped.
        For D = 1 To DIZINLER.Count
            If IO.Directory.Exists(DIZINLER(D)) = False Then
                MkDir(DIZINLER(D))
            End If
        Next

    End Sub
    ''' <summary>
    ''' Picks the output folder with the same placeholder-name dialog trick as TABLO.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim DIZIN1 As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath & "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' A final "\" is added because the sweeps append file names straight to the folder text.
        DIZIN1 = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
        ' This value goes under the VB1 key itself, not the form's subkey. TB_KLASÖR reaches that
        ' subkey only through the next REGISTRY_SET.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", DIZIN1)
        TB_KLASÖR.Text = DIZIN1
    End Sub

    ''' <summary>
    ''' Clicking the folder box opens that folder in explorer, quoted the same way as at the end of
    ''' a sweep.
    ''' </summary>
    Private Sub TextBox6_MouseClick(sender As Object, e As MouseEventArgs) Handles TB_KLASÖR.MouseClick
        Shell("explorer """ & TB_KLASÖR.Text.Replace("""", "") & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Any date change rebuilds the folder from the program folder, replacing a folder chosen with
    ''' Button1.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        TB_KLASÖR.Text = Application.StartupPath & "\" & DateTimePicker1.Text & "\"
    End Sub

    ''' <summary>
    ''' Region sweep. The cursor and the clicks move exactly as in Button2_Click, but each step
    ''' saves only the rectangle between (X1, Y1) and (X2, Y2).
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        REGISTRY_SET()

        DIZIN_OLUSTUR(TB_KLASÖR.Text)
        Dim X1 As Integer = TB01_X1.Text
        Dim Y1 As Integer = TB02_Y1.Text
        Dim X2 As Integer = TB03_X2.Text
        Dim Y2 As Integer = TB04_Y2.Text
        Dim ADIM As Integer = TB05_ADIM.Text
        Dim Y3 As Integer = TB07_SEÇ.Text
        If ADIM = 0 Then MsgBox("ADIM 0 OLAMAZ") : Exit Sub
        ' Both checks run before the form is hidden, so a refused run leaves the form on screen.
        If X1 = X2 Or Y1 = Y2 Then MsgBox("BÖLGE GENİŞLİĞİ VE YÜKSEKLİĞİ 0 OLAMAZ") : Exit Sub
        Me.Visible = False

        Dim DOSYA As String
        Dim DOSYANO As Integer = 0
        ' The cursor row Y3 and the X range of the sweep are independent of the captured
        ' rectangle, so the clicks may fall outside the area being saved.
        For R = X1 To X2 + ADIM Step ADIM
            Windows.Forms.Cursor.Position = New Point(R, Y3)
            TB01_X1.Text = X1
            LeftClick()

            DOSYANO += 1
            DOSYA = TB_KLASÖR.Text & DateTimePicker1.Text & "-" & Format(DOSYANO, "000") & "-"
            ' Every file covers the same rectangle; only whatever the click changed on screen
            ' differs between files.
            SAVE_SCREEN_AREA(DOSYA & ".png", X1, Y1, X2, Y2)
        Next

        Me.Visible = True

        Shell("explorer """ & TB_KLASÖR.Text.Replace("""", "") & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Picks only the row: the Y of the mouse goes into TB07_SEÇ on each tick until the left button
    ''' is seen held.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        TB07_SEÇ.Text = MousePosition.Y
        If MouseButtons.HasFlag(MouseButtons.Left) Then
            Timer3.Enabled = False
            Timer3.Interval = 100
            REGISTRY_SET()
        End If
    End Sub

    ''' <summary>
    ''' Starts the row pick through Timer3, following the same steps as the corner picks.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Timer3.Enabled = True
        Timer3.Interval = 100

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        TABLO()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' On a right press the menu is emptied and refilled, so its items are new each time and a
    ''' click reaches just one handler.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("TABLO KOPYALA")
            ' The handlers take no parameters; Visual Basic's relaxed delegate conversion still
            ' lets them handle Click.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV_KOPYALA
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ' Control.MousePosition is in screen coordinates, which is what this overload of Show
            ' expects.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Copies every cell with the header row, in the grid's own clipboard formats. It runs the same
    ''' steps as the end of TABLO.
    ''' </summary>
    Sub KOPYALA()
        Dim DG1 As DataGridView = DataGridView1
        DG1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DG1.SelectAll()
        Dim D As DataObject = DG1.GetClipboardContent : If D IsNot Nothing Then Clipboard.SetDataObject(D)
        DG1.ClearSelection()

    End Sub

    ''' <summary>
    ''' Builds plain text with one line per displayed row and the cell values joined by tabs. Unlike
    ''' KOPYALA it has no header line.
    ''' </summary>
    Sub DGV_KOPYALA()
        Dim sb As New System.Text.StringBuilder, r1 As ArrayList
        For Each r As DataGridViewRow In DataGridView1.Rows
            r1 = New ArrayList
            ' Each value is wrapped in a one-item array so that AddRange keeps empty cells as
            ' their own items, and Join then leaves an empty field between tabs.
            For Each c As DataGridViewCell In r.Cells : r1.AddRange({c.Value}) : Next
            sb.AppendLine(Join(r1.ToArray, vbTab))
        Next
        ' Visual Basic treats Nothing as "" in a string comparison. An empty grid therefore gives
        ' empty text, and the clipboard is not touched.
        If sb.ToString <> Nothing Then Clipboard.SetText(sb.ToString)

    End Sub

    ''' <summary>
    ''' Builds a fixed RTF document, line by line, in a StringBuilder and shows it in the
    ''' KOD_GÖSTER_RTF form. The text is all literal; nothing in it is read from this form's
    ''' controls or files.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Colour table: \cfN below picks entry N here and \highlightN sets the background.
        ' Keywords, type names, string literals and comment lines each use their own entry.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        ' \par ends each visible line. Inside these Visual Basic literals "" stands for one quote
        ' character, and in the RTF text \\ is one printed backslash.
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Imports\cf3  System\par")
        SB.AppendLine("\cf1 Imports\cf3  System.Runtime.InteropServices\par")
        SB.AppendLine("\cf1 Public\cf3  \cf1 Class\cf3  \cf4 SCREEN_SAVE\cf3\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_ABSOLUTE \cf1 As\cf3  \cf4 UInt32\cf3  = &HE8000\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_LEFTDOWN \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0002\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_LEFTUP \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0004\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_HWHEEL \cf1 As\cf3  \cf4 UInt32\cf3  = &HE1000\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_MIDDLEDOWN \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0020\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_MIDDLEUP \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0040\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_MOVE \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0001\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_RIGHTDOWN \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0008\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_RIGHTUP \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0010\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_WHEEL \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0800\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_XDOWN \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0080\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Const\cf3  MOUSEEVENTF_XUP \cf1 As\cf3  \cf4 UInt32\cf3  = &HE0100\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Declare\cf3  \cf1 Sub\cf3  mouse_event \cf1 Lib\cf3  \cf5 ""user32""\cf3  (\cf1 ByVal\cf3  dwFlags \cf1 As\cf3  \cf1 UInteger\cf3 , \cf1 ByVal\cf3  dx \cf1 As\cf3  \cf1 UInteger\cf3 , \cf1 ByVal\cf3  dy \cf1 As\cf3  \cf1 UInteger\cf3 , \cf1 ByVal\cf3  dwData \cf1 As\cf3  \cf1 UInteger\cf3 , \cf1 ByVal\cf3  dwExtraInfo \cf1 As\cf3  \cf1 Integer\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Sub\cf3  LeftClick()\par")
        SB.AppendLine("  mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)\par")
        SB.AppendLine("  Threading.\cf4 Thread\cf3 .Sleep(100)\par")
        SB.AppendLine("  mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Sub\cf3  rightClick()\par")
        SB.AppendLine("  mouse_event(MOUSEEVENTF_RIGHTDOWN, 0, 0, 0, 0)\par")
        SB.AppendLine("  Threading.\cf4 Thread\cf3 .Sleep(300)\par")
        SB.AppendLine("  mouse_event(MOUSEEVENTF_RIGHTUP, 0, 0, 0, 0)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SAVE_SCREEN_BM(DOSYA \cf1 As\cf3  \cf1 String\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  BM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (\cf1 My\cf3 .Computer.Screen.Bounds.Width, \cf1 My\cf3 .Computer.Screen.Bounds.Height)\par")
        SB.AppendLine("  BM.SetResolution(300, 300)\par")
        SB.AppendLine("  \cf1 Dim\cf3  g \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(BM)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  g.CopyFromScreen(\cf1 New\cf3  \cf4 Point\cf3 (0, 0), \cf1 New\cf3  \cf4 Point\cf3 (0, 0), \cf1 New\cf3  \cf4 Size\cf3 (\cf1 My\cf3 .Computer.Screen.Bounds.Width, \cf1 My\cf3 .Computer.Screen.Bounds.Height))\par")
        SB.AppendLine("  BM.Save(DOSYA, System.Drawing.Imaging.\cf4 ImageFormat\cf3 .Png)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  SAVE_SCREEN_AREA(DOSYA \cf1 As\cf3  \cf1 String\cf3 , X1 \cf1 As\cf3  \cf1 Integer\cf3 , Y1 \cf1 As\cf3  \cf1 Integer\cf3 , X2 \cf1 As\cf3  \cf1 Integer\cf3 , Y2 \cf1 As\cf3  \cf1 Integer\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  WIDTH1 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Abs(X1 - X2)\par")
        SB.AppendLine("  \cf1 Dim\cf3  HEIGHT1 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Abs(Y1 - Y2)\par")
        SB.AppendLine("  \cf1 Dim\cf3  BM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (WIDTH1, HEIGHT1)\par")
        SB.AppendLine("  BM.SetResolution(300, 300)\par")
        SB.AppendLine("  \cf1 Dim\cf3  g \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(BM)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  g.CopyFromScreen(\cf1 New\cf3  \cf4 Point\cf3 (X1, Y1), \cf1 New\cf3  \cf4 Point\cf3 (0, 0), \cf1 New\cf3  \cf4 Size\cf3 (WIDTH1, HEIGHT1))\par")
        SB.AppendLine("  BM.Save(DOSYA, System.Drawing.Imaging.\cf4 ImageFormat\cf3 .Png)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGISTRY_SET()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox1.Text""\cf3 , TextBox1.Text)\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox2.Text""\cf3 , TextBox2.Text)\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox3.Text""\cf3 , TextBox3.Text)\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox4.Text""\cf3 , TextBox4.Text)\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox5.Text""\cf3 , TextBox5.Text)\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox6.Text""\cf3 , TextBox6.Text)\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox7.Text""\cf3 , TextBox7.Text)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGISTRY_GET()\par")
        SB.AppendLine("  TextBox1.Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox1.Text""\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  TextBox2.Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox2.Text""\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  TextBox3.Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox3.Text""\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  TextBox4.Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox4.Text""\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  TextBox5.Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox5.Text""\cf3 , \cf5 ""10""\cf3 )\par")
        SB.AppendLine("  TextBox6.Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""TextBox6.Text""\cf3 , \cf5 ""300""\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  REGISTRY_SET()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DIZIN_OLUSTUR(TextBox7.Text)\par")
        SB.AppendLine("  \cf1 Me\cf3 .Visible = \cf1 False\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  X1 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox1.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  Y1 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox2.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  X2 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox3.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  ADIM \cf1 As\cf3  \cf1 Integer\cf3  = TextBox5.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  Y3 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox6.Text\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYANO \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("  \cf1 For\cf3  R = X1 \cf1 To\cf3  X2 + ADIM \cf1 Step\cf3  ADIM\par")
        SB.AppendLine("   Windows.Forms.\cf4 Cursor\cf3 .Position = \cf1 New\cf3  \cf4 Point\cf3 (R, Y3)\par")
        SB.AppendLine("   \cf1 Me\cf3 .TextBox1.Text = X1\par")
        SB.AppendLine("   LeftClick()\par")
        SB.AppendLine("   DOSYANO += 1\par")
        SB.AppendLine("   DOSYA = TextBox7.Text & DateTimePicker1.Text & \cf5 ""-""\cf3  & Format(DOSYANO, \cf5 ""000""\cf3 ) & \cf5 ""-""\cf3\par")
        SB.AppendLine("   SAVE_SCREEN_BM(DOSYA & \cf5 "".png""\cf3 )\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .Visible = \cf1 True\cf3\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & TextBox7.Text, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Timer1_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer1.Tick\par")
        SB.AppendLine("  TextBox1.Text = MousePosition.X\par")
        SB.AppendLine("  TextBox2.Text = MousePosition.Y\par")
        SB.AppendLine("  \cf1 If\cf3  MouseButtons.HasFlag(MouseButtons.Left) \cf1 Then\cf3\par")
        SB.AppendLine("   Timer1.Enabled = \cf1 False\cf3\par")
        SB.AppendLine("   Timer1.Interval = 100\par")
        SB.AppendLine("   REGISTRY_SET()\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Timer2_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer2.Tick\par")
        SB.AppendLine("  TextBox3.Text = MousePosition.X\par")
        SB.AppendLine("  TextBox4.Text = MousePosition.Y\par")
        SB.AppendLine("  \cf1 If\cf3  MouseButtons.HasFlag(MouseButtons.Left) \cf1 Then\cf3\par")
        SB.AppendLine("   Timer2.Enabled = \cf1 False\cf3\par")
        SB.AppendLine("   Timer2.Interval = 100\par")
        SB.AppendLine("   REGISTRY_SET()\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        SB.AppendLine("  Timer1.Enabled = \cf1 True\cf3\par")
        SB.AppendLine("  Timer1.Interval = 100\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        SB.AppendLine("  Timer2.Enabled = \cf1 True\cf3\par")
        SB.AppendLine("  Timer2.Interval = 100\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  TABLO()\par")
        SB.AppendLine("  \cf6 'On Error Resume Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DIZIN_ROOT \cf1 As\cf3  \cf1 String\cf3  = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf5 ""TextBox7.Text""\cf3 , \cf4 Application\cf3 .StartupPath)\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = DIZIN_ROOT\par")
        SB.AppendLine("  OpenFileDialog1.ValidateNames = \cf1 False\cf3\par")
        SB.AppendLine("  OpenFileDialog1.CheckFileExists = \cf1 False\cf3\par")
        SB.AppendLine("  OpenFileDialog1.CheckPathExists = \cf1 True\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf5 ""D\f1\u304?\f0 Z\f1\u304?\f0 N SE\f2\'c7\f1\u304?\f0 N\f1\u304?\f0 Z...""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.Title = \cf5 ""D\f1\u304?\f0 Z\f1\u304?\f0 N SE\f2\'c7\f1\u304?\f0 N\f1\u304?\f0 Z...""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  DIZIN_ROOT = IO.\cf4 Path\cf3 .GetDirectoryName(OpenFileDialog1.FileName)\par")
        SB.AppendLine("  REGISTRY_SET()\par")
        SB.AppendLine("  \cf6 'TextBox1.Text = Split(DIZIN_ROOT, ""\\"")(Split(DIZIN_ROOT, ""\\"").Count - 1)\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA_TUR \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""*.PNG""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  IO.\cf4 Directory\cf3 .GetFiles(DIZIN_ROOT, DOSYA_TUR, IO.\cf4 SearchOption\cf3 .AllDirectories).Count > 0 \cf1 Then\cf3  _\par")
        SB.AppendLine("  DOSYALAR.AddRange(IO.\cf4 Directory\cf3 .GetFiles(DIZIN_ROOT, DOSYA_TUR, IO.\cf4 SearchOption\cf3 .AllDirectories))\par")
        SB.AppendLine("\par")
        ' Braces that must appear as text are written \{ and \}, because bare braces would open or
        ' close RTF groups.
        SB.AppendLine("  \cf1 Dim\cf3  SA \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (\cf5 ""_-|()\{\}[]""\cf3 .ToString.ToCharArray)\par")
        SB.AppendLine("  \cf1 Dim\cf3  T1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3 , S1 \cf1 As\cf3  \cf4 ArrayList\cf3 , SUTUNSAYISI \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DOSYALAR\par")
        SB.AppendLine("   S1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   S1.Add(IO.\cf4 Path\cf3 .GetFileNameWithoutExtension(R))\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  S \cf1 In\cf3  SA : S1(0) = Replace(S1(0), S, vbTab) : \cf1 Next\cf3\par")
        SB.AppendLine("   S1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (Split(S1(0), vbTab)))\par")
        SB.AppendLine("   T1.Add(S1(S1.Count - 1))\par")
        SB.AppendLine("   SUTUNSAYISI = \cf4 Math\cf3 .Max(SUTUNSAYISI, S1(S1.Count - 1).COUNT)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView1.Columns.Clear()\par")
        SB.AppendLine("  \cf1 For\cf3  C = 1 \cf1 To\cf3  SUTUNSAYISI + 1\par")
        SB.AppendLine("   DataGridView1.Columns.Add(C, C.ToString)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(0).HeaderText = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(1).HeaderText = \cf5 ""YILAYG\f2\'dc\f0 N""\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(2).HeaderText = \cf5 ""SAAT:DAK\f1\u304?\f0 KA""\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(3).HeaderText = \cf5 ""G\f2\'dc\'c7\f0 ""\cf3\par")
        SB.AppendLine("  DataGridView1.Rows.Clear()\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  T1\par")
        SB.AppendLine("   R.Insert(0, T1.IndexOf(R) + 1)\par")
        SB.AppendLine("   DataGridView1.Rows.Add(R.ToArray)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .AllCells\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersVisible = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.\cf4 ListSortDirection\cf3 .Ascending)\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   R.Cells(0).Value = R.Index + 1\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DG1 \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        SB.AppendLine("  DG1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  DG1.SelectAll()\par")
        SB.AppendLine("  \cf4 Clipboard\cf3 .SetDataObject(DG1.GetClipboardContent)\par")
        SB.AppendLine("  DG1.ClearSelection()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  TextBox7.Text = \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3  & DateTimePicker1.Text & \cf5 ""\\""\cf3\par")
        SB.AppendLine("  REGISTRY_GET()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DIZIN_OLUSTUR(\cf1 Optional\cf3  DIZIN = \cf5 ""C:\\1\\2\\3\\4""\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  DIZINLER \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  F1 = Split(DIZIN, \cf5 ""\\""\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  F2 \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  DIZINLER.Clear()\par")
        SB.AppendLine("  F2 = F1(0)\par")
        SB.AppendLine("  \cf1 For\cf3  L = 1 \cf1 To\cf3  UBound(F1)\par")
        SB.AppendLine("   \cf1 If\cf3  F1(L) <> \cf5 """"\cf3  \cf1 Then\cf3\par")
        SB.AppendLine("    F2 = F2 & \cf5 ""\\""\cf3  & F1(L)\par")
        SB.AppendLine("    DIZINLER.Add(F2)\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  D = 1 \cf1 To\cf3  DIZINLER.Count\par")
        SB.AppendLine("   \cf1 If\cf3  IO.\cf4 Directory\cf3 .Exists(DIZINLER(D)) = \cf1 False\cf3  \cf1 Then\cf3\par")
        SB.AppendLine("    MkDir(DIZINLER(D))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  \cf1 Dim\cf3  DIZIN1 \cf1 As\cf3  \cf1 String\cf3  = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf5 ""DIZIN1""\cf3 , \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 )\par")
        SB.AppendLine("  OpenFileDialog1.ValidateNames = \cf1 False\cf3\par")
        SB.AppendLine("  OpenFileDialog1.CheckFileExists = \cf1 False\cf3\par")
        SB.AppendLine("  OpenFileDialog1.CheckPathExists = \cf1 True\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf5 "" D\f1\u304?\f0 Z\f1\u304?\f0 N SE\f2\'c7\f1\u304?\f0 N\f1\u304?\f0 Z...""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.Title = \cf5 "" D\f1\u304?\f0 Z\f1\u304?\f0 N SE\f2\'c7\f1\u304?\f0 N\f1\u304?\f0 Z...""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  DIZIN1 = IO.\cf4 Path\cf3 .GetDirectoryName(OpenFileDialog1.FileName) & \cf5 ""\\""\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf5 ""DIZIN1""\cf3 , DIZIN1)\par")
        SB.AppendLine("  TextBox7.Text = DIZIN1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  TextBox6_MouseClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  TextBox7.MouseClick\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & TextBox7.Text, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DateTimePicker1_ValueChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DateTimePicker1.ValueChanged\par")
        SB.AppendLine("  TextBox7.Text = \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3  & DateTimePicker1.Text & \cf5 ""\\""\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par")
        SB.AppendLine("  REGISTRY_SET()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DIZIN_OLUSTUR(TextBox7.Text)\par")
        SB.AppendLine("  \cf1 Me\cf3 .Visible = \cf1 False\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  X1 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox1.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  Y1 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox2.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  X2 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox3.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  Y2 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox4.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  ADIM \cf1 As\cf3  \cf1 Integer\cf3  = TextBox5.Text\par")
        SB.AppendLine("  \cf1 Dim\cf3  Y3 \cf1 As\cf3  \cf1 Integer\cf3  = TextBox6.Text\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYANO \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("  \cf1 For\cf3  R = X1 \cf1 To\cf3  X2 + ADIM \cf1 Step\cf3  ADIM\par")
        SB.AppendLine("   Windows.Forms.\cf4 Cursor\cf3 .Position = \cf1 New\cf3  \cf4 Point\cf3 (R, Y3)\par")
        SB.AppendLine("   \cf1 Me\cf3 .TextBox1.Text = X1\par")
        SB.AppendLine("   LeftClick()\par")
        SB.AppendLine("   DOSYANO += 1\par")
        SB.AppendLine("   DOSYA = TextBox7.Text & DateTimePicker1.Text & \cf5 ""-""\cf3  & Format(DOSYANO, \cf5 ""000""\cf3 ) & \cf5 ""-""\cf3\par")
        SB.AppendLine("   SAVE_SCREEN_AREA(DOSYA & \cf5 "".png""\cf3 , X1, Y1, X2, Y2)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .Visible = \cf1 True\cf3\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & TextBox7.Text, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Timer3_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer3.Tick\par")
        SB.AppendLine("  TextBox6.Text = MousePosition.Y\par")
        SB.AppendLine("  \cf1 If\cf3  MouseButtons.HasFlag(MouseButtons.Left) \cf1 Then\cf3\par")
        SB.AppendLine("   Timer3.Enabled = \cf1 False\cf3\par")
        SB.AppendLine("   Timer3.Interval = 100\par")
        SB.AppendLine("   REGISTRY_SET()\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button6_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button6.Click\par")
        SB.AppendLine("  Timer3.Enabled = \cf1 True\cf3\par")
        SB.AppendLine("  Timer3.Interval = 100\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button7_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button7.Click\par")
        SB.AppendLine("  TABLO()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellContentClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellContentClick\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.MouseDown\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""TABLO KOPYALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DGV_KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""KOPYALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  KOPYALA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DG1 \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        SB.AppendLine("  DG1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  DG1.SelectAll()\par")
        SB.AppendLine("  \cf4 Clipboard\cf3 .SetDataObject(DG1.GetClipboardContent)\par")
        SB.AppendLine("  DG1.ClearSelection()\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DGV_KOPYALA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  sb \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3 , r1 \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  r \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   r1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  c \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  r.Cells : r1.AddRange(\{c.Value\}) : \cf1 Next\cf3\par")
        SB.AppendLine("   sb.AppendLine(Join(r1.ToArray, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  sb.ToString <> \cf1 Nothing\cf3  \cf1 Then\cf3  \cf4 Clipboard\cf3 .SetText(sb.ToString)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Resets colour, highlight and font before the final brace closes the document.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Uses the default instance of the KOD_GÖSTER_RTF form, so the text replaces whatever that
        ' form showed before.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' Zoom only enlarges the display; the font sizes stored in the RTF stay as written.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"

        ' Tells the shown form which form's name opened it, before it is made visible.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
