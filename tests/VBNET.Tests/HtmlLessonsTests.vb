Imports System.IO

Public Class HtmlLessonsTests
    <Fact>
    Public Sub HTML_snippet_topic_lands_in_the_box_and_on_the_clipboard()
        ' Selecting a topic fills RichTextBox1 and also sets the clipboard. Topic 24 is expected
        ' to hold a select element with two options, and each piece must appear in both places.
        UI.Run(Sub()
                   Open("HTML")
                   Dim F = UI.Forms.HTML
                   Assert.Equal(231, F.ListBox1.Items.Count)
                   F.ListBox1.SelectedIndex = 24
                   For Each S In {"<select name=""Select1""", ">EVET<", ">HAYIR<", "</select>"}
                       Assert.Contains(S, F.RichTextBox1.Text)
                       Assert.Contains(S, Clipboard.GetText())
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_every_snippet_topic_fills_the_box()
        UI.Run(Sub()
                   Open("HTML")
                   Dim F = UI.Forms.HTML
                   For I = 0 To F.ListBox1.Items.Count - 1
                       F.ListBox1.SelectedIndex = -1
                       F.RichTextBox1.Clear()
                       F.ListBox1.SelectedIndex = I
                       Assert.True(F.RichTextBox1.Text <> "", F.ListBox1.Text)
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_editor_builds_a_survey_page_from_its_pop_up_list()
        Dim Entries As List(Of String) = Nothing
        Dim Texts = UI.Answer(Sub()
                                  Open("HTML")
                                  Dim F = UI.Forms.HTML
                                  F.TabControl1.SelectedTab = F.TabPage2
                                  F.RichTextBox2.Clear()
                                  ' PopUp returns the entries of RichTextBox2's pop-up list, and
                                  ' 248 are expected. The reply "3" answers the survey prompt, so
                                  ' three questions SORU01 to SORU03 are built and no SORU04.
                                  Entries = PopUp(F.RichTextBox2, "ANKET_SAYFASI_HAZIRLA")
                              End Sub, "3")
        Assert.Equal(248, Entries.Count)
        UI.Run(Sub()
                   Dim T = UI.Forms.HTML.RichTextBox2.Text
                   For Each NN In {"01", "02", "03"}
                       Assert.Contains("<select name=""SORU" & NN & """ size=""1"">", T)
                       Assert.Contains(NN & "- SORU" & NN & " ?", T)
                   Next
                   Assert.DoesNotContain("SORU04", T)
                   UI.Forms.HTML.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_colour_table_puts_the_picked_code_on_the_clipboard()
        Modal(Sub()
                  Open("HTML")
                  Dim F = UI.Forms.HTML
                  F.TabControl1.SelectedTab = F.TabPage2
                  PopUp(F.RichTextBox2, "RENK_SEÇİMİ")
              End Sub,
              Sub(T)
                  ' The handler gets the colour table window and finds its grid. It picks the row
                  ' whose second cell is "Red" and makes its third cell current. Then it calls the
                  ' protected OnCellDoubleClick through reflection, since the test cannot make a
                  ' real double-click. The code must reach the clipboard and the table must hide
                  ' afterwards.
                  Dim G = UI.AllControls(T).OfType(Of DataGridView)().First()
                  Dim Row = G.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "Red")
                  G.CurrentCell = Row.Cells(2)
                  GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, {New DataGridViewCellEventArgs(2, Row.Index)})
              End Sub)
        UI.Run(Sub()
                   Assert.Equal("#FF0000", Clipboard.GetText())
                   Assert.False(UI.Forms.VBNET_RENKTABLOSU.Visible)
                   UI.Forms.HTML.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_generator_turns_tab_separated_rows_into_linked_selects()
        UI.Run(Sub()
                   Open("HTML")
                   Dim F = UI.Forms.HTML
                   F.TabControl1.SelectedTab = F.TabPage3
                   ' Rows are tab-separated and grouped by their first field. A gets x and y, and
                   ' B gets z, so the output must hold a JavaScript object with two keys. Counting
                   ' "<select" as split parts minus one must give exactly two lists.
                   F.RichTextBox3.Text = "A" & vbTab & "x" & vbLf & "A" & vbTab & "y" & vbLf & "B" & vbTab & "z"
                   Menu(F.RichTextBox3, F.ContextMenuStrip1, "COMBOBOX1_COMBOBOX2_ÇOK_SATIR_GRUPLU")
                   Assert.Contains("var B0 = {" & vbLf & """A"": [""x"",""y""]," & vbLf & """B"": [""z""]" & vbLf & "}", F.RichTextBox4.Text)
                   Assert.Equal(2, F.RichTextBox4.Text.Split({"<select"}, StringSplitOptions.None).Length - 1)
               End Sub)
        ' SÜTUN_SİL: an empty (as on Cancel) or non-numeric column number leaves the rows as they are; 1 drops the second.
        For Each A In {"", "x", "1"}
            UI.Answer(Sub() Menu(UI.Forms.HTML.RichTextBox3, UI.Forms.HTML.ContextMenuStrip1, "SÜTUN_SİL"), A)
        Next
        UI.Run(Sub()
                   Assert.Equal({"A", "A", "B"}, UI.Forms.HTML.RichTextBox3.Lines)
                   UI.Forms.HTML.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_column_removal_leaves_the_other_columns_as_typed()
        ' SÜTUN_SİL removes only the chosen column: a field's double quote stays one quote, run after run.
        UI.Run(Sub()
                   Open("HTML")
                   Dim F = UI.Forms.HTML
                   F.TabControl1.SelectedTab = F.TabPage3
                   ' The header has four columns, and the second row carries a double quote inside
                   ' its third field.
                   F.RichTextBox3.Text = "ürün" & vbTab & "kod" & vbTab & "boy" & vbTab & "adet" & vbLf & "Ekran" & vbTab & "E1" & vbTab & "24"" geniş" & vbTab & "3"
               End Sub)
        ' Both runs act on the current text. "1" drops kod, leaving ürün, boy, adet. Then "2"
        ' drops adet, leaving ürün and boy. The quoted field must come through unchanged.
        For Each A In {"1", "2"}
            UI.Answer(Sub() Menu(UI.Forms.HTML.RichTextBox3, UI.Forms.HTML.ContextMenuStrip1, "SÜTUN_SİL"), A)
        Next
        UI.Run(Sub()
                   Assert.Equal({"ürün" & vbTab & "boy", "Ekran" & vbTab & "24"" geniş"}, UI.Forms.HTML.RichTextBox3.Lines)
                   ' A heading line without a tab and a blank line stay where they are.
                   UI.Forms.HTML.RichTextBox3.Text = "SINIF 9-A" & vbLf & vbLf & "Ali" & vbTab & "90" & vbTab & "85" & vbLf & "Ayşe" & vbTab & "75" & vbTab & "60"
               End Sub)
        ' A negative column number names no column: the rows stay as they are.
        For Each A In {"1", "-1"}
            ' "1" drops the first value column, so Ali 90 85 becomes Ali 85, while "-1" changes
            ' nothing.
            UI.Answer(Sub() Menu(UI.Forms.HTML.RichTextBox3, UI.Forms.HTML.ContextMenuStrip1, "SÜTUN_SİL"), A)
        Next
        UI.Run(Sub()
                   Assert.Equal({"SINIF 9-A", "", "Ali" & vbTab & "85", "Ayşe" & vbTab & "60"}, UI.Forms.HTML.RichTextBox3.Lines)
                   UI.Forms.HTML.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_output_box_is_coloured_uncoloured_and_copied()
        UI.Run(Sub()
                  Open("HTML")
                  Dim F = UI.Forms.HTML
                  F.TabControl1.SelectedTab = F.TabPage3
                  F.RichTextBox4.Text = "<p class=""a"">x</p>"
                  ' After RENKLE the tag's opening bracket must be red and the first double quote
                  ' magenta.
                  Menu(F.RichTextBox4, F.ContextMenuStrip1, "RENKLE")
                  F.RichTextBox4.Select(0, 1)
                  Assert.Equal(Color.Red.ToArgb(), F.RichTextBox4.SelectionColor.ToArgb())
                  F.RichTextBox4.Select(F.RichTextBox4.Text.IndexOf(""""), 1)
                  Assert.Equal(Color.Magenta.ToArgb(), F.RichTextBox4.SelectionColor.ToArgb())
                  Menu(F.RichTextBox4, F.ContextMenuStrip1, "RENKSİZ")
                  F.RichTextBox4.Select(0, 1)
                  Assert.Equal(Color.Black.ToArgb(), F.RichTextBox4.SelectionColor.ToArgb())
                  ' The clipboard is cleared first, so the check passes only if TÜMÜNÜ KOPYALA
                  ' wrote the box. TrimEnd allows a trailing line break.
                  Clipboard.Clear()
                  Menu(F.RichTextBox4, F.ContextMenuStrip1, "TÜMÜNÜ KOPYALA")
                  Assert.Equal("<p class=""a"">x</p>", Clipboard.GetText().TrimEnd())
                  ' A line comment is green to its end.
                  F.RichTextBox4.Text = "<p>x</p> // yorum" & vbLf & "<b>y</b>"
                  Menu(F.RichTextBox4, F.ContextMenuStrip1, "RENKLE")
                  F.RichTextBox4.Select(F.RichTextBox4.Text.IndexOf("yorum"), 5)
                  Assert.Equal(Color.Green.ToArgb(), F.RichTextBox4.SelectionColor.ToArgb())
                  F.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub HTML_copying_the_selection_with_nothing_selected_keeps_the_clipboard()
        ' SEÇİLENİ_KOPYALA with nothing selected fails nothing and leaves the clipboard as it was.
        UI.Run(Sub()
                   Open("HTML")
                   Dim F = UI.Forms.HTML
                   F.ListBox1.SelectedIndex = 24
                   ' A zero-length selection plus a known clipboard value shows whether
                   ' SEÇİLENİ_KOPYALA wrote anything.
                   F.RichTextBox1.Select(0, 0)
                   Clipboard.SetText("önceki")
                   Menu(F.RichTextBox1, F.ContextMenuStrip1, "SEÇİLENİ_KOPYALA")
                   Assert.Equal("önceki", Clipboard.GetText())
                   F.TabControl1.SelectedTab = F.TabPage3
                   F.RichTextBox4.Text = "<p>çıktı</p>" & vbLf & "<b>x</b>"
                   F.RichTextBox4.Select(0, 0)
                   Menu(F.RichTextBox4, F.ContextMenuStrip1, "SEÇİLENİ_KOPYALA")
                   Assert.Equal("önceki", Clipboard.GetText())
                   ' A selection is copied with CR LF line breaks.
                   F.RichTextBox4.Select(3, 11)
                   Menu(F.RichTextBox4, F.ContextMenuStrip1, "SEÇİLENİ_KOPYALA")
                   Assert.Equal("çıktı</p>" & vbCrLf & "<", Clipboard.GetText())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_previews_write_nothing_when_the_save_is_cancelled()
        Dim D = TempDir()
        Dim Cwd = Environment.CurrentDirectory
        ' Cancels a save dialog with its CancelButton if it has one, otherwise by closing it.
        Dim Cancel As Action(Of Form) = Sub(W) If W.CancelButton IsNot Nothing Then W.CancelButton.PerformClick() Else W.Close()
        ' The working directory becomes the empty temp folder, so any file a preview writes by a
        ' relative name would land there. The final check that the folder is empty depends on
        ' this.
        Environment.CurrentDirectory = D
        Try
            ' One Cancel handler is given for each of the three previews: the snippet menu, the
            ' editor pop-up and the output box menu.
            Modal(Sub()
                      Open("HTML")
                      Dim F = UI.Forms.HTML
                      Menu(F.RichTextBox1, F.ContextMenuStrip1, "ÖN_İZLEME")
                      F.TabControl1.SelectedTab = F.TabPage2
                      F.RichTextBox2.Text = "<p>düzenleyici</p>"
                      PopUp(F.RichTextBox2, "ÖN_İZLEME")
                      F.TabControl1.SelectedTab = F.TabPage3
                      F.RichTextBox4.Text = "<p>çıktı</p>"
                      Menu(F.RichTextBox4, F.ContextMenuStrip1, "ÖN_İZLEME")
                      F.Close()
                  End Sub, Cancel, Cancel, Cancel)
        Finally
            Environment.CurrentDirectory = Cwd
        End Try
        Assert.Empty(Directory.GetFiles(D))
    End Sub

    <Fact>
    Public Sub HTML_PHP_saves_keep_dollar_signs_and_backslashes_and_start_with_the_tag()
        ' The editor's KAYDET_PHP (a pop-up of RichTextBox2) and the snippet's (the menu of RichTextBox1).
        For Each Editor In {True, False}
            Dim Php = Path.Combine(TempDir(), "save.php")
            Modal(Sub()
                      Open("HTML")
                      Dim F = UI.Forms.HTML
                      If Editor Then
                          F.TabControl1.SelectedTab = F.TabPage2
                          F.RichTextBox2.Text = "<p>$ad \ yol\</p>"
                          PopUp(F.RichTextBox2, "KAYDET_PHP")
                      Else
                          F.RichTextBox1.Text = "<p>$ad \ yol\</p>"
                          Menu(F.RichTextBox1, F.ContextMenuStrip1, "KAYDET_PHP")
                      End If
                      F.Close()
                  End Sub, FileName(Php))
            ' Inside the PHP echo string each $ must become \$ and each backslash \\. Reading the
            ' first five bytes as ASCII checks the file starts exactly with the tag, with nothing
            ' before it.
            Assert.Contains("echo ""<p>\$ad \\ yol\\</p>"";", File.ReadAllText(Php))
            Assert.Equal("<?php", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(Php), 0, 5))
        Next
    End Sub

    <Fact>
    Public Sub HTML_saves_the_snippet_and_the_output_box_as_text_and_opens_them()
        Dim D = TempDir()
        ' The two FileName answers go, in order, to the save dialog of the snippet box and then of
        ' the output box.
        Modal(Sub()
                  Open("HTML")
                  Dim F = UI.Forms.HTML
                  F.ListBox1.SelectedIndex = 24
                  Menu(F.RichTextBox1, F.ContextMenuStrip1, "KAYDET_TXT_Default")
                  F.TabControl1.SelectedTab = F.TabPage3
                  F.RichTextBox4.Text = "<p>çıktı</p>"
                  Menu(F.RichTextBox4, F.ContextMenuStrip1, "KAYDET_TXT_Default")
              End Sub, FileName(Path.Combine(D, "1.TXT")), FileName(Path.Combine(D, "4.TXT")))
        UI.Run(Sub()
                   Dim F = UI.Forms.HTML
                   ' Each saved file is "REM ", the selected topic's title, a newline, then the
                   ' box text. The output box file also takes the snippet list's title.
                   Assert.Equal("REM " & F.ListBox1.Text & Environment.NewLine & F.RichTextBox1.Text, File.ReadAllText(Path.Combine(D, "1.TXT")))
                   Assert.Equal("REM " & F.ListBox1.Text & Environment.NewLine & "<p>çıktı</p>", File.ReadAllText(Path.Combine(D, "4.TXT")))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HTML_saves_every_snippet_into_the_chosen_folder_and_opens_it()
        Dim D = TempDir()
        Modal(Sub()
                  Open("HTML")
                  Menu(UI.Forms.HTML.RichTextBox1, UI.Forms.HTML.ContextMenuStrip1, "TÜMÜNÜ_SEÇİLEN_DİZİNE_KAYDET_TXT")
              End Sub, FileName(Path.Combine(D, "DİZİN SEÇİNİZ...")))
        Assert.Equal(231, Directory.GetFiles(D, "*.txt").Length)
        UI.Run(Sub() UI.Forms.HTML.Close())
    End Sub

    <Fact>
    Public Sub HTML_previews_write_the_page_of_each_box_and_open_it()
        Dim D = TempDir()
        ' Only one file name is supplied. So the first preview is expected to ask for index.html,
        ' and the later previews rewrite that same page without asking again. Each check reads the
        ' page right after its preview.
        Dim Page = Path.Combine(D, "index.html")
        Modal(Sub()
                  Open("HTML")
                  Dim F = UI.Forms.HTML
                  F.ListBox1.SelectedIndex = 24
                  Menu(F.RichTextBox1, F.ContextMenuStrip1, "ÖN_İZLEME")
                  Assert.Equal(F.RichTextBox1.Text, File.ReadAllText(Page))
                  F.TabControl1.SelectedTab = F.TabPage2
                  F.RichTextBox2.Text = "<p>düzenleyici</p>"
                  PopUp(F.RichTextBox2, "ÖN_İZLEME")
                  Assert.Equal("<p>düzenleyici</p>", File.ReadAllText(Page))
                  F.TabControl1.SelectedTab = F.TabPage3
                  F.RichTextBox4.Text = "<p>çıktı</p>"
                  Menu(F.RichTextBox4, F.ContextMenuStrip1, "ÖN_İZLEME")
                  Assert.Equal("<p>çıktı</p>", File.ReadAllText(Page))
                  F.Close()
              End Sub, FileName(Page))
    End Sub

    <Fact>
    Public Sub SQL_lessons_list_fills_and_copies()
        Dim Texts = UI.Answer(Sub()
                                  Open("İNTERNETTE_SQL_DERSLERİ")
                                  Dim F = UI.Forms.İNTERNETTE_SQL_DERSLERİ
                                  ' List 4 is expected to give 60 lessons. Each item's first
                                  ' subitem holds its address.
                                  F.ListBox1.SelectedIndex = 4
                                  Assert.Equal("SQL DERSLERİ 60 ADET (Murat Yücedağ)", F.Label1.Text)
                                  Assert.Equal(60, F.ListView1.Items.Count)
                                  Assert.Equal("01-SQL Ders 1 - Giriş", F.ListView1.Items(0).Text)
                                  Assert.StartsWith("https://www.youtube.com/watch?v=9ai0Rc-4LKY&amp;list=", F.ListView1.Items(0).SubItems(1).Text)
                                  Assert.Equal("60-SQL Ders 60 Teşekkürler :)", F.ListView1.Items(59).Text)
                                  Menu(F.ListView1, F.ContextMenuStrip1, "KOPYALA")
                              End Sub)
        ' Texts holds the messages shown while the action ran. The copy must report completion
        ' exactly once.
        Assert.Equal({"KOPYALAMA TAMAMLANDI...."}, Texts)
        UI.Run(Sub()
                   ' The clipboard text is split on CR and LF with empty parts dropped. It must
                   ' give one line per lesson, each being title, tab, address.
                   Dim Lines = Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                   Assert.Equal(60, Lines.Length)
                   Assert.StartsWith("01-SQL Ders 1 - Giriş" & vbTab & "https://www.youtube.com/", Lines(0))
                   UI.Forms.İNTERNETTE_SQL_DERSLERİ.Close()
               End Sub)
    End Sub

    ''' <summary>Runs Action (in UI.Run) with an xdg-open first on PATH that notes what it is asked to open;
    ''' returns that, one line a launch.</summary>
    Private Shared Function Opened(Action As Action) As String
        Dim D = TempDir()
        Dim Note = Path.Combine(D, "opened")
        ' Writes a shell script named xdg-open into a fresh temp folder and puts that folder first
        ' on PATH, so a launch through xdg-open runs the script instead. Each launch appends its
        ' argument to opened.all, copies that to opened.tmp, then renames the copy to opened. A
        ' reader therefore sees the file only as a whole, and it holds every address launched so
        ' far.
        File.WriteAllText(Path.Combine(D, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Note & ".all"" && cp """ & Note & ".all"" """ & Note & ".tmp"" && mv """ & Note & ".tmp"" """ & Note & """" & vbLf)
        ' The third argument makes Shell wait for chmod, so the script can be run before Action
        ' starts.
        Shell("chmod +x """ & Path.Combine(D, "xdg-open") & """", AppWinStyle.Hide, True)
        Dim OldPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", D & ":" & OldPath)
        Try
            UI.Run(Action)
            ' Polls up to 100 times at 100 ms, about ten seconds, for the first launch. It then
            ' waits one more second so a second launch has time to land. Because every line is
            ' returned, an extra launch makes the caller's equality check fail. If nothing is
            ' launched in time, the result is Nothing.
            For I = 1 To 100
                If File.Exists(Note) Then
                    Threading.Thread.Sleep(1000)
                    Return File.ReadAllText(Note).TrimEnd()
                End If
                Threading.Thread.Sleep(100)
            Next
            Return Nothing
        Finally
            ' PATH is put back even when Action throws, so the fake xdg-open does not leak into
            ' later tests.
            Environment.SetEnvironmentVariable("PATH", OldPath)
        End Try
    End Function

    <Fact>
    Public Sub SQL_lessons_a_clicked_lesson_opens_its_address()
        Dim Url As String = Nothing
        Dim Shown = Opened(Sub()
                               Open("İNTERNETTE_SQL_DERSLERİ")
                               Dim F = UI.Forms.İNTERNETTE_SQL_DERSLERİ
                               F.ListBox1.SelectedIndex = 9
                               F.ListView1.Items(1).Selected = True
                               Url = F.ListView1.Items(1).SubItems(1).Text
                               ' A double-click: its first click opens the lesson, the second opens nothing more.
                               GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.ListView1, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
                               GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.ListView1, {New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)})
                               F.Close()
                           End Sub)
        Assert.StartsWith("http", Url)
        Assert.Equal(Url, Shown)
    End Sub

    <Fact>
    Public Sub SQL_lessons_each_list_has_its_rows()
        UI.Run(Sub()
                   Open("İNTERNETTE_SQL_DERSLERİ")
                   Dim F = UI.Forms.İNTERNETTE_SQL_DERSLERİ
                   ' The expected row count for each of the twelve lists, checked by index. The
                   ' message gives the list title and the actual count.
                   Dim Counts = {16, 19, 79, 139, 60, 149, 87, 2, 25, 16, 90, 123}
                   Assert.Equal(12, F.ListBox1.Items.Count)
                   For I = 0 To 11
                       F.ListBox1.SelectedIndex = I
                       Assert.True(Counts(I) = F.ListView1.Items.Count, F.ListBox1.Text & ": " & F.ListView1.Items.Count)
                   Next
                   F.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Puts the same content on the clipboard as HTML and as plain Unicode text, as a browser copy
    ''' would. Passing True keeps the data after the application exits.
    ''' </summary>
    Private Shared Sub PutHtml(Html As String, Text As String)
        Dim D As New DataObject
        D.SetText(Html, TextDataFormat.Html)
        D.SetText(Text, TextDataFormat.UnicodeText)
        Clipboard.SetDataObject(D, True)
    End Sub

    ''' <summary>
    ''' Skips the grid's new-row placeholder and renders each row as "first | second" for easy
    ''' comparison.
    ''' </summary>
    Private Shared Function Rows(G As DataGridView) As String()
        Return G.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Format("{0} | {1}", r.Cells(0).Value, r.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub KONU_LINK_imports_the_links_of_copied_html()
        UI.Run(Sub()
                   Open("KONU_LINK")
                   Dim F = UI.Forms.KONU_LINK
                   ' The form opens with 36 rows, and its grid pop-up is expected to have 39
                   ' entries. A paste replaces the rows with the single link of the copied HTML.
                   Assert.Equal(36, Rows(F.DataGridView1).Length)
                   PutHtml("<a href=""https://x.example/1"">Bir</a>", "Bir")
                   Assert.Equal(39, PopUp(F.DataGridView1, "LINK_TABLO_YAPIŞTIR(KONU_VE_LINK)").Count)
                   Assert.Equal({"Bir | https://x.example/1"}, Rows(F.DataGridView1))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub KONU_LINK_link_imports_take_titles_and_links_from_the_clipboard()
        UI.Run(Sub()
                   Open("KONU_LINK")
                   Dim F = UI.Forms.KONU_LINK
                   PutHtml("<a href=""https://x.example/1"">Bir</a>", "Bir")
                   PopUp(F.DataGridView1, "LINK_HAFIZADAN_TABLO_HAZIRLA")
                   ' LINK_HAFIZADAN_TABLO_HAZIRLA puts the title, a tab and the link back on the
                   ' clipboard rather than into the grid.
                   Assert.Equal("Bir" & vbTab & "https://x.example/1", Clipboard.GetText().TrimEnd())
                   PutHtml("<a href=""https://x.example/1"">Bir</a>", "Bir" & vbCrLf & "İki")
                   ' Plain-text lines are matched with links. "İki" has no link, so its second
                   ' cell is empty.
                   PopUp(F.DataGridView1, "LINK_BAŞLIKLI_LINK_YAPIŞTIR")
                   Assert.Equal({"Bir | https://x.example/1", "İki | "}, Rows(F.DataGridView1))
                   PutHtml("<a href=""https://x.example/1"">Bir</a>", "1. Bir")
                   ' The numbering "1. " before the title is dropped, so the title again matches
                   ' "Bir".
                   PopUp(F.DataGridView1, "LINK_BAŞLIKLI_TABLO_YAPIŞTIR")
                   Assert.Equal({"Bir | https://x.example/1"}, Rows(F.DataGridView1))
                   PutHtml("<a href=""https://x.example/1"">Bir</a><a href=""https://www.youtube.com/watch?v=abc"">Ders 1</a>", "Ders 1" & vbCrLf & "Bir")
                   ' Of two links only the one on the video site is kept, paired with its own
                   ' title.
                   PopUp(F.DataGridView1, "LINK_TABLO_YAPIŞTIR_YOUTUBE")
                   Assert.Equal({"Ders 1 | https://www.youtube.com/watch?v=abc"}, Rows(F.DataGridView1))
                   ' With a clipboard holding no links, every import is run once. The test only
                   ' requires that none of them throws.
                   PutHtml("<p>bağlantı yok</p>", "bağlantı yok")
                   For Each E In {"LINK_TABLO_YAPIŞTIR(KONU_VE_LINK)", "LINK_HAFIZADAN_TABLO_HAZIRLA", "LINK_BAŞLIKLI_LINK_YAPIŞTIR", "LINK_BAŞLIKLI_TABLO_YAPIŞTIR", "LINK_TABLO_YAPIŞTIR_YOUTUBE"}
                       PopUp(F.DataGridView1, E)
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub KONU_LINK_edits_the_table_and_exports_its_page()
        Dim D = TempDir()
        Modal(Sub()
                  Open("KONU_LINK")
                  Dim F = UI.Forms.KONU_LINK
                  ' NUMARALANDIR prefixes a two-digit number, so row 1 starts "02-Ders 2: ". Row 0
                  ' is then moved to the end, becoming row 35 of 36, and deleted. That leaves 35
                  ' rows, from the former second row to number 36.
                  PopUp(F.DataGridView1, "NUMARALANDIR")
                  Assert.StartsWith("02-Ders 2: ", Rows(F.DataGridView1)(1))
                  F.DataGridView1.CurrentCell = F.DataGridView1.Rows(0).Cells(0)
                  PopUp(F.DataGridView1, "TAŞI_SATIR_SONA")
                  F.DataGridView1.CurrentCell = F.DataGridView1.Rows(35).Cells(0)
                  PopUp(F.DataGridView1, "SİL_GEÇERLİ_SATIR")
                  Dim R = Rows(F.DataGridView1)
                  Assert.Equal(35, R.Length)
                  Assert.StartsWith("02-Ders 2: Atölyede", R(0))
                  Assert.StartsWith("36-Ders 20: ", R(34))
                  PopUp(F.DataGridView1, "SAVE NOSUZ <index.html>")
              End Sub, FileName(Path.Combine(D, "index.html")))
        Dim Page = File.ReadAllText(Path.Combine(D, "index.html"))
        Assert.Contains("<p0>TEMEL İMALAT İŞLEMLERİ DERSİ</p0>", Page)
        ' The page must have one link per row plus two more, so 2 + 35 anchors.
        Assert.Equal(2 + 35, Page.Split({"<a href="}, StringSplitOptions.None).Length - 1)
        UI.Run(Sub() UI.Forms.KONU_LINK.Close())
    End Sub

    <Fact>
    Public Sub KONU_LINK_deletes_the_selected_row_after_a_sort()
        UI.Run(Sub()
                   Open("KONU_LINK")
                   Dim F = UI.Forms.KONU_LINK
                   F.DataGridView1.CurrentCell = F.DataGridView1.Rows(0).Cells(0)
                   ' After a descending sort only the first row shown is selected. Deleting it
                   ' must remove that row, as shown after the sort.
                   PopUp(F.DataGridView1, "AZALAN SIRALA")
                   F.DataGridView1.ClearSelection()
                   F.DataGridView1.CurrentCell = F.DataGridView1.Rows(0).Cells(0)
                   F.DataGridView1.CurrentCell.Selected = True
                   Dim Chosen = Rows(F.DataGridView1)(0)
                   PopUp(F.DataGridView1, "SİL_SEÇİLEN_SATIRLAR")
                   Dim R = Rows(F.DataGridView1)
                   Assert.Equal(35, R.Length)
                   Assert.DoesNotContain(Chosen, R)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub KONU_LINK_a_clicked_address_opens()
        Dim Url As String = Nothing
        Dim Shown = Opened(Sub()
                               Open("KONU_LINK")
                               Dim F = UI.Forms.KONU_LINK
                               ' The current cell is row 1's address, and Press on the grid must
                               ' launch exactly that address.
                               F.DataGridView1.CurrentCell = F.DataGridView1.Rows(1).Cells(1)
                               Url = CStr(F.DataGridView1.CurrentCell.Value)
                               Press(F.DataGridView1, MouseButtons.Left, True)
                               F.Close()
                           End Sub)
        Assert.StartsWith("http", Url)
        Assert.Equal(Url, Shown)
    End Sub

    <Fact>
    Public Sub KONU_LINK_preview_shows_the_page_as_text()
        Dim Shown As String = Nothing
        Dim D = TempDir()
        Dim Cwd = Environment.CurrentDirectory
        ' The preview writes a file named index into the working directory, so the directory is
        ' moved to a temp folder and put back in Finally. The handler reads the first TextBox of
        ' the preview window, which must show the page text with no tags left.
        Environment.CurrentDirectory = D
        Try
            Modal(Sub()
                      Open("KONU_LINK")
                      PopUp(UI.Forms.KONU_LINK.DataGridView1, "HTML ÖNİZLEME")
                  End Sub,
                  Sub(W)
                      Shown = UI.AllControls(W).OfType(Of TextBox)().First().Text
                      W.Close()
                  End Sub)
        Finally
            Environment.CurrentDirectory = Cwd
        End Try
        Assert.Contains("TEMEL İMALAT İŞLEMLERİ DERSİ", Shown)
        Assert.Contains("Ders 2: ", Shown)
        Assert.DoesNotContain("<", Shown)
        Assert.True(File.Exists(Path.Combine(D, "index")))
        UI.Run(Sub() UI.Forms.KONU_LINK.Close())
    End Sub

    <Fact>
    Public Sub KELIME_AYIKLAMA_removes_the_stop_words_of_a_file()
        Dim D = TempDir()
        ' The stop word "VE" is in capitals, yet "ve" is removed from the text, so matching
        ' ignores case. The line "ve bir ile" loses all its words and does not appear in the
        ' result.
        File.WriteAllLines(Path.Combine(D, "durak.txt"), {"VE", "bir", "ile"})
        File.WriteAllLines(Path.Combine(D, "metin.txt"), {"Ali ve Veli bir okula gitti.", "Kitap ile defter, masada.", "ve bir ile", "Son satır: İstanbul ve İzmir."})
        ' The three FileName answers go to the dialogs of Button1, Button2 and Button3 in turn:
        ' stop words, text file, result file.
        Modal(Sub()
                  Open("KELİME_AYIKLAMA_PROGRAMI")
                  Dim F = UI.Forms.KELİME_AYIKLAMA_PROGRAMI
                  F.Button1.PerformClick()
                  F.Button2.PerformClick()
                  F.Button3.PerformClick()
              End Sub, FileName(Path.Combine(D, "durak.txt")), FileName(Path.Combine(D, "metin.txt")), FileName(Path.Combine(D, "SONUÇ (metin.txt)")))
        Assert.Equal({"Ali Veli okula gitti.", "Kitap defter, masada.", "Son satır : İstanbul İzmir."}, File.ReadAllLines(Path.Combine(D, "SONUÇ (metin.txt)")))
        UI.Run(Sub() UI.Forms.KELİME_AYIKLAMA_PROGRAMI.Close())
    End Sub

    <Fact>
    Public Sub KELIME_AYIKLAMA_reports_a_file_it_cannot_read_and_saves_nothing()
        Dim D = TempDir()
        File.WriteAllLines(Path.Combine(D, "durak.txt"), {"ve"})
        File.WriteAllLines(Path.Combine(D, "metin.txt"), {"Ali ve Veli"})
        ' A listed text file, then a listed stop-word file, that is gone when the run starts.
        For Each Gone In {"metin", "durak"}
            Dim Shown As String = Nothing
            Modal(Sub()
                      Open("KELİME_AYIKLAMA_PROGRAMI")
                      Dim F = UI.Forms.KELİME_AYIKLAMA_PROGRAMI
                      ' Only the missing file is named yok.txt. ListBox1 gets the stop-word path
                      ' and ListBox2 the text path, selected before the run.
                      F.ListBox1.Items.Add(Path.Combine(D, If(Gone = "durak", "yok.txt", "durak.txt")))
                      F.ListBox2.Items.Add(Path.Combine(D, If(Gone = "metin", "yok.txt", "metin.txt")))
                      F.ListBox2.SelectedIndex = 0
                      F.Button3.PerformClick()
                      Assert.Equal(0, F.ListBox3.Items.Count)
                      F.Close()
                  End Sub, Sub(W)
                               ' A window that is not a message box is recorded with its title
                               ' instead. The Contains check then fails with a readable reason.
                               Shown = If(W.GetType().Name = "MessageBoxForm", UI.Text(W), "not a message: " & W.Text)
                               W.Close()
                           End Sub)
            Assert.Contains("yok.txt", Shown)
        Next
        ' After both runs only the two input files remain, so neither failed run saved a result.
        Assert.Equal(2, Directory.GetFiles(D).Length)
    End Sub
End Class
