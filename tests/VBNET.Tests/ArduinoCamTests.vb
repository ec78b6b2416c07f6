Imports System.IO
Imports System.Reflection

' ARDUINO, MILLCAM, TURNCAM, ACAD_SCR, DISLI20, DISLI_ZINCIR_DISLI, opened as the menu opens them.
Public Class ArduinoCamTests

    ''' <summary>Opens form Name from the main menu (select it, Button26) and returns it; call inside UI.Run.</summary>
    Friend Shared Function Open(Name As String) As Form
        ' The menu is shown before anything is selected, so its list box and Button26 behave as
        ' they do for a user. Button26 then opens whichever name is selected.
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
        ' CallByName reads the property of UI.Forms that has this exact name through late binding.
        ' Name must therefore match a property name letter for letter. The value comes back typed
        ' as Form, so each caller casts it to the form's own class.
        Return CallByName(UI.Forms, Name, CallType.Get)
    End Function

    ''' <summary>A right mouse press on C, as the user makes it (raises C's MouseDown).</summary>
    Friend Shared Sub RightClick(C As Control)
        ' OnMouseDown is protected, so it is reached through reflection. Invoking it raises the
        ' control's MouseDown as a real press would: right button, one click, at point (5, 5),
        ' wheel delta 0.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
    End Sub

    ''' <summary>Clicks the item of Menu whose text is Text.</summary>
    Friend Shared Sub ClickItem(Menu As ContextMenuStrip, Text As String)
        ' First throws when no item has exactly this text, so a renamed item fails the test here
        ' instead of silently clicking nothing. The comparison is exact and case-sensitive,
        ' Turkish letters included.
        Menu.Items.Cast(Of ToolStripItem)().First(Function(I) I.Text = Text).PerformClick()
    End Sub

    ''' <summary>Runs Action on the UI thread and answers each modal form it opens in turn: a message box or a
    ''' form of the program's own gets its button whose text is the answer (else the accept button, else the
    ''' first); a file dialog gets its accept button. Returns the message texts and form titles.</summary>
    Friend Shared Function Dialogs(Action As Action, ParamArray Answers() As String) As List(Of String)
        ' One entry is added for each modal form answered, in the order the forms were met.
        Dim Texts As New List(Of String)
        UI.Run(Sub()
                   ' N counts the modal forms answered so far and picks the next answer. Once
                   ' Answers is used up, the answer is "", which only matches a button with empty
                   ' text; otherwise the accept button or the first button is used.
                   Dim N As Integer = 0
                   ' A Windows Forms timer ticks through the message loop of the thread that
                   ' created it. A modal dialog pumps its own loop, so ticks keep arriving while
                   ' Action is blocked inside ShowDialog, and the dialog gets answered every 30 ms
                   ' poll.
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 30}
                   AddHandler Tmr.Tick, Sub()
                                            ' Reverse visits the most recently opened form first,
                                            ' so when dialogs nest, the innermost one is answered
                                            ' before the form that opened it.
                                            For Each F As Form In Application.OpenForms.Cast(Of Form)().Reverse()
                                                ' The menu, the form under test and any hidden form
                                                ' are passed over; only visible modal forms take an
                                                ' answer.
                                                If Not F.Modal OrElse Not F.Visible Then Continue For
                                                Dim A As String = If(N < Answers.Length, Answers(N), "")
                                                N += 1
                                                ' When the form's type declares a private instance
                                                ' field named msgbox_text, its value is recorded as
                                                ' the message. Any other form is recorded by its
                                                ' title.
                                                Dim Field = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                Texts.Add(If(Field IsNot Nothing, CStr(Field.GetValue(F)), F.Text))
                                                ' Buttons keep the order UI.AllControls returns them
                                                ' in. That order decides which button counts as
                                                ' first in the last fallback.
                                                Dim Buttons = UI.AllControls(F).OfType(Of Button)().ToList()
                                                ' Ampersands are removed before comparing, so a
                                                ' button captioned "&ENTER" matches the answer
                                                ' "ENTER".
                                                Dim B = Buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = A)
                                                If B IsNot Nothing Then
                                                    B.PerformClick()
                                                ElseIf F.AcceptButton IsNot Nothing Then
                                                    F.AcceptButton.PerformClick()
                                                Else
                                                    ' First throws when the modal form has no button at
                                                    ' all, and that fails the test.
                                                    Buttons.First().PerformClick()
                                                End If
                                                ' Only one form is answered per tick. A dialog
                                                ' opened by the click is found on a later tick,
                                                ' after the clicked one has had time to close.
                                                Exit For
                                            Next
                                        End Sub
                   Tmr.Start()
                   ' Stopping and disposing in Finally means a failing Action leaves no timer
                   ' behind to answer dialogs of later tests.
                   Try
                       Action()
                   Finally
                       Tmr.Stop()
                       Tmr.Dispose()
                   End Try
               End Sub)
        Return Texts
    End Function

    ''' <summary>
    ''' The lines are joined and one more newline is appended, matching output that ends in a line
    ''' break. For example, Lines("G90", "M30") gives G90, newline, M30, newline.
    ''' </summary>
    Private Shared Function Lines(ParamArray L() As String) As String
        Return String.Join(Environment.NewLine, L) & Environment.NewLine
    End Function

    <Fact>
    Public Sub Millcam_start_program_and_G81_cycle_give_their_G_code()
        UI.Run(Sub()
                   Dim F = CType(Open("MILLCAM"), MILLCAM)
                   ' Ten grid columns and twenty-seven menu items pin down the form's layout
                   ' before any menu command runs.
                   Assert.Equal(10, F.DataGridView1.ColumnCount)
                   RightClick(F.DataGridView1)
                   Assert.Equal(27, F.ContextMenuStrip1.Items.Count)
                   ' The start-program item fills the grid with a default program. The copied text
                   ' below shows its hole at X20 Y40, cut by a G01 Z-3 feed at F60 and followed by
                   ' G00 rows.
                   ClickItem(F.ContextMenuStrip1, "PROGRAM_BAŞLANGIC CTL+B")
                   RightClick(F.DataGridView1)
                   ClickItem(F.ContextMenuStrip1, "COPY_NC")
                   Assert.Equal(Lines("G90", "G71", "G00 X0 Y0 Z10 T1", "M03 S1000", "M08", "G00 X20 Y40 Z2", "G01 Z-3 F60", "G00", "G00 Z3", "M09", "M05", "M30"), Clipboard.GetText())
                   ' Button1 opens the same ContextMenuStrip1. The G81 item then changes the
                   ' program: the hole moves to X75, and one G81 line with a G00 Z10 retract takes
                   ' the place of the G01 feed and its G00 rows.
                   RightClick(F.Button1)
                   ClickItem(F.ContextMenuStrip1, "DELİK_DELME_G81")
                   RightClick(F.DataGridView1)
                   ClickItem(F.ContextMenuStrip1, "COPY_NC")
                   Assert.Equal(Lines("G90", "G71", "G00 X0 Y0 Z10 T1", "M03 S1000", "M08", "G00 X75 Y40 Z2", "G81 Z-3 F60", "G00 Z10", "M09", "M05", "M30"), Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Public Sub Millcam_dialog_cycles_take_their_values_and_open_again()
        Dim F As MILLCAM = Nothing
        UI.Run(Sub()
                   F = CType(Open("MILLCAM"), MILLCAM)
                   RightClick(F.Button1)
               End Sub)
        ' Answering ENTER accepts the dialog's default values. The three text boxes then read 150,
        ' 80 and 10, and the grid gets more than eighteen rows.
        Dialogs(Sub() ClickItem(F.ContextMenuStrip1, "MİLLERE_KAMA_KANALI_AÇMA_DXY"), "ENTER")
        UI.Run(Sub()
                   Assert.Equal({"150", "80", "10"}, {F.TB01_YATAY_BOY.Text, F.TB02_DUSEY_BOY.Text, F.TB03_KALINLIK.Text})
                   Assert.True(F.DataGridView1.RowCount > 18)
                   ' The grid is emptied so each Cycle call below counts only the rows that cycle
                   ' adds.
                   F.DataGridView1.Rows.Clear()
               End Sub)
        ' Closed with KAPAT after an earlier ENTER, and a zero hole count: the grid stays as it was.
        Assert.Equal(0, Cycle(F, "MİLLERE_KAMA_KANALI_AÇMA_DXY", "KAPAT"))
        Assert.Equal(0, Cycle(F, "MİLLERE_KAMA_KANALI_AÇMA_DXY2", "ENTER", "4", "0", "0", "-4", "0", "4", "6", "4", "150", "80", "10"))
        ' Twice over, the circle dialog opens and is closed with KAPAT, and exactly one modal form
        ' is seen each time. This shows the dialog opens again after being closed and asks nothing
        ' further.
        For I = 1 To 2
            UI.Run(Sub() RightClick(F.Button1))
            Dim T = Dialogs(Sub() ClickItem(F.ContextMenuStrip1, "DAİRESEL_KANAL_ÇEMBER_AÇMA"), "KAPAT")
            Assert.Equal(1, T.Count)
        Next
        ' The slot command reads its values from the eight-row dialog after ENTER.
        Assert.Single(Dialogs(AddressOf F.KOMUTKMDY_ÇALIŞTIR, "ENTER"))
    End Sub

    ''' <summary>Picks Item of Button1's menu; its input dialog gets Values in its value column, from the top, and
    ''' the button Answer. Returns the rows of the program grid then.</summary>
    Private Shared Function Cycle(F As MILLCAM, Item As String, Answer As String, ParamArray Values() As String) As Integer
        ' N carries the row count out of the lambda that runs on the UI thread.
        Dim N As Integer = 0
        UI.Run(Sub() RightClick(F.Button1))
        ' Act.Modal is given the menu click and a handler that receives the dialog D that the
        ' click opens.
        Act.Modal(Sub() ClickItem(F.ContextMenuStrip1, Item), Sub(D)
                                                                  Dim G = UI.AllControls(D).OfType(Of DataGridView)().First()
                                                                  For I = 0 To Values.Length - 1
                                                                      G(1, I).Value = Values(I)
                                                                  Next
                                                                  ' Unlike Dialogs, the answer must equal the button
                                                                  ' text exactly, with no ampersands removed.
                                                                  UI.AllControls(D).OfType(Of Button)().First(Function(B) B.Text = Answer).PerformClick()
                                                              End Sub)
        UI.Run(Sub() N = F.DataGridView1.RowCount)
        Return N
    End Function

    <Fact>
    Public Sub Millcam_circular_channel_holes_fill_one_turn()
        Dim F As MILLCAM = Nothing
        UI.Run(Sub() F = CType(Open("MILLCAM"), MILLCAM))
        ' Rows: 4 start rows, a move and a drill row for each hole and for the centre, 4 end rows.
        ' Drill 4 in a 14 channel: 7.63 holes fit, so 7; drill 8 in a 24 channel: exactly 6.
        Assert.Equal(4 + 2 * (7 + 1) + 4, Cycle(F, "DAİRESEL_KANAL_ÇEMBER_AÇMA", "ENTER", "4", "14"))
        Assert.Equal(4 + 2 * (6 + 1) + 4, Cycle(F, "DAİRESEL_KANAL_ÇEMBER_AÇMA", "ENTER", "8", "24"))
        ' The grid is cleared so the refused cases below can show, by a count of zero, that they
        ' added nothing.
        UI.Run(Sub() F.DataGridView1.Rows.Clear())
        ' Drill 0 is refused, and KAPAT after an earlier ENTER changes nothing.
        Assert.Equal(0, Cycle(F, "DAİRESEL_KANAL_ÇEMBER_AÇMA", "ENTER", "0", "40"))
        Assert.Equal(0, Cycle(F, "DAİRESEL_KANAL_ÇEMBER_AÇMA", "KAPAT"))
        ' The centre points asked one by one: 12 holes on the 40 channel; a value left empty asks no more and gives none.
        Dim P As ArrayList = Nothing
        ' Five answers go to five prompts in turn. The count asserted is of the list UI.Answer
        ' returns, and P is the point list the method returns for drill 8 on channel 40.
        Assert.Equal(5, UI.Answer(Sub() P = F.MERKEZ_NOKTA_HESAPLA(), "8", "40", "0", "0", "-4").Count)
        Assert.Equal(12, P.Count)
        ' An empty first answer ends the questions after one prompt. P is then an empty list, not
        ' Nothing.
        Assert.Single(UI.Answer(Sub() P = F.MERKEZ_NOKTA_HESAPLA(), ""))
        Assert.Empty(P)
    End Sub

    <Fact>
    Public Sub Millcam_step_back_to_absolute_mode_stays_in_the_NC_program()
        Dim NC = Path.Combine(Act.TempDir(), "P.NC")
        Dim F As MILLCAM = Nothing
        UI.Run(Sub()
                   F = CType(Open("MILLCAM"), MILLCAM)
                   With F.DataGridView1
                       .Rows.Clear()
                       .Rows.Add("", "90", "", "", "", "", "", "", "", "")
                       .Rows.Add("", "71", "", "", "", "", "", "", "", "")
                       ' The third row is the start position. It is copied as a G00 line with X,
                       ' Y, Z and T only, so the values in its last two filled columns do not
                       ' appear in the expected text.
                       .Rows.Add("", "", "", "0", "0", "10", "1", "3", "1", "")
                       .Rows.Add("", "91", "", "", "", "", "", "", "", "")
                       ' Empty cells are dropped from the output: G code 01, X10 and feed 60 in
                       ' column 8 become "G01 X10 F60".
                       .Rows.Add("", "01", "", "10", "", "", "", "", "60", "")
                       ' The G90 row after the G91 move must come out as its own line. The G00 X0
                       ' Y0 that follows is then read in absolute mode.
                       .Rows.Add("", "90", "", "", "", "", "", "", "", "")
                       .Rows.Add("", "00", "", "0", "0", "", "", "", "", "")
                       ' Column 2 is printed with M, so this row becomes M30.
                       .Rows.Add("", "", "30", "", "", "", "", "", "", "")
                   End With
                   RightClick(F.DataGridView1)
                   ClickItem(F.ContextMenuStrip1, "COPY_NC")
               End Sub)
        Dim G = Lines("G90", "G71", "G00 X0 Y0 Z10 T1", "G91", "G01 X10 F60", "G90", "G00 X0 Y0", "M30")
        UI.Run(Sub() Assert.Equal(G, Clipboard.GetText()))
        ' SAVE_NC asks for a file name, answered with NC, and must write exactly the text COPY_NC
        ' put on the clipboard.
        Act.Modal(Sub() Act.Menu(F.DataGridView1, F.ContextMenuStrip1, "SAVE_NC"), Act.FileName(NC))
        Assert.Equal(G, File.ReadAllText(NC))
        ' A grid of fewer rows than the three start rows gives nothing to copy.
        UI.Run(Sub()
                   ' Six of the eight rows are removed, leaving the G00 X0 Y0 row and the M30 row.
                   ' The clipboard still holding G shows the copy wrote nothing.
                   For I = 1 To 6 : F.DataGridView1.Rows.RemoveAt(0) : Next
                   RightClick(F.DataGridView1)
                   ClickItem(F.ContextMenuStrip1, "COPY_NC")
                   Assert.Equal(G, Clipboard.GetText())
                   ' Both rows, copied and added at the end, keep their order.
                   F.DataGridView1.CurrentCell = F.DataGridView1(1, 0)
                   F.DataGridView1(1, 1).Selected = True
                   ClickItem(F.ContextMenuStrip1, "SEÇİLEN_SATIRLARI_KOPYALA")
                   ClickItem(F.ContextMenuStrip1, "SEÇİLEN_SATIRLARI_EKLE")
                   ' Column 2 is read from every row: the two remaining rows and then their two
                   ' copies appended in the same order.
                   Assert.Equal({"", "30", "", "30"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells(2).Value)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Millcam_program_saves_as_PRG_in_hundredths()
        Dim PRG = Path.Combine(Act.TempDir(), "G.PRG")
        Dim F As MILLCAM = Nothing
        UI.Run(Sub()
                   F = CType(Open("MILLCAM"), MILLCAM)
                   With F.DataGridView1
                       .Rows.Clear()
                       .Rows.Add("", "90", "", "", "", "", "", "", "", "")
                       ' Point and comma decimals are both read. 1.234 is saved as 123, 0,07 as 7
                       ' and 2 as 200, that is, in hundredths.
                       .Rows.Add("", "00", "", "1.234", "0,07", "2", "", "", "", "")
                       ' Negative values keep their sign in hundredths: -5 becomes -500 and -2.5
                       ' becomes -250.
                       .Rows.Add("", "00", "", "-5", "-2.5", "10", "", "", "", "")
                   End With
               End Sub)
        Act.Modal(Sub() Act.Menu(F.DataGridView1, F.ContextMenuStrip1, "SAVE_MILLCAM"), Act.FileName(PRG))
        ' The first fifteen lines of the saved file are skipped, and the next three are compared,
        ' one per grid row.
        Assert.Equal({"90 29", "00 123 7 200 29", "00 -500 -250 1000 0"}, File.ReadAllLines(PRG).Skip(15).Take(3))
    End Sub

    <Fact>
    Public Sub Millcam_AutoLISP_of_a_bolt_circle_and_of_a_point_path()
        Dim F As MILLCAM = Nothing
        UI.Run(Sub()
                   F = CType(Open("MILLCAM"), MILLCAM)
                   RightClick(F.Button1)
                   ' The G86 item fills the grid with its drilling program, and the two cells set
                   ' below edit that program before the circle commands are copied.
                   ClickItem(F.ContextMenuStrip1, "DELİK_DELME_G86")
                   F.DataGridView1(3, 5).Value = "75.5"
                   F.DataGridView1(6, 6).Value = "20,5"
               End Sub)
        ' An empty answer goes to the single prompt the copy command shows. The clipboard is then
        ' checked for a circle command at (96, 40) with diameter 10.
        UI.Answer(AddressOf F.KOPYALA_CIRCLE_G81_G83_G85_G86_LSP, "")
        UI.Run(Sub() Assert.Contains("(COMMAND ""CIRCLE"" (LIST 96 40 ) ""D"" 10)", Clipboard.GetText()))
        ' Each picked point goes to the NC file too; the table's first cut is as deep as the NC file's (Z-4).
        UI.Answer(AddressOf F.G90_G01, "")
        UI.Run(Sub()
                   Assert.Contains("(PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" F60"")F2)", Clipboard.GetText())
                   Assert.Contains("""01"" ""\t"" ""\t""(RTOS(CAR P1)2 2) ""\t""(RTOS(CADR P1)2 2) ""\t"" ""-4""", Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Public Sub Millcam_saves_the_AutoLISP_commands_and_the_table_path()
        ' The fixed directory is deleted and made again, so a KOMUT.LSP left by an earlier run
        ' cannot satisfy the assertions.
        Dim Dir = Path.Combine(Path.GetTempPath(), "cam_lsp")
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Dir)
        Dim F As MILLCAM = Nothing
        UI.Run(Sub()
                   F = CType(Open("MILLCAM"), MILLCAM)
                   ' The save dialog is preset to KOMUT.LSP in the fresh directory. Dialogs
                   ' accepts a file dialog with its accept button, so that name is kept.
                   F.SaveFileDialog1.FileName = Path.Combine(Dir, "KOMUT.LSP")
                   RightClick(F.Button1)
               End Sub)
        ' Two modal forms are answered in turn, and the first one recorded is the message
        ' confirming the program was stored.
        Dim T = Dialogs(Sub() ClickItem(F.ContextMenuStrip1, "KAYDET_ACAD_LSP"), "", "")
        Assert.Equal("PROGRAM HAFIZAYA ALINDI", T(0))
        Dim LSP = File.ReadAllText(Path.Combine(Dir, "KOMUT.LSP"))
        Assert.StartsWith("(Defun C:CI()", LSP)
        ' Each of these definitions must appear somewhere in the saved file, after the opening CI
        ' definition.
        For Each S In {"(DEFUN C:PG90", "(DEFUN C:PG91", "(DEFUN C:CNC", "(defun s::startup"}
            Assert.Contains(S, LSP)
        Next
        ' The stored path is set to a file in Dir before saving. After SAVE_TAB the value read
        ' back is Dir joined with the dialog's bare name TABLO.TAB, so the setting is rewritten
        ' with the new file.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\MILLCAM", "SAVE_TAB", Path.Combine(Dir, "ESKİ.TAB"))
        UI.Run(Sub()
                   F.OpenFileDialog1.FileName = "TABLO.TAB"
                   RightClick(F.DataGridView1)
               End Sub)
        Dialogs(Sub() ClickItem(F.ContextMenuStrip1, "SAVE_TAB"), "")
        Assert.Equal(Path.Combine(Dir, "TABLO.TAB"), My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\MILLCAM", "SAVE_TAB", ""))
    End Sub

    <Fact>
    Public Sub Turncam_program_with_G25_copies_as_G_code()
        UI.Run(Sub()
                   Dim F = CType(Open("TURNCAM"), TURNCAM)
                   With F.DataGridView2
                       .Rows.Clear()
                       .Rows.Add("", "90", "", "", "", "", "", "", "")
                       .Rows.Add("", "71", "", "", "", "", "", "", "")
                       .Rows.Add("", "", "", "22", "2", "2", "", "", "")
                       ' Column 2 is printed with M and column 8 with S, giving "M03 S1000".
                       .Rows.Add("", "", "03", "", "", "", "", "", "1000")
                       .Rows.Add("", "01", "", "20", "-30", "", "", "60", "")
                       ' A G25 row prints its column 8 value as S too, giving "G25 S500".
                       .Rows.Add("", "25", "", "", "", "", "", "", "500")
                       .Rows.Add("", "", "30", "", "", "", "", "", "")
                   End With
                   RightClick(F.DataGridView2)
                   ClickItem(F.ContextMenuStrip1, "COPY_NC")
                   Assert.Equal(Lines("G90", "G71", "G00 X22 Z2 T1", "M03 S1000", "G01 X20 Z-30 F60", "G25 S500", "M30"), Clipboard.GetText())
                   ' Two selected rows, copied and added at the end, keep their order.
                   F.DataGridView2.CurrentCell = F.DataGridView2(1, 4)
                   F.DataGridView2(1, 5).Selected = True
                   ClickItem(F.ContextMenuStrip1, "SEÇİLEN_SATIRLARI_KOPYALA")
                   ClickItem(F.ContextMenuStrip1, "SEÇİLEN_SATIRLARI_EKLE")
                   ' The table had seven rows, so the two copies land at rows 7 and 8, in their
                   ' original order.
                   Assert.Equal({"01", "25"}, {F.DataGridView2(1, 7).Value, F.DataGridView2(1, 8).Value})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Turncam_DYN_program_starts_each_arc_at_the_end_of_the_arc_before()
        Dim DYN = Path.Combine(Act.TempDir(), "P.DYN")
        Dim F As TURNCAM = Nothing
        Dim G As String = Nothing
        UI.Run(Sub()
                   F = CType(Open("TURNCAM"), TURNCAM)
                   With F.DataGridView2
                       .Rows.Clear()
                       .Rows.Add("", "90", "", "", "", "", "", "", "")
                       .Rows.Add("", "71", "", "", "", "", "", "", "")
                       .Rows.Add("", "", "", "22", "2", "2", "", "", "")
                       .Rows.Add("", "", "03", "", "", "", "", "", "1000")
                       .Rows.Add("", "01", "", "20", "0", "", "", "60", "")
                       ' In the expected text, the G02 row becomes "lR+" and the G03 row "lR-",
                       ' each followed by the arc's end X and Z.
                       .Rows.Add("", "02", "", "32", "-8", "", "", "60", "")
                       .Rows.Add("", "03", "", "44", "-16", "", "", "60", "")
                       .Rows.Add("", "", "30", "", "", "", "", "", "")
                   End With
                   ' Each arc goes 6 out in radius and 8 along Z from where the row before ends: 10 apart.
                   G = Lines("001 START MM " & F.TB03_BOY.Text, "002 SET UP >dczx", "003 FR X /M= 30", "004 FR Z/M= 30", "005 SPINDLE ON", "006 SPD SP= 1000", "007 TOOL 2",
                             "008 GO X 20", "009    Z 0", "010 GO lR+ 10", "011    X 32", "012    Z -8", "013 GO lR- 10", "014    X 44", "015    Z -16",
                             "016 HALT", "017 SKIP TO 007", "018 END NEWPART")
                   RightClick(F.DataGridView2)
                   ClickItem(F.ContextMenuStrip1, "COPY_DYN")
                   Assert.Equal(G, Clipboard.GetText())
               End Sub)
        ' The saved file must hold exactly the text COPY_DYN put on the clipboard.
        Act.Modal(Sub() Act.Menu(F.DataGridView2, F.ContextMenuStrip1, "SAVE_DYN"), Act.FileName(DYN))
        Assert.Equal(G, File.ReadAllText(DYN))
        ' A table of fewer than the three start rows gives no program and asks for no file.
        UI.Run(Sub() F.DataGridView2.Rows.Clear())
        Act.Modal(Sub() Act.Menu(F.DataGridView2, F.ContextMenuStrip1, "SAVE_DYN"))
        ' The form is closed so later tests open a TURNCAM that starts from its own state.
        UI.Run(Sub() F.Close())
    End Sub

    <Fact>
    Public Sub Turncam_DYN_program_writes_point_decimals_and_leaves_the_forms_comma_decimals()
        Dim DYN = Path.Combine(Act.TempDir(), "P.DYN")
        Dim F As TURNCAM = Nothing
        Dim Kultur As Globalization.CultureInfo = Nothing
        ' The table holds point decimals (OPEN_TAB and OPEN_TURNCAM write them so): the arc is 0.3 out, 0.4 along.
        Dim G = Lines("008 GO X 20", "009    Z 0", "010 GO lR+ 0.5", "011    X 20.6", "012    Z -0.4", "013 HALT")
        ' The culture belongs to each thread, so it is read on the UI thread, where the copy
        ' command runs.
        UI.Run(Sub() Kultur = Threading.Thread.CurrentThread.CurrentCulture)
        Try
            UI.Run(Sub()
                       F = CType(Open("TURNCAM"), TURNCAM)
                       With F.DataGridView2
                           .Rows.Clear()
                           .Rows.Add("", "90", "", "", "", "", "", "", "")
                           .Rows.Add("", "71", "", "", "", "", "", "", "")
                           .Rows.Add("", "", "", "22", "2", "2", "", "", "")
                           .Rows.Add("", "01", "", "20", "0", "", "", "60", "")
                           ' Point decimals here: from X20 Z0 to X20.6 Z-0.4. Half of 0.6 across
                           ' and 0.4 along give 0.5 as the value after lR+.
                           .Rows.Add("", "02", "", "20.6", "-0.4", "", "", "60", "")
                       End With
                       RightClick(F.DataGridView2)
                       ClickItem(F.ContextMenuStrip1, "COPY_DYN")
                       ' Contains is used because only the motion lines are checked, not the start
                       ' lines or the lines that end the program.
                       Assert.Contains(G, Clipboard.GetText())
                       ' Afterwards a number typed in any form still reads with the Turkish comma decimal.
                       Assert.Equal(2.5, CDbl("2,5"))
                   End Sub)
            Act.Modal(Sub() Act.Menu(F.DataGridView2, F.ContextMenuStrip1, "SAVE_DYN"), Act.FileName(DYN))
            Assert.Contains(G, File.ReadAllText(DYN))
            ' The comma decimal is checked again after saving, since the save also writes the DYN
            ' text.
            UI.Run(Sub() Assert.Equal(2.5, CDbl("2,5")))
        Finally
            UI.Run(Sub()
                       ' The culture read at the start is put back even when an assertion fails,
                       ' so later tests on the UI thread read numbers the same way.
                       Threading.Thread.CurrentThread.CurrentCulture = Kultur
                       If F IsNot Nothing Then F.Close()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Turncam_program_saved_as_PT1_opens_with_every_row()
        Dim Dir = Act.TempDir()
        ' The registry value names P.PT1 in the test directory, the same path the save and open
        ' dialogs are answered with below.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DOSYA_TURNCAM", Path.Combine(Dir, "P.PT1"))
        Dim F As TURNCAM = Nothing
        ' Cells G to S of each row (Mono keeps a read row's values past the 9 columns as extra cells).
        Dim Rows = Function() F.DataGridView2.Rows.Cast(Of DataGridViewRow)().Select(Function(R) String.Join("|", R.Cells.Cast(Of DataGridViewCell)().Skip(1).Take(8).Select(Function(C) CStr(C.Value)))).ToList()
        Dim Before As List(Of String) = Nothing
        UI.Run(Sub()
                   F = CType(Open("TURNCAM"), TURNCAM)
                   With F.DataGridView2
                       .Rows.Clear()
                       .Rows.Add("", "90", "", "", "", "", "", "", "")
                       .Rows.Add("", "71", "", "", "", "", "", "", "")
                       .Rows.Add("", "", "", "22", "2", "2", "", "", "")
                       .Rows.Add("", "", "03", "", "", "", "", "", "1000")
                       .Rows.Add("", "01", "", "20", "-30", "", "", "60", "")
                       .Rows.Add("", "00", "", "25", "5", "", "", "", "")
                       .Rows.Add("", "", "30", "", "", "", "", "", "")
                       .Rows.Add("", "01", "", "-4", "-30", "", "", "60", "")
                   End With
                   ' The rows are captured before saving, so the comparison after reopening covers
                   ' every row of the table.
                   Before = Rows()
                   F.SaveFileDialog1.InitialDirectory = Dir
               End Sub)
        ' Saving and then opening the same PT1 file must bring back identical values in cells 1 to
        ' 8 of every row.
        Act.Modal(Sub() Act.Menu(F.DataGridView2, F.ContextMenuStrip1, "SAVE_TURNCAM"), Act.FileName(Path.Combine(Dir, "P.PT1")))
        Act.Modal(Sub() Act.Menu(F.DataGridView2, F.ContextMenuStrip1, "OPEN_TURNCAM"), Act.FileName(Path.Combine(Dir, "P.PT1")))
        UI.Run(Sub()
                   Assert.Equal(Before, Rows())
                   UI.RowsFitFont(F.DataGridView2)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Turncam_table_opens_from_a_TAB_file_with_its_rows_readable()
        Dim TAB = Path.Combine(Act.TempDir(), "P.TAB")
        ' Cells are tab-separated and the first is empty. The second line carries G code 01, X
        ' 20,5 with a comma, Z -30 and feed 60.
        File.WriteAllLines(TAB, {vbTab & "90", vbTab & "01" & vbTab & vbTab & "20,5" & vbTab & "-30" & vbTab & vbTab & vbTab & "60"})
        Dim F As TURNCAM = Nothing
        UI.Run(Sub() F = CType(Open("TURNCAM"), TURNCAM))
        Act.Modal(Sub() Act.Menu(F.DataGridView2, F.ContextMenuStrip1, "OPEN_TAB"), Act.FileName(TAB))
        UI.Run(Sub()
                   ' After opening, column 0 of the second row holds 2 and the comma decimal reads
                   ' back as 20.5, the point form the table keeps.
                   Assert.Equal("2|01||20.5|-30|||60", String.Join("|", F.DataGridView2.Rows(1).Cells.Cast(Of DataGridViewCell)().Take(8).Select(Function(C) CStr(C.Value))))
                   UI.RowsFitFont(F.DataGridView2)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Turncam_ctrl_wheel_zooms_the_table_up_and_down_with_its_rows_readable()
        Dim TAB = Path.Combine(Act.TempDir(), "P.TAB")
        File.WriteAllLines(TAB, {vbTab & "90", vbTab & "01" & vbTab & vbTab & "20,5" & vbTab & "-30"})
        Dim F As TURNCAM = Nothing
        UI.Run(Sub() F = CType(Open("TURNCAM"), TURNCAM))
        Act.Modal(Sub() Act.Menu(F.DataGridView2, F.ContextMenuStrip1, "OPEN_TAB"), Act.FileName(TAB))
        ' Three ctrl-wheel notches add 6 to the font size, 2 per notch. Turning back two notches,
        ' below, leaves F.Font.Size + 2.
        Act.CtrlWheel(F.DataGridView2, 3)
        UI.Run(Sub()
                   Assert.Equal(F.Font.Size + 6, F.DataGridView2.RowsDefaultCellStyle.Font.Size)
                   UI.RowsFitFont(F.DataGridView2)
               End Sub)
        Act.CtrlWheel(F.DataGridView2, -2)
        UI.Run(Sub()
                   Assert.Equal(F.Font.Size + 2, F.DataGridView2.RowsDefaultCellStyle.Font.Size)
                   UI.RowsFitFont(F.DataGridView2)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AcadScr_script_opens_every_drawing_whatever_the_case_of_its_extension()
        Dim Dir = Path.Combine(Path.GetTempPath(), "cam_dwg")
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Path.Combine(Dir, "sub"))
        ' Two drawings differ only in the case of their extension, one is in a subdirectory, and
        ' not.txt is there to be left out.
        For Each N In {"b.DWG", "a.dwg", "sub/c.dwg", "not.txt"}
            File.WriteAllText(Path.Combine(Dir, N), "")
        Next
        ' DIZIN1 points the form at the test directory that holds the drawings.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Dir)
        Dim F As ACAD_SCR = Nothing
        UI.Run(Sub() F = CType(Open("ACAD_SCR"), ACAD_SCR))
        ' Two answers go to the modal forms the button opens. The script is then read from the
        ' directory itself.
        Dialogs(Sub() F.Button1.PerformClick(), "", "")
        Dim SCR = File.ReadAllLines(Path.Combine(Dir, "DWG_OPEN_SAVE.SCR"))
        Assert.Equal(15, SCR.Length)
        ' Exactly three OPEN commands appear: both extension cases and the subdirectory drawing,
        ' and nothing for not.txt.
        Assert.Equal(3, SCR.Count(Function(L) L.Contains("OPEN """)))
        Assert.Contains(SCR, Function(L) L.Contains("sub/c.dwg"))
        UI.Run(Sub() F.Close())
    End Sub

    <Fact>
    Public Sub AcadScr_scripts_run_DRAWORDER_only_when_the_drawing_has_something_to_select()
        Dim Dir = Act.TempDir()
        File.WriteAllText(Path.Combine(Dir, "a.DWG"), "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Dir)
        Dim F As ACAD_SCR = Nothing
        UI.Run(Sub() F = CType(Open("ACAD_SCR"), ACAD_SCR))
        ' A drawing without dimensions (or lines) gives SSGET nil; DRAWORDER reached then ends at once, and its
        ' remaining answers ("" and B or F) run as commands: each DRAWORDER must sit under an if on its selection.
        For Each B In {F.Button1, F.Button3, F.Button4, F.Button5, F.Button6, F.Button16}
            Dialogs(Sub() B.PerformClick(), "", "")
            Dim SCR As String = Nothing
            ' The script's path is taken from the form's save dialog after each button, since each
            ' button writes its own file.
            UI.Run(Sub() SCR = F.SaveFileDialog1.FileName)
            Dim Draw = File.ReadAllLines(SCR).Where(Function(L) L.ToUpper().Contains("DRAWORDER")).ToList()
            Assert.Equal(2, Draw.Count)
            For Each L In Draw
                ' The pattern needs the line to start with "(if". It captures the name tested
                ' there, or set by a setq inside it, and requires the draworder command to use
                ' that same name; case is ignored.
                Assert.Matches("(?i)^\(if\s*(?:\(setq\s+)?(\w+)\b.*\(command\s+""draworder""\s+\1\b", L)
            Next
        Next
        UI.Run(Sub() F.Close())
    End Sub

    <Fact>
    Public Sub AcadScr_preset_plot_button_writes_closed_quotes()
        Dim Dir = Act.TempDir()
        File.WriteAllText(Path.Combine(Dir, "a.DWG"), "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Dir)
        Dim F As ACAD_SCR = Nothing
        UI.Run(Sub() F = CType(Open("ACAD_SCR"), ACAD_SCR))
        Dialogs(Sub() F.Button6.PerformClick(), "", "")
        ' Single throws unless exactly one line of the plot script holds -PLOT.
        Dim L = File.ReadAllLines(Path.Combine(Dir, "DWG_OPEN_PLOT_PDFCreator_A4_P.SCR")).Single(Function(X) X.Contains("-PLOT"))
        Assert.Contains("""PDFCREATOR"" ""A4"" ""M"" ""P""", L)
        ' An even count of quote characters on the -PLOT line means every quoted argument is
        ' closed.
        Assert.Equal(0, L.Count(Function(C) C = """"c) Mod 2)
        UI.Run(Sub() F.Close())
    End Sub

    <Fact>
    Public Sub AcadScr_printer_choice_lists_its_papers_and_writes_the_plot_command()
        Dim F As ACAD_SCR = Nothing
        UI.Run(Sub() F = CType(Open("ACAD_SCR"), ACAD_SCR))
        ' One answer goes to the dialog the printer button opens. After it, the label, the paper
        ' list and the generated command text are checked.
        Dialogs(Sub() F.Button17.PerformClick(), "")
        UI.Run(Sub()
                   Assert.Equal("PDF", F.Label2.Text)
                   Assert.True(F.CB1_A4_A3.Items.Count > 0)
                   Assert.StartsWith("(Defun c:YY()", F.RichTextBox1.Text)
                   Assert.Contains("-PLOT", F.RichTextBox1.Text)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Disli20_animates_the_gears()
        UI.Run(Sub()
                   Dim F = CType(Open("DISLI20"), DISLI20)
                   ' Messages are pumped for up to two seconds so Timer1's ticks can run and draw
                   ' the first frame into PictureBox1.
                   Dim Till = Now.AddSeconds(2)
                   While F.PictureBox1.Image Is Nothing AndAlso Now < Till
                       Application.DoEvents()
                   End While
                   Assert.Equal("Z20 Modül2 Animasyon", F.Text)
                   Assert.IsType(Of Bitmap)(F.PictureBox1.Image)
                   Assert.True(F.Timer1.Enabled)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Sprocket_sizes_and_indexing_for_pitch_and_teeth()
        UI.Run(Sub()
                   Dim F = CType(Open("DISLI_ZINCIR_DISLI"), DISLI_ZINCIR_DISLI)
                   Assert.Equal("DİŞLİ ZİNCİR DİŞLİ HESAPLAMA", F.Text)
                   ' Col returns one column of the result grid as strings, in row order.
                   Dim Col = Function(C As Integer) F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells(C).Value)).ToArray()
                   ' Results use comma decimals, and the last one is shown as a ratio.
                   Assert.Equal({"8", "10", "5,3", "24,621", "14,021", "4/1"}, Col(3))
                   Assert.Equal("8*3,078", Col(2)(3))
                   Assert.True(F.DataGridView1.Width > 300, "result grid shown")
                   Assert.Equal("4 TAM TUR ÇEVRİLMELİDİR", F.ComboBox3.Text)
                   Assert.IsType(Of Bitmap)(F.PictureBox1.Image)
                   ' Changing both combo boxes recomputes all six results and rebuilds ComboBox3's
                   ' list, with no button pressed.
                   F.ComboBox1.SelectedIndex = 5
                   F.ComboBox2.SelectedIndex = 26
                   Assert.Equal({"25,4", "36", "16,5", "290,323", "257,323", "10/9"}, Col(3))
                   Assert.Equal({"N=20/18 (18 ARALIKLI AYNADA 1 TAM TUR 2 ARALIK ATLATILACAKTIR)", "N=30/27 (27 ARALIKLI AYNADA 1 TAM TUR 3 ARALIK ATLATILACAKTIR)"}, F.ComboBox3.Items.Cast(Of String)().ToArray())
                   ' Button1 opens KODGÖSTER_KOPYALANIR with a suggested file name and the code
                   ' text. That form is closed on its own, because closing F does not close it
                   ' here.
                   F.Button1.PerformClick()
                   Assert.Equal("DISLI_ZINCIR_DISLI.DOC", UI.Forms.KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName)
                   Assert.Contains("HESAPLAMA_GOSTER", UI.Forms.KODGÖSTER_KOPYALANIR.RichTextBox1.Text)
                   UI.Forms.KODGÖSTER_KOPYALANIR.Close()
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Arduino_topic_shows_its_own_sketch_and_copies_it()
        UI.Run(Sub()
                   Dim F = CType(Open("ARDUINO"), ARDUINO)
                   ' Fifty-seven topics are listed, and the first one is shown as soon as the form
                   ' opens.
                   Assert.Equal(57, F.ListBox1.Items.Count)
                   Assert.StartsWith("// ARDUINO01_748_STEP_24_TUR", F.RichTextBox1.Text)
                   Dim Seen As New HashSet(Of String)
                   For I = 0 To 56
                       F.ListBox1.SelectedIndex = I
                       ' HashSet.Add returns False for a repeated text, so each topic must show a
                       ' sketch no other topic shows. The item's text is the failure message.
                       Assert.True(Seen.Add(F.RichTextBox1.Text), F.ListBox1.Text)
                       ' Every selection also puts the shown text on the clipboard.
                       Assert.Equal(F.RichTextBox1.Text, Clipboard.GetText())
                   Next
                   F.ListBox1.SelectedIndex = 4
                   Assert.Equal(449, F.RichTextBox1.TextLength)
                   F.ListBox1.SelectedIndex = 37
                   Assert.Equal(1476, F.RichTextBox1.TextLength)
                   RightClick(F.RichTextBox1)
                   ClickItem(F.ContextMenuStrip1, "RENKSİZ")
                   ' Removing and then restoring the colours must leave the text length at 1476.
                   ' The colour table must hold the blue and green entries afterwards.
                   ClickItem(F.ContextMenuStrip1, "RENKLE")
                   Assert.Equal(1476, F.RichTextBox1.TextLength)
                   Assert.Contains("\red0\green0\blue255;", F.RichTextBox1.Rtf)
                   Assert.Contains("\red0\green128\blue0;", F.RichTextBox1.Rtf)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Arduino_sketch_saves_as_utf8_text_under_its_topic_name()
        Dim Dir = Path.Combine(Path.GetTempPath(), "cam_ino")
        Directory.CreateDirectory(Dir)
        Dim FilePath = Path.Combine(Dir, "ARDUINO08_DİŞLİ_15.TXT")
        If File.Exists(FilePath) Then File.Delete(FilePath)
        Dim F As ARDUINO = Nothing
        UI.Run(Sub()
                   F = CType(Open("ARDUINO"), ARDUINO)
                   ' Index 7 is the eighth topic. Its name, with a .TXT extension, is the file the
                   ' save below is expected to write into Dir.
                   F.ListBox1.SelectedIndex = 7
                   F.SaveFileDialog1.InitialDirectory = Dir
                   RightClick(F.RichTextBox1)
               End Sub)
        ' An empty answer accepts the save dialog, which opens in Dir, set above.
        UI.Answer(Sub() ClickItem(F.ContextMenuStrip1, "KAYDET_TXT_UTF8"), "")
        Dim B = File.ReadAllBytes(FilePath)
        ' A first byte other than 0xEF means the file does not start with the UTF-8 byte order
        ' mark.
        Assert.NotEqual(&HEF, B(0))
        ' The file starts with a REM line naming the topic, then the sketch itself, and Turkish
        ' letters survive the UTF-8 round trip.
        Assert.StartsWith("REM ARDUINO08_DİŞLİ_15" & Environment.NewLine & "int DIR=7;", Text.Encoding.UTF8.GetString(B))
        UI.Run(Sub() F.Close())
    End Sub
End Class
