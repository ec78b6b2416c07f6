' Saves and restores the layout and look of this form and of SCREEN2 to SCREEN4 under
' HKEY_CURRENT_USER\SOFTWARE\VBNET\<form name>, and loads content into the rich text box of the
' selected tab. Each tab's last file path is kept under the value name SONDOSYA plus the tab
' index. RESİM_DEĞİŞTİR sets that path from a file dialog. The three TXT methods read it, pick a
' file in the same folder's sorted listing, write the path back and load its text.
' TabControl1.SelectedIndex is the shared state that picks both the target box and the stored
' path, so it must not change while one of these methods runs.
Option Strict Off
Imports System.Data.SqlClient
Imports System.Text
Imports System.Management
Imports System.IO

Partial Public Class SCREEN1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Saved and restored as the CheckBox1.Checked value by the two registry methods.
    ''' </summary>
    Friend WithEvents CheckBox1 As CheckBox

    Sub REGISTRY_SETVALUE()
        ' A write that throws is skipped and the later writes still run, so a failed save can
        ' leave only some values updated.
        On Error Resume Next

        Dim KEY As String
        ' Registry.SetValue creates this key when it is missing, so the first save needs no setup.
        KEY = "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name
        My.Computer.Registry.SetValue(KEY, "TabControl1.SelectedIndex", TabControl1.SelectedIndex)

        My.Computer.Registry.SetValue(KEY, Me.Name & ".Left", Me.Left)
        My.Computer.Registry.SetValue(KEY, Me.Name & ".Top", Me.Top)
        My.Computer.Registry.SetValue(KEY, Me.Name & ".Height", Me.Height)
        My.Computer.Registry.SetValue(KEY, Me.Name & ".Width", Me.Width)
        '============================================================================================
        My.Computer.Registry.SetValue(KEY, "SCREEN2.Left", SCREEN2.Left)
        My.Computer.Registry.SetValue(KEY, "SCREEN2.Top", SCREEN2.Top)
        My.Computer.Registry.SetValue(KEY, "SCREEN2.Height", SCREEN2.Height)
        My.Computer.Registry.SetValue(KEY, "SCREEN2.Width", SCREEN2.Width)
        My.Computer.Registry.SetValue(KEY, "SCREEN2.AllowTransparency", SCREEN2.AllowTransparency)
        '------------
        My.Computer.Registry.SetValue(KEY, "SCREEN3.Left", SCREEN3.Left)
        My.Computer.Registry.SetValue(KEY, "SCREEN3.Top", SCREEN3.Top)
        My.Computer.Registry.SetValue(KEY, "SCREEN3.Height", SCREEN3.Height)
        My.Computer.Registry.SetValue(KEY, "SCREEN3.Width", SCREEN3.Width)
        My.Computer.Registry.SetValue(KEY, "SCREEN3.AllowTransparency", SCREEN3.AllowTransparency)
        '------------
        My.Computer.Registry.SetValue(KEY, "SCREEN4.Left", SCREEN4.Left)
        My.Computer.Registry.SetValue(KEY, "SCREEN4.Top", SCREEN4.Top)
        My.Computer.Registry.SetValue(KEY, "SCREEN4.Height", SCREEN4.Height)
        My.Computer.Registry.SetValue(KEY, "SCREEN4.Width", SCREEN4.Width)
        My.Computer.Registry.SetValue(KEY, "SCREEN4.AllowTransparency", SCREEN4.AllowTransparency)

        '============================================================================================
        My.Computer.Registry.SetValue(KEY, "RichTextBox1.ZoomFactor", RichTextBox1.ZoomFactor)
        My.Computer.Registry.SetValue(KEY, "RichTextBox2.ZoomFactor", RichTextBox2.ZoomFactor)
        My.Computer.Registry.SetValue(KEY, "RichTextBox3.ZoomFactor", RichTextBox3.ZoomFactor)

        ' Fore colors are stored as ARGB integers (opaque white is -1). REGISTRY_GETVALUE does not
        ' restore them; the TXT methods read them when they load a file.
        My.Computer.Registry.SetValue(KEY, "RichTextBox1.ForeColor.ToArgb", RichTextBox1.ForeColor.ToArgb)
        My.Computer.Registry.SetValue(KEY, "RichTextBox2.ForeColor.ToArgb", RichTextBox2.ForeColor.ToArgb)
        My.Computer.Registry.SetValue(KEY, "RichTextBox3.ForeColor.ToArgb", RichTextBox3.ForeColor.ToArgb)

        My.Computer.Registry.SetValue(KEY, "RichTextBox1.BackColor.ToArgb", RichTextBox1.BackColor.ToArgb)
        My.Computer.Registry.SetValue(KEY, "RichTextBox2.BackColor.ToArgb", RichTextBox2.BackColor.ToArgb)
        My.Computer.Registry.SetValue(KEY, "RichTextBox3.BackColor.ToArgb", RichTextBox3.BackColor.ToArgb)

        My.Computer.Registry.SetValue(KEY, "ButtonÖNCEKİ.BackColor.ToArgb", ButtonÖNCEKİ.BackColor.ToArgb)
        My.Computer.Registry.SetValue(KEY, "ButtonSONRAKİ.BackColor.ToArgb", ButtonSONRAKİ.BackColor.ToArgb)

        '============================================================================================
        My.Computer.Registry.SetValue(KEY, "CheckBox1.Checked", CheckBox1.Checked)
        My.Computer.Registry.SetValue(KEY, "CheckBox2.Checked", CheckBox2.Checked)
        My.Computer.Registry.SetValue(KEY, "CheckBox3.Checked", CheckBox3.Checked)
        My.Computer.Registry.SetValue(KEY, "CheckBox4.Checked", CheckBox4.Checked)
    End Sub
    ''' <summary>
    ''' Reads every setting back with a default for each missing value, then places the windows and
    ''' shows the current tab's last file name.
    ''' </summary>
    Sub REGISTRY_GETVALUE()
        ' A value that fails to read or convert leaves that property unchanged, and the following
        ' lines still run.
        On Error Resume Next
        ' The primary screen's size is used only for the default position of this form.
        Dim TOTALSCREEN As Size = Screen.AllScreens(0).Bounds.Size
        Dim KEY As String
        KEY = "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name

        '============================================================================================
        ButtonÖNCEKİ.BackColor = Color.FromArgb(My.Computer.Registry.GetValue(KEY, "ButtonÖNCEKİ.BackColor.ToArgb", "-1"))
        ButtonSONRAKİ.BackColor = Color.FromArgb(My.Computer.Registry.GetValue(KEY, "ButtonSONRAKİ.BackColor.ToArgb", "-1"))

        ' When nothing is stored, the default 2 selects the third tab.
        TabControl1.SelectedIndex = My.Computer.Registry.GetValue(KEY, "TabControl1.SelectedIndex", 2)

        RichTextBox1.ZoomFactor = My.Computer.Registry.GetValue(KEY, "RichTextBox1.ZoomFactor", 1)
        RichTextBox2.ZoomFactor = My.Computer.Registry.GetValue(KEY, "RichTextBox2.ZoomFactor", 1)
        RichTextBox3.ZoomFactor = My.Computer.Registry.GetValue(KEY, "RichTextBox3.ZoomFactor", 1)

        RichTextBox1.BackColor = Color.FromArgb(My.Computer.Registry.GetValue(KEY, "RichTextBox1.BackColor.ToArgb", "-1"))
        RichTextBox2.BackColor = Color.FromArgb(My.Computer.Registry.GetValue(KEY, "RichTextBox2.BackColor.ToArgb", "-1"))
        RichTextBox3.BackColor = Color.FromArgb(My.Computer.Registry.GetValue(KEY, "RichTextBox3.BackColor.ToArgb", "-1"))
        '=====================================================
        SCREEN2.RichTextBox1.ZoomFactor = My.Computer.Registry.GetValue(KEY, "RichTextBox1.ZoomFactor", 1)
        SCREEN3.RichTextBox2.ZoomFactor = My.Computer.Registry.GetValue(KEY, "RichTextBox2.ZoomFactor", 1)
        SCREEN4.RichTextBox3.ZoomFactor = My.Computer.Registry.GetValue(KEY, "RichTextBox3.ZoomFactor", 1)

        SCREEN2.RichTextBox1.BackColor = My.Computer.Registry.GetValue(KEY, "RichTextBox1.BackColor", Color.FromArgb(255, 255, 255))
        SCREEN3.RichTextBox2.BackColor = My.Computer.Registry.GetValue(KEY, "RichTextBox2.BackColor", Color.FromArgb(255, 255, 255))
        SCREEN4.RichTextBox3.BackColor = My.Computer.Registry.GetValue(KEY, "RichTextBox3.BackColor", Color.FromArgb(255, 255, 255))

        '============================================================================================
        CheckBox1.Checked = My.Computer.Registry.GetValue(KEY, "CheckBox1.Checked", False)
        CheckBox2.Checked = My.Computer.Registry.GetValue(KEY, "CheckBox2.Checked", False)
        CheckBox3.Checked = My.Computer.Registry.GetValue(KEY, "CheckBox3.Checked", False)
        CheckBox4.Checked = My.Computer.Registry.GetValue(KEY, "CheckBox4.Checked", False)
        '============================================================================================
        If My.Computer.Registry.GetValue(KEY, Me.Name & ".Width", 600) Is Nothing Then
            KONUM_SIFIRLA()
        Else
            ' Width and Height are set before Left and Top because their defaults use them. For a
            ' 1920x1080 screen and a 600x400 form, Left is 960-300=660 and Top is 1080-400=680,
            ' flush with the bottom edge.
            Me.Width = My.Computer.Registry.GetValue(KEY, Me.Name & ".Width", 600)
            Me.Height = My.Computer.Registry.GetValue(KEY, Me.Name & ".Height", 400)
            Me.Left = My.Computer.Registry.GetValue(KEY, Me.Name & ".Left", TOTALSCREEN.Width \ 2 - Me.Width \ 2)
            Me.Top = My.Computer.Registry.GetValue(KEY, Me.Name & ".Top", TOTALSCREEN.Height - Me.Height)
        End If

        '============================================================================================
        SCREEN2.Left = My.Computer.Registry.GetValue(KEY, "SCREEN2.Left", 0)
        SCREEN2.Top = My.Computer.Registry.GetValue(KEY, "SCREEN2.Top", 0)
        SCREEN2.Width = My.Computer.Registry.GetValue(KEY, "SCREEN2.Width", 0)
        SCREEN2.Height = My.Computer.Registry.GetValue(KEY, "SCREEN2.Height", 0)
        SCREEN2.AllowTransparency = My.Computer.Registry.GetValue(KEY, "SCREEN2.AllowTransparency", True)
        '------------
        SCREEN3.Left = My.Computer.Registry.GetValue(KEY, "SCREEN3.Left", 0)
        SCREEN3.Top = My.Computer.Registry.GetValue(KEY, "SCREEN3.Top", 0)
        SCREEN3.Width = My.Computer.Registry.GetValue(KEY, "SCREEN3.Width", 0)
        SCREEN3.Height = My.Computer.Registry.GetValue(KEY, "SCREEN3.Height", 0)
        SCREEN3.AllowTransparency = My.Computer.Registry.GetValue(KEY, "SCREEN3.AllowTransparency", True)
        '------------
        SCREEN4.Left = My.Computer.Registry.GetValue(KEY, "SCREEN4.Left", 0)
        SCREEN4.Top = My.Computer.Registry.GetValue(KEY, "SCREEN4.Top", 0)
        SCREEN4.Width = My.Computer.Registry.GetValue(KEY, "SCREEN4.Width", 0)
        SCREEN4.Height = My.Computer.Registry.GetValue(KEY, "SCREEN4.Height", 0)
        SCREEN4.AllowTransparency = My.Computer.Registry.GetValue(KEY, "SCREEN4.AllowTransparency", True)
        '=====================================================
        Dim DOSYAADI1 = My.Computer.Registry.GetValue(KEY, "SONDOSYA" & TabControl1.SelectedIndex, "...")
        Label1.Text = Path.GetFileName(DOSYAADI1)
    End Sub
    ''' <summary>
    ''' Lets the user pick an image, writes its name and the picture into the current tab's box,
    ''' then saves and shows the result.
    ''' </summary>
    Sub RESİM_DEĞİŞTİR()
        ' Rich starts as a new box that is not on the form, so for a tab index other than 0, 1 or
        ' 2 the output goes nowhere visible.
        Dim Rich As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then Rich = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then Rich = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then Rich = RichTextBox3

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = "Png"
        OpenFileDialog1.Filter = "(*.Png)|*.Png;*.BMP;*.JPG|Tüm dosyalar (*.*)|*.*"
        ' With more than one monitor, this form's left edge moves 100 pixels past the primary
        ' screen's working-area width before the dialog opens.
        If Screen.AllScreens.Length > 1 Then
            Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        End If
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Label1.Text = "*" & Path.GetExtension(OpenFileDialog1.FileName)
            Dim KEY As String : KEY = "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name
            ' Once an image path is stored for this tab, the TXT methods exit early on it until a
            ' .TXT path is stored again.
            My.Computer.Registry.SetValue(KEY, "SONDOSYA" & TabControl1.SelectedIndex, OpenFileDialog1.FileName)

            Rich.Clear()
            If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then
                Rich.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
            ElseIf TabControl1.SelectedIndex = 1 Then
                Rich.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            End If

            Rich.ForeColor = Color.Red
            Rich.AppendText(Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName) & vbNewLine)
            ' The image is put on the clipboard (True keeps it there after exit), replacing the
            ' user's clipboard content. It is pasted at the caret after the red name line. Using
            ' disposes it once the paste is done.
            Using img As Image = Image.FromFile(OpenFileDialog1.FileName)
                Clipboard.SetDataObject(img, True)
                Rich.Paste()
            End Using
            'RESİM
            RTF_KAYDET()
            REGISTRY_SETVALUE()
            RTF_GÖSTER()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the stored .TXT file of the current tab into its box, keeping that tab's alignment.
    ''' </summary>
    Sub TXT_ENSON() '**********
        Dim UZANTI As String
        ' The "" default gives an empty extension, so the method exits when no path is stored for
        ' this tab.
        Dim SONDOS = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), "SONDOSYA" & TabControl1.SelectedIndex, "")
        UZANTI = UCase(Path.GetExtension(SONDOS))

        ' UCase makes the check case-insensitive, so "notes.txt" passes.
        If UZANTI <> ".TXT" Then Exit Sub
        '=================================================
        Dim SONRAKİDOSYA As String
        Dim PATH1 = Path.GetDirectoryName(SONDOS)
        Dim ArrayList As New ArrayList
        Dim SearchOption As IO.SearchOption = System.IO.SearchOption.TopDirectoryOnly
        ' If the folder no longer exists, GetFiles throws. If it holds no matching file, Item(0)
        ' below throws. There is no error handler here, so the exception reaches the caller.
        ' The extension matches in any case, as on Windows (Mono's GetFiles pattern is case-sensitive).
        ArrayList.AddRange(Directory.GetFiles(PATH1, "*", SearchOption).Where(Function(F) UCase(F) Like "*" & UZANTI).ToArray)
        ' Strings are sorted with the default comparer, and this order decides which file counts
        ' as next or previous.
        ArrayList.Sort()
        Dim SIRA As Integer = 0 : For Each Dosya_Name As String In ArrayList
            ' The match is on the full path string. Mod Count leaves the found index unchanged, so
            ' the stored file is reloaded. If no entry matches, SIRA stays 0 and the first file is
            ' used.
            If Dosya_Name = SONDOS Then SIRA = ArrayList.IndexOf(Dosya_Name) Mod ArrayList.Count : Exit For
        Next : SONRAKİDOSYA = CStr(ArrayList.Item(SIRA))

        Dim Rich As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then Rich = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then Rich = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then Rich = RichTextBox3

        ' The path is written before the file is read, so if ReadAllText throws, the stored path
        ' already names the new file.
        My.Computer.Registry.SetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), "SONDOSYA" & TabControl1.SelectedIndex, SONRAKİDOSYA)

        Rich.Clear()
        If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then Rich.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
        If TabControl1.SelectedIndex = 1 Then Rich.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center

        ' Blue is used when no fore color is stored for this box's name.
        Dim RENKKODU = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), Rich.Name & ".ForeColor.ToArgb", Color.Blue.ToArgb())
        Rich.ForeColor = Color.FromArgb(RENKKODU)

        Rich.SelectionStart = Rich.TextLength + 1
        ' The text is decoded with the platform's default encoding, not detected from the file.
        Rich.Text = System.IO.File.ReadAllText(SONRAKİDOSYA, System.Text.Encoding.Default)
        RTF_KAYDET()
        REGISTRY_SETVALUE()
    End Sub
    ''' <summary>
    ''' Loads the .TXT file sorted just before the stored one in its folder, wrapping from the first
    ''' file to the last.
    ''' </summary>
    Sub TXT_ÖNCEKİ() '<<<<<<<<
        Dim UZANTI As String
        Dim SONDOS = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), "SONDOSYA" & TabControl1.SelectedIndex, "")
        UZANTI = UCase(Path.GetExtension(SONDOS))

        If UZANTI <> ".TXT" Then Exit Sub
        '=================================================
        Dim SONRAKİDOSYA As String
        Dim PATH1 = Path.GetDirectoryName(SONDOS)
        Dim ArrayList As New ArrayList
        Dim SearchOption As IO.SearchOption = System.IO.SearchOption.TopDirectoryOnly
        ArrayList.AddRange(Directory.GetFiles(PATH1, "*", SearchOption).Where(Function(F) UCase(F) Like "*" & UZANTI).ToArray)
        ArrayList.Sort()
        Dim SIRA As Integer = 0 : For Each Dosya_Name As String In ArrayList
            ' VB's Mod keeps the dividend's sign. With 5 files, the first file gives (0-1) Mod 5 =
            ' -1, which the next line turns into 4. The third file gives 1.
            If Dosya_Name = SONDOS Then SIRA = (ArrayList.IndexOf(Dosya_Name) - 1) Mod ArrayList.Count : Exit For
        Next
        If SIRA < 0 Then SIRA = ArrayList.Count - 1
        SONRAKİDOSYA = CStr(ArrayList.Item(SIRA))

        ' Unlike TXT_ENSON, this method also updates the label with the new file name.
        Label1.Text = Path.GetFileName(SONRAKİDOSYA)

        Dim Rich As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then Rich = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then Rich = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then Rich = RichTextBox3
        My.Computer.Registry.SetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), "SONDOSYA" & TabControl1.SelectedIndex, SONRAKİDOSYA)

        Rich.Clear()

        ' Alignment is always left here, even on tab 1, which TXT_ENSON centers.
        Rich.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Rich.SelectionStart = Rich.TextLength + 1
        Rich.Text = System.IO.File.ReadAllText(SONRAKİDOSYA, System.Text.Encoding.Default)

        Dim RENKKODU = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), Rich.Name & ".ForeColor.ToArgb", Color.Blue.ToArgb())
        Rich.ForeColor = Color.FromArgb(RENKKODU)

        RTF_KAYDET()
        REGISTRY_SETVALUE()
    End Sub
    ''' <summary>
    ''' Loads the .TXT file sorted just after the stored one in its folder, wrapping from the last
    ''' file to the first.
    ''' </summary>
    Sub TXT_SONRAKI() '>>>>
        Dim UZANTI As String
        Dim SONDOS = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), "SONDOSYA" & TabControl1.SelectedIndex, "")
        UZANTI = UCase(Path.GetExtension(SONDOS))

        If UZANTI <> ".TXT" Then Exit Sub
        '=================================================
        Dim SONRAKİDOSYA As String
        Dim PATH1 = Path.GetDirectoryName(SONDOS)
        Dim ArrayList As New ArrayList
        Dim SearchOption As IO.SearchOption = System.IO.SearchOption.TopDirectoryOnly
        ArrayList.AddRange(Directory.GetFiles(PATH1, "*", SearchOption).Where(Function(F) UCase(F) Like "*" & UZANTI).ToArray)
        ArrayList.Sort()
        Dim SIRA As Integer = 0 : For Each Dosya_Name As String In ArrayList
            ' With 5 files, the last file gives (4+1) Mod 5 = 0, the first file. An unmatched
            ' stored path also leads to index 0.
            If Dosya_Name = SONDOS Then SIRA = (ArrayList.IndexOf(Dosya_Name) + 1) Mod ArrayList.Count : Exit For
        Next : SONRAKİDOSYA = CStr(ArrayList.Item(SIRA))

        Label1.Text = Path.GetFileName(SONRAKİDOSYA)

        Dim Rich As New RichTextBox
        If TabControl1.SelectedIndex = 0 Then Rich = RichTextBox1
        If TabControl1.SelectedIndex = 1 Then Rich = RichTextBox2
        If TabControl1.SelectedIndex = 2 Then Rich = RichTextBox3

        My.Computer.Registry.SetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), "SONDOSYA" & TabControl1.SelectedIndex, SONRAKİDOSYA)


        Rich.Clear()
        Rich.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Rich.SelectionStart = Rich.TextLength + 1
        Rich.Text = System.IO.File.ReadAllText(SONRAKİDOSYA, System.Text.Encoding.Default)

        Dim RENKKODU = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name), Rich.Name & ".ForeColor.ToArgb", Color.Blue.ToArgb())
        Rich.ForeColor = Color.FromArgb(RENKKODU)

        ' The box is saved first, then all settings are persisted, as in the other loaders.
        RTF_KAYDET()
        REGISTRY_SETVALUE()
    End Sub

End Class
