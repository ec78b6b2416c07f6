' Crops the opaque-white border from top-level .PNG, .JPG or .BMP images in a remembered folder
' and saves each result in a PNG, JPG or BMP subfolder of that folder, in the format that
' subfolder names. The folder is kept in the current user's registry under a value named after the
' program's own folder; Load and each crop routine read it, and Load, the text box dialog and the
' end of each crop routine write it. Each of the six buttons calls one routine. That routine hides
' the form and takes the folder, asking through a file dialog when the folder no longer exists. It
' then finds, on each image, the first column or row from each side holding a pixel that is not
' opaque white, copies that area to a new bitmap and saves it, and finally shows the form and
' opens the output folder in Explorer. The list box shows the folder's image names and opens the
' folder on a mouse press.
Imports System.IO

Public Class PNGKIRP

    ''' <summary>
    ''' Source folder, built with a trailing backslash so that file names and subfolder names can be
    ''' appended to it directly.
    ''' </summary>
    Private DIZIN1 As String
    ''' <summary>
    ''' Output folder: DIZIN1 plus a PNG, JPG or BMP subfolder, set again by each crop routine from
    ''' the folder it is about to read.
    ''' </summary>
    Private DIZIN2 As String


    ''' <summary>
    ''' Button2 runs the crop that reads PNG files and writes PNG files.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call CROP_PNG()
    End Sub

    ''' <summary>
    ''' Crops every top-level .PNG in the source folder and writes each one, with the same file name
    ''' and still as PNG, into the PNG subfolder. The four scans below find the margins, and the
    ''' copy step turns them into the output bitmap.
    ''' </summary>
    Sub CROP_PNG()
        ' The form is hidden while files are processed and shown again both on cancel and after
        ' the last file.
        Me.Hide()
        TextBox1.Text = Application.StartupPath & "\"
        ' The value name is the program's own folder plus a backslash, so each install location
        ' remembers its own folder. If that name is missing, the current DIZIN1 is returned. If
        ' the whole key is missing, GetValue returns Nothing, Directory.Exists then gives False,
        ' and the dialog below runs.
        DIZIN1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
        ' For example, "C:\Pics\" becomes "C:\Pics\PNG\".
        DIZIN2 = DIZIN1 & "PNG\"
        TextBox1.Text = DIZIN1
        If Directory.Exists(DIZIN1) = False Then
            ' These settings let the user confirm a folder without choosing a real file: names are
            ' not validated and the file need not exist, but its folder must. The placeholder in
            ' FileName lets OK be pressed at once.
            OpenFileDialog1.ValidateNames = False
            OpenFileDialog1.CheckFileExists = False
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.FileName = " DIZIN1SEÇİNİZ..."
            OpenFileDialog1.Title = " DIZIN1SEÇİNİZ..."
            ' Cancel leaves the registry untouched and processes nothing.
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Me.Show()
                Exit Sub
            Else
                ' GetDirectoryName drops the placeholder file name and keeps the folder the dialog
                ' was showing; the backslash is added back. TextBox1 is not changed here, so the
                ' value saved at the end is still the one read from the registry.
                DIZIN1 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
                DIZIN2 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\PNG\"
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Minimized
        ' The output subfolder must exist before Bitmap.Save can write into it.
        If Directory.Exists(DIZIN2) = False Then Directory.CreateDirectory(DIZIN2)
        Dim DOSYALARII As New ArrayList
        ' On Windows, a pattern with a three-letter extension also matches longer extensions that
        ' start with those letters, and matching ignores case. The exact-extension test below
        ' keeps only files whose extension is exactly .png, in any case.
        For Each FILE_NAME As String In Directory.GetFiles(DIZIN1, "*.PNG", SearchOption.TopDirectoryOnly)
            If UCase(Path.GetExtension(FILE_NAME)) = ".PNG" Then DOSYALARII.Add(FILE_NAME)
        Next
        For Each DOSYAADI As String In DOSYALARII
            ' Bitmap.FromFile keeps the file open until the bitmap is disposed. Replace swaps
            ' backslashes for the platform separator, which leaves the path unchanged on Windows.
            Dim RESIM As Bitmap = Bitmap.FromFile(DOSYAADI.Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' DrawImage(image, x, y) sizes the drawing from the image's resolution. Fixing the
            ' source at 96 dpi gives one source pixel per target pixel when the new bitmap is also
            ' at 96 dpi.
            RESIM.SetResolution(96.0F, 96.0F)
            ' X and Y are reused by all four scans; each scan sets its own start values.
            Dim X, Y As Integer
            ' The initializers set them to 0 for each file; without them Visual Basic would keep
            ' the previous file's values. For an image where a scan finds nothing, that margin
            ' stays 0, so an all-white image is kept whole.
            Dim LEFT_X As Integer = 0, RIGHT_X As Integer = 0, TOP_Y As Integer = 0, BOTTOM_Y As Integer = 0
            ' Left scan: columns from 0 up to Width - 2, each checked from row 1 downward. The
            ' first column holding a non-white pixel gives LEFT_X, the number of columns to drop
            ' on the left. Because row 0 is not checked here, a mark only in row 0 does not move
            ' the left or right margin.
            X = 0
            While X < RESIM.Width - 1
                Y = 1
                While Y <= RESIM.Height - 1
                    ' For a pixel read back from a bitmap, Color.Name is its ARGB value in
                    ' lowercase hex, so only exact opaque white matches. Off-white pixels and
                    ' transparent pixels count as content.
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        LEFT_X = X
                        ' GoTo leaves both loops at the first content pixel, so later columns are
                        ' never read.
                        GoTo 10
                    End If
                    Y = Y + 1
                End While
                X = X + 1
            End While
10:
            ' Right scan: columns from the last one leftward, rows from 1. RIGHT_X = Width - X
            ' counts the hit column as well. For example, width 100 with content ending at column
            ' 89 gives 11, one more than the 10 blank columns beyond it.
            X = RESIM.Width - 1
            While X >= 0
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        RIGHT_X = RESIM.Width - X
                        GoTo 20
                    End If
                    Y = Y + 1
                End While
                X = X - 1
            End While
20:
            ' Top scan: rows from 0 downward, each checked across every column; TOP_Y is the index
            ' of the first row with content, which equals the number of blank rows above it.
            Y = 0
            While Y < RESIM.Height
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        TOP_Y = Y
                        GoTo 30
                    End If
                    X = X + 1
                End While
                Y = Y + 1
            End While
30:
            ' Bottom scan: rows from the last one upward. BOTTOM_Y = Height - Y, so height 50 with
            ' content ending at row 44 gives 6, again counting the hit row.
            Y = RESIM.Height - 1
            While Y >= 0
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        BOTTOM_Y = RESIM.Height - Y
                        GoTo 40
                    End If
                    X = X + 1
                End While
                Y = Y - 1
            End While
40:
            ' The +2 makes up for RIGHT_X and BOTTOM_Y counting their hit column and row, and
            ' leaves one extra column and one extra row. Example: 100 x 50 with content in columns
            ' 10..89 and rows 5..44 gives 100 - 10 - 11 + 2 = 81 by 50 - 5 - 6 + 2 = 41, so source
            ' columns 10..90 and rows 5..45 are copied. An all-white image gives Width + 2 by
            ' Height + 2.
            Dim TARGET As Bitmap = New Bitmap(RESIM.Width - LEFT_X - RIGHT_X + 2, RESIM.Height - TOP_Y - BOTTOM_Y + 2)
            Dim G As Graphics = Graphics.FromImage(TARGET)
            ' The shift puts source pixel (LEFT_X, TOP_Y) at target (0, 0); whatever falls outside
            ' the target size is clipped.
            G.TranslateTransform(-LEFT_X, -TOP_Y)
            G.DrawImage(RESIM, 0, 0)
            ' The output has the same file name as the source; a file already in the PNG subfolder
            ' with that name is overwritten.
            TARGET.Save((DIZIN2 & Path.GetFileName(DOSYAADI)).Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Png)
            ' Disposing the source releases its file before the next one is opened.
            RESIM.Dispose()
        Next
        Me.Cursor = Cursors.Default
        Me.Show()
        ' Opens the output folder in Explorer so the results can be seen.
        Shell("EXPLORER " & DIZIN2, AppWinStyle.NormalFocus)
        ' Stores TextBox1.Text, which this routine set from the registry value it read at the
        ' start.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Loads the remembered folder, writes back a folder that exists at this moment, fills the file
    ''' list and stretches the controls to the form.
    ''' </summary>
    Private Sub PNGKIRP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Application.StartupPath & "\"
        ' On first run the key is missing, GetValue returns Nothing, and the existence test below
        ' fails, so the program's own folder is shown and saved.
        DIZIN1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
        If Directory.Exists(DIZIN1) = True Then TextBox1.Text = DIZIN1
        ' Writing back here means the crop routines later find the key and a value under this
        ' program's name.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", TextBox1.Text)
        ' With no saved value, or a saved folder that is gone, the program's own folder is used,
        ' with the trailing backslash the other code expects.
        If Directory.Exists(DIZIN1) = False Then DIZIN1 = Application.StartupPath & "\"
        Call DOSYA_LISTESI(DIZIN1)
        ' Each control is widened to reach 50 pixels short of the form's outer right edge; the
        ' list box is also lengthened to 50 pixels short of its bottom edge.
        TextBox1.Width = Me.Width - TextBox1.Left - 50
        ListBox1.Width = Me.Width - ListBox1.Left - 50
        ListBox1.Height = Me.Height - ListBox1.Top - 50
    End Sub

    ''' <summary>
    ''' Empty: typing in the box does not change DIZIN1 or the registry; only the click dialog below
    ''' does.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Clicking the text box opens the dialog to choose a new source folder, starting in the
    ''' current folder if it exists and otherwise in the program's folder.
    ''' </summary>
    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\"
        If Directory.Exists(DIZIN1) = True Then OpenFileDialog1.InitialDirectory = DIZIN1
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DIZIN1SEÇİNİZ..."
        OpenFileDialog1.Title = " DIZIN1SEÇİNİZ..."
        ' The Then branch is empty, so Cancel changes nothing.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
        Else
            ' Only the folder part of the placeholder file name is kept, with a trailing backslash
            ' added.
            DIZIN1 = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
            TextBox1.Text = DIZIN1
            ' Saved at once, so the next crop routine reads this folder from the registry.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
            Call DOSYA_LISTESI(DIZIN1)
        End If
    End Sub

    ''' <summary>
    ''' Button1 runs the crop that reads JPG files and writes PNG files.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call CROP_JPG_SAVE_PNG()
    End Sub

    ''' <summary>
    ''' Same steps as CROP_PNG, but it reads top-level .JPG files and writes each result as PNG into
    ''' the PNG subfolder, replacing the extension with .PNG.
    ''' </summary>
    Sub CROP_JPG_SAVE_PNG()
        Me.Hide()
        TextBox1.Text = Application.StartupPath & "\"
        DIZIN1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
        DIZIN2 = DIZIN1 & "PNG\"
        TextBox1.Text = DIZIN1
        If Directory.Exists(DIZIN1) = False Then
            OpenFileDialog1.ValidateNames = False
            OpenFileDialog1.CheckFileExists = False
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.FileName = " DIZIN1SEÇİNİZ..."
            OpenFileDialog1.Title = " DIZIN1SEÇİNİZ..."
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Me.Show()
                Exit Sub
            Else
                DIZIN1 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
                DIZIN2 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\PNG\"
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Minimized
        If Directory.Exists(DIZIN2) = False Then Directory.CreateDirectory(DIZIN2)
        Dim DOSYALARII As New ArrayList
        ' Only files whose extension is exactly .jpg, in any case, pass the test below, so .jpeg
        ' files are skipped.
        For Each FILE_NAME As String In Directory.GetFiles(DIZIN1, "*.JPG", SearchOption.TopDirectoryOnly)
            If UCase(Path.GetExtension(FILE_NAME)) = ".JPG" Then DOSYALARII.Add(FILE_NAME)
        Next
        For Each DOSYAADI As String In DOSYALARII
            Dim RESIM As Bitmap = Bitmap.FromFile(DOSYAADI.Replace("\"c, IO.Path.DirectorySeparatorChar))
            RESIM.SetResolution(96.0F, 96.0F)
            Dim X, Y As Integer
            Dim LEFT_X As Integer = 0, RIGHT_X As Integer = 0, TOP_Y As Integer = 0, BOTTOM_Y As Integer = 0
            X = 0
            While X < RESIM.Width - 1
                Y = 1
                While Y <= RESIM.Height - 1
                    ' Lossy JPEG sources can hold pixels that are near white without being exact
                    ' opaque white; such pixels count as content and stop the scan.
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        LEFT_X = X
                        GoTo 10
                    End If
                    Y = Y + 1
                End While
                X = X + 1
            End While
10:
            X = RESIM.Width - 1
            While X >= 0
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        RIGHT_X = RESIM.Width - X
                        GoTo 20
                    End If
                    Y = Y + 1
                End While
                X = X - 1
            End While
20:
            Y = 0
            While Y < RESIM.Height
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        TOP_Y = Y
                        GoTo 30
                    End If
                    X = X + 1
                End While
                Y = Y + 1
            End While
30:
            Y = RESIM.Height - 1
            While Y >= 0
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        BOTTOM_Y = RESIM.Height - Y
                        GoTo 40
                    End If
                    X = X + 1
                End While
                Y = Y - 1
            End While
40:
            Dim TARGET As Bitmap = New Bitmap(RESIM.Width - LEFT_X - RIGHT_X + 2, RESIM.Height - TOP_Y - BOTTOM_Y + 2)
            Dim G As Graphics = Graphics.FromImage(TARGET)
            G.TranslateTransform(-LEFT_X, -TOP_Y)
            G.DrawImage(RESIM, 0, 0)
            ' The file name keeps its base and takes .PNG, so "a.jpg" becomes "a.PNG" in the PNG
            ' subfolder.
            TARGET.Save((DIZIN2 & Path.GetFileNameWithoutExtension(DOSYAADI) & ".PNG").Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Png)
            RESIM.Dispose()
        Next
        Me.Cursor = Cursors.Default
        Me.Show()
        Shell("EXPLORER " & DIZIN2, AppWinStyle.NormalFocus)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Button3 runs the crop that reads PNG files and writes JPG files.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call CROP_PNG_SAVE_JPG()
    End Sub

    ''' <summary>
    ''' Same steps as CROP_PNG, but each result is written as JPEG into a JPG subfolder, with the
    ''' extension replaced by .JPG.
    ''' </summary>
    Sub CROP_PNG_SAVE_JPG()
        Me.Hide()
        TextBox1.Text = Application.StartupPath & "\"
        DIZIN1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
        ' The output goes into a JPG subfolder of the source folder rather than the PNG one.
        DIZIN2 = DIZIN1 & "JPG\"
        TextBox1.Text = DIZIN1
        If Directory.Exists(DIZIN1) = False Then
            OpenFileDialog1.ValidateNames = False
            OpenFileDialog1.CheckFileExists = False
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.FileName = " DIZIN1SEÇİNİZ..."
            OpenFileDialog1.Title = " DIZIN1SEÇİNİZ..."
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Me.Show()
                Exit Sub
            Else
                DIZIN1 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
                DIZIN2 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\JPG\"
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Minimized
        If Directory.Exists(DIZIN2) = False Then Directory.CreateDirectory(DIZIN2)
        Dim DOSYALARII As New ArrayList
        For Each FILE_NAME As String In Directory.GetFiles(DIZIN1, "*.PNG", SearchOption.TopDirectoryOnly)
            If UCase(Path.GetExtension(FILE_NAME)) = ".PNG" Then DOSYALARII.Add(FILE_NAME)
        Next
        For Each DOSYAADI As String In DOSYALARII
            Dim RESIM As Bitmap = Bitmap.FromFile(DOSYAADI.Replace("\"c, IO.Path.DirectorySeparatorChar))
            RESIM.SetResolution(96.0F, 96.0F)
            Dim X, Y As Integer
            Dim LEFT_X As Integer = 0, RIGHT_X As Integer = 0, TOP_Y As Integer = 0, BOTTOM_Y As Integer = 0
            X = 0
            While X < RESIM.Width - 1
                Y = 1
                While Y <= RESIM.Height - 1
                    ' Transparent areas of a PNG are not opaque white, so they count as content
                    ' and are kept inside the crop.
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        LEFT_X = X
                        GoTo 10
                    End If
                    Y = Y + 1
                End While
                X = X + 1
            End While
10:
            X = RESIM.Width - 1
            While X >= 0
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        RIGHT_X = RESIM.Width - X
                        GoTo 20
                    End If
                    Y = Y + 1
                End While
                X = X - 1
            End While
20:
            Y = 0
            While Y < RESIM.Height
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        TOP_Y = Y
                        GoTo 30
                    End If
                    X = X + 1
                End While
                Y = Y + 1
            End While
30:
            Y = RESIM.Height - 1
            While Y >= 0
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        BOTTOM_Y = RESIM.Height - Y
                        GoTo 40
                    End If
                    X = X + 1
                End While
                Y = Y - 1
            End While
40:
            Dim TARGET As Bitmap = New Bitmap(RESIM.Width - LEFT_X - RIGHT_X + 2, RESIM.Height - TOP_Y - BOTTOM_Y + 2)
            Dim G As Graphics = Graphics.FromImage(TARGET)
            G.TranslateTransform(-LEFT_X, -TOP_Y)
            G.DrawImage(RESIM, 0, 0)
            ' The JPEG format holds no transparency, so any alpha in the cropped PNG is not kept
            ' in the output.
            TARGET.Save((DIZIN2 & Path.GetFileNameWithoutExtension(DOSYAADI) & ".JPG").Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Jpeg)
            RESIM.Dispose()
        Next
        Me.Cursor = Cursors.Default
        Me.Show()
        Shell("EXPLORER " & DIZIN2, AppWinStyle.NormalFocus)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Button4 runs the crop that reads JPG files and writes JPG files.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call CROP_JPG()
    End Sub

    ''' <summary>
    ''' Same steps as CROP_PNG, but it reads top-level .JPG files and writes JPEG files into the JPG
    ''' subfolder.
    ''' </summary>
    Sub CROP_JPG()
        Me.Hide()
        TextBox1.Text = Application.StartupPath & "\"
        DIZIN1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
        DIZIN2 = DIZIN1 & "JPG\"
        TextBox1.Text = DIZIN1
        If Directory.Exists(DIZIN1) = False Then
            OpenFileDialog1.ValidateNames = False
            OpenFileDialog1.CheckFileExists = False
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.FileName = " DIZIN1SEÇİNİZ..."
            OpenFileDialog1.Title = " DIZIN1SEÇİNİZ..."
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Me.Show()
                Exit Sub
            Else
                DIZIN1 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
                DIZIN2 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\JPG\"
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Minimized
        If Directory.Exists(DIZIN2) = False Then Directory.CreateDirectory(DIZIN2)
        Dim DOSYALARII As New ArrayList
        For Each FILE_NAME As String In Directory.GetFiles(DIZIN1, "*.JPG", SearchOption.TopDirectoryOnly)
            If UCase(Path.GetExtension(FILE_NAME)) = ".JPG" Then DOSYALARII.Add(FILE_NAME)
        Next
        For Each DOSYAADI As String In DOSYALARII
            Dim RESIM As Bitmap = Bitmap.FromFile(DOSYAADI.Replace("\"c, IO.Path.DirectorySeparatorChar))
            RESIM.SetResolution(96.0F, 96.0F)
            Dim X, Y As Integer
            Dim LEFT_X As Integer = 0, RIGHT_X As Integer = 0, TOP_Y As Integer = 0, BOTTOM_Y As Integer = 0
            X = 0
            While X < RESIM.Width - 1
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        LEFT_X = X
                        GoTo 10
                    End If
                    Y = Y + 1
                End While
                X = X + 1
            End While
10:
            X = RESIM.Width - 1
            While X >= 0
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        RIGHT_X = RESIM.Width - X
                        GoTo 20
                    End If
                    Y = Y + 1
                End While
                X = X - 1
            End While
20:
            Y = 0
            While Y < RESIM.Height
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        TOP_Y = Y
                        GoTo 30
                    End If
                    X = X + 1
                End While
                Y = Y + 1
            End While
30:
            Y = RESIM.Height - 1
            While Y >= 0
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        BOTTOM_Y = RESIM.Height - Y
                        GoTo 40
                    End If
                    X = X + 1
                End While
                Y = Y - 1
            End While
40:
            Dim TARGET As Bitmap = New Bitmap(RESIM.Width - LEFT_X - RIGHT_X + 2, RESIM.Height - TOP_Y - BOTTOM_Y + 2)
            Dim G As Graphics = Graphics.FromImage(TARGET)
            G.TranslateTransform(-LEFT_X, -TOP_Y)
            G.DrawImage(RESIM, 0, 0)
            ' The source file name is kept as it is, including the case of its extension, and the
            ' data is written again as JPEG.
            TARGET.Save((DIZIN2 & Path.GetFileName(DOSYAADI)).Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Jpeg)
            RESIM.Dispose()
        Next
        Me.Cursor = Cursors.Default
        Me.Show()
        Shell("EXPLORER " & DIZIN2, AppWinStyle.NormalFocus)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Button5 runs the crop that reads BMP files and writes PNG files.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Call CROP_BMP_SAVE_PNG()
    End Sub

    ''' <summary>
    ''' Same steps as CROP_PNG, but it reads top-level .BMP files and writes each result as PNG into
    ''' the PNG subfolder, with the extension replaced by .PNG.
    ''' </summary>
    Sub CROP_BMP_SAVE_PNG()
        Me.Hide()
        TextBox1.Text = Application.StartupPath & "\"
        DIZIN1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
        DIZIN2 = DIZIN1 & "PNG\"
        TextBox1.Text = DIZIN1
        If Directory.Exists(DIZIN1) = False Then
            OpenFileDialog1.ValidateNames = False
            OpenFileDialog1.CheckFileExists = False
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.FileName = " DIZIN1SEÇİNİZ..."
            OpenFileDialog1.Title = " DIZIN1SEÇİNİZ..."
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Me.Show()
                Exit Sub
            Else
                DIZIN1 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
                DIZIN2 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\PNG\"
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Minimized
        If Directory.Exists(DIZIN2) = False Then Directory.CreateDirectory(DIZIN2)
        Dim DOSYALARII As New ArrayList
        For Each FILE_NAME As String In Directory.GetFiles(DIZIN1, "*.BMP", SearchOption.TopDirectoryOnly)
            If UCase(Path.GetExtension(FILE_NAME)) = ".BMP" Then DOSYALARII.Add(FILE_NAME)
        Next
        For Each DOSYAADI As String In DOSYALARII
            Dim RESIM As Bitmap = Bitmap.FromFile(DOSYAADI.Replace("\"c, IO.Path.DirectorySeparatorChar))
            RESIM.SetResolution(96.0F, 96.0F)
            Dim X, Y As Integer
            Dim LEFT_X As Integer = 0, RIGHT_X As Integer = 0, TOP_Y As Integer = 0, BOTTOM_Y As Integer = 0
            X = 0
            While X < RESIM.Width - 1
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        LEFT_X = X
                        GoTo 10
                    End If
                    Y = Y + 1
                End While
                X = X + 1
            End While
10:
            X = RESIM.Width - 1
            While X >= 0
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        RIGHT_X = RESIM.Width - X
                        GoTo 20
                    End If
                    Y = Y + 1
                End While
                X = X - 1
            End While
20:
            Y = 0
            While Y < RESIM.Height
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        TOP_Y = Y
                        GoTo 30
                    End If
                    X = X + 1
                End While
                Y = Y + 1
            End While
30:
            Y = RESIM.Height - 1
            While Y >= 0
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        BOTTOM_Y = RESIM.Height - Y
                        GoTo 40
                    End If
                    X = X + 1
                End While
                Y = Y - 1
            End While
40:
            Dim TARGET As Bitmap = New Bitmap(RESIM.Width - LEFT_X - RIGHT_X + 2, RESIM.Height - TOP_Y - BOTTOM_Y + 2)
            Dim G As Graphics = Graphics.FromImage(TARGET)
            G.TranslateTransform(-LEFT_X, -TOP_Y)
            G.DrawImage(RESIM, 0, 0)
            ' For example, "b.bmp" becomes "b.PNG", so a source "b.png" from the PNG-to-PNG crop
            ' would write to the same output file.
            TARGET.Save((DIZIN2 & Path.GetFileNameWithoutExtension(DOSYAADI) & ".PNG").Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Png)
            RESIM.Dispose()
        Next
        Me.Cursor = Cursors.Default
        Me.Show()
        Shell("EXPLORER " & DIZIN2, AppWinStyle.NormalFocus)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Button6 runs the crop that reads BMP files and writes BMP files.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Call CROP_BMP_SAVE_BMP()
    End Sub

    ''' <summary>
    ''' Same steps as CROP_PNG, but it reads top-level .BMP files and writes BMP files into a BMP
    ''' subfolder, with the extension replaced by .BMP.
    ''' </summary>
    Sub CROP_BMP_SAVE_BMP()
        Me.Hide()
        TextBox1.Text = Application.StartupPath & "\"
        DIZIN1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", DIZIN1)
        DIZIN2 = DIZIN1 & "BMP\"
        TextBox1.Text = DIZIN1
        If Directory.Exists(DIZIN1) = False Then
            OpenFileDialog1.ValidateNames = False
            OpenFileDialog1.CheckFileExists = False
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.FileName = " DIZIN1SEÇİNİZ..."
            OpenFileDialog1.Title = " DIZIN1SEÇİNİZ..."
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Me.Show()
                Exit Sub
            Else
                DIZIN1 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
                DIZIN2 = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\BMP\"
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Minimized
        If Directory.Exists(DIZIN2) = False Then Directory.CreateDirectory(DIZIN2)
        Dim DOSYALARII As New ArrayList
        For Each FILE_NAME As String In Directory.GetFiles(DIZIN1, "*.BMP", SearchOption.TopDirectoryOnly)
            If UCase(Path.GetExtension(FILE_NAME)) = ".BMP" Then DOSYALARII.Add(FILE_NAME)
        Next
        For Each DOSYAADI As String In DOSYALARII
            Dim RESIM As Bitmap = Bitmap.FromFile(DOSYAADI.Replace("\"c, IO.Path.DirectorySeparatorChar))
            RESIM.SetResolution(96.0F, 96.0F)
            Dim X, Y As Integer
            Dim LEFT_X As Integer = 0, RIGHT_X As Integer = 0, TOP_Y As Integer = 0, BOTTOM_Y As Integer = 0
            X = 0
            While X < RESIM.Width - 1
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        LEFT_X = X
                        GoTo 10
                    End If
                    Y = Y + 1
                End While
                X = X + 1
            End While
10:
            X = RESIM.Width - 1
            While X >= 0
                Y = 1
                While Y <= RESIM.Height - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        RIGHT_X = RESIM.Width - X
                        GoTo 20
                    End If
                    Y = Y + 1
                End While
                X = X - 1
            End While
20:
            Y = 0
            While Y < RESIM.Height
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        TOP_Y = Y
                        GoTo 30
                    End If
                    X = X + 1
                End While
                Y = Y + 1
            End While
30:
            Y = RESIM.Height - 1
            While Y >= 0
                X = 0
                While X <= RESIM.Width - 1
                    If RESIM.GetPixel(X, Y).Name <> "ffffffff" Then
                        BOTTOM_Y = RESIM.Height - Y
                        GoTo 40
                    End If
                    X = X + 1
                End While
                Y = Y - 1
            End While
40:
            Dim TARGET As Bitmap = New Bitmap(RESIM.Width - LEFT_X - RIGHT_X + 2, RESIM.Height - TOP_Y - BOTTOM_Y + 2)
            Dim G As Graphics = Graphics.FromImage(TARGET)
            G.TranslateTransform(-LEFT_X, -TOP_Y)
            G.DrawImage(RESIM, 0, 0)
            ' The output is written in BMP format under the base name with .BMP.
            TARGET.Save((DIZIN2 & Path.GetFileNameWithoutExtension(DOSYAADI) & ".BMP").Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Bmp)
            RESIM.Dispose()
        Next
        Me.Cursor = Cursors.Default
        Me.Show()
        Shell("EXPLORER " & DIZIN2, AppWinStyle.NormalFocus)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", Application.StartupPath & "\", TextBox1.Text)
    End Sub


    ''' <summary>
    ''' Fills the list box with the names of the top-level .PNG, .JPG and .BMP files in the given
    ''' folder. The untyped parameter hides the field of the same name, so the field is not changed
    ''' here.
    ''' </summary>
    Sub DOSYA_LISTESI(DIZIN1)
        Dim DOSYALAR As New ArrayList
        Dim PATHS As String
        For Each PATHS In Directory.GetFiles(DIZIN1, "*.*", SearchOption.TopDirectoryOnly)
            ' The extension is compared after UCase, so any case matches; a file's extension
            ' matches at most one of these three tests.
            If UCase(Path.GetExtension(PATHS)) = ".PNG" Then DOSYALAR.Add(PATHS)
            If UCase(Path.GetExtension(PATHS)) = ".JPG" Then DOSYALAR.Add(PATHS)
            If UCase(Path.GetExtension(PATHS)) = ".BMP" Then DOSYALAR.Add(PATHS)
        Next
        ' Clearing first keeps repeated calls from adding the same names twice.
        ListBox1.Items.Clear()
        For Each DOSYAADI As String In DOSYALAR
            ListBox1.Items.Add(Path.GetFileName(DOSYAADI))
        Next
    End Sub


    ''' <summary>
    ''' A press of any mouse button on the list opens the source folder in Explorer; the selected
    ''' item is not used.
    ''' </summary>
    Private Sub ListBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDown
        Shell("EXPLORER " & DIZIN1, AppWinStyle.NormalFocus)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
