Imports System.IO

''' <summary>
''' Forms here are opened through the main menu, and their modal dialogs are answered by a timer on
''' the UI thread.
''' </summary>
Public Class GraphicsTests
    ''' <summary>Runs Action on the UI thread and answers each modal form it opens with the next answer: the button of
    ''' that text is clicked, else the answer is typed into the form's first TextBox and OK is clicked; with no answer
    ''' left the form is closed. Returns "type|text" of each dialog.</summary>
    Private Shared Function Modal(Action As Action, ParamArray Answers() As String) As List(Of String)
        ' Holds the dialog labels in the order the dialogs appeared; its count is also the index
        ' of the next answer.
        Dim Seen As New List(Of String)
        UI.Run(Sub()
                   ' A modal dialog blocks Action inside ShowDialog, but that message loop still
                   ' runs WinForms timers, so this Tick is where each dialog gets answered, polled
                   ' every 100 ms.
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 100}
                   AddHandler Tmr.Tick, Sub()
                                            ' OpenForms is copied first, since closing a form
                                            ' changes the collection while it is walked.
                                            For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                ' Only visible modal forms are answered; owner forms
                                                ' and hidden forms are passed over.
                                                If Not F.Modal OrElse Not F.Visible Then Continue For
                                                ' N is read before the dialog is recorded, so the
                                                ' first dialog takes Answers(0), the second
                                                ' Answers(1), and so on.
                                                Dim N = Seen.Count
                                                Seen.Add(F.GetType().Name & "|" & F.Text)
                                                ' Once the answers run out, each further dialog is
                                                ' closed unanswered; with no answers at all, this is
                                                ' how a preview gets dismissed.
                                                If N >= Answers.Length Then F.Close() : Exit For
                                                Dim Buttons = UI.AllControls(F).OfType(Of Button)()
                                                ' Mnemonic ampersands are dropped before comparing,
                                                ' so "&OK" matches the answer "OK".
                                                Dim B = Buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = Answers(N))
                                                If B Is Nothing Then
                                                    ' An answer that names no button is typed into the
                                                    ' first TextBox; First throws if the dialog has no
                                                    ' TextBox.
                                                    UI.AllControls(F).OfType(Of TextBox).First().Text = Answers(N)
                                                    ' The accept button confirms the typed text, or, if
                                                    ' none is set, the button captioned OK does.
                                                    B = If(TryCast(F.AcceptButton, Button), Buttons.First(Function(x) x.Text = "OK"))
                                                End If
                                                B.PerformClick()
                                                ' Only one dialog is answered per tick; a dialog
                                                ' that this click opens is answered on a later tick
                                                ' with the next answer.
                                                Exit For
                                            Next
                                        End Sub
                   Tmr.Start()
                   Try
                       Action()
                   Finally
                       ' The timer is disposed in Finally so it stops answering dialogs once
                       ' Action returns or throws.
                       Tmr.Dispose()
                   End Try
               End Sub)
        Return Seen
    End Function

    ''' <summary>Lets the UI thread run its timers for the given time.</summary>
    Private Shared Sub Wait(Ms As Integer)
        UI.Run(Sub()
                   ' A plain Sleep on the UI thread would hold back its timers; DoEvents in 10 ms
                   ' steps lets them tick for the whole span.
                   Dim SW = Stopwatch.StartNew()
                   While SW.ElapsedMilliseconds < Ms
                       Application.DoEvents()
                       Threading.Thread.Sleep(10)
                   End While
               End Sub)
    End Sub

    Private Shared Sub Open(Name As String)
        UI.Run(Sub()
                   ' The menu form is shown, the name is chosen in ListBox1 and Button26 is
                   ' clicked, so the form opens through the menu's own code.
                   UI.Forms.ANAMENU.Show()
                   UI.Forms.ANAMENU.ListBox1.SelectedItem = Name
                   UI.Forms.ANAMENU.Button26.PerformClick()
               End Sub)
    End Sub

    Private Shared Function Cells(G As DataGridView, Row As Integer) As String
        ' Values are joined in column order with "|", and a null cell reads as empty: a row 1, 21,
        ' 334 gives "1|21|334".
        Return String.Join("|", G.Rows(Row).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
    End Function

    ''' <summary>
    ''' Folder under HOME in which the printed PDF files are counted.
    ''' </summary>
    Private Shared ReadOnly PDF As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    Private Shared Function PdfCount() As Integer
        ' Returns zero while the folder does not exist yet, so a count taken before the first job
        ' still works.
        Return If(Directory.Exists(PDF), Directory.GetFiles(PDF, "*.pdf").Length, 0)
    End Function

    Private Shared Function WaitPdfs(Before As Integer, N As Integer) As Integer
        ' Polls up to 180 times at 500 ms, about 90 s, for N files beyond Before.
        For I = 1 To 180
            If PdfCount() >= Before + N Then Exit For
            Threading.Thread.Sleep(500)
        Next
        ' Returns the number of new files, which can exceed N; a value below N means the wait ran
        ' out.
        Return PdfCount() - Before
    End Function

    <Fact>
    Public Sub AKIS_draws_the_symbols_once_at_open()
        Open("AKIS")
        UI.Run(Sub()
                   Dim P = UI.Forms.AKIS.PictureBox1
                   Dim Img = P.Image
                   ' The picture is drawn as an image the size of the box when the form opens.
                   Assert.Equal(P.Size, Img.Size)
                   P.Refresh()
                   Application.DoEvents()
                   ' A repaint must keep the same image rather than draw a new one.
                   Assert.Same(Img, P.Image)
                   UI.Forms.AKIS.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ALGO_AKIS_lists_nine_steps_and_copies_its_chart()
        Open("ALGO_AKIS")
        UI.Run(Sub()
                   Dim F = UI.Forms.ALGO_AKIS
                   ' The new-row placeholder is not counted, which leaves nine steps, from Başla
                   ' in the first row to Dur in the ninth.
                   Assert.Equal(9, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                   Assert.Contains("Başla", Cells(F.DataGridView1, 0))
                   Assert.Contains("Dur", Cells(F.DataGridView1, 8))
                   UI.RowsFitFont(F.DataGridView1)
                   ' The clipboard is cleared first, so any image found on it can only come from
                   ' Button1.
                   Clipboard.Clear()
                   F.Button1.PerformClick()
                   Assert.True(Clipboard.ContainsImage())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ANIMASYON_moves_the_figure_50_px_a_tick()
        Dim L0 As Integer
        Open("ANIMASYON")
        UI.Run(Sub() L0 = UI.Forms.ANIMASYON.PictureBox1.Left)
        ' Waiting 1300 ms lets the timer tick at least once.
        Wait(1300)
        UI.Run(Sub()
                   Dim L1 = UI.Forms.ANIMASYON.PictureBox1.Left
                   ' Any number of ticks passes, as long as the figure moved in whole 50 px steps:
                   ' two ticks move it 100 px. The failure message shows both positions.
                   Assert.True(L1 <> L0 AndAlso (L1 - L0) Mod 50 = 0, L0 & " → " & L1)
                   UI.Forms.ANIMASYON.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ATIS_fires_and_tabulates_the_path_until_the_ball_lands()
        Open("ATIS")
        Dim Texts = UI.Answer(Sub()
                                  Dim F = UI.Forms.ATIS
                                  ' Speed 100 and angle 45.
                                  F.TextBox1.Text = "100" : F.TextBox2.Text = "45"
                                  F.Button1.PerformClick()
                                  Dim SW = Stopwatch.StartNew()
                                  ' The flight runs on Timer1. Messages are pumped until it stops,
                                  ' for at most 3 s, and once more afterwards so the landing
                                  ' message is shown and answered.
                                  While SW.ElapsedMilliseconds < 3000 AndAlso F.Timer1.Enabled
                                      Application.DoEvents() : Threading.Thread.Sleep(10)
                                  End While
                                  Application.DoEvents()
                              End Sub)
        ' UI.Answer returns the texts of the messages shown: here exactly one, at the landing.
        Assert.Equal({"GÜLLE YERE DÜŞTÜ"}, Texts)
        UI.Run(Sub()
                   Dim G = UI.Forms.ATIS.DataGridView1
                   Dim Rows = G.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
                   ' The table gains one row per tick until the ball lands, 15 rows for these
                   ' inputs.
                   Assert.Equal(15, Rows.Count)
                   Assert.Equal("1|21|334", Cells(G, 0))
                   Assert.Equal("15|1011|464", Cells(G, 14))
                   UI.RowsFitFont(G)
                   UI.Forms.ATIS.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ATIS_stops_the_flight_when_the_speed_is_empty()
        Open("ATIS")
        Dim Texts = UI.Answer(Sub()
                                  Dim F = UI.Forms.ATIS
                                  ' With the speed left empty, Timer1 must be off after half a
                                  ' second and no message may be shown.
                                  F.TextBox1.Text = "" : F.TextBox2.Text = "45"
                                  F.Button1.PerformClick()
                                  Try
                                      Wait(500)
                                      Assert.False(F.Timer1.Enabled)
                                  Finally
                                      F.Close()
                                  End Try
                              End Sub)
        Assert.Empty(Texts)
    End Sub

    <Fact>
    Public Sub BARCODE_codes_a_text_in_code_39()
        Open("BARCODE")
        UI.Run(Sub()
                   Dim F = UI.Forms.BARCODE
                   ' Before any text is typed, the picture is 620 by 250.
                   Assert.Equal(New Size(620, 250), F.PictureBox1.Image.Size)
                   F.TextBox1.Text = "AB-12"
                   ' Typed text is re-encoded at once into the 0/1 pattern in TextBox2, and the
                   ' picture narrows to 360 by 250.
                   Assert.Equal("100101101101011010100101101011010010110100101011011011010010101101011001010110100101101101", F.TextBox2.Text)
                   Assert.Equal(New Size(360, 250), F.PictureBox1.Image.Size)
                   Dim B = DirectCast(F.PictureBox1.Image, Bitmap)
                   ' The start and stop characters begin and end with a bar: 4 px wide at each edge.
                   For X = 0 To 3
                       Assert.Equal(Color.Black.ToArgb(), B.GetPixel(X, 100).ToArgb())
                       Assert.Equal(Color.Black.ToArgb(), B.GetPixel(B.Width - 1 - X, 100).ToArgb())
                   Next
                   ' Lower-case letters must encode the same as upper case.
                   Assert.Equal(F.KOD39_02("VBNET-I"), F.KOD39_02("vbnet-i"))
                   Clipboard.Clear()
                   F.Button1.PerformClick()
                   Assert.True(Clipboard.ContainsImage())
                   ' İ has no Code 39 character, and KOD39_01 returns an empty string for it.
                   Assert.Equal("", F.KOD39_01("İ"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SATRANC_SAATI_runs_one_clock_at_a_time()
        Open("SATRANC_SAATI")
        UI.Run(Sub()
                   Dim F = UI.Forms.SATRANC_SAATI
                   ' Both clocks start from TextBox1 and TextBox2, 1 and 5; Button1 sets them and
                   ' Button4 starts the clock shown in TextBox3 and TextBox4.
                   F.TextBox1.Text = "1" : F.TextBox2.Text = "5"
                   F.Button1.PerformClick()
                   F.Button4.PerformClick()
               End Sub)
        ' 2.6 s covers two whole ticks of the first clock.
        Wait(2600)
        ' Button3 hands the turn to the other clock, which then runs for 1.6 s, one tick.
        UI.Run(Sub() UI.Forms.SATRANC_SAATI.Button3.PerformClick())
        Wait(1600)
        UI.Run(Sub()
                   Dim F = UI.Forms.SATRANC_SAATI
                   F.Button2.PerformClick()
                   ' The first clock loses two ticks, 1:5 to 1:3, and the second loses one, 1:5 to
                   ' 1:4, so only one clock ran at a time; Button2 stopped both.
                   Assert.Equal("1:3", F.TextBox3.Text & ":" & F.TextBox4.Text)
                   Assert.Equal("1:4", F.TextBox5.Text & ":" & F.TextBox6.Text)
                   ' A clock at zero stays at zero when its side is started.
                   F.TextBox1.Text = "0" : F.TextBox2.Text = "0"
                   F.Button1.PerformClick()
                   F.Button4.PerformClick()
               End Sub)
        Wait(1300)
        UI.Run(Sub()
                   Assert.Equal("0:0", UI.Forms.SATRANC_SAATI.TextBox3.Text & ":" & UI.Forms.SATRANC_SAATI.TextBox4.Text)
                   UI.Forms.SATRANC_SAATI.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GRAFIK_CHART_plots_both_series_and_copies_the_chart()
        ' The clipboard is cleared before the form opens, because the form copies its chart to the
        ' clipboard when it opens.
        UI.Run(Sub() Clipboard.Clear())
        Open("GRAFİK_CHART")
        UI.Run(Sub()
                   Dim C = UI.Forms.GRAFİK_CHART.Chart1
                   ' 2X has 21 points, and the first point of X^2 has Y 100.
                   Assert.Equal(21, C.Series("2X").Points.Count)
                   Assert.Equal(100.0, C.Series("X^2").Points(0).YValues(0))
                   Assert.True(Clipboard.ContainsImage())
                   ' The chart is drawn to a bitmap and every second pixel is sampled; red and
                   ' blue both show up only if both series were drawn.
                   Dim B As New Bitmap(C.Width, C.Height)
                   C.DrawToBitmap(B, New Rectangle(Point.Empty, C.Size))
                   Dim Colors As New HashSet(Of Integer)
                   For X = 0 To B.Width - 1 Step 2
                       For Y = 0 To B.Height - 1 Step 2
                           Colors.Add(B.GetPixel(X, Y).ToArgb())
                       Next
                   Next
                   Assert.Contains(Color.Red.ToArgb(), Colors)
                   Assert.Contains(Color.Blue.ToArgb(), Colors)
                   UI.Forms.GRAFİK_CHART.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GRAFIK_CHART_POLAR_plots_the_rose()
        UI.Run(Sub() Clipboard.Clear())
        Open("GRAFİK_CHART_POLAR")
        UI.Run(Sub()
                   Dim C = UI.Forms.GRAFİK_CHART_POLAR.Chart1
                   Assert.Equal(201, C.Series(0).Points.Count)
                   ' The first Y is Sin(-30), with -30 in radians, compared to six decimals.
                   Assert.Equal(Math.Sin(-30), C.Series(0).Points(0).YValues(0), 6)
                   Assert.True(Clipboard.ContainsImage())
                   UI.Forms.GRAFİK_CHART_POLAR.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GRAFIK_CIZME_draws_previews_and_prints_to_the_pdf_queue()
        Open("GRAFIK_CIZME")
        UI.Run(Sub() Assert.Equal(New Size(800, 400), UI.Forms.GRAFIK_CIZME.PictureBox1.Image.Size))
        ' With no answers, the preview is closed as soon as it shows, and it must be the only
        ' dialog.
        Dim Seen = Modal(Sub() UI.Forms.GRAFIK_CIZME.Button1.PerformClick())
        Assert.Equal("PrintPreviewDialog", Seen.Single().Split("|"c)(0))
        Dim N = PdfCount()
        ' Button2 shows Mono's print dialog, a DialogForm titled Print; OK sends the job to the
        ' PDF queue.
        Seen = Modal(Sub() UI.Forms.GRAFIK_CIZME.Button2.PerformClick(), "OK")
        Assert.Equal({"DialogForm|Print"}, Seen)
        ' The job counts as printed once a new PDF file appears.
        Assert.True(WaitPdfs(N, 1) >= 1)
        UI.Run(Sub() UI.Forms.GRAFIK_CIZME.Close())
    End Sub

    <Fact>
    Public Sub YAZICI_BILGISI_shows_the_chosen_printer()
        ' The printer dialog is shown while the form opens, so the opening itself runs under Modal
        ' and is answered OK.
        Modal(Sub() Open("YAZICI_BILGISI"), "OK")
        UI.Run(Sub()
                   Dim G = UI.Forms.YAZICI_BILGISI.DataGridView1
                   ' Each row is a setting and its value; the chosen printer is the one named PDF.
                   Assert.Equal("PrintDialog1.PrinterSettings.PrinterName|PDF", Cells(G, 0))
                   Dim Rows = G.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Cells(G, r.Index)).ToList()
                   Assert.Contains(Rows, Function(r) r.EndsWith("PaperSize.Width|827"))
                   ' 827 hundredths of an inch is 8.27 × 25.4 = 210.058 mm, shown with a comma as
                   ' the decimal separator.
                   Assert.Contains(Rows, Function(r) r.EndsWith("|210,058"))
                   ' Landscape as chosen in the dialog (Mono's has no orientation choice) goes to the document.
                   UI.Forms.YAZICI_BILGISI.PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
               End Sub)
        ' Button1 shows the dialog again, and OK copies its settings, landscape included, to
        ' PrintDocument1.
        Modal(Sub() UI.Forms.YAZICI_BILGISI.Button1.PerformClick(), "OK")
        UI.Run(Sub()
                   Assert.True(UI.Forms.YAZICI_BILGISI.PrintDocument1.DefaultPageSettings.Landscape)
                   UI.Forms.YAZICI_BILGISI.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub KAGIDA_previews_the_table_then_prints()
        Open("KAGIDA_BASMA_UYGULAMASI")
        Dim Seen = Modal(Sub() UI.Forms.KAGIDA_BASMA_UYGULAMASI.Button1.PerformClick())
        Assert.Equal("PrintPreviewDialog", Seen.Single().Split("|"c)(0))
        Dim N = PdfCount()
        ' Button2 shows a preview first, closed with its Close button, then the print dialog,
        ' which is answered OK.
        Seen = Modal(Sub() UI.Forms.KAGIDA_BASMA_UYGULAMASI.Button2.PerformClick(), "Close", "OK")
        Assert.Equal({"PrintPreviewDialog", "DialogForm"}, Seen.Select(Function(x) x.Split("|"c)(0)))
        Assert.True(WaitPdfs(N, 1) >= 1)
        UI.Run(Sub() UI.Forms.KAGIDA_BASMA_UYGULAMASI.Close())
    End Sub

    <Fact>
    Public Sub YAZI_YAZMA_draws_and_prints()
        Open("YAZI_YAZMA_YAZDIRMA")
        UI.Run(Sub() Assert.Equal(New Size(800, 400), UI.Forms.YAZI_YAZMA_YAZDIRMA.PictureBox1.Image.Size))
        ' Printed after the preview, which under Mono leaves its preview controller on the document.
        Modal(Sub() UI.Forms.YAZI_YAZMA_YAZDIRMA.Button1.PerformClick())
        Dim N = PdfCount()
        Modal(Sub() UI.Forms.YAZI_YAZMA_YAZDIRMA.Button2.PerformClick(), "OK")
        Assert.True(WaitPdfs(N, 1) >= 1)
        UI.Run(Sub() UI.Forms.YAZI_YAZMA_YAZDIRMA.Close())
    End Sub

    <Fact>
    Public Sub TEBRIK_prints_a_job_per_row_and_sets_the_autosave_values()
        ' The PDF printer's autosave settings are read and written under this key.
        Const KEY As String = "HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"
        Open("TEBRIK")
        Dim N = PdfCount()
        ' Button3 prints one job per row, three for the rows the form starts with.
        Modal(Sub() UI.Forms.TEBRIK.Button3.PerformClick(), "OK")
        Assert.True(WaitPdfs(N, 3) >= 3)
        Dim DIZIN = Application.StartupPath & "\ÇIKTI\ÇIKTI-" & Now.ToString("yyyy-MM-dd")
        Assert.Equal("1", My.Computer.Registry.GetValue(KEY, "UseAutosave", Nothing))
        Assert.Equal(DIZIN, My.Computer.Registry.GetValue(KEY, "AutosaveDirectory", Nothing))
        Assert.True(Directory.Exists(DIZIN))
        ' TÜMÜNÜ YAZDIR (TEK BELGE) after the preview of the same document: one job.
        Modal(Sub() UI.Forms.TEBRIK.Button5.PerformClick(), "OK")
        N = PdfCount()
        ' Button2 prints every row as a single document, so exactly one new file must appear.
        Modal(Sub() UI.Forms.TEBRIK.Button2.PerformClick(), "OK")
        Assert.Equal(1, WaitPdfs(N, 1))
        ' With every row deleted, TÜMÜNÜ YAZDIR reads no row.
        UI.Run(Sub() UI.Forms.TEBRIK.DataGridView1.Rows.Clear())
        ' With no row to read there is no job to wait for, yet autosave stays on.
        Modal(Sub() UI.Forms.TEBRIK.Button2.PerformClick(), "OK")
        Assert.Equal("1", My.Computer.Registry.GetValue(KEY, "UseAutosave", Nothing))
        ' Closing the form switches the autosave off again.
        UI.Run(Sub() UI.Forms.TEBRIK.Close())
        Assert.Equal("0", My.Computer.Registry.GetValue(KEY, "UseAutosave", Nothing))
    End Sub

    <Fact>
    Public Sub TEBRIK_saves_and_loads_the_addresses()
        Dim ADR = Path.Combine(Act.TempDir(), "A.ADR")
        ' Answers the message shown after saving or loading by clicking its first button.
        Dim OK As Action(Of Form) = Sub(F) UI.AllControls(F).OfType(Of Button)().First().PerformClick()
        Open("TEBRIK")
        ' The save dialog is answered with A.ADR, and the message after it with OK.
        Act.Modal(Sub() UI.Forms.TEBRIK.KAYDETToolStripMenuItem.PerformClick(), Act.FileName(ADR), OK)
        ' Lines are tab-separated; the first saved row starts SAYIN, MEHMET, KARACA.
        Assert.Equal("SAYIN" & vbTab & "MEHMET" & vbTab & "KARACA", String.Join(vbTab, File.ReadAllLines(ADR)(0).Split(CChar(vbTab)).Take(3)))
        ' A line with five fields, ending in CRLF, is appended by hand after the saved rows.
        File.AppendAllText(ADR, "SAYIN" & vbTab & "AYŞE" & vbTab & "KAYA" & vbTab & "A" & vbTab & "B" & vbCrLf)
        Act.Modal(Sub() UI.Forms.TEBRIK.AÇToolStripMenuItem.PerformClick(), Act.FileName(ADR), OK)
        UI.Run(Sub()
                   ' Row index 3 holds AYŞE in column 1, so the three saved lines load as rows 0
                   ' to 2 and the appended line follows them.
                   Assert.Equal("AYŞE", CStr(UI.Forms.TEBRIK.DataGridView1(1, 3).Value))
                   UI.Forms.TEBRIK.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub BEYAZ_TAHTA_colours_copies_and_hides_on_Esc()
        Open("BEYAZ_TAHTA")
        UI.Run(Sub()
                   Dim F = UI.Forms.BEYAZ_TAHTA
                   Dim R = F.RichTextBox1
                   ' Two lines split by vbLf: the first ends in a ' comment, the second holds a
                   ' string literal.
                   R.Text = "Dim x As Integer = 5 ' yorum" & vbLf & "MsgBox(""merhaba"")"
                   Act.Menu(R, F.ContextMenuStrip1, "RENKLE")
                   R.Select(R.Text.IndexOf("merhaba"), 7)
                   ' After RENKLE, the quoted text is coloured magenta.
                   Assert.Equal(Color.Magenta.ToArgb(), R.SelectionColor.ToArgb())
                   Act.Menu(R, F.ContextMenuStrip1, "RTB1_TÜMÜNÜ_KOPYALA")
                   Assert.Contains("MsgBox(""merhaba"")", Clipboard.GetText())
                   ' Escape hides the form without closing it, so the form is still closed at the
                   ' end.
                   ExerciseTests.Raise(R, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                   Assert.False(F.Visible)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PISTON_saves_the_frames_in_the_resimler_folder()
        Dim DIR = Path.Combine(Application.StartupPath, "resimler")
        ' The folder is removed first, so any frames found can only come from this run.
        If Directory.Exists(DIR) Then Directory.Delete(DIR, True)
        Open("PISTON_ANIMASYON")
        UI.Run(Sub()
                   ' NumericUpDown1 at 10 and CheckBox1 checked make the animation save its frames
                   ' while it runs.
                   UI.Forms.PISTON_ANIMASYON.NumericUpDown1.Value = 10
                   UI.Forms.PISTON_ANIMASYON.CheckBox1.Checked = True
               End Sub)
        Wait(1500)
        UI.Run(Sub() UI.Forms.PISTON_ANIMASYON.Close())
        ' Frames are numbered from 001 with three digits; after 1.5 s at least two exist, each 846
        ' by 244.
        Assert.True(File.Exists(Path.Combine(DIR, "002.JPG")))
        Using B As New Bitmap(Path.Combine(DIR, "001.JPG"))
            Assert.Equal(New Size(846, 244), B.Size)
        End Using
        ' No file with resimler in its name sits beside the folder: the frames go inside it.
        Assert.Empty(Directory.GetFiles(Application.StartupPath, "*resimler*"))
    End Sub

    <Fact>
    Public Sub PNGKIRP_crops_to_the_drawing_and_keeps_the_folder()
        ' The program folder with a trailing backslash is both the registry value's name and the
        ' folder used when nothing is saved.
        Dim NAME = Application.StartupPath & "\"
        Dim DIR = Path.Combine(Path.GetTempPath(), "pngkirp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DIR)
        ' The drawing goes to the first name of the folder's listing, and a white picture smaller than its margins to the next.
        File.WriteAllText(Path.Combine(DIR, "A.PNG"), "") : File.WriteAllText(Path.Combine(DIR, "B.PNG"), "")
        ' The empty files fix the listing order, and so which name gets which picture, before the
        ' pictures are written over them.
        Dim Names = Directory.GetFiles(DIR, "*.PNG").Select(Function(x) Path.GetFileName(x)).ToArray()
        Using B As New Bitmap(100, 50), G = Graphics.FromImage(B)
            G.Clear(Color.White)
            ' The black box covers x 10 to 89 and y 5 to 39, 80 by 35 px, inside a white 100 by 50
            ' picture.
            G.FillRectangle(Brushes.Black, 10, 5, 80, 35)
            B.Save(Path.Combine(DIR, Names(0)), Imaging.ImageFormat.Png)
        End Using
        Using B As New Bitmap(10, 10), G = Graphics.FromImage(B)
            G.Clear(Color.White)
            B.Save(Path.Combine(DIR, Names(1)), Imaging.ImageFormat.Png)
        End Using
        Using K = My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\vbnet")
            ' The value is deleted so that opening must write it afresh; False means no error is
            ' raised when it is absent.
            K.DeleteValue(NAME, False)
        End Using
        Open("PNGKIRP")
        ' Opening with no saved folder stores the program folder.
        Assert.Equal(NAME, My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", NAME, Nothing))
        ' The folder is chosen by a click on the path box (its dialog starts in the program's folder).
        Act.Modal(Sub() ExerciseTests.Raise(UI.Forms.PNGKIRP.TextBox1, "OnClick", EventArgs.Empty), Act.FileName(Path.Combine(DIR, " DIZIN1SEÇİNİZ...")))
        ' The chosen folder is stored with a trailing backslash.
        Assert.Equal(DIR & "\", My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", NAME, Nothing))
        ' Each crop button hides the form while it works: the form is back once the batch is done.
        UI.Run(Sub()
                   Dim F = UI.Forms.PNGKIRP
                   ' Each crop button runs over the same folder.
                   For Each B In {F.Button2, F.Button1, F.Button3, F.Button4, F.Button5, F.Button6}
                       B.PerformClick()
                       Assert.True(F.Visible, B.Text)
                   Next
                   F.Close()
               End Sub)
        ' Crops are written to a PNG folder inside the picked one, under the same names.
        Using B As New Bitmap(Path.Combine(DIR, "PNG", Names(0)))
            ' Ink of 80 by 35 is saved as 81 by 36.
            Assert.Equal(New Size(81, 36), B.Size)
        End Using
        Using B As New Bitmap(Path.Combine(DIR, "PNG", Names(1)))
            ' The 10 by 10 white picture comes out as 12 by 12.
            Assert.Equal(New Size(12, 12), B.Size)
        End Using
    End Sub

    <Fact>
    Public Sub PNGKIRP_comes_back_when_the_folder_dialog_of_a_crop_is_cancelled()
        Dim NAME = Application.StartupPath & "\"
        ' A fresh name under the temp folder, which is never created.
        Dim GONE = Path.Combine(Path.GetTempPath(), "pngkirp-" & Guid.NewGuid().ToString("N")) & "\"
        ' A saved folder that is gone: the form opens on the program's folder.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", NAME, GONE)
        Open("PNGKIRP")
        UI.Run(Sub() Assert.Equal(NAME, UI.Forms.PNGKIRP.TextBox1.Text))
        ' The saved folder is gone, so each crop button asks for one (in a folder without pictures: Mono's dialog, closed
        ' while it makes their thumbnails, can deadlock).
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", NAME, GONE)
        ' The folder dialog opens in an empty temp folder.
        UI.Run(Sub() UI.Forms.PNGKIRP.OpenFileDialog1.InitialDirectory = Act.TempDir())
        For Each N In {"Button2", "Button1", "Button3", "Button4", "Button5", "Button6"}
            ' Controls(N) finds each button by name among the form's direct controls; the dialog
            ' each one opens is closed without a choice.
            Act.Modal(Sub() CType(UI.Forms.PNGKIRP.Controls(N), Button).PerformClick(), Sub(D) D.Close())
            ' The form must be visible again after each closed dialog.
            UI.Run(Sub() Assert.True(UI.Forms.PNGKIRP.Visible, N))
        Next
        UI.Run(Sub() UI.Forms.PNGKIRP.Close())
    End Sub

    ' SCREEN1 ends the program when it closes (End): hide it and its overlays instead.
    Private Shared Sub HideScreens()
        ' The prefix takes in SCREEN2 and any other form whose name starts with SCREEN; the list
        ' is copied before hiding.
        For Each S In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name.StartsWith("SCREEN")).ToList()
            S.Hide()
        Next
    End Sub

    <Fact>
    Public Sub SCREEN1_mirrors_the_text_shrinks_and_saves()
        Open("SCREEN1")
        ' Lets the form's timers run for 1.2 s before the checks.
        Wait(1200)
        UI.Run(Sub()
                   Dim F = UI.Forms.SCREEN1
                   ' The editor is on the first tab.
                   F.TabControl1.SelectedIndex = 0
                   F.RichTextBox1.Text = "Merhaba"
                   ' Unchecking and then checking raises CheckedChanged into the checked state,
                   ' even if the box was already checked, and that shows SCREEN2 with the text.
                   F.CheckBox1.Checked = False : F.CheckBox1.Checked = True
                   Assert.True(UI.Forms.SCREEN2.Visible)
                   Assert.Equal("Merhaba", UI.Forms.SCREEN2.RichTextBox1.Text.TrimEnd())
                   ' Button2 shrinks the form to 550 by 90, and a second press gives it another
                   ' size.
                   F.Button2.PerformClick()
                   Assert.Equal(New Size(550, 90), F.Size)
                   F.Button2.PerformClick()
                   Assert.NotEqual(New Size(550, 90), F.Size)
                   ' Down 25 times in the zoom box leaves the overlay's zoom above zero.
                   For I = 1 To 25
                       ExerciseTests.Raise(F.TB03_ZOOM, "OnKeyDown", New KeyEventArgs(Keys.Down))
                   Next
                   Assert.True(UI.Forms.SCREEN2.RichTextBox1.ZoomFactor > 0)
                   UI.Forms.SCREEN2.RichTextBox1.ZoomFactor = 1
                   ' After this key up on the form and the unchecking below, r1.rtf under the
                   ' program folder holds the text.
                   GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {New KeyEventArgs(Keys.A)})
                   F.CheckBox1.Checked = False
                   ' The screens are hidden, not closed, because closing SCREEN1 ends the program.
                   HideScreens()
               End Sub)
        Assert.Contains("Merhaba", File.ReadAllText(Path.Combine(Application.StartupPath, "r1.rtf")))
    End Sub

    <Fact>
    Public Sub SCREEN1_commands_toggle_transparency_and_highlight_a_line()
        Open("SCREEN1")
        ' The command list as the user opens it: right button up on the editor, the entry picked with the left button.
        Dim Pick = Sub(Text As String)
                       Dim R = UI.Forms.SCREEN1.RichTextBox1
                       ' Act.PopUp with Nothing lists the entries; the one starting with Text is
                       ' then picked.
                       Act.PopUp(R, Act.PopUp(R, Nothing).First(Function(x) x.StartsWith(Text)))
                   End Sub
        Dim Before As Boolean
        UI.Run(Sub()
                   UI.Forms.SCREEN1.TabControl1.SelectedIndex = 0
                   UI.Forms.SCREEN1.RichTextBox1.Text = "bir" & vbLf & "iki"
                   ' The state is kept so the test can check that the entry flips transparency and
                   ' that its label shows the new state.
                   Before = UI.Forms.SCREEN2.AllowTransparency
                   Pick("TRANSPARENT (")
                   Assert.Equal(Not Before, UI.Forms.SCREEN2.AllowTransparency)
                   ' A1 holds the entry labels, and the label now carries the new value.
                   Assert.Contains("TRANSPARENT (" & (Not Before).ToString() & ")", UI.Forms.SCREEN1.A1().Cast(Of String))
               End Sub)
        ' The line dialog, whose label contains SATIR SEÇİMİ, is answered 2, and the dialog after
        ' it is answered OK.
        Dim Seen = Modal(Sub() Pick("ARKAPLAN_SATIR_RENK_BELİRLE"), "2", "OK")
        Assert.Contains("SATIR SEÇİMİ", Seen(0))
        UI.Run(Sub()
                   Dim R = UI.Forms.SCREEN1.RichTextBox1
                   ' In "bir" LF "iki", the second line starts at index 4 (b 0, i 1, r 2, LF 3)
                   ' and is 3 characters long.
                   R.Select(4, 3)
                   ' That line's background must be the colour held in ColorDialog1.
                   Assert.Equal(UI.Forms.SCREEN1.ColorDialog1.Color.ToArgb(), R.SelectionBackColor.ToArgb())
               End Sub)
        ' Line 0 highlights no line.
        Modal(Sub() Pick("ARKAPLAN_SATIR_RENGİNİ_BELİRLE"), "0", "OK")
        UI.Run(Sub()
                   ' Picking TRANSPARENT again restores the state read at the start.
                   Pick("TRANSPARENT (")
                   HideScreens()
               End Sub)
    End Sub

    ''' <summary>Answers Mono's file dialog as Act.FileName does, once the dialog has listed its folder. A thread then
    ''' hands the view a thumbnail of each picture, under a lock that Open takes too: Open pressed while the thread waits
    ''' for the view deadlocks. So the lock is held while Open is pressed.</summary>
    Private Shared Function Listed(Name As String) As Action(Of Form)
        Return Sub(F)
                   Const NP = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   ' The file view is found by its Mono type name among all the dialog's controls.
                   Dim View = UI.AllControls(F).First(Function(c) c.GetType().Name = "MWFFileView")
                   Dim SW = Stopwatch.StartNew(), Lock As Object = Nothing
                   Do
                       Application.DoEvents()
                       ' Set when the listing is in the view, and cleared when a new listing is asked for.
                       Dim Thumbs = View.GetType().GetField("thumbCreator", NP).GetValue(View)
                       ' lockobject is read only once thumbCreator exists.
                       If Thumbs IsNot Nothing Then Lock = Thumbs.GetType().GetField("lockobject", NP).GetValue(Thumbs)
                       ' TryEnter never blocks, so the loop keeps pumping messages until the
                       ' listing is done and the lock is free.
                       If Lock IsNot Nothing AndAlso Threading.Monitor.TryEnter(Lock) Then Exit Do
                       ' Gives up after 30 s, naming the dialog in the error.
                       If SW.ElapsedMilliseconds > 30000 Then Throw New TimeoutException(F.Text & ": the folder was not listed")
                   Loop
                   Try
                       Act.FileName(Name)(F)
                   Finally
                       ' The lock is released on the thread that took it, in Finally, so it is
                       ' freed even when answering throws.
                       Threading.Monitor.Exit(Lock)
                   End Try
               End Sub
    End Function

    <Fact>
    Public Sub SCREEN1_steps_through_the_text_files_whatever_their_case()
        Dim DIR = Act.TempDir()
        ' The names and extensions are lower case.
        File.WriteAllText(Path.Combine(DIR, "a.txt"), "bir")
        File.WriteAllText(Path.Combine(DIR, "b.txt"), "iki")
        Open("SCREEN1")
        UI.Run(Sub() UI.Forms.SCREEN1.TabControl1.SelectedIndex = 0)
        ' The file is picked by a click on its name (Label1); ">>" (Button1) steps to the next, round to the first.
        Act.Modal(Sub() ExerciseTests.Raise(UI.Forms.SCREEN1.Label1, "OnClick", EventArgs.Empty), Listed(Path.Combine(DIR, "b.txt")))
        UI.Run(Sub()
                   Dim F = UI.Forms.SCREEN1
                   Assert.Equal("iki", F.RichTextBox1.Text.TrimEnd())
                   ' b.txt is the last file, so >> wraps round to a.txt and loads its text.
                   F.Button1.PerformClick()
                   Assert.Equal("a.txt", F.Label1.Text)
                   Assert.Equal("bir", F.RichTextBox1.Text.TrimEnd())
               End Sub)
        ' Ctrl+M in the X box steps on; Ctrl held past a tick of Timer1 (500 ms), which then asks user32 for Ctrl+Oem8,
        ' leaves the program running.
        Dim X As Control = Nothing
        UI.Run(Sub()
                   X = UI.Forms.SCREEN1.TB01_X
                   ' Timer1 must be running, since the Ctrl hold below has to outlast one of its
                   ' ticks.
                   Assert.True(UI.Forms.SCREEN1.Timer1.Enabled)
               End Sub)
        ' Ctrl+M held for 1200 ms steps from a.txt round to b.txt.
        Act.CtrlKey(X, Keys.M, 1200)
        UI.Run(Sub()
                   Assert.Equal("b.txt", UI.Forms.SCREEN1.Label1.Text)
                   Assert.Equal("iki", UI.Forms.SCREEN1.RichTextBox1.Text.TrimEnd())
                   HideScreens()
               End Sub)
    End Sub

    <Fact>
    Public Sub SCREEN_SAVE_captures_the_screen_and_tabulates_the_names()
        ' DIR receives the captures; DAY will hold the date text that begins each file name.
        Dim DIR = Act.TempDir(), DAY = ""
        Open("SCREEN_SAVE")
        ' An empty step box stops either KAYDET with its conversion error, a step of 0 with a message: the form stays.
        UI.Run(Sub()
                   Dim F = UI.Forms.SCREEN_SAVE
                   F.TB05_ADIM.Text = ""
                   For Each B In {F.Button2, F.Button5}
                       ' Each button throws the conversion error for the empty step, and the form
                       ' stays visible.
                       Assert.Throws(Of InvalidCastException)(Sub() B.PerformClick())
                       Assert.True(F.Visible, B.Text)
                   Next
               End Sub)
        Dim Texts = UI.Answer(Sub()
                                  Dim F = UI.Forms.SCREEN_SAVE
                                  F.TB05_ADIM.Text = "0"
                                  For Each B In {F.Button2, F.Button5}
                                      B.PerformClick()
                                      Assert.True(F.Visible, B.Text)
                                  Next
                                  ' Equal corner X values give KAYDET (BÖLGE) an area of no width: a message, the form stays.
                                  F.TB05_ADIM.Text = "10" : F.TB03_X2.Text = F.TB01_X1.Text
                                  F.Button5.PerformClick()
                                  Assert.True(F.Visible)
                              End Sub)
        ' Three messages, in order: one per button for step 0, then one for the zero-width area.
        Assert.Equal({"ADIM 0 OLAMAZ", "ADIM 0 OLAMAZ", "BÖLGE GENİŞLİĞİ VE YÜKSEKLİĞİ 0 OLAMAZ"}, Texts)
        ' A run of 21 full-screen captures (X 0 to 200) keeps no screen-size bitmap per capture in memory.
        Dim Rss As Func(Of Long) = Function() CLng(File.ReadAllLines("/proc/self/status").First(Function(x) x.StartsWith("VmRSS:")).Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)(1)) \ 1024
        UI.Run(Sub()
                   Dim F = UI.Forms.SCREEN_SAVE
                   ' The captures of this run go to a temp folder of their own.
                   F.TB_KLASÖR.Text = Act.TempDir() & "\"
                   F.TB03_X2.Text = "190" : F.TB05_ADIM.Text = "10"
                   Dim MB = Rss()
                   F.Button2.PerformClick()
                   ' The whole run may add less than 100 MB of resident memory.
                   Assert.True(Rss() - MB < 100, (Rss() - MB) & " MB more")
               End Sub)
        ' KLASÖR SEÇİMİ, then KAYDET (TAM EKRAN) and KAYDET (BÖLGE) with X 0 to 10 in steps of 10: three captures each.
        Act.Modal(Sub() UI.Forms.SCREEN_SAVE.Button1.PerformClick(), Listed(Path.Combine(DIR, " DİZİN SEÇİNİZ...")))
        UI.Run(Sub()
                   Dim F = UI.Forms.SCREEN_SAVE
                   F.TB03_X2.Text = "10" : F.TB04_Y2.Text = "20" : F.TB05_ADIM.Text = "10"
                   ' DAY is the picker's text, which begins every file name.
                   DAY = F.DateTimePicker1.Text
                   F.Button2.PerformClick()
                   Assert.True(F.Visible)
               End Sub)
        ' Capture 003 of the full-screen run is the size of the screen.
        Using B As New Bitmap(Path.Combine(DIR, DAY & "-003-.png"))
            Assert.Equal(Screen.PrimaryScreen.Bounds.Size, B.Size)
        End Using
        UI.Run(Sub()
                   ' Button5 saves the region run under the same names, so file 003 is replaced.
                   UI.Forms.SCREEN_SAVE.Button5.PerformClick()
                   Assert.True(UI.Forms.SCREEN_SAVE.Visible)
               End Sub)
        Using B As New Bitmap(Path.Combine(DIR, DAY & "-003-.png"))
            ' The region capture is 10 by 20 px.
            Assert.Equal(New Size(10, 20), B.Size)
        End Using
        ' TABLO HAZIRLA opens in the folder saved by KAYDET and tabulates the captures found there.
        Act.Modal(Sub() UI.Forms.SCREEN_SAVE.Button7.PerformClick(), Listed(Path.Combine(DIR, "DİZİN SEÇİNİZ...")))
        UI.Run(Sub()
                   Dim G = UI.Forms.SCREEN_SAVE.DataGridView1
                   ' The dialog opened in the folder chosen for the captures.
                   Assert.Equal(DIR & "\", UI.Forms.SCREEN_SAVE.OpenFileDialog1.InitialDirectory)
                   ' Substring(2) drops the one-digit SIRA and its "|", leaving the date, the
                   ' capture number and an empty last cell. The rows are sorted because the grid's
                   ' own order is not checked.
                   Assert.Equal({DAY & "|001|", DAY & "|002|", DAY & "|003|"}, G.Rows.Cast(Of DataGridViewRow).Select(Function(r) Cells(G, r.Index).Substring(2)).OrderBy(Function(x) x))
               End Sub)
        ' A folder without captures gives an empty table under the headers.
        Act.Modal(Sub() UI.Forms.SCREEN_SAVE.Button7.PerformClick(), Listed(Path.Combine(Act.TempDir(), "DİZİN SEÇİNİZ...")))
        UI.Run(Sub()
                   Dim G = UI.Forms.SCREEN_SAVE.DataGridView1
                   ' No rows are listed, and the headers stay.
                   Assert.Equal(0, G.Rows.Count)
                   Assert.Equal("SIRA|YILAYGÜN|SAAT:DAKİKA|GÜÇ", String.Join("|", G.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
                   UI.Forms.SCREEN_SAVE.Close()
               End Sub)
    End Sub
End Class
