Imports System.IO
Imports System.Reflection

Public Class KodlarTests
    ' Opens KODLAR as the menu does (default instance) and returns it.
    Private Shared Function OpenKodlar() As VBNET.KODLAR
        ' Showing the menu and pressing Button26 with "KODLAR" chosen opens the form the way a
        ' user does, so the test checks the form as the menu leaves it rather than a fresh
        ' instance.
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = "KODLAR"
        M.Button26.PerformClick()
        Return UI.Forms.KODLAR
    End Function

    ' Raises a mouse event on a control as the user's click or wheel does.
    Friend Shared Sub Mouse(C As Control, Name As String, Button As MouseButtons, Delta As Integer)
        ' Calls the protected On* handler by reflection, so the control's own MouseDown, MouseUp
        ' or MouseWheel handlers run; the event has one click at point (10,10), and Delta only
        ' matters for the wheel. The Friend modifier lets KodyazTests reuse it.
        GetType(Control).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {New MouseEventArgs(Button, 1, 10, 10, Delta)})
    End Sub

    ' Right-clicks the code box and clicks the context menu item with the given text.
    Private Shared Sub MenuClick(F As VBNET.KODLAR, Item As String)
        Mouse(F.RichTextBox1, "OnMouseDown", MouseButtons.Right, 0)
        ' The item is looked up by its text, so a renamed menu item makes First throw rather than
        ' click the wrong entry.
        F.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = Item).PerformClick()
        ' Closing the menu after the click leaves no popup open for the next step or test.
        F.ContextMenuStrip1.Close()
    End Sub

    <Fact>
    Public Sub Browse_shows_the_chosen_topic_and_copies_it_with_the_new_linq_topic_among_them()
        UI.Run(Sub()
                   Dim F = OpenKodlar()
                   Dim Items = F.ListBox1.Items.Cast(Of String)().ToList()
                   ' 281 rows, 33 of them blank spacers, run from ADODB_Connection at 0 to YARDIM
                   ' at 280.
                   Assert.Equal(281, Items.Count)
                   Assert.Equal(33, Items.Where(Function(x) x = "").Count())
                   Assert.Equal("ADODB_Connection", Items(0))
                   Assert.Equal("YARDIM", Items(280))
                   ' Opening the form selects row 0 and copies its code, so the clipboard already
                   ' holds the ADODB topic before any row is chosen.
                   Assert.Equal(0, F.ListBox1.SelectedIndex)
                   Assert.StartsWith("REM Microsoft Activex Data Object 6.0 Library :REFERENCES DE EKLENİR:" & Environment.NewLine & "Public Class Form1", Clipboard.GetText())
                   Assert.Equal({"SQL_SERVER_CONECTION_USER_PASSWORD", "SQL_LINQ_EĞİTİMİ_ELEMANLAR", "SQL_HARF_ÇARPANI_FONKSİYONU"}, Items.Skip(250).Take(3).ToArray())
                   ' Setting SelectedIndex is enough to copy the topic; no click is needed.
                   F.ListBox1.SelectedIndex = 251
                   Dim T As String = Clipboard.GetText()
                   Assert.Contains("DT.Columns.Add(""MAAŞ"", GetType(Double))", T)
                   Assert.Contains("REM SELECT * FROM [ELEMANLAR] WHERE [ŞEHİR]='BİLECİK'" & Environment.NewLine & "DataGridView1.DataSource = (From X In E Where X.ŞEHİR = ""BİLECİK"").ToList", T)
                   F.ListBox1.SelectedIndex = 256
                   ' TrimEnd(vbLf) drops the line break the box keeps after the last line, so only
                   ' the three listing lines are compared.
                   Assert.Equal("MsgBox(String.Join("""", Enumerable.Repeat(""ab"", 3)))" & vbLf & "MsgBox(StrDup(4, ""kaan""))" & vbLf & "MsgBox(New String(""kaan"", 5))", F.RichTextBox1.Text.TrimEnd(vbLf))
                   ' Showing a topic leaves keyboard focus on the list, so the arrow keys keep
                   ' moving through topics.
                   Assert.True(F.ListBox1.Focused)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Context_menu_removes_and_reapplies_colour_without_changing_the_text()
        UI.Run(Sub()
                   Dim F = OpenKodlar()
                   F.ListBox1.SelectedIndex = 256
                   Dim Text As String = F.RichTextBox1.Text
                   Mouse(F.RichTextBox1, "OnMouseDown", MouseButtons.Right, 0)
                   ' A second right-press must leave the menu shown rather than close it.
                   Mouse(F.RichTextBox1, "OnMouseDown", MouseButtons.Right, 0)
                   Assert.True(F.ContextMenuStrip1.Visible)
                   Assert.Equal({"RENKSİZ", "RENKLE", "SEÇİLENİ_KOPYALA", "TÜMÜNÜ KOPYALA", "KAYDET_TXT_UTF8"}, F.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(x) x.Text).ToArray())
                   ' The menu uses the form's font.
                   Assert.Equal(F.Font, F.ContextMenuStrip1.Font)
                   F.ContextMenuStrip1.Close()
                   MenuClick(F, "RENKSİZ")
                   Assert.Equal(Text.TrimEnd(vbLf), F.RichTextBox1.Text.TrimEnd(vbLf))
                   ' "\cf1" is the RTF switch for the first colour-table entry, so its absence
                   ' means no coloured run is left and its presence means colouring was applied
                   ' again.
                   Assert.DoesNotContain("\cf1", F.RichTextBox1.Rtf)
                   MenuClick(F, "RENKLE")
                   Assert.Equal(Text.TrimEnd(vbLf), F.RichTextBox1.Text.TrimEnd(vbLf))
                   Assert.Contains("\cf1", F.RichTextBox1.Rtf)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Copy_puts_the_selection_then_the_whole_text_on_the_clipboard()
        UI.Run(Sub()
                   Dim F = OpenKodlar()
                   F.ListBox1.SelectedIndex = 256
                   Clipboard.Clear()
                   ' Selects the first 10 characters, which in topic 256 are "MsgBox(Str".
                   F.RichTextBox1.Select(0, 10)
                   MenuClick(F, "SEÇİLENİ_KOPYALA")
                   Assert.Equal("MsgBox(Str", Clipboard.GetText())
                   Clipboard.Clear()
                   MenuClick(F, "TÜMÜNÜ KOPYALA")
                   Assert.Equal(F.RichTextBox1.Text, Clipboard.GetText())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Copy_with_nothing_selected_keeps_the_clipboard()
        UI.Run(Sub()
                   Dim F = OpenKodlar()
                   F.ListBox1.SelectedIndex = 256
                   Dim T As String = Clipboard.GetText()
                   ' A zero-length selection gives nothing to copy, so the clipboard must keep
                   ' whatever text it held.
                   F.RichTextBox1.Select(0, 0)
                   MenuClick(F, "SEÇİLENİ_KOPYALA")
                   Assert.Equal(T, Clipboard.GetText())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_writes_the_topic_as_utf8_without_bom_under_a_rem_title_line()
        ' F is declared outside the lambdas so the three separate UI.Run and UI.Answer blocks
        ' share one form.
        Dim F As VBNET.KODLAR = Nothing
        UI.Run(Sub()
                   F = OpenKodlar()
                   F.ListBox1.SelectedIndex = 166
                   ' Points the save dialog at a temporary folder, so the file the test reads and
                   ' deletes lands there.
                   F.SaveFileDialog1.InitialDirectory = TempDir()
                   Assert.Equal("LINQ_DT1_COUNT_MIN_MAX_AVERAGE_SUM", F.ListBox1.Text)
               End Sub)
        ' The save dialog is answered with an empty string, so it keeps its suggested name: the
        ' topic title plus ".TXT".
        UI.Answer(Sub() MenuClick(F, "KAYDET_TXT_UTF8"), "")
        UI.Run(Sub()
                   Dim Name As String = F.SaveFileDialog1.FileName
                   Assert.Equal("LINQ_DT1_COUNT_MIN_MAX_AVERAGE_SUM.TXT", Path.GetFileName(Name))
                   Dim B() As Byte = File.ReadAllBytes(Name)
                   ' 0xEF would be the first byte of a UTF-8 byte order mark; the file must start
                   ' directly with the text.
                   Assert.NotEqual(&HEF, B(0))
                   ' The file is the line "REM " plus the title, a line break, then the box text
                   ' unchanged, decoded here as UTF-8 without BOM.
                   Assert.Equal("REM LINQ_DT1_COUNT_MIN_MAX_AVERAGE_SUM" & Environment.NewLine & F.RichTextBox1.Text, New System.Text.UTF8Encoding(False).GetString(B))
                   File.Delete(Name)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Wheel_zooms_the_code_box_and_keeps_its_font_family()
        UI.Run(Sub()
                   Dim F = OpenKodlar()
                   Dim Family As String = F.RichTextBox1.Font.FontFamily.Name
                   Mouse(F, "OnMouseWheel", MouseButtons.None, 120)
                   Mouse(F, "OnMouseWheel", MouseButtons.None, 120)
                   Mouse(F, "OnMouseWheel", MouseButtons.None, -120)
                   ' Two wheel steps up and one down leave a net one step of zoom; the size is
                   ' compared to two decimals.
                   Assert.Equal(15.518, F.RichTextBox1.Font.Size, 2)
                   Assert.Equal(Family, F.RichTextBox1.Font.FontFamily.Name)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub File_name_cleaning_strips_illegal_characters_spaces_and_leading_digits()
        UI.Run(Sub()
                   Dim F = UI.Forms.KODLAR
                   ' Worked case: the ':', '/', '*', '?' and the trailing '.' are dropped, runs of
                   ' spaces become one space, and the ends are trimmed.
                   Assert.Equal("DATAGRIDVIEW SATIR SEÇME", F.DOSYAADIDUZELT_TÜRKÇE("  DATAGRIDVIEW:/  SATIR*?   SEÇME.  "))
                   ' Leading digits, spaces and the dash go, so "12 -Class_TANIMLAMA" gives
                   ' "Class_TANIMLAMA"; an all-digit name such as "123" ends up empty.
                   Assert.Equal("Class_TANIMLAMA", F.DOSYAADIDUZELT_TÜRKÇE("12 -Class_TANIMLAMA"))
                   Assert.Equal("", F.DOSYAADIDUZELT_TÜRKÇE("123"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Every_row_shows_the_code_of_the_builder_named_by_its_title()
        UI.Run(Sub()
                   Dim F = OpenKodlar()
                   Dim Checked As Integer = 0
                   For i As Integer = 0 To F.ListBox1.Items.Count - 1
                       F.ListBox1.SelectedIndex = i
                       Dim Title As String = F.ListBox1.Text
                       ' Blank spacer rows are checked against a builder named BOSLUK.
                       If Title = "" Then Title = "BOSLUK"
                       ' Each row title is taken as the name of a KODLAR method that builds its
                       ' code; rows with no such method are skipped.
                       Dim B = GetType(VBNET.KODLAR).GetMethod(Title, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
                       If B Is Nothing Then Continue For
                       Dim C As Collection = B.Invoke(F, Nothing)
                       Dim SB As New System.Text.StringBuilder
                       ' Element 1 of the builder's Collection is not part of the listing; each
                       ' later element holds one code line at index 0, and AppendLine ends every
                       ' line with Environment.NewLine, as the copied text must.
                       For j As Integer = 2 To C.Count
                           SB.AppendLine(C(j)(0))
                       Next
                       Assert.Equal(SB.ToString(), Clipboard.GetText())
                       Assert.NotEqual("", F.RichTextBox1.Text)
                       Checked += 1
                   Next
                   Assert.Equal(268, Checked) ' 248 topics + 33 spacers, less the 13 rows whose title is not their builder's name
                   F.Close()
               End Sub)
    End Sub
End Class
