' Stores two Visual Basic code snippets as data. Nothing in them runs: each function builds a
' Collection whose items are one-element String arrays. Item 1 holds the snippet's title, and each
' later item holds one line of source text. Because Collection is 1-based and every item is an
' array, a reader takes the text of item N as element (0). The first snippet is a form that shows
' a right-click command list box, and the second prints a page through a PDF printer driver that
' is set up through registry values.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With no As clause, the function returns its Collection typed as Object, so callers must cast
    ''' the result to reach Collection members.
    ''' </summary>
    Public Function FARE_SAĞ_KOMUTLAR_LİSTBOX()
        Dim A As New Collection
        A.Add(New String() {"FARE_SAĞ_KOMUTLAR_LİSTBOX"})
        A.Add(New String() {"Public Class Form1"})
        ' Inside the snippet, A1 builds the labels shown in the list, in alphabetical order. They
        ' are display strings only, and nothing in the snippet dispatches on them.
        A.Add(New String() {"Function A1() As ArrayList"})
        A.Add(New String() {"A1 = New ArrayList"})
        A.Add(New String() {"A1.Add(""AÇ(RTF)"")"})
        A.Add(New String() {"A1.Add(""ARKAPLAN_RENGİ_BELİRLE"")"})
        A.Add(New String() {"A1.Add(""ARKAPLAN_SATIR_RENK_BELİRLE"")"})
        A.Add(New String() {"A1.Add(""ARKAPLAN_SEÇİM_RENK_BELİRLE"")"})
        A.Add(New String() {"A1.Add(""AŞAĞI OK"")"})
        A.Add(New String() {"A1.Add(""FONT"")"})
        A.Add(New String() {"A1.Add(""GETİR_ALTA"")"})
        A.Add(New String() {"A1.Add(""GETİR_ÜSTE"")"})
        A.Add(New String() {"A1.Add(""GÖSTER_ÖNCEKİ"")"})
        A.Add(New String() {"A1.Add(""GÖSTER_SONRAKİ"")"})
        A.Add(New String() {"A1.Add(""GÖZAT"")"})
        A.Add(New String() {"A1.Add(""KAPAT"")"})
        A.Add(New String() {"A1.Add(""KAYDET(RTF)"")"})
        A.Add(New String() {"A1.Add(""KONUM_SIFIRLA"")"})
        A.Add(New String() {"A1.Add(""ORTALA"")"})
        A.Add(New String() {"A1.Add(""PROGRAM_GİZLE"")"})
        A.Add(New String() {"A1.Add(""PROGRAM_GÖSTER_M1"")"})
        A.Add(New String() {"A1.Add(""PROGRAM_GÖSTER_M2"")"})
        A.Add(New String() {"A1.Add(""REGEDIT_SCREEN1"")"})
        A.Add(New String() {"A1.Add(""RENK"")"})
        A.Add(New String() {"A1.Add(""RESİM DEĞİŞTİR"")"})
        A.Add(New String() {"A1.Add(""RESİM İLAVE ET"")"})
        A.Add(New String() {"A1.Add(""RTB1_ARKAPLAN_ÖNCEKİ_SATIR_RENK_BELİRLE"")"})
        A.Add(New String() {"A1.Add(""RTB1_ARKAPLAN_SONRAKİ_SATIR_RENK_BELİRLE"")"})
        A.Add(New String() {"A1.Add(""RTB1_RENK_KIRMIZI"")"})
        A.Add(New String() {"A1.Add(""SAĞ OK"")"})
        A.Add(New String() {"A1.Add(""SAĞA YASLA"")"})
        A.Add(New String() {"A1.Add(""SATIR ARALIĞI"")"})
        A.Add(New String() {"A1.Add(""SİMGE EKLE"")"})
        A.Add(New String() {"A1.Add(""SOL OK"")"})
        A.Add(New String() {"A1.Add(""SOLA YASLA"")"})
        A.Add(New String() {"A1.Add(""SOLDAN GİRİNTİ"")"})
        ' These two lines are stored with a leading apostrophe, so they stay commented out in the
        ' snippet and the list skips them, leaving 35 labels.
        A.Add(New String() {"'A1.Add(""TRANSPARENT"" & "" ("" & ŞEFFAF & "")"")"})
        A.Add(New String() {"'A1.Add(""TRANSPARENT_TÜMÜ"" & "" ("" & ŞEFFAF & "")"")"})
        A.Add(New String() {"A1.Add(""YARDIM"")"})
        A.Add(New String() {"A1.Add(""YATAY ÖLÇÜ"")"})
        A.Add(New String() {"A1.Add(""YUKARI OK"")"})
        A.Add(New String() {"Return A1"})
        A.Add(New String() {"End Function"})
        A.Add(New String() {"Sub ListBox1_GÖSTER(A1 As ArrayList)"})
        A.Add(New String() {"ListBox1.DataSource = A1.ToArray"})
        A.Add(New String() {"REM GENİŞLİĞİ AYARLAMA"})
        ' Measures every label with a throwaway bitmap's Graphics, keeps the widest, and adds 10
        ' px of padding. For example, a widest label of 180.4 px rounds to 180 when stored in the
        ' Integer, giving a width of 190.
        A.Add(New String() {"Using BMP As New Bitmap(Me.Width, Me.Height), CIZ As Graphics = Graphics.FromImage(BMP)"})
        A.Add(New String() {"Dim LB_GENİŞLİK As Integer = 0"})
        A.Add(New String() {"For L = 0 To A1.Count - 1"})
        A.Add(New String() {"LB_GENİŞLİK = Math.Max(LB_GENİŞLİK, CIZ.MeasureString(A1(L), ListBox1.Font).Width)"})
        A.Add(New String() {"Next"})
        A.Add(New String() {"ListBox1.Width = LB_GENİŞLİK + 10"})
        A.Add(New String() {"End Using"})
        A.Add(New String() {""})
        A.Add(New String() {"REM YÜKSEKLİĞİ VE YERLEŞTİRMEYİ AYARLAMA"})
        ' The height is the label count times the font's line height, capped at the form height.
        ' For example, 35 labels × 15 px = 525, so on a 500 px form the height becomes 500.
        A.Add(New String() {"ListBox1.Height = Math.Min((ListBox1.Items.Count) * ListBox1.Font.GetHeight, Me.Height)"})
        ' Centres the list vertically on the cursor, using its screen coordinates from
        ' Control.MousePosition.
        A.Add(New String() {"Dim p1 As Point = New Point(Control.MousePosition.X, Control.MousePosition.Y - ListBox1.Height \ 2)"})
        ' These three checks pull the list back inside the form, with a 20 px right margin and a
        ' 50 px bottom margin. A negative top edge is reset to 50.
        A.Add(New String() {"If (p1.X + ListBox1.Width) > Me.Width Then p1.X = Me.Width - ListBox1.Width - 20"})
        A.Add(New String() {"If (p1.Y + ListBox1.Height) > Me.Height Then p1.Y = Me.Height - ListBox1.Height - 50"})
        A.Add(New String() {"If p1.Y < 0 Then p1.Y = 50"})
        A.Add(New String() {"ListBox1.Location = p1"})
        A.Add(New String() {"ListBox1.BringToFront()"})
        A.Add(New String() {"ListBox1.Visible = True"})
        A.Add(New String() {"ListBox1.Select()"})
        A.Add(New String() {"End Sub"})
        ' Leaving the list, pressing Enter or Escape, or clicking an item all hide it again. A
        ' click first shows the chosen text in a message box.
        A.Add(New String() {"Private Sub ListBox1_Leave(sender As Object, e As EventArgs) Handles ListBox1.Leave"})
        A.Add(New String() {"ListBox1.Visible = False"})
        A.Add(New String() {"End Sub"})
        A.Add(New String() {"Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown"})
        A.Add(New String() {"If e.KeyCode = Keys.Enter Then ListBox1.Visible = False"})
        A.Add(New String() {"If e.KeyCode = Keys.Escape Then ListBox1.Visible = False"})
        A.Add(New String() {"End Sub"})
        A.Add(New String() {"Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click"})
        A.Add(New String() {"MsgBox(ListBox1.Text)"})
        A.Add(New String() {"ListBox1.Visible = False"})
        A.Add(New String() {"End Sub"})
        A.Add(New String() {"Private Sub RichTextBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseUp"})
        ' A1 here calls the function, so each right-button release builds a fresh label list
        ' before showing it.
        A.Add(New String() {"If e.Button = Windows.Forms.MouseButtons.Right Then ListBox1_GÖSTER(A1)"})
        A.Add(New String() {"End Sub"})
        A.Add(New String() {"End Class"})
        A.Add(New String() {""})
        Return A
    End Function
    ''' <summary>
    ''' Second snippet: a procedure that prints one page to a named PDF printer and opens the
    ''' resulting file.
    ''' </summary>
    Function PDFCreator_YAZDIR() As Collection
        Dim A As New Collection
        A.Add(New String() {"PDFCreator_YAZDIR"})
        A.Add(New String() {"Private Sub PDFCreator_YAZDIR("})
        A.Add(New String() {"Optional D1 = ""C:\Users\WIN10_22H2_X64\Desktop\"","})
        A.Add(New String() {"Optional D2 = ""DENEME.PDF"")"})
        A.Add(New String() {""})
        A.Add(New String() {"REM PROGRAM http://www.oldversion.com/windows/download/pdfcreator-1-2-0"})
        A.Add(New String() {"REM pdfcreator-1-2-0 REKLAMSIZ SEÇENEKLİ YAZICI OLARAK KURULMALIDIR"})
        A.Add(New String() {""})
        ' Writes the autosave folder and file name under the user's registry key before printing,
        ' so the driver can read them when the job arrives.
        A.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""UseAutosave"", ""1"")"})
        A.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""UseAutosaveDirectory"", ""1"")"})
        A.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""AutosaveDirectory"", D1)"})
        A.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""AutosaveFilename"", D2)"})
        A.Add(New String() {""})
        ' Picks the printer by name. Print then raises PrintPage for the page content.
        A.Add(New String() {"PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = ""PDFCreator"""})
        A.Add(New String() {"PrintDocument1.Print()"})
        A.Add(New String() {""})
        ' Starts the driver's program and waits one second before switching the two autosave flags
        ' back to 0, so the settings last only for this job.
        A.Add(New String() {"Process.Start(""C:\Program Files (x86)\PDFCreator\PDFCreator.exe"")"})
        A.Add(New String() {"Threading.Thread.Sleep(1000)"})
        A.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""UseAutosave"", ""0"")"})
        A.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""UseAutosaveDirectory"", ""0"")"})
        ' The file path is plain concatenation, so D1 must end with a path separator, as its
        ' default does.
        A.Add(New String() {"Process.Start(D1 & D2, MaximizeBox)"})
        A.Add(New String() {"End Sub"})
        A.Add(New String() {""})
        ' Draws one blue line of Arial 12 text at (40, 20). HasMorePages is never set, so the job
        ' has exactly one page.
        A.Add(New String() {"Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage"})
        A.Add(New String() {"PrintDocument1.DocumentName = ""TELAT"""})
        A.Add(New String() {"e.Graphics.DrawString(""TELAT2"", New Font(""ARIAL"", 12), Brushes.Blue, New Point(40, 20))"})
        A.Add(New String() {"End Sub"})
        Return A
    End Function
End Class
