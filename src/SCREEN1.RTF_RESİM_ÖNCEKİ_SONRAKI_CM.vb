' Steps through the files in the folder of the file last shown on the selected tab, and writes
' fixed symbol labels, fonts and colours into that tab's rich text box. The path of the last file
' for each tab is kept in the registry value SONDOSYA plus the tab index, under the form's own
' key. Each stepping routine reads that path, lists the matching files of its folder in sorted
' order, picks the same, previous or next entry with wrap-around, and writes the new path back.
' RTF routines load the file's RTF into the box, while RESİM routines append the file name as a
' caption and paste the image through the clipboard. Every stepping routine calls RTF_KAYDET
' before REGISTRY_SETVALUE. Tab indexes 0, 1 and 2 map to RichTextBox1 to RichTextBox3, and the
' tab and resize handlers map them to SCREEN2 to SCREEN4.
Imports VBNET.MyFunctions
Imports VBNET.MODUL1
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports System.Management

Partial Public Class SCREEN1
    Inherits System.Windows.Forms.Form

    Sub RTF_ENSON()
        ' GetValue returns the default "" when the value is absent and Nothing when the key is
        ' absent. Both give an empty extension below, so the routine stops before it reads the
        ' folder.
        Dim _KAYNAK = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, "")
        Dim Ext As String = UCase$(System.IO.Path.GetExtension(_KAYNAK))
        ' Only .RTF paths are stepped here, compared in upper case, so .rtf and .Rtf pass too.
        If Ext <> ".RTF" Then Exit Sub
        ' The label takes the stored name, which matches the file reloaded below whenever that
        ' path is found in the listing.
        Label1.Text = System.IO.Path.GetFileName(_KAYNAK)
        Dim Path As String = System.IO.Path.GetDirectoryName(_KAYNAK)
        Dim A As New ArrayList
        ' The extension matches in any case, as on Windows (Mono's GetFiles pattern is case-sensitive).
        A.AddRange(System.IO.Directory.GetFiles(Path, "*", System.IO.SearchOption.TopDirectoryOnly).Where(Function(F) UCase(F) Like "*" + Ext).ToArray)
        ' ArrayList.Sort uses the default comparer, so full paths are ordered by the current
        ' culture's string comparison, and this order defines previous and next.
        A.Sort()
        Dim I As Integer = 0
        For Each TMP As String In A
            If TMP = _KAYNAK Then
                ' IndexOf is always below Count, so the Mod leaves the index unchanged and the
                ' stored file itself is reloaded.
                I = A.IndexOf(TMP) Mod A.Count
                Exit For
            End If
        Next
        ' If the folder no longer holds a matching file, A is empty and A(I) throws here.
        Dim NewFileName = A(I)
        ' Tabs 0 to 2 pick RichTextBox1 to RichTextBox3. For any other SelectedIndex, such as -1,
        ' the fresh RichTextBox created here is never placed on the form, so whatever is loaded
        ' into it is not shown.
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        ' The chosen path is written back before loading, so the next stepping call on this tab
        ' starts from it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, NewFileName)
        RichTextBox.Clear()
        ' Tabs 0 and 2 align left and tab 1 centres; after Clear, the caret's paragraph is the
        ' only one.
        If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Left
        ElseIf TabControl1.SelectedIndex = 1 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Center
        End If
        RichTextBox.ForeColor = Color.Red
        RichTextBox.SelectionStart = RichTextBox.TextLength + 1
        ' Setting Rtf replaces all content of the box with the file's RTF.
        RichTextBox.Rtf = System.IO.File.ReadAllText(NewFileName)
        ' RTF_KAYDET runs before REGISTRY_SETVALUE, the order every stepping routine keeps.
        RTF_KAYDET()
        REGISTRY_SETVALUE()
    End Sub
    Sub RTF_ÖNCEKİ()
        ' The default here is the number 2, not "". A missing value therefore yields "2", whose
        ' extension is empty, so the routine exits just as the others do.
        Dim Source = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, 2)
        Dim Ext As String = UCase$(System.IO.Path.GetExtension(Source))
        If Ext <> ".RTF" Then
            Exit Sub
        End If
        Dim Path As String = System.IO.Path.GetDirectoryName(Source)
        Dim A As New ArrayList
        A.AddRange(System.IO.Directory.GetFiles(Path, "*", System.IO.SearchOption.TopDirectoryOnly).Where(Function(F) UCase(F) Like "*" + Ext).ToArray)
        A.Sort()
        Dim I As Integer = 0
        For Each TMP As String In A
            If TMP = Source Then
                ' Mod keeps the sign of the dividend. With 5 files and the stored file at index 0,
                ' (0 - 1) Mod 5 is -1, which the next check turns into 4, the last file.
                I = (A.IndexOf(TMP) - 1) Mod A.Count
                Exit For
            End If
        Next
        If I < 0 Then I = A.Count - 1
        Dim NewFileName = A(I)
        ' Here the label shows the newly chosen file, while RTF_ENSON shows the stored one.
        Label1.Text = System.IO.Path.GetFileName(NewFileName)
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, NewFileName)
        RichTextBox.Clear()
        ' This routine centres every tab, whereas RTF_ENSON aligns tabs 0 and 2 left.
        RichTextBox.SelectionAlignment = HorizontalAlignment.Center
        RichTextBox.ForeColor = Color.Red
        RichTextBox.SelectionStart = RichTextBox.TextLength + 1
        RichTextBox.Rtf = System.IO.File.ReadAllText(NewFileName)
        RTF_KAYDET()
        REGISTRY_SETVALUE()
    End Sub
    Sub RTF_SONRAKI()
        Dim _KAYNAK = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, "")
        Dim Ext As String = UCase$(System.IO.Path.GetExtension(_KAYNAK))
        If Ext <> ".RTF" Then
            Exit Sub
        End If
        Dim Path As String = System.IO.Path.GetDirectoryName(_KAYNAK)
        Dim A As New ArrayList
        A.AddRange(System.IO.Directory.GetFiles(Path, "*", System.IO.SearchOption.TopDirectoryOnly).Where(Function(F) UCase(F) Like "*" + Ext).ToArray)
        A.Sort()
        Dim I As Integer = 0
        For Each TMP As String In A
            If TMP = _KAYNAK Then
                ' Wraps forward: with 5 files and the stored file at index 4, (4 + 1) Mod 5 gives
                ' 0, the first file.
                I = (A.IndexOf(TMP) + 1) Mod A.Count
                Exit For
            End If
        Next
        Dim NewFileName = A(I)
        Label1.Text = System.IO.Path.GetFileName(NewFileName)
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, NewFileName)
        RichTextBox.Clear()
        RichTextBox.SelectionAlignment = HorizontalAlignment.Center
        RichTextBox.ForeColor = Color.Red
        RichTextBox.SelectionStart = RichTextBox.TextLength + 1
        RichTextBox.Rtf = System.IO.File.ReadAllText(NewFileName)
        RTF_KAYDET()
        REGISTRY_SETVALUE()
    End Sub

    Sub RESİM_ENSON()
        Dim _KAYNAK = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, "")
        Dim Ext As String = UCase$(System.IO.Path.GetExtension(_KAYNAK))
        ' Any extension other than .TXT, .RTF or none is treated as an image. A matching file that
        ' is not a readable image makes Bitmap.FromFile below raise an exception.
        If Ext = ".TXT" Or Ext = ".RTF" Or Ext = "" Then Exit Sub
        Label1.Text = System.IO.Path.GetFileName(_KAYNAK)
        Dim Path As String = System.IO.Path.GetDirectoryName(_KAYNAK)
        Dim A As New ArrayList
        A.AddRange(System.IO.Directory.GetFiles(Path, "*", System.IO.SearchOption.TopDirectoryOnly).Where(Function(F) UCase(F) Like "*" + Ext).ToArray)
        A.Sort()
        Dim I As Integer = 0
        For Each TMP As String In A
            If TMP = _KAYNAK Then
                ' As in RTF_ENSON, the Mod keeps the index, so this reloads the stored image, or
                ' the first one when the path is not listed.
                I = A.IndexOf(TMP) Mod A.Count
                Exit For
            End If
        Next
        Dim NewFileName = A(I)
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        ' Like the other stepping routines, this writes SONDOSYA followed by the tab index.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, NewFileName)
        RichTextBox.Clear()
        If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Left
        ElseIf TabControl1.SelectedIndex = 1 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Center
        End If
        RichTextBox.ForeColor = Color.Red
        ' The file name without extension goes in first as a caption line in red, and the image is
        ' pasted after it.
        RichTextBox.AppendText(System.IO.Path.GetFileNameWithoutExtension(NewFileName) & vbCrLf)
        ' Moves the caret past the caption so that Paste lands after it.
        RichTextBox.SelectionStart = RichTextBox.TextLength + 1
        ' Bitmap.FromFile keeps the file open until the image is disposed, which is why
        ' Img.Dispose follows the paste.
        Dim Img As Image = Bitmap.FromFile(NewFileName)
        ' The image travels through the system clipboard, replacing whatever the user had there.
        ' True keeps it on the clipboard after this program exits, and Paste inserts it at the
        ' caret.
        Clipboard.SetDataObject(Img, True)
        RichTextBox.Paste()
        Img.Dispose()
        RTF_KAYDET()
        ' The zoom text box is reset to 1 after each image.
        TB03_ZOOM.Text = 1
        REGISTRY_SETVALUE()
    End Sub
    Sub RESİM_SONRAKI()
        ' Every failing statement is skipped and execution goes on with the next one. An
        ' unreadable image or an empty folder therefore does not stop the routine, which still
        ' reaches RTF_KAYDET, REGISTRY_SETVALUE and RTF_GÖSTER.
        On Error Resume Next
        Dim _KAYNAK = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, "")
        Dim Ext As String = UCase$(System.IO.Path.GetExtension(_KAYNAK))
        If Ext = ".TXT" Or Ext = ".RTF" Or Ext = "" Then
            Exit Sub
        End If
        Dim Path As String = System.IO.Path.GetDirectoryName(_KAYNAK)
        Dim A As New ArrayList
        ' On Error Resume Next allows no lambda here: Filter keeps the paths holding Ext in any case.
        A.AddRange(Filter(System.IO.Directory.GetFiles(Path, "*", System.IO.SearchOption.TopDirectoryOnly), Ext, , CompareMethod.Text))
        ' Filter matches Ext anywhere in the path, not only at its end, so this list can differ
        ' from the Like-based listing of the sibling routines.
        A.Sort()
        Dim I As Integer = 0
        For Each TMP As String In A
            If TMP = _KAYNAK Then
                I = (A.IndexOf(TMP) + 1) Mod A.Count
                Exit For
            End If
        Next
        Dim NewFileName = A(I)
        Label1.Text = System.IO.Path.GetFileName(NewFileName)
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, NewFileName)
        RichTextBox.Clear()
        If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Left
        ElseIf TabControl1.SelectedIndex = 1 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Center
        End If
        ' No red ForeColor is set before the caption here, unlike RESİM_ENSON and RESİM_ÖNCEKİ, so
        ' the caption keeps the box's current colour.
        RichTextBox.AppendText(System.IO.Path.GetFileNameWithoutExtension(NewFileName) & vbCrLf)
        RichTextBox.SelectionStart = RichTextBox.TextLength + 1
        Dim Img As Image = Bitmap.FromFile(NewFileName)
        Clipboard.SetDataObject(Img, True)
        RichTextBox.Paste()
        Img.Dispose()
        RTF_KAYDET()
        TB03_ZOOM.Text = 1
        REGISTRY_SETVALUE()
        ' Of the three image-stepping routines, only this one calls RTF_GÖSTER, after the save and
        ' the registry write.
        RTF_GÖSTER()
    End Sub
    Sub RESİM_ÖNCEKİ()
        Dim _KAYNAK = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, "")
        Dim Ext As String = UCase$(System.IO.Path.GetExtension(_KAYNAK))
        If Ext = ".TXT" Or Ext = ".RTF" Or Ext = "" Then Exit Sub
        Dim Path As String = System.IO.Path.GetDirectoryName(_KAYNAK)
        Dim A As New ArrayList
        A.AddRange(System.IO.Directory.GetFiles(Path, "*", System.IO.SearchOption.TopDirectoryOnly).Where(Function(F) UCase(F) Like "*" + Ext).ToArray)
        A.Sort()
        Dim I As Integer = 0
        For Each TMP As String In A
            If TMP = _KAYNAK Then
                ' Steps back with wrap: with 3 images and the stored one at index 0, this gives
                ' -1, which the next line turns into 2.
                I = (A.IndexOf(TMP) - 1) Mod A.Count
                Exit For
            End If
        Next
        If I < 0 Then I = A.Count - 1
        Dim NewFileName = A(I)
        Label1.Text = System.IO.Path.GetFileName(NewFileName)
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SONDOSYA" & TabControl1.SelectedIndex, NewFileName)
        RichTextBox.Clear()
        If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Left
        ElseIf TabControl1.SelectedIndex = 1 Then
            RichTextBox.SelectionAlignment = HorizontalAlignment.Center
        End If
        RichTextBox.ForeColor = Color.Red
        RichTextBox.AppendText(System.IO.Path.GetFileNameWithoutExtension(NewFileName) & vbCrLf)
        RichTextBox.SelectionStart = RichTextBox.TextLength + 1
        Dim Img As Image = Bitmap.FromFile(NewFileName)
        Clipboard.SetDataObject(Img, True)
        RichTextBox.Paste()
        Img.Dispose()
        ' Here the zoom box is reset before RTF_KAYDET rather than after it.
        TB03_ZOOM.Text = 1
        RTF_KAYDET()
        REGISTRY_SETVALUE()
    End Sub
    Sub RESİM_İLAVE_ET()
        REGISTRY_GETVALUE()
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = "Png"
        ' The first filter entry offers PNG, BMP and JPG files together. The second allows any
        ' file, which Bitmap.FromFile must still be able to read.
        OpenFileDialog1.Filter = "(*.Png)|*.Png;*.BMP;*.JPG|Tüm dosyalar (*.*)|*.*"
        ' With more than one monitor, the form's left edge moves 100 pixels past the primary
        ' screen's working-area width; a working area 1920 wide gives Left = 2020.
        If Screen.AllScreens.Length > 1 Then Me.Left = My.Computer.Screen.WorkingArea.Width + 100
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Once the dialog is confirmed, REGISTRY_GETVALUE runs again, followed by
            ' REGISTRY_SETVALUE, before the image is inserted.
            REGISTRY_GETVALUE()
            REGISTRY_SETVALUE()
            ' The chosen image goes to the clipboard with copy-on-exit and is disposed after the
            ' paste, which releases the file.
            Dim LIMG As Image = Bitmap.FromFile(OpenFileDialog1.FileName)
            Clipboard.SetDataObject(LIMG, True)
            Dim SCRN = New RichTextBox
            If TabControl1.SelectedIndex = 0 Then
                SCRN = RichTextBox1
            End If
            If TabControl1.SelectedIndex = 1 Then
                SCRN = RichTextBox2
            End If
            If TabControl1.SelectedIndex = 2 Then
                SCRN = RichTextBox3
            End If
            If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then
                SCRN.SelectionAlignment = HorizontalAlignment.Left
            ElseIf TabControl1.SelectedIndex = 1 Then
                SCRN.SelectionAlignment = HorizontalAlignment.Center
            End If
            ' The caption and one empty line come first, so the pasted image sits below the file
            ' name with a blank line between.
            SCRN.AppendText(System.IO.Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName) & vbCrLf)
            SCRN.AppendText(vbCrLf)
            ' Nothing is cleared, unlike the stepping routines, so the image is added to the
            ' existing content, and the chosen path is not stored in SONDOSYA.
            SCRN.Paste()
            LIMG.Dispose()
            RTF_KAYDET()
            RTF_GÖSTER()
        End If
    End Sub

    Sub CM_YATAY_ÖLÇÜ()
        Dim SCRN = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            SCRN = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            SCRN = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            SCRN = RichTextBox3
        End If
        ' Setting Font turns all text to Wingdings 24, and the Text assignment then replaces the
        ' whole content. Characters 1 to 5 of the new text, "bilgi", are switched back to Arial,
        ' leaving the first and last characters as Wingdings symbols.
        SCRN.Font = New Drawing.Font("WINGDINGS", 24)
        SCRN.Text = "ßbilgià"
        SCRN.SelectionStart = 1
        SCRN.SelectionLength = 5
        SCRN.SelectionFont = New Drawing.Font("Arial", 24)
        ' A zero length drops the highlight and leaves the caret at the selection start.
        SCRN.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Sub CM_AŞAĞI_OK()
        Dim SCRN = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            SCRN = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            SCRN = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            SCRN = RichTextBox3
        End If
        SCRN.Font = New Drawing.Font("WINGDINGS", 24)
        ' The text is "ASAGI", a line feed and one symbol character. Only the first 5 characters,
        ' the word, become Arial, so the symbol on the second line stays Wingdings.
        SCRN.Text = "ASAGI" & vbLf & "â"
        SCRN.SelectionStart = 0
        SCRN.SelectionLength = 5
        SCRN.SelectionFont = New Drawing.Font("Arial", 24)
        SCRN.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Sub CM_YUKARI_OK()
        Dim SCRN = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            SCRN = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            SCRN = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            SCRN = RichTextBox3
        End If
        SCRN.Font = New Drawing.Font("WINGDINGS", 24)
        ' Index 0 is the symbol and index 1 the line feed, so selecting 6 characters from index 2
        ' covers exactly "YUKARI".
        SCRN.Text = "á" & vbLf & "YUKARI"
        SCRN.SelectionStart = 2
        SCRN.SelectionLength = 6
        SCRN.SelectionFont = New Drawing.Font("Arial", 24)
        SCRN.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Sub CM_SAĞ_OK()
        Dim SCRN = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            SCRN = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            SCRN = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            SCRN = RichTextBox3
        End If
        SCRN.Font = New Drawing.Font("WINGDINGS", 24)
        ' Characters 0 to 2, "sag", become Arial, and the trailing character stays a Wingdings
        ' symbol.
        SCRN.Text = "sagà"
        SCRN.SelectionStart = 0
        SCRN.SelectionLength = 3
        SCRN.SelectionFont = New Drawing.Font("Arial", 24)
        SCRN.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Sub CM_SOL_OK()
        Dim SCRN = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            SCRN = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            SCRN = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            SCRN = RichTextBox3
        End If
        SCRN.Font = New Drawing.Font("WINGDINGS", 24)
        ' Character 0 stays a Wingdings symbol, and characters 1 to 3, "sol", become Arial.
        SCRN.Text = "ßsol"
        SCRN.SelectionStart = 1
        SCRN.SelectionLength = 3
        SCRN.SelectionFont = New Drawing.Font("Arial", 24)
        SCRN.SelectionLength = 0
        RTF_GÖSTER()
    End Sub
    Sub CM_FONT()
        ' A cancelled dialog leaves the box untouched. On OK, only the selection takes the new
        ' font, or the caret's typing font when nothing is selected.
        If FontDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim SCRN = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            SCRN = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            SCRN = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            SCRN = RichTextBox3
        End If
        SCRN.SelectionFont = FontDialog1.Font
        RTF_GÖSTER()
    End Sub
    Sub CM_RENK()
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        ' The colour goes to the control's ForeColor rather than SelectionColor, so it is not
        ' limited to the selection as CM_FONT's font is.
        RichTextBox.ForeColor = ColorDialog1.Color
        RTF_GÖSTER()
    End Sub
    Sub CM_GÖSTER()
        ' TopMost keeps the form above other windows once shown, and the tab's box is made visible
        ' before Show.
        Me.TopMost = True
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        RichTextBox.Visible = True
        Me.Show()
        RTF_GÖSTER()
    End Sub
    Sub CM_GİZLE()
        Dim RichTextBox = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            RichTextBox = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            RichTextBox = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            RichTextBox = RichTextBox3
        End If
        ' Hides the box and then the whole form. TopMost is left as it is, and RTF_GÖSTER is not
        ' called.
        RichTextBox.Visible = False
        Me.Hide()
    End Sub
    ''' <summary>
    ''' With no Handles clause, this runs only when attached with AddHandler.
    ''' </summary>
    Private Sub GÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Show()
    End Sub
    ''' <summary>
    ''' Focuses the newly chosen tab's box. It then fills TB01_X and TB01_Y with the position of the
    ''' matching SCREEN2, SCREEN3 or SCREEN4, and TB03_ZOOM with the box's ZoomFactor, turning the
    ''' numbers into text by implicit conversion.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim TxtBx = New RichTextBox
        If TabControl1.SelectedIndex = 0 Then
            TxtBx = RichTextBox1
        End If
        If TabControl1.SelectedIndex = 1 Then
            TxtBx = RichTextBox2
        End If
        If TabControl1.SelectedIndex = 2 Then
            TxtBx = RichTextBox3
        End If
        TxtBx.Select()
        If TabControl1.SelectedIndex = 0 Then
            TB01_X.Text = SCREEN2.Location.X
            TB01_Y.Text = SCREEN2.Location.Y
            TB03_ZOOM.Text = TxtBx.ZoomFactor
        ElseIf TabControl1.SelectedIndex = 1 Then
            TB01_X.Text = SCREEN3.Location.X
            TB01_Y.Text = SCREEN3.Location.Y
            TB03_ZOOM.Text = TxtBx.ZoomFactor
        ElseIf TabControl1.SelectedIndex = 2 Then
            TB01_X.Text = SCREEN4.Location.X
            TB01_Y.Text = SCREEN4.Location.Y
            TB03_ZOOM.Text = TxtBx.ZoomFactor
        End If
    End Sub
    ''' <summary>
    ''' Sends this form behind others, then passes the application's startup folder path to
    ''' Process.Start.
    ''' </summary>
    Private Sub GÖZAT()
        SendToBack()
        System.Diagnostics.Process.Start(Application.StartupPath)
    End Sub
    Private Sub SCREEN1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Nothing is resized while the form is minimized.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        ' The tab control fills the form minus margins. A form 800 wide with the tab control's
        ' Left at 10 gives a width of 765, and a form 600 high with Top at 40 gives a height of
        ' 510.
        TabControl1.Width = Me.Width - TabControl1.Left - 25
        TabControl1.Height = Me.Height - TabControl1.Top - 50
        ' Only the SCREEN form for the current tab is resized to match its box; the other two keep
        ' their sizes until a resize happens while their tab is current.
        If TabControl1.SelectedIndex = 0 Then
            SCREEN2.Size = RichTextBox1.Size
        ElseIf TabControl1.SelectedIndex = 1 Then
            SCREEN3.Size = RichTextBox2.Size
        ElseIf TabControl1.SelectedIndex = 2 Then
            SCREEN4.Size = RichTextBox3.Size
        End If
        RTF_GÖSTER()
    End Sub

    ''' <summary>
    ''' The handler body is empty, so edits in RichTextBox1 trigger nothing from here.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
    End Sub
End Class
