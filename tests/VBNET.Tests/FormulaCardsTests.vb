Imports System.IO
Imports System.Reflection

' formul, fontlar, FONTNO, panda, ALTYAZI, ENGLISH_KART, opened as the menu opens them.
Public Class FormulaCardsTests

    ''' <summary>
    ''' Every form in these tests is created by the same routine that ArduinoCamTests uses, so the
    ''' forms start in the same state as they do in the camera tests.
    ''' </summary>
    Private Shared Function Open(Name As String) As Form
        Return ArduinoCamTests.Open(Name)
    End Function

    ''' <summary>A key pressed on C, as the user presses it (raises C's KeyDown).</summary>
    Private Shared Sub Press(C As Control, K As Keys)
        ' OnKeyDown is Protected, so it is looked up on Control by reflection. Invoke runs the
        ' control's own override and its KeyDown handlers synchronously, with no focus or message
        ' loop needed.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {New KeyEventArgs(K)})
    End Sub

    ''' <summary>True when Bmp has a dark pixel in rows Y1 to Y2.</summary>
    Private Shared Function Ink(Bmp As Bitmap, Y1 As Integer, Y2 As Integer) As Boolean
        ' Rows Y1 and Y2 are both scanned, and each row must lie inside the bitmap or GetPixel
        ' throws. Every column of each row is tested.
        For Y = Y1 To Y2
            For X = 0 To Bmp.Width - 1
                ' Brightness runs from 0 for black to 1 for white, so any pixel below one half
                ' counts as ink. The scan stops at the first such pixel.
                If Bmp.GetPixel(X, Y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' A caret or an underscore marks the next character: the 2 after ^ must show near the top of
    ''' the picture and the 2 after _ near the bottom.
    ''' </summary>
    <Fact>
    Public Sub Formula_draws_superscript_high_and_subscript_low_and_copies_the_image()
        UI.Run(Sub()
                   Dim F = CType(Open("formul"), formul)
                   Assert.True(F.PictureBox1.Width > 20)
                   F.RichTextBox2.Text = "X^2 +Y_2"
                   F.RichTextBox2.SelectAll()
                   ' The font is set on the selection only, so SelectAll comes first. 14.5 pt is
                   ' the size that the pixel bands below are measured for.
                   F.RichTextBox2.SelectionFont = New Font("Arial", 14.5!)
                   ' Enter is what draws the picture and copies it to the clipboard; setting Text
                   ' alone only fills the box.
                   Press(F.RichTextBox2, Keys.Enter)
                   Dim Bmp = CType(F.PictureBox1.Image, Bitmap)
                   ' Two full glyphs (67 px at 600 dpi) and two small ones, 30 px tucked in each.
                   Assert.InRange(F.PictureBox1.Width, 100, 250)
                   Assert.True(Clipboard.ContainsImage())
                   ' Rows 0 to 30 can hold only the raised 2 and rows 120 to 149 only the lowered
                   ' one, so the picture must be at least 150 rows high for these reads.
                   Assert.True(Ink(Bmp, 0, 30), "raised 2")
                   Assert.True(Ink(Bmp, 120, 149), "lowered 2")
                   ' Button1 replaces the clipboard's image with the box's RTF, stored as plain
                   ' text.
                   F.Button1.PerformClick()
                   Assert.Equal(F.RichTextBox2.Rtf, Clipboard.GetText())
                   F.Close()
               End Sub)
    End Sub

    ' The image shows the formula just picked or typed in the combo box, not the one before it.
    <Fact>
    Public Sub Formula_draws_the_formula_picked_or_typed_in_the_combo_box()
        UI.Run(Sub()
                   Dim F = CType(Open("formul"), formul)
                   ' Picking an item loads it into RichTextBox2 and redraws at once, with no Enter
                   ' press.
                   F.ComboBox1.SelectedIndex = 1
                   Assert.Equal("X_2 +Y_2", F.RichTextBox2.Text)
                   Assert.True(Ink(CType(F.PictureBox1.Image, Bitmap), 120, 149), "picked: lowered 2")
                   ' The narrower band 0 to 10 clears the tops of the full-height glyphs but still
                   ' catches a superscript.
                   Assert.False(Ink(CType(F.PictureBox1.Image, Bitmap), 0, 10), "picked: no raised 2")
                   F.ComboBox1.Text = "X^2"
                   ' Setting Text raises no key event, and the redraw hangs on KeyUp, so OnKeyUp
                   ' is invoked by reflection with the key of the typed 2.
                   GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.ComboBox1, {New KeyEventArgs(Keys.D2)})
                   Assert.True(Ink(CType(F.PictureBox1.Image, Bitmap), 0, 10), "typed: raised 2")
                   ' The lowered 2 of the item picked before must be gone from the new image.
                   Assert.False(Ink(CType(F.PictureBox1.Image, Bitmap), 120, 149), "typed: no lowered 2")
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Formula_font_button_applies_the_font_of_its_caption()
        UI.Run(Sub()
                   Dim F = CType(Open("formul"), formul)
                   F.RichTextBox2.SelectAll()
                   ' Buttons are searched in all nested containers. Single fails if no button, or
                   ' more than one, is captioned Arial.
                   UI.AllControls(F).OfType(Of Button)().Single(Function(B) B.Text = "Arial").PerformClick()
                   ' The expected name is taken from a new Arial font rather than a literal, so
                   ' the check holds whatever family the system resolves Arial to.
                   Assert.Equal(New Font("Arial", 9).Name, F.RichTextBox2.SelectionFont.Name)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Font_map_shows_the_chosen_family_remembers_it_and_lists_its_code()
        UI.Run(Sub()
                   Dim F = CType(Open("fontlar"), fontlar)
                   ' When it opens, the map fills RichTextBox1 with 255 characters at 30 pt.
                   Assert.Equal(255, F.RichTextBox1.TextLength)
                   Assert.Equal(30, F.RichTextBox1.Font.Size)
                   ' Choosing a family sets the map's font and stores the index, "1" here, as
                   ' FONT_SECIMI under HKCU\SOFTWARE\vbnet. GetValue's default "" stands for a
                   ' value that was never written.
                   F.ComboBox1.SelectedIndex = 1
                   Assert.Equal(F.ComboBox1.Text, F.RichTextBox1.Font.Name)
                   Assert.Equal("1", CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "FONT_SECIMI", "")))
                   F.KODUGÖSTERToolStripMenuItem.PerformClick()
                   Assert.Contains("Class fontlar", UI.Forms.KOD_GÖSTER_RTF.RichTextBox1.Text)
                   Assert.Equal("fontlar", UI.Forms.KOD_GÖSTER_RTF.FORM_CALL)
                   UI.Forms.KOD_GÖSTER_RTF.Close()
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Character_table_takes_a_character_as_DrawString_code()
        UI.Run(Sub()
                   Dim F = CType(Open("FONTNO"), FONTNO)
                   F.ComboBox1.SelectedIndex = 0
                   ' There is one row per character, 255 in all for the first family.
                   Assert.Equal(255, F.DataGridView1.RowCount)
                   F.DataGridView1.CurrentCell = F.DataGridView1.Item(0, 0)
                   F.KARAKTERİALToolStripMenuItem.PerformClick()
                   ' Row 0 stands for Chr(1), not Chr(0). The copied line embeds the chosen family
                   ' in quotes and a 16 pt size, and is compared text for text.
                   Assert.Equal("e.Graphics.DrawString(Chr(1), New Font(""" & F.ComboBox1.Text & """, 16, FontStyle.Regular or FontStyle.Regular), Brushes.Black, 1, 5)", Clipboard.GetText())
                   F.KODUGÖSTERToolStripMenuItem.PerformClick()
                   Assert.Contains("Class FONTNO", UI.Forms.KOD_GÖSTER_RTF.RichTextBox1.Text)
                   UI.Forms.KOD_GÖSTER_RTF.Close()
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Panda_animates_and_moves_with_the_arrow_keys()
        UI.Run(Sub()
                   Dim F = CType(Open("panda"), panda)
                   ' The first frame is kept to compare references: a new frame is a new Image
                   ' object, not a redraw of this one.
                   Dim First = F.PictureBox1.Image
                   Assert.Equal(New Size(800, 400), First.Size)
                   ' The animation runs on a UI timer, so messages are pumped until the image
                   ' changes, for at most two seconds.
                   Dim Till = Now.AddSeconds(2)
                   While F.PictureBox1.Image Is First AndAlso Now < Till
                       Application.DoEvents()
                   End While
                   Assert.NotSame(First, F.PictureBox1.Image)
                   ' The frame taken off the screen is released (a disposed image has no size).
                   Assert.Throws(Of ArgumentException)(Function() First.Width)
                   Dim L = F.Left
                   ' Each right-arrow press moves the window 10 px to the right.
                   Press(F, Keys.Right)
                   Assert.Equal(L + 10, F.Left)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Subtitles_load_sort_and_save_as_srt()
        ' The folder is emptied first, so the ALTYAZI.srt read below can only come from this run.
        Dim Dir = Path.Combine(Path.GetTempPath(), "cam_srt")
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Dir)
        ' F is declared outside the UI.Run calls so that the save step and the final Close, which
        ' run outside them, reach the same form.
        Dim F As ALTYAZI = Nothing
        ' Reads the first five of the seven columns as strings: hour, minute, second, duration in
        ' seconds and text, as the saved times below show.
        Dim Row = Function(R As Integer) Enumerable.Range(0, 5).Select(Function(C) CStr(F.DataGridView1.Item(C, R).Value)).ToArray()
        UI.Run(Sub()
                   F = CType(Open("ALTYAZI"), ALTYAZI)
                   Assert.Equal(7, F.DataGridView1.ColumnCount)
                   ' An empty grid has only its row for a new cue.
                   Assert.Equal(1, F.DataGridView1.RowCount)
                   ' The context menu must be open before ClickItem picks one of its entries by
                   ' name.
                   ArduinoCamTests.RightClick(F.DataGridView1)
                   ArduinoCamTests.ClickItem(F.ContextMenuStrip1, "ALTYAZI_TERMİNATÖR")
                   ' The first built-in cue is 00:03:57 lasting 2 s, which is saved below as
                   ' 00:03:57,000 --> 00:03:59,000.
                   Assert.Equal({"00", "03", "57", "2", "What the hell?"}, Row(0))
                   Dim N = F.DataGridView1.RowCount
                   Assert.Equal({"01", "42", "54"}, Row(N - 1).Take(3).ToArray())
                   ' The last cue moved to the start: sorting takes it, the last row too, to the top.
                   F.DataGridView1.Item(0, N - 1).Value = "00" : F.DataGridView1.Item(1, N - 1).Value = "00" : F.DataGridView1.Item(2, N - 1).Value = "01"
                   ' Once the edited cue moves to the top, every other row shifts down by one, so
                   ' the row before the last must end up last.
                   Dim Before = Row(N - 2)
                   ArduinoCamTests.RightClick(F.DataGridView1)
                   ArduinoCamTests.ClickItem(F.ContextMenuStrip1, "ALTYAZI_SIRALA")
                   Assert.Equal({"00", "00", "01"}, Row(0).Take(3).ToArray())
                   Assert.Equal(Before, Row(N - 1))
                   ' The save dialog opens in this folder, so the file lands where it is read
                   ' back.
                   F.SaveFileDialog1.InitialDirectory = Dir
                   ' The menu is opened here on the UI thread, while the click that shows the
                   ' modal save dialog goes through Dialogs outside UI.Run.
                   ArduinoCamTests.RightClick(F.DataGridView1)
               End Sub)
        ArduinoCamTests.Dialogs(Sub() ArduinoCamTests.ClickItem(F.ContextMenuStrip1, "ALTYAZI_KAYDET"), "", "")
        Dim B = File.ReadAllBytes(Path.Combine(Dir, "ALTYAZI.srt"))
        ' A UTF-8 byte order mark would begin with 0xEF, so the file must be written without one.
        Assert.NotEqual(&HEF, B(0))
        Dim SRT = Text.Encoding.UTF8.GetString(B)
        ' Cues are numbered from 1 in grid order, so the cue moved to 00:00:01 is saved first.
        Assert.StartsWith("1" & Environment.NewLine & "00:00:01,000 --> ", SRT)
        ' Each cue is its number, its time line and its text, followed by a blank line before the
        ' next number.
        Assert.Contains(String.Join(Environment.NewLine, {"", "2", "00:03:57,000 --> 00:03:59,000", "What the hell?", "", "3"}), SRT)
        UI.Run(Sub() F.Close())
    End Sub

    ' A cue typed on the first row with its hour and duration left empty is saved with hour 00 and no duration (an empty cell threw).
    <Fact>
    Public Sub Subtitles_save_a_cue_whose_hour_and_duration_are_left_empty()
        Dim Dir = Act.TempDir()
        Dim F As ALTYAZI = Nothing
        Try
            UI.Run(Sub()
                       F = CType(Open("ALTYAZI"), ALTYAZI)
                       ' Only minute, second and text are set; hour (column 0) and duration
                       ' (column 3) stay empty.
                       F.DataGridView1.Item(1, 0).Value = "01"
                       F.DataGridView1.Item(2, 0).Value = "02"
                       F.DataGridView1.Item(4, 0).Value = "Merhaba"
                       F.SaveFileDialog1.InitialDirectory = Dir
                       ArduinoCamTests.RightClick(F.DataGridView1)
                   End Sub)
            ArduinoCamTests.Dialogs(Sub() ArduinoCamTests.ClickItem(F.ContextMenuStrip1, "ALTYAZI_KAYDET"), "", "")
            ' Minute 01 and second 02 give a start of 00:01:02,000. With no duration the end
            ' repeats the start, and the cue still ends with a blank line.
            Assert.Equal(String.Join(Environment.NewLine, {"1", "00:01:02,000 --> 00:01:02,000", "Merhaba", "", ""}), File.ReadAllText(Path.Combine(Dir, "ALTYAZI.srt")))
        Finally
            ' The form is closed in Finally so that a failed assertion does not leave it open.
            UI.Run(Sub() F.Close())
        End Try
    End Sub

    ' Cancelling the open dialog keeps the cues already typed (the grid was cleared before the dialog).
    <Fact>
    Public Sub Subtitles_open_cancelled_keeps_the_typed_cues()
        Dim F As ALTYAZI = Nothing
        Try
            UI.Run(Sub()
                       F = CType(Open("ALTYAZI"), ALTYAZI)
                       F.DataGridView1.Item(1, 0).Value = "01"
                       F.DataGridView1.Item(4, 0).Value = "Merhaba"
                       ArduinoCamTests.RightClick(F.DataGridView1)
                   End Sub)
            ' Closing the dialog without a choice takes the cancel path.
            Act.Modal(Sub() ArduinoCamTests.ClickItem(F.ContextMenuStrip1, "ALTYAZI_AÇ"), Sub(D) D.Close())
            UI.Run(Sub()
                       ' There is still one row holding the typed values: nothing was cleared or
                       ' added.
                       Assert.Equal(1, F.DataGridView1.RowCount)
                       Assert.Equal({"01", "Merhaba"}, {CStr(F.DataGridView1.Item(1, 0).Value), CStr(F.DataGridView1.Item(4, 0).Value)})
                   End Sub)
        Finally
            UI.Run(Sub() F.Close())
        End Try
    End Sub

    <Fact>
    Public Sub Subtitles_skip_a_cue_whose_time_line_cannot_be_read()
        Dim Srt = Path.Combine(Act.TempDir(), "BOZUK.srt")
        ' Cue 2 writes "-->" with no spaces around it, which the reader cannot parse, while cues 1
        ' and 3 use " --> ".
        File.WriteAllLines(Srt, {"1", "00:00:01,000 --> 00:00:03,000", "One", "", "2", "00:00:05,000-->00:00:09,000", "Two", "", "3", "00:00:10,000 --> 00:00:11,000", "Three", ""})
        Dim F As ALTYAZI = Nothing
        UI.Run(Sub()
                   F = CType(Open("ALTYAZI"), ALTYAZI)
                   F.OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(Srt)
                   ArduinoCamTests.RightClick(F.DataGridView1)
               End Sub)
        ' Act.FileName answers the open dialog with the file's path.
        Act.Modal(Sub() ArduinoCamTests.ClickItem(F.ContextMenuStrip1, "ALTYAZI_AÇ"), Act.FileName(Srt))
        UI.Run(Sub()
                   Dim Row = Function(R As Integer) Enumerable.Range(0, 5).Select(Function(C) CStr(F.DataGridView1.Item(C, R).Value)).ToArray()
                   ' Only cues 1 and 3 come back: cue 2 is dropped rather than ending the load.
                   Assert.Equal(2, F.DataGridView1.RowCount)
                   ' The duration is end minus start in seconds: 00:00:01 to 00:00:03 gives 2, and
                   ' 00:00:10 to 00:00:11 gives 1 in the next row.
                   Assert.Equal({"00", "00", "01", "2", "One"}, Row(0))
                   Assert.Equal({"00", "00", "10", "1", "Three"}, Row(1))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Word_cards_load_the_built_in_list_at_open()
        UI.Run(Sub()
                   Dim F = CType(Open("ENGLISH_KART"), ENGLISH_KART)
                   With F.DataGridView1
                       ' There are 638 built-in words, the first Be and the last Advertise at
                       ' index 637.
                       Assert.Equal(638, .RowCount)
                       Assert.Equal({"Be", "var olmak bulunmak"}, {CStr(.Item(0, 0).Value), CStr(.Item(1, 0).Value)})
                       Assert.Equal({"Advertise", "bildirmek"}, {CStr(.Item(0, 637).Value), CStr(.Item(1, 637).Value)})
                       ' Row headers count from 1, so index 637 is labelled 638.
                       Assert.Equal("638", CStr(.Rows(637).HeaderCell.Value))
                       Assert.Equal("SIRA", CStr(.TopLeftHeaderCell.Value))
                   End With
                   ' TextBox1 and TextBox2 start at 0 and 17; 0 to 17 inclusive is 18 cards, the
                   ' number the next test prints.
                   Assert.Equal({"0", "17"}, {F.TextBox1.Text, F.TextBox2.Text})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Word_cards_print_18_fronts_then_their_backs()
        Dim F As ENGLISH_KART = Nothing
        Dim Pages As Integer = 0
        UI.Run(Sub()
                   F = CType(Open("ENGLISH_KART"), ENGLISH_KART)
                   ' With no row selected, Button6 must print nothing.
                   F.DataGridView1.ClearSelection()
                   ' Each printed page raises PrintPage, so Pages counts the pages of every job
                   ' started below.
                   AddHandler F.PrintDocument1.PrintPage, Sub() Pages += 1
               End Sub)
        ArduinoCamTests.Dialogs(Sub() F.Button6.PerformClick(), "")
        Assert.Equal(0, Pages)
        ' A non-numeric end in TextBox2 stops Button4 before any page is printed.
        UI.Run(Sub() F.TextBox2.Text = "x")
        ArduinoCamTests.Dialogs(Sub() F.Button4.PerformClick(), "")
        Assert.Equal(0, Pages)
        UI.Run(Sub() F.TextBox2.Text = "17")
        ArduinoCamTests.Dialogs(Sub() F.Button4.PerformClick(), "")
        ' With the range back at 0 to 17, Button4 prints one page of fronts and one of backs: two
        ' pages.
        Assert.Equal(2, Pages)
        UI.Run(Sub() F.Close())
    End Sub
End Class
