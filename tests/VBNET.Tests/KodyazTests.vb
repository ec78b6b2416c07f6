Imports System.IO
Imports System.Reflection

Public Class KodyazTests
    ''' <summary>
    ''' Tab-separated table with header AD, NOT1, NOT2 and two rows, joined by vbLf; "65,5" keeps a
    ''' comma decimal so that it stays text.
    ''' </summary>
    Private Const Sample As String = "AD" & vbTab & "NOT1" & vbTab & "NOT2" & vbLf & "ALİ" & vbTab & "45" & vbTab & "70" & vbLf & "AYŞE" & vbTab & "80" & vbTab & "65,5"

    ' Opens a form from the main menu as the user does and returns its default instance.
    Private Shared Function Open(Name As String) As Form
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
        ' Last picks the newest open form with that name, so an instance left from an earlier test
        ' does not stand in for the one just opened.
        Return Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = Name)
    End Function

    ' Presses a button (its menu opens on MouseDown) and clicks the menu item with the given text.
    Private Shared Sub Menu(F As VBNET.KODYAZ, B As Control, Item As String, Optional Button As MouseButtons = MouseButtons.Left)
        ' Pressing the button fills ContextMenuStrip1 with that button's items; the item is found
        ' while they are there, the popup is closed, and only then is the item clicked.
        KodlarTests.Mouse(B, "OnMouseDown", Button, 0)
        Dim It = F.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = Item)
        F.ContextMenuStrip1.Close()
        It.PerformClick()
    End Sub

    ' Right-clicks the source box and chooses a command in its KOMUTLAR list.
    Private Shared Sub Komut(F As VBNET.KODYAZ, Name As String)
        ' A right mouse-up on the source box builds the F1_LB01 container holding the command
        ' list; a left mouse-up on the list runs the selected command.
        KodlarTests.Mouse(F.RTB01_KAYNAK, "OnMouseUp", MouseButtons.Right, 0)
        Dim LB = UI.AllControls(F.F1_LB01).OfType(Of ListBox)().First()
        LB.SelectedItem = Name
        KodlarTests.Mouse(LB, "OnMouseUp", MouseButtons.Left, 0)
    End Sub

    ' Runs Action on the UI thread and hands each modal window it opens, in turn, to the next step;
    ' a window with no step left is cancelled, or else gets its accept button, else its first button, clicked.
    Private Shared Sub Modal(Action As Action, ParamArray Steps() As Action(Of Form))
        UI.Run(Sub()
                   Dim N As Integer = 0
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 50}
                   AddHandler Tmr.Tick, Sub()
                                            ' ShowDialog runs its own message loop, so this timer
                                            ' keeps ticking while Action is blocked inside a modal
                                            ' window.
                                            Dim F = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                            If F Is Nothing Then Exit Sub
                                            N += 1
                                            ' Stopping the timer until the posted step runs keeps
                                            ' one window from being counted and answered twice.
                                            Tmr.Stop()
                                            ' The step runs after this tick, so a window it opens in turn is answered too.
                                            F.BeginInvoke(Sub()
                                                              Tmr.Start()
                                                              ' Windows are matched to Steps by order of
                                                              ' appearance: the first window gets Steps(0), and so
                                                              ' on.
                                                              If N <= Steps.Length Then Steps(N - 1)(F) : Exit Sub
                                                              Dim B = UI.AllControls(F).OfType(Of Button)().FirstOrDefault(Function(x) x.Text = "Cancel" OrElse x.Text = "İPTAL")
                                                              If B Is Nothing Then B = If(F.AcceptButton, UI.AllControls(F).OfType(Of Button)().First())
                                                              B.PerformClick()
                                                          End Sub)
                                        End Sub
                   Tmr.Start()
                   Try
                       Action()
                   Finally
                       Tmr.Stop()
                       Tmr.Dispose()
                   End Try
               End Sub)
    End Sub

    Private Shared Function Click(Text As String) As Action(Of Form)
        ' Mnemonic ampersands are removed first, so "&Save" matches "Save".
        Return Sub(F) UI.AllControls(F).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = Text).PerformClick()
    End Function

    ' Answers Mono's file dialog: types the path as the file name and presses Open / Save.
    Private Shared Function Pick(Path As String) As Action(Of Form)
        Return Sub(F)
                   ' The only editable (DropDown style) combo box in the dialog is its file-name
                   ' field.
                   UI.AllControls(F).OfType(Of ComboBox)().First(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                   UI.AllControls(F).OfType(Of Button)().First(Function(x) x.Text = "Open" OrElse x.Text = "Save").PerformClick()
               End Sub
    End Function


    <Fact>
    Public Sub Collection_builders_turn_the_source_lines_into_code()
        Dim F As VBNET.KODYAZ = Nothing
        UI.Run(Sub()
                   F = Open("KODYAZ")
                   ' The form opens with Sample already in the source box.
                   Assert.Equal(Sample.Split(vbLf), F.RTB01_KAYNAK.Lines)
                   Komut(F, "AYLAR")
                   Dim Aylar = F.RTB01_KAYNAK.Lines
                   ' AYLAR writes 13 lines: the header "AY ADI" followed by the twelve months from
                   ' OCAK to ARALIK.
                   Assert.Equal({13, "AY ADI", "OCAK", "ARALIK"}, {Aylar.Length, Aylar(0), Aylar(1), Aylar(12)})
                   Menu(F, F.Button32, "A1.AddRange ({""..."",""...""})")
                   ' Expected ArrayList function: a header, a Dim line, one AddRange per source
                   ' line (13 of them), then Return and End Function, joined by vbCrLf.
                   Dim A1 = {"Function A1_Add()As ArrayList", "Dim A1 As New ArrayList"}.Concat(Aylar.Select(Function(x) "A1.AddRange ({""" & x & """})")).Concat({"Return A1", "End Function"})
                   Assert.Equal(String.Join(vbCrLf, A1), Clipboard.GetText())
                   Menu(F, F.Button1, "C1.Add (""..."")")
                   Dim C1 = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None)
                   ' The function header is at 0, the first month at 3 and End Function at 16.
                   Assert.Equal({"Function C1_ADD() As Collection", "C1.ADD (""OCAK"")", "End Function"}, {C1(0), C1(3), C1(16)})
                   Menu(F, F.Button33, "LİST_OF_STRING")
                   Assert.StartsWith("Function L1_Add()As List(Of String)" & Environment.NewLine & "Dim L1 As New List(Of String)" & Environment.NewLine & "L1.Add(""AY ADI"")", Clipboard.GetText())
                   ' The drawing function centres on its bitmap, not on its own unset return value.
                   Menu(F, F.Button33, "LİST_OF_POINT_RESİM (X,Y)")
                   Assert.Contains("ÇİZ.TranslateTransform(RESİM.Width \ 2, RESİM.Height \ 2)", Clipboard.GetText())
                   ' An empty source gives an empty two-dimensional array.
                   F.RTB01_KAYNAK.Text = ""
                   Menu(F, F.Button5, "D1 (""..."",""..."")As String")
                   ' An empty source gives bounds -1 in both dimensions, that is, an array with no
                   ' elements.
                   Assert.StartsWith("Dim D1(-1,-1) As String", F.RTB02_KOD.Text)
                   F.RTB02_KOD.Text = ""
               End Sub)
        ' The key column prompt: cancel builds nothing; key 2 skips the blank last line.
        UI.Answer(Sub() Menu(F, F.Button1, "C1.Add (New ArrayList({""...""}),KEY)"), "")
        UI.Run(Sub() Assert.Equal("", F.RTB02_KOD.Text))
        UI.Answer(Sub()
                      ' The trailing vbLf leaves an empty last line, which the key builder must
                      ' skip without failing.
                      F.RTB01_KAYNAK.Text = Sample & vbLf
                      Menu(F, F.Button1, "C1.Add ({""...""},KEY)")
                  End Sub, "2")
        UI.Run(Sub()
                   Assert.Equal("C1.Add ({""AYŞE"",""80"",""65,5""},""65,5"")", F.RTB02_KOD.Lines(4))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Clipboard_builder_writes_a_sub_that_puts_the_lines_on_the_clipboard()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   ' Button4 is clicked once before its menu is used.
                   F.Button4.PerformClick()
                   Menu(F, F.Button4, "H1_01 (HAFIZAYA ALMA)")
                   Dim H1 = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None)
                   ' Each source line becomes one array literal with its tabs kept inside the
                   ' string, not split into fields.
                   Assert.Equal({"SUB HAFIZAYA_YAZ()", "DIM C1 AS NEW COLLECTION", "C1.ADD ({""AD" & vbTab & "NOT1" & vbTab & "NOT2""})"}, H1.Take(3).ToArray())
                   Assert.Equal("END SUB", H1.Last())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Every_control_loader_gives_code_on_the_sample()
        Dim F As VBNET.KODYAZ = Nothing
        Dim Bs As Button() = Nothing
        ' A fresh folder without pictures: Mono's file dialog hangs when Open is pressed while it still makes their thumbnails.
        Dim Tablo As String = Path.Combine(TempDir(), "KODYAZ_ORNEK.TXT")
        ' The sample is written with CRLF line ends, as a table file saved on disk would have.
        File.WriteAllText(Tablo, Sample.Replace(vbLf, vbCrLf), System.Text.Encoding.UTF8)
        ' A file dialog gets the sample table; any other window (menu name, find form) its default.
        Dim Answer As Action(Of Form) = Sub(D)
                                            ' A window with an "Open" button is taken as the file
                                            ' dialog; any other window is accepted through its
                                            ' AcceptButton, or else its "OK" button.
                                            If UI.AllControls(D).OfType(Of Button)().Any(Function(x) x.Text = "Open") Then Pick(Tablo)(D) Else If D.AcceptButton IsNot Nothing Then D.AcceptButton.PerformClick() Else Click("OK")(D)
                                        End Sub
        UI.Run(Sub()
                   F = Open("KODYAZ")
                   ' The dialogs start at the last file, kept in the registry: here the sample table.
                   F.OpenFileDialog1.FileName = Tablo
                   F.REGISTRY_SETVALUE()
                   ' The six loader buttons whose menus are run item by item below.
                   Bs = {F.Button2, F.Button22, F.Button10, F.Button9, F.Button18, F.Button11}
               End Sub)
        Dim Done As New List(Of String)
        For Each B In Bs
            Dim Items As String() = Nothing
            UI.Run(Sub()
                       ' Pressing the button builds its menu; the texts are read and the menu
                       ' closed before any item runs.
                       KodlarTests.Mouse(B, "OnMouseDown", MouseButtons.Left, 0)
                       Items = F.ContextMenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(x) x.Text).ToArray()
                       F.ContextMenuStrip1.Close()
                   End Sub)
            For Each It In Items
                ' Each item runs twice, first on Sample and then on an empty box; Answer is given
                ' for the first two windows, and any further window is cancelled or accepted by
                ' default.
                Modal(Sub()
                          F.RTB02_KOD.Text = ""
                          F.RTB01_KAYNAK.Text = Sample
                          Menu(F, B, It)
                          ' Only the run on Sample counts: an item counts when it writes code to
                          ' the output box.
                          If F.RTB02_KOD.Text <> "" Then Done.Add(It)
                          ' An empty source box throws in none of them.
                          F.RTB01_KAYNAK.Text = ""
                          Menu(F, B, It)
                      End Sub, Answer, Answer)
            Next
        Next
        ' 32 loader items give code on the sample.
        Assert.Equal(32, Done.Count)
        UI.Run(Sub()
                   ' The automation's own layout, pasted with a line break at the end.
                   F.RTB01_KAYNAK.Text = "AD" & vbTab & "FORMÜL" & vbTab & "DEĞER" & vbTab & "SONUÇ" & vbLf & "A=2" & vbTab & "B=3" & vbLf & "X=A*B" & vbLf
                   Menu(F, F.Button22, "DT1_YAZILIM_ÜRETME_OTOMASYONU")
                   ' Worked row: "X=A*B" becomes the name "X", the formula text "A*B", the
                   ' expression A*B and the variable X.
                   Assert.Contains("Dtbl.Rows.Add(""X"",""A*B"",A*B,X)", F.RTB02_KOD.Text)
                   ' The list view loaders: a header with an inch mark stays one literal; an empty box gives a Sub with no columns.
                   F.RTB01_KAYNAK.Text = "5"" BORU" & vbTab & "ADET"
                   Menu(F, F.Button10, "LV2_YÜKLE")
                   ' The header 5" BORU becomes the literal "5"" BORU", its quote doubled, with
                   ' column width 200.
                   Assert.Contains(".Columns.Add(""5"""" BORU"", 200)", F.RTB02_KOD.Text)
                   F.RTB01_KAYNAK.Text = ""
                   For Each It In {"LV1_YÜKLE", "LV2_YÜKLE", "LV3_YÜKLE(ARRAY To LISTVIEW"}
                       Menu(F, F.Button10, It)
                       Assert.DoesNotContain("Columns.Add", F.RTB02_KOD.Text)
                       Assert.EndsWith("End Sub", F.RTB02_KOD.Text.TrimEnd())
                   Next
                   F.Close()
               End Sub)
    End Sub

    ' Fills the find/replace form's BUL and DEĞİŞTİR values and presses the named button.
    Private Shared Function BulDeğiştir(Bul As String, Yeni As String, Düğme As String) As Action(Of Form)
        ' The first grid holds BUL in row 0 and DEĞİŞTİR in row 1, with the value in column 1; the
        ' button named by Düğme is pressed after both are set.
        Return Sub(D)
                   Dim G = UI.AllControls(D).OfType(Of DataGridView)().First()
                   G.Item(1, 0).Value = Bul
                   G.Item(1, 1).Value = Yeni
                   Click(Düğme)(D)
               End Sub
    End Function

    <Fact>
    Public Sub Source_commands_fill_and_sort_the_source_lines()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   KodlarTests.Mouse(F.RTB01_KAYNAK, "OnMouseUp", MouseButtons.Right, 0)
                   Dim LB = UI.AllControls(F.F1_LB01).OfType(Of ListBox)().First()
                   ' The KOMUTLAR list offers 37 commands.
                   Assert.Equal(37, LB.Items.Count)
                   ' Escape closes the list before anything is chosen.
                   Key(LB, Keys.Escape)
                   ' Escape disposes the list container, not just hides it.
                   Assert.True(F.F1_LB01.IsDisposed)
                   Komut(F, "AYLAR")
                   Komut(F, "SIRALA_METİN_ARTAN")
                   ' The header line "AY ADI" is sorted together with the months, landing third
                   ' after AĞUSTOS and ARALIK, and TEMMUZ ends the list.
                   Assert.Equal({"AĞUSTOS", "ARALIK", "AY ADI"}, F.RTB01_KAYNAK.Lines.Take(3).ToArray())
                   Assert.Equal("TEMMUZ", F.RTB01_KAYNAK.Lines.Last())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Source_commands_split_quoted_rows_with_empty_and_doubled_quote_fields_and_spell_the_days()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   ' Two quoted rows: "A","","B", with an empty field, and "5"" DİSK","C", with a
                   ' doubled quote inside a field.
                   Clipboard.SetText("""A"","""",""B""" & vbCrLf & """5"""" DİSK"",""C""")
                   Komut(F, "TIRNAKSIZ_SEKMELİ_YAPIŞTIR")
                   ' Worked: the empty field is dropped, so the row becomes A<tab>B, and the
                   ' doubled quote collapses to a single inch mark.
                   Assert.Equal({"A" & vbTab & "B", "5"" DİSK" & vbTab & "C"}, F.RTB01_KAYNAK.Lines.Take(2).ToArray())
                   Komut(F, "GÜNLER")
                   Assert.Equal("PERŞEMBE", F.RTB01_KAYNAK.Lines(4))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Column_commands_leave_the_other_columns_as_typed()
        Dim F As VBNET.KODYAZ = Nothing
        UI.Run(Sub()
                   F = Open("KODYAZ")
                   F.RTB01_KAYNAK.Text = "ÜRÜN" & vbTab & "BOY" & vbTab & "ADET" & vbLf & "BORU" & vbTab & "3"" GENİŞ" & vbTab & "5"
               End Sub)
        ' Quoting column 2, run after run, wraps it once and keeps the inch mark in column 1 one quote.
        For Each A In {"2", "2"}
            ' Each run answers the column prompt with "2" and the confirmation with "Yes".
            UI.Answer(Sub() Komut(F, "SÜTUN_TIRNAK_İŞARETİ_İŞLEMİ"), A, "Yes")
        Next
        ' After two runs only column 2 is wrapped, once: ADET becomes "ADET" and 5 becomes "5",
        ' while 3" GENİŞ keeps its single quote.
        UI.Run(Sub() Assert.Equal({"ÜRÜN" & vbTab & "BOY" & vbTab & """ADET""", "BORU" & vbTab & "3"" GENİŞ" & vbTab & """5"""}, F.RTB01_KAYNAK.Lines))
        ' Deleting a column keeps the others as typed; a negative number names no column and leaves the rows.
        For Each A In {"0", "-1"}
            ' "0" deletes the first column, ÜRÜN and BORU; "-1" changes nothing.
            UI.Answer(Sub() Komut(F, "SÜTUN_SİL"), A)
        Next
        UI.Run(Sub()
                   Assert.Equal({"BOY" & vbTab & """ADET""", "3"" GENİŞ" & vbTab & """5"""}, F.RTB01_KAYNAK.Lines)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Find_replace_replaces_and_cancel_changes_nothing_first_or_later()
        Dim F As VBNET.KODYAZ = Nothing
        UI.Run(Sub()
                   F = Open("KODYAZ")
                   Komut(F, "AYLAR")
               End Sub)
        ' The dialog is cancelled while the first replacement is still pending, so OCAK must stay.
        Modal(Sub() Komut(F, "FRM_BULDEĞİŞTİR_KOMUT_ÇALIŞTIR"), BulDeğiştir("OCAK", "JAN", "İPTAL"))
        UI.Run(Sub() Assert.Equal("OCAK", F.RTB01_KAYNAK.Lines(1)))
        Modal(Sub() Komut(F, "FRM_BULDEĞİŞTİR_KOMUT_ÇALIŞTIR"), BulDeğiştir("OCAK", "JAN", "DEĞİŞTİR"))
        UI.Run(Sub() Assert.Equal("JAN", F.RTB01_KAYNAK.Lines(1)))
        ' A cancel after an earlier replacement must not apply the new pair either.
        Modal(Sub() Komut(F, "FRM_BULDEĞİŞTİR_KOMUT_ÇALIŞTIR"), BulDeğiştir("ŞUBAT", "FEB", "İPTAL"))
        UI.Run(Sub()
                   Assert.Equal("ŞUBAT", F.RTB01_KAYNAK.Lines(2))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub File_templates_give_a_sub_for_the_lines_the_file_or_the_folder()
        Dim F As VBNET.KODYAZ = Nothing
        Dim Dizin As String = TempDir()
        Dim Dosya As String = Path.Combine(Dizin, "ABC.TXT")
        ' ABC.TXT holds the bytes 65, 66, 67, which the byte and Chr templates must list.
        File.WriteAllText(Dosya, "ABC")
        ' A second file whose name has a space and whose content has quotes, for the folder
        ' templates.
        File.WriteAllText(Path.Combine(Dizin, "İKİ SATIR.TXT"), "1" & vbCrLf & "2 ""2""")
        Dim Items As String() = Nothing
        UI.Run(Sub()
                   F = Open("KODYAZ")
                   KodlarTests.Mouse(F.Button6, "OnMouseDown", MouseButtons.Left, 0)
                   Items = UI.AllControls(F.F1_LB01_FILE).OfType(Of ListBox)().First().Items.Cast(Of String)().ToArray()
                   ' The list is read and the container disposed before the loop opens a fresh one
                   ' for each item.
                   F.F1_LB01_FILE.Dispose()
               End Sub)
        ' The file menu has 21 templates.
        Assert.Equal(21, Items.Length)
        Dim Kod As New Dictionary(Of String, String)
        For Each It In Items
            Modal(Sub()
                      F.RTB02_KOD.Text = ""
                      F.RTB01_KAYNAK.Text = Sample
                      F.OpenFileDialog1.InitialDirectory = Dizin
                      F.OpenFileDialog1.FileName = ""
                      KodlarTests.Mouse(F.Button6, "OnMouseDown", MouseButtons.Left, 0)
                      Dim LB = UI.AllControls(F.F1_LB01_FILE).OfType(Of ListBox)().First()
                      LB.SelectedItem = It
                      KodlarTests.Mouse(LB, "OnMouseUp", MouseButtons.Left, 0)
                      Kod(It) = Clipboard.GetText()
                  End Sub, Pick(If(It.StartsWith("DİZİN"), Path.Combine(Dizin, " DİZİN SEÇİNİZ..."), Dosya)))
        Next
        ' Every template's clipboard text starts with a parameterless Sub header.
        Assert.All(Items, Sub(x) Assert.Matches("^Sub \w+\(\)", Kod(x)))
        Dim F01 = Kod("F01_SATIRLAR_OpenMode_Output").Split(vbLf)
        Assert.Contains("FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)", F01)
        ' Sample has three lines starting with "A" (AD, ALİ, AYŞE), and each becomes one
        ' PrintLine.
        Assert.Equal(3, F01.Where(Function(x) x.StartsWith("PrintLine(1, ""A")).Count())
        Assert.Contains("New System.Text.UTF8Encoding(False))", Kod("F07_SB_DOSYAYA_YAZ_StreamWriter_Encoding_UTF8"))
        Assert.Contains("New System.Text.UTF8Encoding(True))", Kod("F08_SB_DOSYAYA_YAZ_StreamWriter_Encoding_BOM_UTF8"))
        Assert.Contains("Dim B() As Byte = {" & Environment.NewLine & "65, 66, 67}", Kod("D03_DOSYA_AÇ_DOSYAYA_BYTES_YAZ"))
        Assert.Contains("Dim S As String = """" &" & Environment.NewLine & "Chr(65) & Chr(66) & Chr(67)", Kod("D02_DOSYA_AÇ_DOSYAYA_YAZ_CHR"))
        Dim Ayri = Kod("DİZİN_OKU_AYRI_DOSYALARA_YAZ_SB")
        ' Worked name: "İKİ SATIR.TXT" gives the sub KAYDET_İKİ_SATIRTXT, the space becoming an
        ' underscore and the dot dropped.
        Assert.Contains("KAYDET_İKİ_SATIRTXT(DIZIN)", Ayri)
        ' The second line, 2 "2", keeps its quotes doubled inside the AppendLine literal.
        Assert.Contains("Sub KAYDET_İKİ_SATIRTXT(DIZIN As String)" & Environment.NewLine & "Dim SB As New System.Text.StringBuilder" & Environment.NewLine & "SB.AppendLine (""1"")" & Environment.NewLine & "SB.AppendLine (""2 """"2"""""")", Ayri)
        ' One writer for each of the two files in the folder.
        Assert.Equal(2, Ayri.Split(vbLf).Where(Function(x) x.StartsWith("Dim writer")).Count())
        UI.Run(Sub() F.Close())
    End Sub

    ' Types a key on the List(Of) button, as the user does to unlock its right-press menu.
    Private Shared Sub Key(C As Control, K As Keys)
        ' Calls the protected OnKeyDown by reflection, so the control's KeyDown handlers see the
        ' key.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {New KeyEventArgs(K)})
    End Sub

    Private Shared Function MenuTexts(Items As ToolStripItemCollection) As IEnumerable(Of String)
        ' Flattens the menu at every depth, each parent's text coming before its children's.
        Return Items.Cast(Of ToolStripItem)().SelectMany(Function(x) {x.Text}.Concat(If(TypeOf x Is ToolStripMenuItem, MenuTexts(CType(x, ToolStripMenuItem).DropDownItems), {})))
    End Function

    ' The item with the given text in the menu or one of its submenus.
    Private Shared Function MenuItem(Items As ToolStripItemCollection, Text As String) As ToolStripItem
        ' Looks only one level down, at top items and their direct drop-down items; a deeper item
        ' makes First throw.
        Return Items.Cast(Of ToolStripItem)().SelectMany(Function(x) {x}.Concat(If(TypeOf x Is ToolStripMenuItem, CType(x, ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem)(), {}))).First(Function(x) x.Text = Text)
    End Function

    <Fact>
    Public Sub Lsp_menu_behind_the_key_puts_the_programs_on_the_clipboard()
        Dim F As VBNET.KODYAZ = Nothing
        UI.Run(Sub()
                   F = Open("KODYAZ")
                   ' T, L, S, P typed in this order on Button33 unlock the LSP items of its
                   ' right-press menu.
                   For Each K In {Keys.T, Keys.L, Keys.S, Keys.P}
                       Key(F.Button33, K)
                   Next
                   KodlarTests.Mouse(F.Button33, "OnMouseDown", MouseButtons.Right, 0)
                   F.ContextMenuStrip1.Close()
                   Dim Submenus = F.ContextMenuStrip1.Items.OfType(Of ToolStripMenuItem)().Where(Function(x) x.DropDownItems.Count > 0).Count()
                   ' All texts at every depth, less the top-level headers that open submenus: 61
                   ' entries.
                   Assert.Equal(61, MenuTexts(F.ContextMenuStrip1.Items).Count() - Submenus)
                   F.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = "LSP_TEXT NO").PerformClick()
                   Assert.Equal(317, Clipboard.GetText().Length)
                   Dim Dwg = CType(F.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = "DWG_TO_VB"), ToolStripMenuItem)
                   Dwg.DropDownItems.Cast(Of ToolStripItem)().First(Function(x) x.Text = "ACAD_LSP_VB_VBCIZ").PerformClick()
                   Dim Vbciz = Clipboard.GetText()
                   ' ACAD_LSP_VB_VBCIZ copies VB_BL followed directly by VB_BL_CIZ.
                   Assert.Equal(F.VB_BL() & F.VB_BL_CIZ(), Vbciz)
               End Sub)
        Dim Texts = UI.Answer(Sub()
                                  Dim Torna = CType(F.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().First(Function(x) TypeOf x Is ToolStripMenuItem AndAlso CType(x, ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem)().Any(Function(y) y.Text = "PL_G91_TORNA")), ToolStripMenuItem)
                                  Torna.DropDownItems.Cast(Of ToolStripItem)().First(Function(x) x.Text = "PL_G91_TORNA").PerformClick()
                              End Sub)
        ' The returned texts are the prompts the click showed, here the single "PROGRAM HAFIZAYA
        ' ALINDI".
        Assert.Equal({"PROGRAM HAFIZAYA ALINDI"}, Texts)
        UI.Run(Sub()
                   Dim G91 = Clipboard.GetText()
                   Assert.StartsWith("(defun c:PL_G91_TORNA()", G91)
                   ' The program ends by typing its own command name on a line of its own.
                   Assert.EndsWith(Environment.NewLine & "PL_G91_TORNA" & Environment.NewLine, G91)
                   ' A segment (10,5)-(30,8) is turned as X 2*(8-5) = 6, Z 30-10 = 20.
                   Assert.Contains("(SETQ X1(-(NTH 4 O)(NTH 2 O)))(SETQ Z1(-(NTH 3 O)(NTH 1 O)))" & Environment.NewLine & "(SETQ X1(* X1 2))", G91)
                   ' The header line prints G91.
                   Assert.Contains("""\nG91""", G91)
               End Sub)
        ' The incremental milling header says G91, and an upper contour's later counter-clockwise arcs keep the minus sign.
        UI.Answer(Sub() MenuItem(F.ContextMenuStrip1.Items, "LSP_CNC_FREZE_TXT").PerformClick())
        UI.Run(Sub() Assert.Contains("(DEFUN C:NC_G91_TXT()" & Environment.NewLine & "(PRINC ""\nCNC KOMUTLARI"")" & Environment.NewLine & "(PRINC ""\nG91"")", Clipboard.GetText()))
        UI.Answer(Sub() MenuItem(F.ContextMenuStrip1.Items, "TKONTUR1_UST_DYN").PerformClick())
        ' Four counter-clockwise arcs keep the minus sign in this contour.
        UI.Run(Sub() Assert.Equal(4, System.Text.RegularExpressions.Regex.Matches(Clipboard.GetText(), "GOlR-").Count))
        ' The incremental drilling table lists the first hole as its NC file does (G91, the move down to Z2, the drill
        ' cycle), and each closing row starts a line of its own.
        UI.Answer(Sub() MenuItem(F.ContextMenuStrip1.Items, "LSP_G91_G81").PerformClick())
        UI.Run(Sub()
                   Dim G = Clipboard.GetText().Split({Environment.NewLine}, StringSplitOptions.None)
                   ' The block from "(IF (= SIRA 0)(PROGN" up to its closing "))" handles the
                   ' first hole.
                   Dim Ilk = G.SkipWhile(Function(x) x <> "(IF (= SIRA 0)(PROGN").TakeWhile(Function(x) x <> "))").ToArray()
                   ' Kod keeps the lines that end with Son (the file tag) and takes the first
                   ' regex group from each.
                   Dim Kod = Function(Son As String, Desen As String) Ilk.Where(Function(x) x.EndsWith(Son)).Select(Function(x) System.Text.RegularExpressions.Regex.Match(x, Desen).Groups(1).Value).ToArray()
                   ' The F2 lines print G codes as "\nG" plus two digits, in the order 91, 00, 81.
                   Assert.Equal({"91", "00", "81"}, Kod("F2)", """\\nG(\d\d)"))
                   ' The F1 lines hold the same codes as quoted two-digit strings.
                   Assert.Equal({"91", "00", "81"}, Kod("F1)", """(\d\d)"""))
                   ' The G00 move is written as Z-8, and its F1 row as -8.
                   Assert.Contains(""" Z-8""", Ilk.First(Function(x) x.EndsWith("F2)") AndAlso x.Contains("G00")))
                   Assert.Contains("""-8""", Ilk.First(Function(x) x.EndsWith("F1)") AndAlso x.Contains("""00""")))
                   Dim Kapanış = G.SkipWhile(Function(x) x <> ");REPEAT").Where(Function(x) x.EndsWith("F1)")).ToArray()
                   ' Five closing rows follow ");REPEAT", each starting with a "\n" so it begins a
                   ' line of its own.
                   Assert.Equal(5, Kapanış.Length)
                   Assert.All(Kapanış, Sub(x) Assert.StartsWith("(PRINC (STRCAT ""\n""", x))
                   ' Each move is taken between rounded centres, so the moves add up to each hole's rounded position.
                   Assert.Contains("(SETQ DX(RTOS(- (ATOF(RTOS X2 2 2))(ATOF(RTOS X1 2 2)))2 2))", G)
                   ' A polyline's arc segments, first or later, add points around their centre before their end point.
                   For Each Cizim In {"VB_MC", "DWG2VB", "VB_MC_CIZ", "VB_BL", "VB_BL_CIZ", "PL_2_LISTOFPOINT", "LSP_B5(FUNCTION RESİM)"}
                       MenuItem(F.ContextMenuStrip1.Items, Cizim).PerformClick()
                       ' Two matches in each program: one for the first arc segment and one for
                       ' the later ones.
                       Assert.Equal(2, System.Text.RegularExpressions.Regex.Matches(Clipboard.GetText(), "\(REPEAT 15 \(SETQ YNOK\(POLAR YMRK").Count)
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Right_press_without_the_key_shows_no_lsp_menu()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   ' The Back key breaks the T-L-S-P sequence, so the LSP items stay hidden.
                   For Each K In {Keys.T, Keys.L, Keys.Back, Keys.S, Keys.P}
                       Key(F.Button33, K)
                   Next
                   KodlarTests.Mouse(F.Button33, "OnMouseDown", MouseButtons.Right, 0)
                   Assert.DoesNotContain("LSP_TEXT NO", MenuTexts(F.ContextMenuStrip1.Items))
                   F.ContextMenuStrip1.Close()
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Quick_lsp_keys_copy_the_program_and_close_only_after_right_and_down()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   Clipboard.Clear()
                   Key(F, Keys.B Or Keys.Control Or Keys.Shift)
                   ' Ctrl+Shift+B alone does nothing yet: the form stays open and the clipboard
                   ' stays empty.
                   Assert.False(F.IsDisposed)
                   Key(F, Keys.Right)
                   Key(F, Keys.Down)
                   ' After Right and Down, the same chord copies the B5 program and disposes the
                   ' form.
                   Key(F, Keys.B Or Keys.Control Or Keys.Shift)
                   Assert.StartsWith("(defun c:B5()", Clipboard.GetText())
                   Assert.True(F.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Output_box_menu_copies_all_and_pastes_over_it()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   Menu(F, F.Button7, "SB Function")
                   Dim Kod As String = F.RTB02_KOD.Text
                   Clipboard.Clear()
                   KodlarTests.Mouse(F.RTB02_KOD, "OnMouseDown", MouseButtons.Right, 0)
                   ' The output box's menu has exactly these four items and no submenus.
                   Assert.Equal({"SEÇİLENİ_KOPYALA", "TÜMÜNÜ_KOPYALA", "YAPIŞTIR", "RENKLE"}, MenuTexts(F.ContextMenuStrip1.Items).ToArray())
                   F.ContextMenuStrip1.Close()
                   ' Items(1) is TÜMÜNÜ_KOPYALA and copies the whole generated code.
                   F.ContextMenuStrip1.Items(1).PerformClick()
                   Assert.Equal(Kod, Clipboard.GetText())
                   Clipboard.SetText("YENİ")
                   KodlarTests.Mouse(F.RTB02_KOD, "OnMouseDown", MouseButtons.Right, 0)
                   F.ContextMenuStrip1.Close()
                   ' Items(2) is YAPIŞTIR, which replaces the whole output text with the
                   ' clipboard.
                   F.ContextMenuStrip1.Items(2).PerformClick()
                   Assert.Equal("YENİ", F.RTB02_KOD.Text)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Rtf_viewer_shows_the_callers_listing_view_only_while_the_list_is_unreachable()
        Dim V As VBNET.KOD_GÖSTER_RTF = Nothing
        UI.Run(Sub()
                   Dim C As VBNET.DENKLEM2_INPUTBOX = Open("DENKLEM2_INPUTBOX")
                   Clipboard.SetText("ESKİ")
                   C.KODUGÖSTERToolStripMenuItem.PerformClick()
                   V = UI.Forms.KOD_GÖSTER_RTF
                   Assert.True(V.Visible)
                   ' The viewer's title names the form that opened it, with or without a space
                   ' before the bracket.
                   Assert.Matches("^KOD_GÖSTER_RTF ?\(DENKLEM2_INPUTBOX\)$", V.Text)
                   Assert.NotEqual("", V.RichTextBox1.Text)
                   Assert.Equal("GÖRÜNTÜLER", V.WEBOKU())
                   ' Opening the viewer leaves no text on the clipboard, so the "ESKİ" set above
                   ' is gone.
                   Assert.False(Clipboard.ContainsText())
                   KodlarTests.Mouse(V.RichTextBox1, "OnMouseDown", MouseButtons.Right, 0)
                   V.ContextMenuStrip1.Close()
                   Assert.Equal({"Arama Aşağı(F3)", "Arama Yukarı (F4)", "ARAMA_F3_SUB)", "ARAMA_F4_SUB", "ARAMA_F3_FUNCTION)", "ARAMA_F4_FUNCTION"}, MenuTexts(V.ContextMenuStrip1.Items).ToArray())
                   C.Close()
                   ' The right-click jumps select their match: on to a Sub, on to a Function, back to the Sub.
                   V.RichTextBox1.Text = "Dim X" & vbLf & "Sub BİR()" & vbLf & "End Sub" & vbLf & "Function İKİ()" & vbLf & "End Function"
                   Dim Jumps As New List(Of String)
                   For Each J In {"ARAMA_F3_SUB)", "ARAMA_F3_FUNCTION)", "ARAMA_F4_SUB"}
                       Act.Menu(V.RichTextBox1, V.ContextMenuStrip1, J)
                       Jumps.Add(V.RichTextBox1.SelectionStart & " " & V.RichTextBox1.SelectedText)
                   Next
                   ' Worked offsets: "Dim X" plus its line break is 6 characters, so Sub starts at
                   ' 6; the next two lines add 10 and 8, putting Function at 24; F4 then searches
                   ' back to the Sub at 6. The selection includes the space after the keyword.
                   Assert.Equal({"6 Sub ", "24 Function ", "6 Sub "}, Jumps)
                   V.RichTextBox1.Text = "Sub BİR()" & vbLf & "' BİR, İKİ" & vbLf & "End Sub"
               End Sub)
        Dim Texts = UI.Answer(Sub() Key(V.RichTextBox1, Keys.F3), "İKİ")
        ' F3 asks for the search text with this single prompt.
        Assert.Equal({"ARAMA METNİNİ GİRİNİZ"}, Texts)
        UI.Run(Sub()
                   ' "Sub BİR()" plus its line break is 10 characters and "' BİR, " is 7 more, so
                   ' İKİ is found at 17 with length 3.
                   Assert.Equal({17, 3}, {V.RichTextBox1.SelectionStart, V.RichTextBox1.SelectionLength})
                   V.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Copyable_viewer_shows_the_callers_listing_copies_saves_searches_and_colours_it()
        Dim V As VBNET.KODGÖSTER_KOPYALANIR = Nothing
        UI.Run(Sub()
                   Dim C As VBNET.ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA = Open("ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA")
                   C.Button2.PerformClick()
                   V = UI.Forms.KODGÖSTER_KOPYALANIR
                   Assert.True(V.Visible)
                   Assert.Contains("HARFKATSAYISI", V.RichTextBox1.Text)
                   KodlarTests.Mouse(V.RichTextBox1, "OnMouseDown", MouseButtons.Right, 0)
                   V.ContextMenuStrip1.Close()
                   ' The viewer's menu has 8 items.
                   Assert.Equal(8, V.ContextMenuStrip1.Items.Count)
                   Clipboard.Clear()
                   V.ContextMenuStrip1.Items(1).PerformClick()
                   ' Mono's RichTextBox.Copy puts RTF only on the clipboard (and of this listing not all of it).
                   Assert.True(Clipboard.ContainsData(DataFormats.Rtf))
                   V.RichTextBox1.Text = "Dim X" & vbLf & "Sub BİR()" & vbLf & "End Sub"
                   Act.Menu(V.RichTextBox1, V.ContextMenuStrip1, "ARAMA_F3_SUB")
                   Assert.Equal("6 Sub ", V.RichTextBox1.SelectionStart & " " & V.RichTextBox1.SelectedText)
                   C.Close()
               End Sub)
        ' The listing is saved beside the program as the caller's name plus ".doc"; any earlier
        ' copy is deleted first.
        Dim Doc As String = Path.Combine(Application.StartupPath, "ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.doc")
        File.Delete(Doc)
        ' Items(2) opens the save dialog, which is answered with its Save button.
        Modal(Sub() V.ContextMenuStrip1.Items(2).PerformClick(), Click("Save"))
        ' The saved file is RTF.
        Assert.StartsWith("{\rtf", File.ReadAllText(Doc))
        File.Delete(Doc)
        UI.Run(Sub() V.RichTextBox1.Text = "Sub BİR()" & vbLf & "' BİR, İKİ" & vbLf & "End Sub")
        UI.Answer(Sub() Key(V.RichTextBox1, Keys.F3), "İKİ")
        UI.Run(Sub()
                   Assert.Equal({17, 3}, {V.RichTextBox1.SelectionStart, V.RichTextBox1.SelectionLength})
                   V.RichTextBox1.Text = "Sub ONE()"
                   ' Plain text carries no colour table until RENKLE colours it.
                   Assert.DoesNotContain("\colortbl", V.RichTextBox1.Rtf)
                   V.RENKLE()
                   Assert.Contains("\colortbl", V.RichTextBox1.Rtf)
                   ' A comment with an inch mark: green to its line end, the odd quote left in it.
                   V.RichTextBox1.Text = "Dim D = ""ab"" ' 3"" pipe" & vbLf & "Sub ONE()"
                   V.RENKLE()
                   V.RichTextBox1.Select(V.RichTextBox1.Text.IndexOf("pipe"), 4)
                   Assert.Equal(Color.Green.ToArgb(), V.RichTextBox1.SelectionColor.ToArgb())
                   V.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Colouring_samples_open_with_their_listing_and_reset_restores_it()
        UI.Run(Sub()
                   Dim L As VBNET.RENKLE_LSP = Open("RENKLE_LSP")
                   Dim V As VBNET.RENKLE_VB = Open("RENKLE_VB")
                   ' Each tuple holds the form, its code box, its menu, the expected start of the
                   ' listing and its line count.
                   For Each T In {Tuple.Create(CType(L, Form), L.RichTextBox1, L.ContextMenuStrip1, "(defun c:E1()", 22), Tuple.Create(CType(V, Form), V.RichTextBox1, V.ContextMenuStrip1, "Sub RES", 33)}
                       Dim Listing As String = T.Item2.Text
                       Assert.StartsWith(T.Item4, Listing)
                       ' The LSP sample has 22 lines and the VB sample 33, counted after the
                       ' trailing line break is dropped.
                       Assert.Equal(T.Item5, Listing.TrimEnd(vbLf).Split(vbLf).Length)
                       T.Item2.Text = "X"
                       KodlarTests.Mouse(T.Item2, "OnMouseDown", MouseButtons.Right, 0)
                       T.Item3.Close()
                       ' RESET puts back the sample listing over the "X" typed in place of it.
                       T.Item3.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = "RESET").PerformClick()
                       Assert.Equal(Listing.TrimEnd(vbLf), T.Item2.Text.TrimEnd(vbLf))
                       T.Item1.Close()
                   Next
               End Sub)
    End Sub
End Class
