Imports System.IO
Imports System.Reflection
Imports System.Threading

' The exercise forms: each job run through the form as the main menu opens it.
Public Class ExerciseTests
    ''' <summary>Opens the form as the menu does: its class name chosen in ANAMENU, then AÇ.</summary>
    Friend Shared Sub Open(Name As String)
        ' ANAMENU is shown before its list is set, so callers can open a form that is not yet
        ' open; every test opens its exercise through this path rather than constructing the form.
        Dim M = UI.Forms.ANAMENU
        M.Show()
        ' The item is matched by its value, so Name must be spelled exactly as the list holds it,
        ' including Turkish letters and case, as in "TABAN_ARİTMATİĞİ" or "opt07".
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
    End Sub

    ''' <summary>Clicks a button after bringing forward the tab pages that hold it.</summary>
    Friend Shared Sub Click(B As Button)
        ' The walk goes from the button's parent to the top, so each enclosing TabPage, including
        ' tab pages nested inside other tab pages, is made the selected tab of its own TabControl.
        Dim P As Control = B.Parent
        While P IsNot Nothing
            If TypeOf P Is TabPage Then CType(P.Parent, TabControl).SelectedTab = CType(P, TabPage)
            P = P.Parent
        End While
        ' PerformClick raises Click only for a control that can be selected, and a button on a tab
        ' page that is not in front is not visible, so the tab pages above must be brought forward
        ' first.
        B.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as the user's mouse or keyboard does (OnClick, OnKeyUp, ...).</summary>
    Friend Shared Sub Raise(C As Control, Method As String, Args As EventArgs)
        ' GetMethod looks for a non-public instance method whose single parameter type is exactly
        ' the runtime type of Args; for example, New KeyEventArgs(Keys.Escape) finds
        ' OnKeyDown(KeyEventArgs), and EventArgs.Empty finds OnClick(EventArgs). If nothing
        ' matches, GetMethod returns Nothing and the Invoke call fails.
        C.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(C, {Args})
    End Sub

    ''' <summary>Runs Action and presses OK (the accept button) on each modal dialog it opens, typing nothing.</summary>
    Friend Shared Sub AcceptDialogs(Action As Action)
        UI.Run(Sub()
                   ' A WinForms timer ticks on the UI thread, and a modal dialog runs its own
                   ' message loop, so the ticks keep firing while Action is blocked inside
                   ' ShowDialog. This is how a dialog gets answered without another thread.
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 50}
                   AddHandler Tmr.Tick, Sub()
                                            ' Only a dialog that is modal, visible and has an
                                            ' accept button is pressed, and only the first such
                                            ' form each tick. A dialog without an AcceptButton
                                            ' stays open.
                                            Dim F = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso x.AcceptButton IsNot Nothing)
                                            If F IsNot Nothing Then F.AcceptButton.PerformClick()
                                        End Sub
                   Tmr.Start()
                   Try
                       Action()
                   Finally
                       ' Disposing the timer in Finally stops it from pressing dialogs that later
                       ' code opens, even when Action throws.
                       Tmr.Dispose()
                   End Try
               End Sub)
    End Sub

    ''' <summary>Lets the UI thread run its timers for a while.</summary>
    Friend Shared Sub Wait(Ms As Integer)
        ' The sleep runs on the test thread, so the UI thread's timers keep falling due. DoEvents
        ' then handles the queued messages, such as those ticks, before the caller checks the
        ' forms.
        Thread.Sleep(Ms)
        UI.Run(Sub() Application.DoEvents())
    End Sub

    ''' <summary>The text with runs of spaces as one space, trimmed.</summary>
    Friend Shared Function Spaced(S As String) As String
        ' Only the space character is collapsed, not tabs or line breaks; for example, "a3  +  3
        ' a2b " becomes "a3 + 3 a2b".
        Return Text.RegularExpressions.Regex.Replace(S, " +", " ").Trim()
    End Function

    ''' <summary>
    ''' Each item is converted with CStr, so the list compares as plain strings; an item that CStr
    ''' cannot convert makes this throw.
    ''' </summary>
    Friend Shared Function Items(L As ListBox) As String()
        Return L.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray()
    End Function

    Friend Shared Function Column(G As DataGridView, C As Integer) As String()
        ' The placeholder new row at the grid's end is skipped, and an empty cell (Nothing) reads
        ' as "", so a grid with two filled rows always yields two strings.
        Return G.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) If(CStr(r.Cells(C).Value), "")).ToArray()
    End Function

    ''' <summary>The highest job number the CUPS PDF queue has been given (pending or done). The framework's Process
    ''' is reached through its type: the program's Process stand-in hides the name here.</summary>
    Friend Shared Function LastPdfJob() As Integer
        ' The type is looked up by its full name in the assembly that defines ProcessStartInfo,
        ' then Start is called through InvokeMember, so the call goes to the framework's
        ' Process.Start(ProcessStartInfo).
        Dim Framework = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
        Dim P As Object = Framework.InvokeMember("Start", Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static, Nothing, Nothing, {New ProcessStartInfo("lpstat", "-W all -o PDF") With {.UseShellExecute = False, .RedirectStandardOutput = True}})
        ' All of standard output is read before WaitForExit; waiting first could block if lpstat
        ' filled the output pipe. Multiline makes ^ match each line start, so each "PDF-<n>" job
        ' line yields its number.
        Dim Ids = Text.RegularExpressions.Regex.Matches(P.StandardOutput.ReadToEnd(), "^PDF-(\d+)", Text.RegularExpressions.RegexOptions.Multiline)
        P.WaitForExit()
        ' For example, lines "PDF-7 ..." and "PDF-12 ..." give 12. With no job lines,
        ' DefaultIfEmpty makes the result 0, so a queue that has never printed still compares
        ' below any later job.
        Return Ids.Cast(Of Text.RegularExpressions.Match)().Select(Function(m) CInt(m.Groups(1).Value)).DefaultIfEmpty(0).Max()
    End Function

    ' ---- OPT01 ... opt09: language examples ----

    <Fact>
    Public Sub OPT01_start_folder_and_text_files()
        UI.Run(Sub()
                   ' The three steps before the dialogs run inside one UI.Run, and the
                   ' dialog-raising buttons go through UI.Answer, whose returned lists are chained
                   ' so T holds every entry in click order.
                   Open("OPT01")
                   Assert.StartsWith("REM SAYILAR.TXT", UI.Forms.OPT01.Button6.Text)
                   Click(UI.Forms.OPT01.Button2)
                   Click(UI.Forms.OPT01.Button3)
                   Click(UI.Forms.OPT01.Button5)
               End Sub)
        Dim T = UI.Answer(Sub() Click(UI.Forms.OPT01.Button1))
        T.AddRange(UI.Answer(Sub() Click(UI.Forms.OPT01.Button4)))
        ' The "Yes" and "No" replies are consumed in order; Button6 adds two entries, " 1 " and "
        ' 2 ", which close the expected array.
        T.AddRange(UI.Answer(Sub() Click(UI.Forms.OPT01.Button6), "Yes", "No"))
        Assert.Equal({Application.StartupPath, "DENEME", " 1 ", " 2 "}, T.ToArray())
        ' SAYILAR.TXT is read relative to the current directory; 100 lines is the count the
        ' exercise is expected to write.
        Assert.Equal(100, File.ReadAllLines("SAYILAR.TXT").Length)
        UI.Run(Sub() UI.Forms.OPT01.Close())
    End Sub

    <Fact>
    Public Sub OPT02_GETPUT_adds_and_browses_fixed_length_records()
        ' The file is deleted first so that the record count starts at zero and the length check
        ' below sees exactly one record.
        File.Delete("ELEMANLAR.TXT")
        UI.Run(Sub() Open("OPT02_GETPUT"))
        ' The six replies fill name, address, phone, age, salary and start date in that order; the
        ' salary uses a comma decimal, and the date is read as day.month.year.
        Dim T = UI.Answer(Sub() Click(UI.Forms.OPT02_GETPUT.Button2), "ALİ VELİ", "ANKARA", "5551234567", "30", "1500,5", "06.11.1986")
        Assert.Equal("1 ADET KAYIT OLDU...", T.Last())
        ' One stored record makes the file 126 bytes; the same number is checked again after the
        ' failed adds to prove they wrote nothing.
        Assert.Equal(126, New FileInfo("ELEMANLAR.TXT").Length)
        T = UI.Answer(Sub() Click(UI.Forms.OPT02_GETPUT.Button3), "Cancel")
        Assert.Contains("AD VE SOYAD: ALİ VELİ", T(0))
        Assert.Contains("MAAŞ :1500,5", T(0))
        ' The date typed as "06.11.1986" is shown without the leading zero, so the check proves
        ' the value was stored as a date, not as text.
        Assert.Contains("GİRİŞ: 6.11.1986", T(0))
        ' An age that is not a number, or a salary left empty as Cancel leaves it, ends the add quietly: nothing
        ' is written and the file is closed, so the next add works.
        Assert.Equal(4, UI.Answer(Sub() Click(UI.Forms.OPT02_GETPUT.Button2), "A", "B", "5", "x").Count)
        ' Five entries means the add stopped at the empty salary, before the date prompt.
        Assert.Equal(5, UI.Answer(Sub() Click(UI.Forms.OPT02_GETPUT.Button2), "A", "B", "5", "30", "").Count)
        Assert.Equal(126, New FileInfo("ELEMANLAR.TXT").Length)
        ' The add still works after the two quiet failures, and the count message shows the record
        ' number 2.
        T = UI.Answer(Sub() Click(UI.Forms.OPT02_GETPUT.Button2), "VELİ", "İZMİR", "5551234568", "31", "1600", "07.11.1986")
        Assert.Equal("2 ADET KAYIT OLDU...", T.Last())
        UI.Run(Sub() UI.Forms.OPT02_GETPUT.Close())
    End Sub

    <Fact>
    Public Sub Opt03_and_opt06_operator_examples_run()
        UI.Run(Sub()
                   Open("opt03")
                   Dim F3 = UI.Forms.opt03
                   ' Each button is only clicked; the test passes as long as no click throws,
                   ' since these examples check no output.
                   For Each B In {F3.Button1, F3.Button2, F3.Button3, F3.Button4, F3.Button5, F3.Button6, F3.Button7}
                       B.PerformClick()
                   Next
                   Assert.StartsWith("REM TOPLAMA", F3.Button6.Text)
                   Open("opt06")
                   Dim F6 = UI.Forms.opt06
                   For Each B In {F6.Button1, F6.Button2, F6.Button3, F6.Button4}
                       B.PerformClick()
                   Next
                   Assert.StartsWith("REM XOR", F6.Button4.Text)
                   F3.Close()
                   F6.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Opt07_conditions()
        UI.Run(Sub() Open("opt07"))
        ' Skip(1) drops the first entry, the number prompt, leaving the messages. For example, 47
        ' gets "two digits" and "greater than one", while -50 gets "two digits" and "less than
        ' one".
        Assert.Equal({"RAKAM İKİ BASAMAKLI", "RAKAM BİRDEN FAZLADIR"}, UI.Answer(Sub() Click(UI.Forms.opt07.Button1), "47").Skip(1).ToArray())
        Assert.Equal({"RAKAM İKİ BASAMAKLI", "RAKAM BİRDEN KÜÇÜKTÜR"}, UI.Answer(Sub() Click(UI.Forms.opt07.Button1), "-50").Skip(1).ToArray())
        Assert.Equal("APPLE", UI.Answer(Sub() Click(UI.Forms.opt07.Button2), "2").Last())
        Assert.Equal("RAKAM 8 DEN BÜYÜK", UI.Answer(Sub() Click(UI.Forms.opt07.Button3), "9").Last())
        Assert.Equal("TEK", UI.Answer(Sub() Click(UI.Forms.opt07.Button4), "47").Last())
        ' A non-number leaves a single entry, the prompt itself: the button shows no result
        ' message and does not throw.
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.opt07.Button2), "x"))
        UI.Run(Sub() UI.Forms.opt07.Close())
    End Sub

    <Fact>
    Public Sub Opt08_for_loops_step_up_and_down_and_stop_on_No()
        UI.Run(Sub() Open("opt08"))
        ' T holds one entry per dialog. The first three are the start, end and step inputs, and
        ' Skip(3) leaves the loop's messages, whose first line is the counter: 3, 6, 9, 12, 15.
        Dim T = UI.Answer(Sub() Click(UI.Forms.opt08.Button1), "3", "15", "3", "Yes", "Yes", "Yes", "Yes", "Yes")
        Assert.Equal({"3", "6", "9", "12", "15"}, T.Skip(3).Select(Function(x) x.Split(vbLf)(0)).ToArray())
        ' Counting down with step -3 from 15 to 3 gives the same five values in reverse order.
        T = UI.Answer(Sub() Click(UI.Forms.opt08.Button2), "15", "3", "-3", "Yes", "Yes", "Yes", "Yes", "Yes")
        Assert.Equal({"15", "12", "9", "6", "3"}, T.Skip(3).Select(Function(x) x.Split(vbLf)(0)).ToArray())
        ' Answering No at the first message stops the loop after one step, so only "0=SİYAH"
        ' appears.
        T = UI.Answer(Sub() Click(UI.Forms.opt08.Button4), "No")
        Assert.Equal({"0=SİYAH"}, T.Select(Function(x) x.Split(vbLf)(0)).ToArray())
        ' Two entries: the start value 3 and the end value "x", after which the loop does not run.
        Assert.Equal(2, UI.Answer(Sub() Click(UI.Forms.opt08.Button1), "3", "x").Count)
        UI.Run(Sub() UI.Forms.opt08.Close())
    End Sub

    <Fact>
    Public Sub Opt09_do_and_while_loops()
        UI.Run(Sub() Open("opt09"))
        ' The trace is 5, 8, 11 and 14, then 17 passes the end value 15, so the fifth entry after
        ' the three inputs is the exit message; the fourth Yes answers the message for 14.
        Dim T = UI.Answer(Sub() Click(UI.Forms.opt09.Button1), "5", "15", "3", "Yes", "Yes", "Yes", "Yes")
        Assert.Equal({"ILKDEGER=5", "ILKDEGER=8", "ILKDEGER=11", "ILKDEGER=14", "DO....LOOP DÖNGÜSÜNDEN ÇIKILDI..."}, T.Skip(3).Select(Function(x) x.Split(vbLf)(0)).ToArray())
        ' The trace is 15, 12 and 9, then 6 falls below 7, so the loop exits after three messages.
        T = UI.Answer(Sub() Click(UI.Forms.opt09.Button2), "15", "7", "3", "Yes", "Yes", "Yes")
        Assert.Equal({"ILKDEGER=15", "ILKDEGER=12", "ILKDEGER=9", "WHILE....END WHILE  DÖNGÜSÜNDEN ÇIKILDI..."}, T.Skip(3).Select(Function(x) x.Split(vbLf)(0)).ToArray())
        ' An empty start value ends the button after its first prompt.
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.opt09.Button1), ""))
        UI.Run(Sub() UI.Forms.opt09.Close())
    End Sub

    <Fact>
    Public Sub Escape_hides_the_lesson_forms_and_closes_the_drawing_forms()
        UI.Run(Sub()
                   For Each N In {"OPT01", "opt07", "Opt10_saat", "OPT12_piston", "Opt13_bayrak"}
                       Open(N)
                       ' The form is found by its Name among the open forms, because the names in
                       ' the list differ in case from the UI.Forms members.
                       Dim F = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = N)
                       Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                       Assert.False(F.Visible)
                       ' For example, "OPT01" and "opt07" are five characters long with the opt
                       ' prefix, so their forms must survive Escape, only hidden; "Opt10_saat" is
                       ' not, so its form must be disposed.
                       Assert.Equal(N.StartsWith("opt", StringComparison.OrdinalIgnoreCase) AndAlso N.Length = 5, Not F.IsDisposed)
                   Next
               End Sub)
    End Sub

    ' ---- drawing and animation ----

    <Fact>
    Public Sub Opt10_clock_and_OPT12_piston_run_on_their_timers()
        Dim Left1 As Integer
        UI.Run(Sub()
                   Open("Opt10_saat")
                   Open("OPT12_piston")
                   ' The piston label's position is read before any timer tick, so a change after
                   ' the wait shows that the timer moved it.
                   Left1 = UI.Forms.OPT12_piston.Label1.Left
               End Sub)
        ' After 1.5 s of timer ticks, the clock's timer must still be enabled and its width 600.
        Wait(1500)
        UI.Run(Sub()
                   Assert.True(UI.Forms.Opt10_saat.Timer1.Enabled)
                   Assert.Equal(600, UI.Forms.Opt10_saat.Width)
                   Assert.NotEqual(Left1, UI.Forms.OPT12_piston.Label1.Left)
                   UI.Forms.Opt10_saat.Close()
                   UI.Forms.OPT12_piston.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Opt13_bayrak_draws_copies_and_prints_the_flag()
        ' The highest PDF job number is read before printing, so a larger number afterwards proves
        ' that the print reached the queue.
        Dim Jobs = LastPdfJob()
        UI.Run(Sub()
                   Open("Opt13_bayrak")
                   Assert.Equal(New Size(600, 400), UI.Forms.Opt13_bayrak.PictureBox1.Image.Size)
                   ' A right mouse-down at (10,10) on the picture opens the context menu; closing
                   ' it right away leaves its items available to PerformClick from the test.
                   Raise(UI.Forms.Opt13_bayrak.PictureBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0))
                   UI.Forms.Opt13_bayrak.ContextMenuStrip1.Close()
               End Sub)
        ' Item 2 copies the picture: the first entry is the confirmation message, and the
        ' clipboard must then hold an image.
        Dim T = UI.Answer(Sub() UI.Forms.Opt13_bayrak.ContextMenuStrip1.Items(2).PerformClick())
        Assert.StartsWith("RESİM HAFIZAYA ALINDI", T(0))
        UI.Run(Sub() Assert.True(Clipboard.ContainsImage()))
        ' Item 3 prints; its print dialog is answered with OK by AcceptDialogs.
        AcceptDialogs(Sub() UI.Forms.Opt13_bayrak.ContextMenuStrip1.Items(3).PerformClick())
        Assert.True(LastPdfJob() > Jobs)
        ' DOSYAYA_KAYDET, RESİM TEMİZLE, DOSYADAN RESİM AÇ; the dialogs start in a folder without pictures.
        Dim PNG = Path.Combine(Act.TempDir(), "b.png"), Empty = Act.TempDir()
        ' Item 1 saves the drawing, with PNG given as the chosen file, into the otherwise empty
        ' temp folder.
        Act.Modal(Sub()
                      UI.Forms.Opt13_bayrak.SaveFileDialog1.InitialDirectory = Empty
                      UI.Forms.Opt13_bayrak.ContextMenuStrip1.Items(1).PerformClick()
                  End Sub, Act.FileName(PNG))
        Act.Modal(Sub()
                      ' Item 4 clears the picture box, leaving no image.
                      UI.Forms.Opt13_bayrak.ContextMenuStrip1.Items(4).PerformClick()
                      Assert.Null(UI.Forms.Opt13_bayrak.PictureBox1.Image)
                      ' Copying with no picture runs here inside the same modal block, before item
                      ' 5 opens the saved PNG.
                      UI.Forms.Opt13_bayrak.ContextMenuStrip1.Items(2).PerformClick()
                      UI.Forms.Opt13_bayrak.OpenFileDialog1.InitialDirectory = Empty
                      UI.Forms.Opt13_bayrak.ContextMenuStrip1.Items(5).PerformClick()
                  End Sub, Act.FileName(PNG))
        UI.Run(Sub()
                   ' The reopened file has the drawing's 600×400 size, so the save and the open
                   ' round-trip the whole image.
                   Assert.Equal(New Size(600, 400), UI.Forms.Opt13_bayrak.PictureBox1.Image.Size)
                   ' Item 0 leaves an image in the box again.
                   UI.Forms.Opt13_bayrak.ContextMenuStrip1.Items(0).PerformClick()
                   Assert.NotNull(UI.Forms.Opt13_bayrak.PictureBox1.Image)
                   UI.Forms.Opt13_bayrak.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Opt14_2D_quadratic_roots()
        UI.Run(Sub()
                   Open("Opt14_2D")
                   Dim F = UI.Forms.Opt14_2D
                   ' With a=2, b=5 and c=2, the discriminant is 25 - 16 = 9, so the roots are (-5
                   ' - 3)/4 = -2 and (-5 + 3)/4 = -0,5.
                   F.TextBox1.Text = "2" : F.TextBox2.Text = "5" : F.TextBox3.Text = "2"
                   Click(F.Button1)
                   Assert.Equal({"9", "İKİ KÖK VARDIR", "-2", "-0,5"}, {F.TextBox4.Text, F.Label1.Text, F.TextBox5.Text, F.TextBox6.Text})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Opt14_2D_both_buttons_agree_on_zero_and_negative_discriminant()
        UI.Run(Sub()
                   Open("Opt14_2D")
                   Dim F = UI.Forms.Opt14_2D
                   ' Both buttons must give the same results for the same three inputs.
                   For Each B In {F.Button1, F.Button2}
                       ' With 2, 4, 2 the discriminant is 16 - 16 = 0 and there is one root, -4/4
                       ' = -1; the second root box stays empty.
                       F.TextBox1.Text = "2" : F.TextBox2.Text = "4" : F.TextBox3.Text = "2"
                       B.PerformClick()
                       Assert.Equal({"0", "TEK KÖK VARDIR", "-1", ""}, {F.TextBox4.Text, F.Label1.Text, F.TextBox5.Text, F.TextBox6.Text})
                       ' With 8, 5, 2 the discriminant is 25 - 64 < 0, so both root boxes are
                       ' emptied.
                       F.TextBox1.Text = "8" : F.TextBox2.Text = "5" : F.TextBox3.Text = "2"
                       B.PerformClick()
                       Assert.Equal({"HİÇ KÖK YOKTUR", "", ""}, {F.Label1.Text, F.TextBox5.Text, F.TextBox6.Text})
                       ' With 3, 5, 2 the discriminant is 25 - 24 = 1, giving (-5 - 1)/6 = -1 and
                       ' (-5 + 1)/6 = -0,666….
                       F.TextBox1.Text = "3" : F.TextBox2.Text = "5" : F.TextBox3.Text = "2"
                       B.PerformClick()
                       Assert.Equal({"1", "-1"}, {F.TextBox4.Text, F.TextBox5.Text})
                       Assert.StartsWith("-0,666666", F.TextBox6.Text)
                   Next
               End Sub)
        ' DOSYA → KAYDET, the boxes cleared from the form's right-click menu, DOSYA → AÇ.
        Dim TXT = Path.Combine(Act.TempDir(), "K.TXT")
        ' The save writes the last inputs, 3, 5, 2, then the discriminant and both roots, as one
        ' value per line.
        Act.Modal(Sub() UI.Forms.Opt14_2D.KAYDETToolStripMenuItem.PerformClick(), Act.FileName(TXT))
        Assert.Equal({"3", "5", "2", "1", "-1", "-0,6666667"}, File.ReadAllLines(TXT).Take(6).ToArray())
        Act.Modal(Sub()
                      ' The boxes are cleared through the form's right-click menu, and Button1 is
                      ' clicked on the empty boxes before AÇ reloads the file.
                      Act.Menu(UI.Forms.Opt14_2D, UI.Forms.Opt14_2D.ContextMenuStrip1, "DEĞERLERİ_TEMİZLE")
                      UI.Forms.Opt14_2D.Button1.PerformClick()
                      UI.Forms.Opt14_2D.AÇToolStripMenuItem.PerformClick()
                  End Sub, Act.FileName(TXT))
        UI.Run(Sub()
                   ' After the open, TextBox1 and the second root show the values that were saved,
                   ' not what the click on the empty boxes left.
                   Assert.Equal({"3", "-0,6666667"}, {UI.Forms.Opt14_2D.TextBox1.Text, UI.Forms.Opt14_2D.TextBox6.Text})
                   UI.Forms.Opt14_2D.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub UYG06_cross_hatching_and_soru10_graphs()
        UI.Run(Sub()
                   Open("UYG06")
                   Click(UI.Forms.UYG06.Button2)
                   ' Button2 draws a 600×600 picture, and Button3 removes it, leaving Image as
                   ' Nothing.
                   Assert.Equal(New Size(600, 600), UI.Forms.UYG06.PictureBox1.Image.Size)
                   Click(UI.Forms.UYG06.Button3)
                   Assert.Null(UI.Forms.UYG06.PictureBox1.Image)
                   UI.Forms.UYG06.Close()
                   Open("soru10_grafik")
                   Dim F = UI.Forms.soru10_grafik
                   Dim Names As New List(Of String)
                   ' Each graph button must leave a Bitmap and set Label1 to its formula; the
                   ' names are collected to compare their order.
                   For Each B In {F.Button1, F.Button2, F.Button3, F.Button4, F.Button5, F.Button6}
                       Click(B)
                       Assert.IsType(Of Bitmap)(F.PictureBox1.Image)
                       Names.Add(F.Label1.Text)
                   Next
                   Assert.Equal({"Y=X", "Y=2X", "Y=Sin(X)", "Y=Cos(X)", "Y=X^2", "Y=X^2-5"}, Names.ToArray())
                   ' Y=X rises: its line runs from the bottom-left corner to the top-right one.
                   Click(F.Button1)
                   Dim P As Bitmap = F.PictureBox1.Image
                   ' X and Y are fractions of the picture's size, and Y counts down from the top,
                   ' so (0.1, 0.9) is near the bottom-left; a red channel below 128 counts as ink.
                   Dim Ink = Function(X As Double, Y As Double) P.GetPixel(CInt(P.Width * X), CInt(P.Height * Y)).R < 128
                   Assert.Equal({True, True, False}, {Ink(0.1, 0.9), Ink(0.9, 0.1), Ink(0.1, 0.1)})
               End Sub)
        ' Button7 copies the graph: the first entry is the confirmation, and the clipboard must
        ' then hold an image.
        Dim T = UI.Answer(Sub() Click(UI.Forms.soru10_grafik.Button7))
        Assert.StartsWith("Grafik hafızaya kopyalandı", T(0))
        UI.Run(Sub()
                   Assert.True(Clipboard.ContainsImage())
                   UI.Forms.soru10_grafik.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Soru10_copy_before_any_graph_copies_nothing()
        UI.Run(Sub() Open("soru10_grafik"))
        ' With no graph drawn yet, the copy button shows no message at all.
        Assert.Empty(UI.Answer(Sub() Click(UI.Forms.soru10_grafik.Button7)))
        UI.Run(Sub()
                   ' The graphs are still drawn and copied as before.
                   Click(UI.Forms.soru10_grafik.Button3)
                   Assert.IsType(Of Bitmap)(UI.Forms.soru10_grafik.PictureBox1.Image)
               End Sub)
        Assert.StartsWith("Grafik hafızaya kopyalandı", UI.Answer(Sub() Click(UI.Forms.soru10_grafik.Button7))(0))
        UI.Run(Sub() UI.Forms.soru10_grafik.Close())
    End Sub

    ' ---- money, dates, tables ----

    <Fact>
    Public Sub OPT18_TOPLAOKU_sums_the_grid_and_reads_it_in_words()
        UI.Run(Sub()
                   Open("OPT18_TOPLAOKU")
                   Dim G = UI.Forms.OPT18_TOPLAOKU.DataGridView1
                   ' The sum is 1234,56 + 1000 + 21000 = 23234,56, shown with a thousands dot and
                   ' a lira sign; the test sets the current cell before reading it.
                   G.Rows.Add("1234,56") : G.Rows.Add("1000") : G.Rows.Add("21000")
                   G.CurrentCell = G(0, 1)
                   Assert.Equal("23.234,56 ₺", UI.Forms.OPT18_TOPLAOKU.TextBox1.Text)
                   ' The words give the lira part, then the kuruş part, with the spacing exactly
                   ' as the exercise builds it.
                   Assert.Equal("yirmiüçbin  ikiyüzotuzdört TL ellialtı kuruş", UI.Forms.OPT18_TOPLAOKU.TextBox2.Text)
                   UI.RowsFitFont(G)
                   ' Button2 inserts an empty row at the current row (row 1, "1000"), pushing that
                   ' row down.
                   Click(UI.Forms.OPT18_TOPLAOKU.Button2)
                   Assert.Equal({"1234,56", "", "1000", "21000"}, Column(G, 0))
                   G.CurrentCell = G(0, 2)
                   ' With row 2 ("1000") current, Button1 deletes it, leaving the blank row in
                   ' place.
                   Click(UI.Forms.OPT18_TOPLAOKU.Button1)
                   Assert.Equal({"1234,56", "", "21000"}, Column(G, 0))
                   UI.Forms.OPT18_TOPLAOKU.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OPT18_TOPLAOKU_words_of_thousands_billions_and_the_limit()
        UI.Run(Sub()
                   Dim F = UI.Forms.OPT18_TOPLAOKU
                   ' The exact spacing is pinned: 2000 gives three spaces before TL, and 5 000 000
                   ' 000 gives two.
                   Assert.Equal("ikibin   TL ", F.YTLOKU(2000))
                   Assert.Equal("beşmilyar  TL ", F.YTLOKU(5000000000.0))
                   ' 10^12 gets the apology instead of words.
                   Assert.Equal("ÖZÜR DİLERİM BUNU OKUYAMAM!", F.YTLOKU(10 ^ 12))
               End Sub)
    End Sub

    <Fact>
    Public Sub OPT19_FAIZ_loan_schedule()
        UI.Run(Sub()
                   Open("OPT19_FAIZ")
                   Dim F = UI.Forms.OPT19_FAIZ
                   UI.RowsFitFont(F.DataGridView2)
                   ' Rate 1,23, then 0,05 and 0,15 from the combos, 16 months, a 5000 loan and a
                   ' start date of 25/01/2012.
                   F.TextBox1.Text = "1,23" : F.ComboBox1.Text = "0,05" : F.ComboBox2.Text = "0,15"
                   F.TextBox2.Text = "16" : F.TextBox3.Text = "5000" : F.TextBox4.Text = "25/01/2012"
                   Click(F.Button1)
                   Dim G = F.DataGridView1
                   ' Row 1 is the first month. 5000 × 1,23% = 61,5; 5% and 15% of that are 3,08
                   ' and 9,22; 279,34 + 61,5 + 3,08 + 9,22 = 353,14; 5000 - 279,34 = 4720,66; the
                   ' date moves one month on.
                   Assert.Equal({"353,14", "279,34", "61,5", "3,08", "9,22", "4720,66", "25/02/2012"}, Enumerable.Range(0, 7).Select(Function(c) CStr(G(c, 1).Value)).ToArray())
                   ' After the 16th month the remaining balance in column 5 is 0.
                   Assert.Equal("0", CStr(G(5, 16).Value))
                   Assert.Equal("TOP", CStr(G.Rows(17).HeaderCell.Value))
                   ' The totals row sums each column: the principal parts add up to the loan,
                   ' 5000, and the two tax columns are about 5% and 15% of the total interest,
                   ' 541,88.
                   Assert.Equal({"5650,26", "5000", "541,88", "27,09", "81,28"}, Enumerable.Range(0, 5).Select(Function(c) CStr(G(c, 17).FormattedValue)).ToArray())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OPT20_functions_of_numbers_dates_and_files()
        UI.Run(Sub() Open("OPT20"))
        ' F clicks the button chosen from the OPT20 form with the given replies and returns the
        ' entries as an array, so each check is one line.
        Dim F As Func(Of Func(Of OPT20, Button), String(), String()) =
            Function(B, A) UI.Answer(Sub() Click(B(UI.Forms.OPT20)), A).ToArray()
        Assert.Equal({"60"}, F(Function(x) x.Button1, {}))
        Assert.Equal({"8", "15", "18", "20", "25"}, F(Function(x) x.Button2, {}))
        Assert.Equal({"65", "97"}, F(Function(x) x.Button3, {}))
        Assert.Equal({"EV", "HOUSE"}, F(Function(x) x.Button4, {}))
        Assert.Equal({"A", "a"}, F(Function(x) x.Button5, {}))
        Assert.Equal({"8.03.2012", "12.07.2012", "29.01.2012 11:00:00"}, F(Function(x) x.Button8, {}))
        ' The expected age is derived from today's year, so the check does not depend on when it
        ' runs.
        Assert.Equal({(Today.Year - 1965).ToString()}, F(Function(x) x.Button9, {}))
        ' Skip(1) drops the date prompt; 15.05.2012 falls in week 20 by the exercise's count.
        Assert.Equal({"GÜN:15", "HAFTA:20", "AY:5", "YIL:2012"}, F(Function(x) x.Button10, {"15.05.2012"}).Skip(1).ToArray())
        Assert.Equal("14", F(Function(x) x.Button14, {})(0))
        Assert.True(File.Exists(F(Function(x) x.Button12, {})(0)))
        ' An empty reply and then No: the second entry is a found file's path followed by "
        ' BULUNDU", which is stripped before checking that the file exists.
        Dim Found = F(Function(x) x.Button13, {"", "No"})
        Assert.True(File.Exists(Found(1).Replace(" BULUNDU", "")))
        ' Button15 writes gizli.txt in the current directory; its content is read back directly.
        F(Function(x) x.Button15, {})
        Assert.Equal("Gizli dosya olacak", File.ReadAllText("gizli.txt"))
        Assert.True(IsNumeric(F(Function(x) x.Button16, {})(0)))
        UI.Run(Sub() UI.Forms.OPT20.Close())
    End Sub

    <Fact>
    Public Sub OPT22_TRIG_table_print_and_preview()
        Dim Jobs = LastPdfJob()
        UI.Run(Sub()
                   Open("OPT22_TRIG")
                   Dim G = UI.Forms.OPT22_TRIG.DataGridView1
                   ' Row n holds n degrees: row 30 gives sin 0,5, cos 0,866025 and tan 0,57735.
                   Assert.Equal({"0,5", "0,866025", "0,57735"}, {CStr(G(1, 30).Value), CStr(G(2, 30).Value), CStr(G(3, 30).Value)})
                   ' Tan is undefined at 90° and 270°, so those cells hold text instead of a
                   ' number.
                   Assert.Equal({"TANIMSIZ", "TANIMSIZ"}, {CStr(G(3, 90).Value), CStr(G(3, 270).Value)})
                   UI.RowsFitFont(G)
                   Assert.NotNull(UI.Forms.OPT22_TRIG.PictureBox1.Image)
               End Sub)
        UI.Run(Sub()
                   Dim G = UI.Forms.OPT22_TRIG.DataGridView1
                   Dim First = UI.Forms.OPT22_TRIG.PictureBox1.Image
                   ' With row 100 current, the preview button must replace the picture with a new
                   ' Image object.
                   G.CurrentCell = G(0, 100)
                   Click(UI.Forms.OPT22_TRIG.Button4)
                   Assert.NotSame(First, UI.Forms.OPT22_TRIG.PictureBox1.Image)
                   ' The preview dialog is closed once it is up; its pages are counted as they are drawn.
                   Dim Pages = 0
                   ' Counting PrintPage calls gives the number of pages the preview renders, 10.
                   AddHandler UI.Forms.OPT22_TRIG.PrintDocument1.PrintPage, Sub(s, e) Pages += 1
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 200}
                   AddHandler Tmr.Tick, Sub()
                                            ' The timer closes the first visible preview dialog,
                                            ' which ends the modal call in Click below; the timer
                                            ' is disposed right after so it cannot close a later
                                            ' dialog.
                                            Dim P = Application.OpenForms.OfType(Of PrintPreviewDialog)().FirstOrDefault(Function(x) x.Visible)
                                            If P IsNot Nothing Then P.Close()
                                        End Sub
                   Tmr.Start()
                   Click(UI.Forms.OPT22_TRIG.Button1)
                   Tmr.Dispose()
                   Assert.Equal(10, Pages)
               End Sub)
        ' Printed after the preview, which under Mono leaves its preview controller on the document.
        AcceptDialogs(Sub() Click(UI.Forms.OPT22_TRIG.Button2))
        Assert.True(LastPdfJob() > Jobs)
        UI.Run(Sub() UI.Forms.OPT22_TRIG.Close())
    End Sub

    <Fact>
    Public Sub OPT22_TRIG_preview_starts_at_the_0_degree_row()
        ' The page's first table row lies 31-37 mm from the top, the second 37-43 mm; the SİNÜS column 80-110 mm,
        ' its text right-aligned. Sin 0° is "0", at the column's right end; Sin 1° is "0,017452", reaching its middle.
        ' The page's background is left transparent: ink is an opaque dark pixel.
        Dim Middle = Function(Row As Integer) As Boolean
                         ' The picture is read anew on each call, because the preview button
                         ' replaces the Image.
                         Dim P As Bitmap = UI.Forms.OPT22_TRIG.PictureBox1.Image
                         Dim Dpi As Single
                         Using G = Graphics.FromImage(P)
                             ' The DPI of a Graphics made on the bitmap gives the pixels per
                             ' millimetre; for example, at 96 dpi Px(85) = CInt(85 × 96 / 25.4) =
                             ' 321.
                             Dpi = G.DpiX
                         End Using
                         Dim Px = Function(Mm As Double) CInt(Mm * Dpi / 25.4)
                         ' Row 0's band starts at 31 mm and row 1's at 37 mm; only the inner 1-5
                         ' mm of the band are scanned, so ruling lines at the edges are not
                         ' counted.
                         Dim Top = 31 + 6 * Row
                         For X = Px(85) To Px(100)
                             For Y = Px(Top + 1) To Px(Top + 5)
                                 Dim C = P.GetPixel(X, Y)
                                 ' Alpha above 128 skips the transparent background; any dark
                                 ' opaque pixel in the middle of the column counts.
                                 If C.A > 128 AndAlso C.GetBrightness() < 0.5 Then Return True
                             Next
                         Next
                         Return False
                     End Function
        UI.Run(Sub()
                   Open("OPT22_TRIG")
                   ' At load the page starts at 0°: "0" stays at the right end, so row 0 has no
                   ' ink in the middle, while 1° does.
                   Assert.Equal({False, True}, {Middle(0), Middle(1)})
                   ' ÖN İZLEME starts the page at the current row (100°), and with no current row at 0° as the load does.
                   Dim G = UI.Forms.OPT22_TRIG.DataGridView1
                   G.CurrentCell = G(0, 100)
                   Click(UI.Forms.OPT22_TRIG.Button4)
                   ' From 100°, both rows hold long sine values, so both middles have ink.
                   Assert.Equal({True, True}, {Middle(0), Middle(1)})
                   ' With no current cell, the preview falls back to 0°.
                   G.CurrentCell = Nothing
                   Click(UI.Forms.OPT22_TRIG.Button4)
                   Assert.Equal({False, True}, {Middle(0), Middle(1)})
                   UI.Forms.OPT22_TRIG.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OPT23_PASCAL_triangle_and_OPT24_BINOM_expansion()
        UI.Run(Sub()
                   Open("OPT23_PASCAL")
                   UI.Forms.OPT23_PASCAL.TextBox1.Text = "4"
                   ' With n = 4, the grid has 2n + 1 = 9 columns, and each row's numbers are
                   ' spaced one column apart.
                   Click(UI.Forms.OPT23_PASCAL.Button1)
                   Dim G = UI.Forms.OPT23_PASCAL.DataGridView1
                   Assert.Equal(9, G.ColumnCount)
                   ' & "" turns Nothing cells into "", so row 0 shows a single 1 in the centre
                   ' column.
                   Assert.Equal({"", "", "", "", "1", "", "", "", ""}, Enumerable.Range(0, 9).Select(Function(c) G(c, 0).Value & "").ToArray())
                   ' Row 4 holds 1 4 6 4 1 in the even columns.
                   Assert.Equal({"1", "", "4", "", "6", "", "4", "", "1"}, Enumerable.Range(0, 9).Select(Function(c) G(c, 4).Value & "").ToArray())
                   UI.Forms.OPT23_PASCAL.Close()
                   Open("OPT24_BINOM")
                   Dim F = UI.Forms.OPT24_BINOM
                   F.TextBox1.Text = "a" : F.TextBox2.Text = "b" : F.TextBox3.Text = "3"
                   ' (a + b)^3 expands with the exponents written as digits after the letters;
                   ' Spaced removes the layout's extra spaces.
                   Click(F.Button1)
                   Assert.Equal("a3 + 3 a2b + 3 ab2 + b3", Spaced(F.RichTextBox1.Text))
                   ' Index 1 of the combo makes the terms alternate in sign, since (a - b)^3 is
                   ' asked.
                   F.ComboBox1.SelectedIndex = 1
                   Click(F.Button1)
                   Assert.Equal("a3 - 3 a2b + 3 ab2 - b3", Spaced(F.RichTextBox1.Text))
                   F.ComboBox1.SelectedIndex = 0
                   ' The terms are built as text, so "4a" squared is written 42a2, and 2·4a·xy as
                   ' "2 4axy".
                   F.TextBox1.Text = "4a" : F.TextBox2.Text = "xy" : F.TextBox3.Text = "2"
                   Click(F.Button1)
                   Assert.Equal("42a2 + 2 4axy + x2y2", Spaced(F.RichTextBox1.Text))
                   F.TextBox3.Text = "4"
                   ' Button3 shows the Pascal form filled for n = 4, where row 4, column 4 holds
                   ' C(4,2) = 6.
                   Click(F.Button3)
                   Assert.True(UI.Forms.OPT23_PASCAL.Visible)
                   Assert.Equal("6", CStr(UI.Forms.OPT23_PASCAL.DataGridView1(4, 4).Value))
                   UI.Forms.OPT23_PASCAL.Close()
               End Sub)
        Dim T = UI.Answer(Sub()
                              ' An exponent of 21 gets the refusal message instead of an
                              ' expansion.
                              UI.Forms.OPT24_BINOM.TextBox3.Text = "21"
                              Click(UI.Forms.OPT24_BINOM.Button1)
                          End Sub)
        Assert.Equal({"HESAPLAYAMAM!"}, T.ToArray())
        UI.Run(Sub() UI.Forms.OPT24_BINOM.Close())
    End Sub

    ' ---- UYG applications ----

    <Fact>
    Public Sub UYG03_series_and_UYG04_days_of_2012()
        UI.Run(Sub()
                   Open("UYG03")
                   StringAssert(UI.Forms.UYG03.Label1.Text, "500'e kadar")
                   Click(UI.Forms.UYG03.Button1)
                   ' Each term is twice the previous plus one; 255 is the last below 500, since
                   ' the next would be 511.
                   Assert.Equal({"1", "3", "7", "15", "31", "63", "127", "255"}, Items(UI.Forms.UYG03.ListBox1))
                   Click(UI.Forms.UYG03.Button2)
                   ' Button2 empties the list.
                   Assert.Empty(Items(UI.Forms.UYG03.ListBox1))
                   UI.Forms.UYG03.Close()
                   Open("UYG04")
                   ' Also where dates are written month first: the 366 days are the same.
                   Dim C = Thread.CurrentThread.CurrentCulture
                   ' The culture is switched only around this click, and it is restored in Finally
                   ' so later steps and tests run under the thread's old culture.
                   Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                   Try
                       Click(UI.Forms.UYG04.Button1)
                   Finally
                       Thread.CurrentThread.CurrentCulture = C
                   End Try
                   ' 2012 is a leap year, so the file holds 366 days, one per line.
                   Assert.Equal(366, File.ReadAllLines("2012.txt").Length)
                   ' A second click must rewrite the file rather than add to it, as the count of
                   ' 366 checked after the block shows.
                   Click(UI.Forms.UYG04.Button1)
                   Click(UI.Forms.UYG04.Button2)
                   UI.Forms.UYG04.Close()
               End Sub)
        Dim L = File.ReadAllLines("2012.txt")
        Assert.Equal(366, L.Length)
        ' Each line is day.month.year and the Turkish day name; 1 January 2012 was a Sunday and 31
        ' December a Monday.
        Assert.Equal("1.01.2012-Pazar", L(0))
        Assert.Equal("31.12.2012-Pazartesi", L(365))
    End Sub

    Private Shared Sub StringAssert(Text As String, Part As String)
        ' The arguments are swapped so callers pass the text first and the part second, the
        ' reverse of Assert.Contains.
        Assert.Contains(Part, Text)
    End Sub

    <Fact>
    Public Sub UYG10_triangle_type_from_two_angles()
        UI.Run(Sub() Open("UYG10"))
        ' K gives the two angles and returns the last entry, the verdict; the third angle is 180
        ' minus the two.
        Dim K As Func(Of String, String, String) = Function(A, B) UI.Answer(Sub() Click(UI.Forms.UYG10.Button1), A, B).Last()
        ' 70 and 60 leave 50, so all three angles differ.
        Assert.Equal("ÇEŞİTKENAR ÜÇGENDİR", K("70", "60"))
        Assert.Equal("EŞ KENAR ÜÇGENDİR", K("60", "60"))
        ' 100 + 80 already reaches 180, so no third angle remains.
        Assert.Equal("BÖYLE BİR ÜÇGEN YOKTUR!", K("100", "80"))
        ' 40 and 100 leave 40, so two angles are equal.
        Assert.Equal("İKİZ KENAR ÜÇGENDİR", K("40", "100"))
        UI.Run(Sub() UI.Forms.UYG10.Close())
    End Sub

    ' ---- soru exercises ----

    <Fact>
    Public Sub Soru01_adds_mixed_and_simple_fractions()
        UI.Run(Sub()
                   Open("soru01_rasyonel")
                   Dim F = UI.Forms.soru01_rasyonel
                   Assert.StartsWith("SORU:", F.Label2.Text)
                   Dim Sum As Func(Of String, String, String) = Function(A, B)
                                                                   F.TextBox1.Text = A : F.TextBox2.Text = B
                                                                   Click(F.Button1)
                                                                   Return F.TextBox3.Text
                                                               End Function
                   ' "2/3/8" is read as 2 3/8. 3/8 + 7/13 = (39 + 56)/104 = 95/104, so the sum is
                   ' 2 95/104, written in the same whole/numerator/denominator form.
                   Assert.Equal("2/95/104", Sum("2/3/8", "7/13"))
                   Assert.Equal("5/6", Sum("1/2", "1/3"))
                   ' A whole result is written without a fraction.
                   Assert.Equal("1", Sum("1/2", "1/2"))
                   ' A negative sum comes out as a plain fraction: -1 1/2 + 1/4 = -5/4.
                   Assert.Equal("-5/4", Sum("-1/1/2", "1/4"))
                   Assert.Equal("3/1/2", Sum("3", "1/2"))
                   ' An empty first box counts as zero.
                   Assert.Equal("1/2", Sum("", "1/2"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Soru02_lcm_and_gcd_by_the_division_ladder()
        UI.Run(Sub()
                   Open("soru02_okek")
                   Dim F = UI.Forms.soru02_okek
                   Click(F.Button3)
                   ' The ladder's divisor column is read with empty cells dropped and any trailing
                   ' "*" trimmed, leaving the prime factors 2, 2, 3, 3, 5.
                   Assert.Equal({"2", "2", "3", "3", "5"}, Column(F.DataGridView1, 2).Where(Function(x) x <> "").Select(Function(x) x.TrimEnd("*"c)).ToArray())
                   Assert.Equal({"2*2*3*3*5=180", "3*5=15", "2*2=4"}, {F.TextBox1.Text, F.TextBox2.Text, F.TextBox3.Text})
                   UI.RowsFitFont(F.DataGridView1)
                   ' With 7 and 9 the only result is 3·3·7 = 63; the other two boxes stay empty.
                   F.DataGridView1(0, 0).Value = 7 : F.DataGridView1(1, 0).Value = 9
                   Click(F.Button3)
                   Assert.Equal({"3*3*7=63", "", ""}, {F.TextBox1.Text, F.TextBox2.Text, F.TextBox3.Text})
                   ' With 1 and 1 there is no factor, so all three boxes and the first divisor
                   ' cell are empty.
                   F.DataGridView1(0, 0).Value = 1 : F.DataGridView1(1, 0).Value = 1
                   Click(F.Button3)
                   Assert.Equal({"", "", "", ""}, {F.TextBox1.Text, F.TextBox2.Text, F.TextBox3.Text, Column(F.DataGridView1, 2)(0)})
                   Click(F.Button4)
                   Assert.Equal("", F.TextBox1.Text)
                   ' Button1 adds a number column (4 columns), and Button2 removes it again.
                   Click(F.Button1)
                   Assert.Equal(4, F.DataGridView1.ColumnCount)
                   Click(F.Button2)
                   Assert.Equal(3, F.DataGridView1.ColumnCount)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Soru03_combinations_without_overflow()
        UI.Run(Sub()
                   Open("soru03_kombinasyon")
                   Dim F = UI.Forms.soru03_kombinasyon
                   ' Each case gives n, r and C(n,r). When r > n the result is 0. C(60,30) =
                   ' 118264581564861424 still fits a Long even though 60! does not, so it can only
                   ' be reached without forming the factorials.
                   For Each C In {({"8", "5", "56"}), ({"20", "10", "184756"}), ({"5", "5", "1"}), ({"5", "7", "0"}), ({"10", "30", "0"}), ({"60", "30", "118264581564861424"})}
                       F.TextBox1.Text = C(0) : F.TextBox2.Text = C(1)
                       Click(F.Button1)
                       Assert.Equal(C(2), F.TextBox3.Text)
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Soru08_evaluates_by_operator_precedence()
        UI.Run(Sub()
                   Open("soru08_hesapla")
                   Dim F = UI.Forms.soru08_hesapla
                   ' The cases check precedence and degree arguments: -5 + 6/3 = -3; 6/-3 + cos
                   ' 60° = -2 + 0,5; 2^3 · sin 30° = 8 · 0,5 = 4; 3 - 2^3 = -5; 2^0,5 =
                   ' 1,414213562373; 10^30 is shown as 1E+30.
                   For Each C In {({"-5+6/3", "-3"}), ({"6/-3+cos(60)", "-1,5"}), ({"2,5*4", "10"}), ({"2^3*sin(30)", "4"}),
                                  ({"1-cos(60)", "0,5"}), ({"3-2^3", "-5"}), ({"2^sin(30)", "1,414213562373"}), ({"10^30", "1E+30"})}
                       F.TextBox1.Text = C(0)
                       Click(F.Button1)
                       Assert.Equal(C(1), F.TextBox2.Text)
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Soru09_credit_weighted_average_and_notes_file()
        UI.Run(Sub()
                   Open("soru09_ortalama")
                   Dim F = UI.Forms.soru09_ortalama
                   Click(F.Button3)
                   ' Button3 fills the grid with 24 courses.
                   Assert.Equal(24, Column(F.DataGridView1, 0).Length)
                   ' Grades AA and BB on the first two courses give 0,35 as the average from
                   ' Button5.
                   F.DataGridView1(3, 0).Value = "AA" : F.DataGridView1(3, 1).Value = "BB"
                   Click(F.Button5)
                   Assert.Equal("0,35", F.TextBox1.Text)
                   F.DataGridView1(2, 0).Value = "altı"
                   ' A credit written as text makes Button1 throw an InvalidCastException, which
                   ' the test expects.
                   Assert.ThrowsAny(Of InvalidCastException)(Sub() Click(F.Button1))
                   F.DataGridView1(2, 0).Value = "6"
                   Click(F.Button4)
                   Click(F.Button5)
               End Sub)
        ' The save runs inside UI.Answer so its messages are answered; the file then holds 24
        ' records of 62 bytes each.
        UI.Answer(Sub() Click(UI.Forms.soru09_ortalama.Button1))
        Assert.Equal(24 * 62, New FileInfo("notlar.txt").Length)
        UI.Run(Sub() Click(UI.Forms.soru09_ortalama.Button8))
        ' After Button8, Button2 reloads the file, and the grid again has 24 rows starting with
        ' "Analiz I".
        UI.Answer(Sub() Click(UI.Forms.soru09_ortalama.Button2))
        UI.Run(Sub()
                   Dim F = UI.Forms.soru09_ortalama
                   Assert.Equal(24, Column(F.DataGridView1, 0).Length)
                   Assert.Equal("Analiz I", Column(F.DataGridView1, 1)(0))
                   F.Close()
               End Sub)
    End Sub

    ' ---- equations and triangles ----

    <Fact>
    Public Sub DENKLEM2_TABLO_roots_per_row_with_YOK_where_none()
        UI.Run(Sub()
                   Open("DENKLEM2_TABLO")
                   Dim G = UI.Forms.DENKLEM2_TABLO.DataGridView1
                   ' The three rows give a discriminant that is positive, zero and negative: 1·x²
                   ' - 3x + 2 gives 9 - 8 = 1 and roots 2 and 1; x² + 2x + 1 gives 0 and root -1;
                   ' x² + x + 1 gives -3 and no root.
                   G.Rows.Add(1, -3, 2) : G.Rows.Add(1, 2, 1) : G.Rows.Add(1, 1, 1)
                   ' The test sets the current cell before it reads the computed columns.
                   G.CurrentCell = G(0, 1)
                   Assert.Equal({"1", "0", "-3"}, Column(G, 3))
                   Assert.Equal({"2", "-1", "YOK"}, Column(G, 4))
                   Assert.Equal({"1", "YOK", "YOK"}, Column(G, 5))
                   UI.RowsFitFont(G)
                   UI.Forms.DENKLEM2_TABLO.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DIKUCGEN_right_triangle_by_inputbox_and_table()
        UI.Run(Sub() Open("DIKUCGEN_INPUTBOX"))
        ' With legs 6 and 8: √(36 + 64) = 10, 6 + 8 + 10 = 24 and 6·8/2 = 24; Skip(2) drops the
        ' two inputs.
        Dim T = UI.Answer(Sub() Click(UI.Forms.DIKUCGEN_INPUTBOX.Button1), "6", "8")
        Assert.Equal({"HİPOTENÜS=10", "ÇEVRE=24", "ALAN=24"}, T.Skip(2).ToArray())
        ' Comma decimals are accepted: √(2,25 + 4) = 2,5.
        T = UI.Answer(Sub() Click(UI.Forms.DIKUCGEN_INPUTBOX.Button1), "1,5", "2")
        Assert.Equal("HİPOTENÜS=2,5", T(2))
        UI.Run(Sub()
                   UI.Forms.DIKUCGEN_INPUTBOX.Close()
                   Open("DIKUCGEN_TABLO")
                   Dim G = UI.Forms.DIKUCGEN_TABLO.DataGridView1
                   ' The table rows (3, 4) and (6, 8) give hypotenuse 5 and 10, perimeter 12 and
                   ' 24, and area 6 and 24.
                   G.Rows.Add(3, 4) : G.Rows.Add(6, 8)
                   G.CurrentCell = G(0, 1)
                   Assert.Equal({"5", "10"}, Column(G, 2))
                   Assert.Equal({"12", "24"}, Column(G, 3))
                   Assert.Equal({"6", "24"}, Column(G, 4))
                   UI.Forms.DIKUCGEN_TABLO.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DEGISGEN_TIPI_type_list_and_DIZILER_series()
        UI.Run(Sub()
                   Open("DEGISGEN_TIPI")
                   ' The grid is filled in the form's OnActivated handler, so that event is raised
                   ' directly.
                   Raise(UI.Forms.DEGISGEN_TIPI, "OnActivated", EventArgs.Empty)
                   Dim G = UI.Forms.DEGISGEN_TIPI.DataGridView1
                   Assert.Equal(10, Column(G, 0).Length)
                   Assert.Equal({"Bayt", "TAMSAYI", "1", "Dim HARF As Byte"}, Enumerable.Range(0, 4).Select(Function(c) CStr(G(c, 0).Value)).ToArray())
                   ' Column 2 holds each type's size; the last row's size cell is empty.
                   Assert.Equal({"1", "2", "4", "2", "8", "4", "8", "8", "2", ""}, Column(G, 2))
                   UI.RowsFitFont(G)
                   UI.Forms.DEGISGEN_TIPI.Close()
                   Open("DIZILER")
                   Click(UI.Forms.DIZILER.Button1)
                   ' Each term after the first two is the sum of the two before it, up to 144.
                   Assert.Equal({"1", "1", "2", "3", "5", "8", "13", "21", "34", "55", "89", "144"}, Items(UI.Forms.DIZILER.ListBox1))
               End Sub)
        ' From 7 with 5 more terms, each term is twice the one before plus one: 7, 15, 31, 63,
        ' 127, 255.
        UI.Answer(Sub() Click(UI.Forms.DIZILER.Button2), "7", "5")
        ' From 7 with 4 more terms, each term is three times the one before minus two: 7·3 - 2 =
        ' 19, then 55, 163 and 487.
        Dim T = UI.Answer(Sub() Click(UI.Forms.DIZILER.Button3), "7", "4")
        Assert.Equal("HESAPLAMA TAMAMLANDI", T.Last())
        UI.Run(Sub()
                   Assert.Equal({"7", "15", "31", "63", "127", "255"}, Items(UI.Forms.DIZILER.ListBox2))
                   Assert.Equal({"7", "19", "55", "163", "487"}, Column(UI.Forms.DIZILER.DataGridView1, 0))
                   UI.RowsFitFont(UI.Forms.DIZILER.DataGridView1)
                   UI.Forms.DIZILER.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Exercises_given_a_non_number_show_no_result_and_keep_running()
        UI.Run(Sub() Open("DENKLEM2_INPUTBOX"))
        ' A single entry means the exercise stopped after the first prompt got "x", with no result
        ' and no error.
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.DENKLEM2_INPUTBOX.Button1), "x"))
        UI.Run(Sub()
                   UI.Forms.DENKLEM2_INPUTBOX.Close()
                   Open("DIKUCGEN_INPUTBOX")
               End Sub)
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.DIKUCGEN_INPUTBOX.Button1), "x"))
        UI.Run(Sub()
                   UI.Forms.DIKUCGEN_INPUTBOX.Close()
                   Open("DENKLEM2_TABLO")
                   Dim G = UI.Forms.DENKLEM2_TABLO.DataGridView1
                   ' A row with "x" leaves its result cell empty, while the valid row above still
                   ' gets its discriminant of 1.
                   G.Rows.Add(1, -3, 2) : G.Rows.Add("x", 1, 1)
                   G.CurrentCell = G(0, 1)
                   Assert.Equal({"1", ""}, Column(G, 3))
                   UI.Forms.DENKLEM2_TABLO.Close()
                   Open("DIKUCGEN_TABLO")
                   G = UI.Forms.DIKUCGEN_TABLO.DataGridView1
                   G.Rows.Add(3, 4) : G.Rows.Add("x", 1)
                   G.CurrentCell = G(0, 1)
                   Assert.Equal({"5", ""}, Column(G, 2))
                   UI.Forms.DIKUCGEN_TABLO.Close()
                   Open("DIZILER")
               End Sub)
        ' A missing count and a non-number start value must both leave the list and the grid
        ' empty.
        UI.Answer(Sub() Click(UI.Forms.DIZILER.Button2), "7", "")
        UI.Answer(Sub() Click(UI.Forms.DIZILER.Button3), "x", "4")
        UI.Run(Sub()
                   Assert.Empty(Items(UI.Forms.DIZILER.ListBox2))
                   Assert.Empty(Column(UI.Forms.DIZILER.DataGridView1, 0))
                   UI.Forms.DIZILER.Close()
                   Open("UYG10")
               End Sub)
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.UYG10.Button1), "x"))
        UI.Run(Sub()
                   UI.Forms.UYG10.Close()
                   Open("OPT20")
               End Sub)
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.OPT20.Button10), "x"))
        UI.Run(Sub()
                   UI.Forms.OPT20.Close()
                   Open("OPT23_PASCAL")
                   ' The Pascal form gets "x" in its size box; its button then shows one message
                   ' only.
                   UI.Forms.OPT23_PASCAL.TextBox1.Text = "x"
               End Sub)
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.OPT23_PASCAL.Button1)))
        UI.Run(Sub()
                   UI.Forms.OPT23_PASCAL.Close()
                   Open("OPT24_BINOM")
                   UI.Forms.OPT24_BINOM.TextBox3.Text = "x"
               End Sub)
        ' A non-number exponent gets the same refusal message as an exponent too large.
        Assert.Equal({"HESAPLAYAMAM!"}, UI.Answer(Sub() Click(UI.Forms.OPT24_BINOM.Button1)).ToArray())
        UI.Run(Sub()
                   UI.Forms.OPT24_BINOM.Close()
                   Open("OPT18_TOPLAOKU")
                   Dim G = UI.Forms.OPT18_TOPLAOKU.DataGridView1
                   ' The "x" row is left out of the sum, so only 5 is counted.
                   G.Rows.Add("x") : G.Rows.Add("5")
                   G.CurrentCell = G(0, 1)
                   Assert.Equal("5,00 ₺", UI.Forms.OPT18_TOPLAOKU.TextBox1.Text)
                   UI.Forms.OPT18_TOPLAOKU.Close()
                   Open("TABAN_ARİTMATİĞİ")
                   Dim T = UI.Forms.TABAN_ARİTMATİĞİ
                   ' A 20-digit number leaves the result empty instead of failing.
                   T.TB01_SAYI.Text = "12345678901234567890"
                   Click(T.Button5)
                   Assert.Equal("", T.TB03_SONUÇ.Text)
                   T.TB01_SAYI.Text = "255" : T.TB02_TABAN.Text = ""
                   ' Emptying the base box and releasing Back must not produce a result either.
                   Raise(T.TB02_TABAN, "OnKeyUp", New KeyEventArgs(Keys.Back))
                   Assert.Equal("", T.TB03_SONUÇ.Text)
                   T.Close()
               End Sub)
    End Sub

    ' ---- bases, calculator, characters ----

    <Fact>
    Public Sub TABAN_ARITMATIGI_converts_and_shifts_by_the_base()
        UI.Run(Sub()
                   Open("TABAN_ARİTMATİĞİ")
                   Dim F = UI.Forms.TABAN_ARİTMATİĞİ
                   F.TB01_SAYI.Text = "255" : F.TB02_TABAN.Text = "16"
                   ' The last grid row that has a value in its last column ends in "= 255", the
                   ' value of the digits added back up.
                   Click(F.Button5)
                   Assert.Equal("FF", F.TB03_SONUÇ.Text)
                   Assert.Equal("255", CStr(F.DataGridView2.Rows.Cast(Of DataGridViewRow)().Last(Function(r) Not r.IsNewRow AndAlso r.Cells(r.Cells.Count - 1).Value IsNot Nothing).Cells(F.DataGridView2.ColumnCount - 1).Value).Split("="c).Last().Trim())
                   F.TB01_SAYI.Text = "5" : F.TB02_TABAN.Text = "2"
                   ' In base 2, Button2 doubles 5 to 10 (1010), like a shift left, and Button1
                   ' halves it back to 5 (101).
                   Click(F.Button2)
                   Assert.Equal({"10", "1010"}, {F.TB01_SAYI.Text, F.TB03_SONUÇ.Text.Trim()})
                   Click(F.Button1)
                   Assert.Equal({"5", "101"}, {F.TB01_SAYI.Text, F.TB03_SONUÇ.Text.Trim()})
                   F.TB01_SAYI.Text = "7"
                   Click(F.Button5)
                   ' Button4 turns 7 (111) into 15 (1111), that is 2·7 + 1, and Button3 takes it
                   ' back to 7.
                   Click(F.Button4)
                   Assert.Equal({"15", "1111"}, {F.TB01_SAYI.Text, F.TB03_SONUÇ.Text.Trim()})
                   Click(F.Button3)
                   Assert.Equal({"7", "111"}, {F.TB01_SAYI.Text, F.TB03_SONUÇ.Text.Trim()})
                   ' The Up key raises the base from 2 to 3, and 7 in base 3 is 2·3 + 1, written
                   ' 21.
                   Raise(F.TB02_TABAN, "OnKeyUp", New KeyEventArgs(Keys.Up))
                   Assert.Equal({"3", "21"}, {F.TB02_TABAN.Text, F.TB03_SONUÇ.Text})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HESAP_MAKINESI_first_open_shows_the_stored_inputs_result()
        ' The program's own product name (Application.ProductName as the program's code sees it).
        Dim Key = "HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName
        ' The three values are written before the form opens; on its first open the form is
        ' expected to show 9 + 2 with SONUÇ=11.
        Microsoft.Win32.Registry.SetValue(Key, "TextBox1.Text", "9")
        Microsoft.Win32.Registry.SetValue(Key, "TextBox2.Text", "2")
        Microsoft.Win32.Registry.SetValue(Key, "ComboBox1.SelectedIndex", "0")
        UI.Run(Sub()
                   Open("HESAP_MAKİNESİ")
                   Dim F = UI.Forms.HESAP_MAKİNESİ
                   Assert.Contains("9+2", F.RichTextBox1.Text)
                   Assert.Contains("SONUÇ=11", F.RichTextBox1.Text)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HESAP_MAKINESI_operations_bits_and_bases()
        UI.Run(Sub()
                   Open("HESAP_MAKİNESİ")
                   Dim F = UI.Forms.HESAP_MAKİNESİ
                   Dim Run As Func(Of String, String, String, String) = Function(A, B, Op)
                                                                           F.TextBox1.Text = A : F.TextBox2.Text = B
                                                                           ' The operation is chosen by its full text in the
                                                                           ' combo, so the strings below must match the items
                                                                           ' exactly.
                                                                           F.ComboBox1.SelectedItem = Op
                                                                           Click(F.Button1)
                                                                           Return F.RichTextBox1.Text
                                                                       End Function
                   Assert.Contains("SONUÇ=4", Run("9", "2", "\ TAM SAYI BÖLME"))
                   Dim AndText = Run("9", "2", "AND OPERATÖRÜ(0 VARSA SONUÇ 0)")
                   ' 9 = 1001 and 2 = 0010 share no 1 bit, so 9 And 2 is 0000.
                   For Each L In {"9 And 2 = 0", "9=1001", "2=0010", "0=0000"}
                       Assert.Contains(L, AndText)
                   Next
                   Assert.Contains("9 (10) = 9 (16)", Run("9", "2", "ONLUK SİSTEMDEN ONALTILIK SİSTEM"))
                   ' Binary 101 is 4 + 1 = 5.
                   Assert.Contains("101 (2) = 5 (10)", Run("101", "2", "İKİLİK SİSTEMDEN ONLUK SİSTEM"))
                   Click(F.Button3)
                   Assert.Equal("", F.RichTextBox1.Text)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CHAR2BIN_recomputes_a_row_from_the_edited_column()
        UI.Run(Sub()
                   Open("CHAR2BIN")
                   Dim G = UI.Forms.CHAR2BIN.DataGridView1
                   Dim Edit As Func(Of Integer, String, String()) = Function(C, V)
                                                                        ' The cell is made current before its value is set,
                                                                        ' and the Enter key-up on the grid makes the
                                                                        ' exercise recompute the row from the edited column.
                                                                        G.CurrentCell = G(C, 0)
                                                                        G(C, 0).Value = V
                                                                        Raise(G, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                                        Return Enumerable.Range(0, 6).Select(Function(i) CStr(G(i, 0).Value)).ToArray()
                                                                    End Function
                   ' 65 is shown as A, binary 01000001, octal 101, decimal 65 and hex 41.
                   Assert.Equal({"65", "A", "01000001", "101", "65", "41"}, Edit(0, "65"))
                   ' 300 wraps to 300 - 256 = 44, which is the comma.
                   Assert.Equal({"44", ","}, Edit(0, "300").Take(2).ToArray())
                   Assert.Equal({"255", "ÿ"}, Edit(5, "ff").Take(2).ToArray())
                   ' "ğ" in the character column gives code 240 in code page 1254.
                   Assert.Equal("240", Edit(1, "ğ")(0))
                   UI.RowsFitFont(G)
                   UI.Forms.CHAR2BIN.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ASC_CHR_codes_in_code_page_1254_and_utf8_read_as_ansi()
        UI.Run(Sub()
                   Open("ASC_CHR")
                   Dim F = UI.Forms.ASC_CHR
                   Assert.Equal("CHR(240) & CHR(252) & CHR(254) & CHR(246) & CHR(231) & CHR(253) & CHR(208) & CHR(220) & CHR(222) & CHR(221) & CHR(214) & CHR(199)", F.TextBox2.Text)
                   ' TextBox4 shows the UTF-8 bytes of "ğü" read as single-byte characters.
                   Assert.StartsWith("ÄŸÃ¼", F.TextBox4.Text)
                   ' utf8_decode followed by utf8_encode must give back the original text.
                   Assert.Equal("ğü", F.utf8_encode(F.utf8_decode("ğü")))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ASC_CHR_lists_each_letter_once_copies_no_empty_selection_and_loads_bytes_afresh()
        Dim Bin = Path.Combine(Act.TempDir(), "AB.BIN")
        ' The file holds just the two bytes 65 and 66, which the open must show as "65 66".
        File.WriteAllBytes(Bin, {65, 66})
        Dim F As ASC_CHR = Nothing
        UI.Run(Sub()
                   Open("ASC_CHR")
                   F = UI.Forms.ASC_CHR
                   ' Header, BOM line, one line per letter (12), Return, End Function.
                   Assert.Equal(16, F.TextBox7.Lines.Length)
                   ' A zero-length selection is set, so the copy item has nothing to copy.
                   F.TextBox1.SelectionLength = 0
                   Act.Press(F.TextBox1, MouseButtons.Right, True)
                   F.ContextMenuStrip1.Close()
                   ArduinoCamTests.ClickItem(F.ContextMenuStrip1, "TB1_SEÇİMİ_KOPYALA")
                   F.OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(Bin)
               End Sub)
        ' The open item is reached from Button3's menu, with AB.BIN as the chosen file.
        Act.Modal(Sub() Act.Menu(F.Button3, F.ContextMenuStrip1, "DOSYA_AÇ_BYTES_CHR"), Act.FileName(Bin))
        UI.Run(Sub()
                   Assert.Equal("65 66", F.TextBox3.Text)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OLCULER_scale_spacing_and_saved_picture()
        File.Delete("D1.PNG")
        UI.Run(Sub()
                   Open("ÖLÇÜLER")
                   Dim F = UI.Forms.ÖLÇÜLER
                   ' Button7 widens the horizontal ruler by 10 pixels, from 420 to 430.
                   Assert.Equal(New Size(420, 36), F.PB01_YATAY.Size)
                   Click(F.Button7)
                   Assert.Equal(430, F.PB01_YATAY.Width)
                   F.TabControl1.SelectedIndex = 2
                   Raise(F.PB03_DIKEY, "OnClick", EventArgs.Empty)
                   ' Text in grid 1's ENE EKLE: + EN leaves the four grids as they are.
                   F.DG01_DEGER(1, 13).Value = "x"
                   Click(F.Button3)
                   Assert.Equal("10", CStr(F.DG02_DEGER(1, 13).Value))
                   ' A zero-width picture is not drawn; a click on the empty picture then does nothing.
                   F.DG03_DEGER(1, 4).Value = 0 : F.DG03_DEGER(1, 5).Value = 0 : F.DG03_DEGER(1, 13).Value = 0
                   Click(F.B02_DIKEY)
                   Raise(F.PB03_DIKEY, "OnClick", EventArgs.Empty)
                   F.Close()
               End Sub)
        ' D1.PNG is deleted first, so its existence now shows that the form wrote it during the
        ' steps above.
        Assert.True(File.Exists("D1.PNG"))
    End Sub

    ' ---- OPT21: the multi-page exercises ----

    <Fact>
    Public Sub OPT21_number_words_primes_squares_means_factorials()
        UI.Run(Sub()
                   Open("OPT21")
                   Dim F = UI.Forms.OPT21
                   F.TextBox1.Text = "347"
                   ' Typing into TextBox1 alone updates the words, with no button; 1000 gives
                   ' empty words.
                   Assert.Equal("ÜÇYÜZ KIRKYEDİ", F.TextBox2.Text)
                   F.TextBox1.Text = "1000"
                   Assert.Equal("", F.TextBox2.Text)
                   Click(F.Button2)
                   ' The primes below 100 are 25 in number, from 2 to 97.
                   Assert.Equal(25, F.ListBox2.Items.Count)
                   Assert.Equal({"2", "3", "5"}, Items(F.ListBox2).Take(3).ToArray())
                   Assert.Equal("97", Items(F.ListBox2).Last())
                   Click(F.Button3)
                   Assert.Equal({"1", "4", "9", "16", "25", "36", "49", "64", "81", "100"}, Items(F.ListBox4))
                   Click(F.Button4)
                   Assert.StartsWith("9,0574573762", F.TextBox3.Text)
                   Click(F.Button5)
                   ' The list starts 1!, 3!, 5! = 1, 6, 120 and ends with 17! = 355687428096000.
                   Assert.Equal({"1", "6", "120"}, Items(F.ListBox7).Take(3).ToArray())
                   Assert.Equal("355687428096000", Items(F.ListBox7).Last())
                   Click(F.Button6)
                   Click(F.Button7)
                   Assert.Equal({"9", "12", "13", "15", "17"}, Items(F.ListBox8))
                   Assert.Equal({"9", "12", "13", "15", "17"}, Items(F.ListBox9))
                   Click(F.Button8)
                   ' Each term is 2^k + 1, from 2 up to 257.
                   Assert.Equal({"2", "3", "5", "9", "17", "33", "65", "129", "257"}, Items(F.ListBox10))
                   Click(F.Button9)
                   Assert.Equal("51", F.TextBox4.Text)
                   Click(F.Button10)
                   Assert.NotNull(F.PictureBox1.Image)
                   Click(F.Button11)
                   Assert.Null(F.PictureBox1.Image)
                   ' Moving the mouse to (30, 40) over the picture writes those coordinates as
                   ' "30/40".
                   Raise(F.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 30, 40, 0))
                   Assert.Equal("30/40", F.Label13.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OPT21_sundays_clock_running_sum_split_and_file()
        ' bilgi.txt is deleted first, so the read at the end sees only what Button18 writes.
        File.Delete("bilgi.txt")
        UI.Run(Sub() Open("OPT21"))
        ' The start and end dates come as day/month/year; a non-number date ends the button after
        ' its first prompt.
        UI.Answer(Sub() Click(UI.Forms.OPT21.Button12), "1/2/2026", "28/2/2026")
        Assert.Single(UI.Answer(Sub() Click(UI.Forms.OPT21.Button12), "x"))
        UI.Run(Sub()
                   Dim F = UI.Forms.OPT21
                   ' 1 February 2026 is a Sunday, so the Sundays are the 1st, 8th, 15th and 22nd;
                   ' there is no 29th.
                   Assert.Equal({"1.02.2026----Pazar", "8.02.2026----Pazar", "15.02.2026----Pazar", "22.02.2026----Pazar"}, Items(F.ListBox11))
                   Click(F.Button13)
               End Sub)
        Wait(1500)
        UI.Run(Sub()
                   Dim F = UI.Forms.OPT21
                   ' After the first click and 1.5 s of ticks, the box shows a time as hh:mm:ss;
                   ' the second click stops the clock and clears the box.
                   Assert.Matches("^\d\d:\d\d:\d\d$", F.TextBox6.Text)
                   Click(F.Button13)
                   Assert.Equal("", F.TextBox6.Text)
                   F.TabControl1.SelectedIndex = 7
                   For Each N In {"2", "3,5"}
                       F.TextBox7.Text = N
                       ' Each Return in TextBox7 adds its number to the running total: 2 + 3,5 =
                       ' 5,5.
                       Raise(F.TextBox7, "OnKeyDown", New KeyEventArgs(Keys.Return))
                   Next
                   Assert.Equal("5,5", F.TextBox8.Text)
                   Click(F.Button15)
                   Assert.Empty(Items(F.ListBox12))
                   F.TextBox9.Text = "a b  c"
                   Click(F.Button17)
                   ' The split is on single spaces, so the double space yields an empty item
                   ' between b and c.
                   Assert.Equal({"a", "b", "", "c"}, Items(F.ListBox13))
                   F.TextBox10.Text = "a" : F.TextBox11.Text = "b" : F.TextBox12.Text = "c"
                   Click(F.Button18)
               End Sub)
        ' Reading the file needs one Yes reply; the fields written by Button18 come back into
        ' TextBoxes 13 to 15.
        Dim T = UI.Answer(Sub() Click(UI.Forms.OPT21.Button19), "Yes")
        Assert.Equal({"SATIR 1 OKUNDU "}, T.ToArray())
        UI.Run(Sub()
                   Dim F = UI.Forms.OPT21
                   Assert.Equal({"a", "b", "c"}, {F.TextBox13.Text, F.TextBox14.Text, F.TextBox15.Text})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OPT21_base_conversions_and_factorials()
        UI.Run(Sub() Open("OPT21"))
        UI.Run(Sub()
                   Dim F = UI.Forms.OPT21
                   F.TextBox16.Text = "255" : F.TextBox17.Text = "" : F.TextBox18.Text = "16"
                   Click(F.Button20)
                   ' An empty fraction box converts only the integer part: 255 is FF.
                   Assert.Equal("FF", F.TextBox19.Text)
                   F.TextBox16.Text = "10" : F.TextBox17.Text = "25" : F.TextBox18.Text = "2"
                   Click(F.Button20)
                   ' The fraction 25 is taken as 0,25, which is 0,01 in binary, so 10,25 becomes
                   ' 1010,01.
                   Assert.Equal("1010,01", F.TextBox19.Text)
                   F.TextBox30.Text = "1F" : F.TextBox31.Text = "" : F.TextBox32.Text = "16"
                   Click(F.Button21)
                   ' 1F in base 16 is 16 + 15 = 31; G is not a base-16 digit, so 1G gets the
                   ' wrong-base message.
                   Assert.Equal("31", F.TextBox33.Text)
                   F.TextBox30.Text = "1G"
                   Click(F.Button21)
                   Assert.Equal("SAYI TABANI YANLIŞ!", F.TextBox33.Text)
                   F.TextBox20.Text = "5"
                   Click(F.Button22)
                   Assert.Equal("120", F.TextBox21.Text)
               End Sub)
        ' Button23 shows the factorial as a message instead of in TextBox21; 5! = 120.
        Assert.Equal({"120"}, UI.Answer(Sub() Click(UI.Forms.OPT21.Button23)).ToArray())
        Assert.Equal({"1"}, UI.Answer(Sub()
                                          ' A negative number gives 1.
                                          UI.Forms.OPT21.TextBox20.Text = "-1"
                                          Click(UI.Forms.OPT21.Button23)
                                      End Sub).ToArray())
        ' 21! no longer fits in a Long; 20! does.
        UI.Run(Sub()
                   UI.Forms.OPT21.TextBox20.Text = "21"
                   Click(UI.Forms.OPT21.Button22)
                   Assert.Equal("SAYI EN FAZLA 20 OLABİLİR!", UI.Forms.OPT21.TextBox21.Text)
               End Sub)
        ' The 20 limit holds for both buttons.
        Assert.Equal({"SAYI EN FAZLA 20 OLABİLİR!"}, UI.Answer(Sub() Click(UI.Forms.OPT21.Button23)).ToArray())
        ' 20! = 2432902008176640000 is the largest factorial that fits in a Long.
        Assert.Equal({"2432902008176640000"}, UI.Answer(Sub()
                                                           UI.Forms.OPT21.TextBox20.Text = "20"
                                                           Click(UI.Forms.OPT21.Button23)
                                                       End Sub).ToArray())
        Dim T = UI.Answer(Sub()
                              ' Base 201 is rejected with a message box rather than in TextBox19.
                              UI.Forms.OPT21.TextBox18.Text = "201"
                              Click(UI.Forms.OPT21.Button20)
                          End Sub)
        Assert.Equal({"SAYI TABANI YANLIŞ!"}, T.ToArray())
        UI.Run(Sub() UI.Forms.OPT21.Close())
    End Sub

    ' ---- listings ----

    <Fact>
    Public Sub Listing_of_each_form_opens_in_the_viewer_with_its_class()
        Dim Names = {"soru01_rasyonel", "soru02_okek", "soru03_kombinasyon", "soru08_hesapla", "soru09_ortalama", "soru10_grafik",
                     "OPT01", "OPT02_GETPUT", "opt03", "opt06", "opt07", "opt08", "opt09", "Opt10_saat", "OPT12_piston", "Opt13_bayrak",
                     "Opt14_2D", "OPT18_TOPLAOKU", "OPT19_FAIZ", "OPT20", "OPT21", "OPT22_TRIG", "OPT23_PASCAL", "OPT24_BINOM",
                     "UYG03", "UYG04", "UYG06", "UYG10", "DENKLEM2_INPUTBOX", "DENKLEM2_TABLO", "DIKUCGEN_INPUTBOX", "DIKUCGEN_TABLO",
                     "DEGISGEN_TIPI", "DIZILER", "TABAN_ARİTMATİĞİ", "HESAP_MAKİNESİ", "CHAR2BIN"}
        Dim SaveNames As New Dictionary(Of String, String)
        For Each N In Names
            UI.Run(Sub()
                       Open(N)
                       ' The form is matched by its type name, since the listing must begin with
                       ' that class name.
                       Dim F = Application.OpenForms.Cast(Of Form)().First(Function(x) x.GetType().Name = N)
                       ' The listing is opened through a menu item whose text, with spaces
                       ' removed, starts with KOD; forms without such an item use a button with
                       ' KOD in its text instead.
                       Dim Menu = UI.AllControls(F).OfType(Of MenuStrip)().SelectMany(Function(m) m.Items.Cast(Of ToolStripItem)()).FirstOrDefault(Function(i) i.Text.Replace(" ", "").StartsWith("KOD"))
                       If Menu IsNot Nothing Then
                           Menu.PerformClick()
                       Else
                           Click(UI.AllControls(F).OfType(Of Button)().First(Function(b) b.Text.Replace(" ", "").ToUpper().StartsWith("KOD")))
                       End If
                       ' The viewer is the visible form whose Name starts with KOD, and its first
                       ' RichTextBox holds the listing.
                       Dim V = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name.StartsWith("KOD") AndAlso x.Visible)
                       Dim Listing = UI.AllControls(V).OfType(Of RichTextBox)().First().Text
                       Assert.StartsWith("Public Class " & N, Listing)
                       ' DEGISGEN_TIPI's listing holds its own class only.
                       If N = "DEGISGEN_TIPI" Then Assert.Equal({"Public Class DEGISGEN_TIPI", "End Class"}, Listing.Split(vbLf).Select(Function(L) L.Trim()).Where(Function(L) L.Contains("Class")))
                       ' Only for the KOD_GÖSTER_RTF viewer is the save dialog's default file name
                       ' recorded, to check its name per form afterwards.
                       If V Is UI.Forms.KOD_GÖSTER_RTF Then SaveNames(N) = UI.Forms.KOD_GÖSTER_RTF.SaveFileDialog1.FileName
                       V.Close()
                       F.Close()
                   End Sub)
        Next
        ' OPT21's listing saves as ÖRNEKLER.DOC, not under its class name; HESAP_MAKİNESİ keeps
        ' its own name.
        Assert.Equal("ÖRNEKLER.DOC", SaveNames("OPT21"))
        Assert.Equal("HESAP_MAKİNESİ.DOC", SaveNames("HESAP_MAKİNESİ"))
    End Sub
End Class
