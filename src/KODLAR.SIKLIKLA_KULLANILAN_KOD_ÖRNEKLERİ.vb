' Holds a library of ready-made VB.NET code snippets, each returned as data rather than run. Every
' function builds a Microsoft.VisualBasic.Collection whose items are one-element String arrays.
' The first item is a title equal to the function's own name, and each later item is one source
' line of the snippet, with empty strings standing for blank lines. No function reads or changes
' shared state, so they can be called in any order. A reader of the result must index each item
' with (0) to get its text, because the Collection's own items are the arrays.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

#Region "SIKLIKLA KULLANILAN VB.NET KOD ÖRNEKLERI"

    ''' <summary>
    ''' The returned snippet creates an instance of every type in the assembly whose direct base
    ''' type is named Form, keyed by type name. It picks the one named in ListBox1.Text, and then
    ''' gathers the texts of all buttons on it by walking the control tree recursively.
    ''' </summary>
    Function FORMLARLA_ÇALIŞMA()
        Dim e As New Collection
        e.Add({"FORMLARLA_ÇALIŞMA"})
        e.Add({"Sub BUTON_BAŞLIKLARINI_KOPYALA()"})
        ' The apostrophe sits inside the string, so the generated line is itself a commented-out
        ' On Error statement.
        e.Add({"'On Error Resume Next"})
        e.Add({""})
        e.Add({"Dim F1 As New Collection"})
        e.Add({"For Each t As Type In Me.GetType().Assembly.GetTypes()"})
        ' Doubled quotes inside a VB string literal become single quotes, so this line emits If
        ' t.BaseType.Name = "Form" Then.
        e.Add({"If t.BaseType.Name = ""Form"" Then"})
        e.Add({"F1.Add(CType(Activator.CreateInstance(t), Form), t.Name)"})
        e.Add({"End If"})
        e.Add({"Next"})
        e.Add({"Dim FRM As Form = F1(ListBox1.Text)"})
        e.Add({""})
        e.Add({"Dim TXT As String = CTL_BUT(FRM)"})
        e.Add({"RichTextBox1.Text = TXT"})
        e.Add({"Clipboard.SetText(TXT)"})
        e.Add({"TabControl1.SelectedIndex = 0"})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"Function CTL_BUT(ByVal ctl As Control) As String"})
        ' In the snippet, Static makes one StringBuilder shared by every recursive call. It is
        ' cleared only when the argument is a Form, so the outermost call must pass a Form;
        ' otherwise text from earlier calls is kept. Example: a form holding a panel with buttons
        ' A and B yields "A" and "B" on separate lines.
        e.Add({"Static SB As New System.Text.StringBuilder"})
        e.Add({"If TypeOf (ctl) Is Form Then SB.Clear()"})
        e.Add({"If TypeOf (ctl) Is Button Then SB.AppendLine(ctl.Text)"})
        e.Add({"If ctl.HasChildren Then"})
        e.Add({"For Each c As Control In ctl.Controls"})
        e.Add({"CTL_BUT(c)"})
        e.Add({"Next"})
        e.Add({"End If"})
        e.Add({"Return SB.ToString"})
        e.Add({"End Function"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet handles a right-button press by clearing ContextMenuStrip1, filling it with
    ''' items from a freshly built menu, and showing it at the mouse position. The cursor is
    ''' switched to a wait cursor meanwhile.
    ''' </summary>
    Function FARE_SAĞ_TUŞ_GÖSTER_HIZLI()
        Dim e As New Collection
        e.Add({"FARE_SAĞ_TUŞ_GÖSTER_HIZLI"})
        e.Add({"Public Class Form1"})
        e.Add({"Sub Button1_MouseDown(sender As Object, e As MouseEventArgs) Handles Button1.MouseDown"})
        e.Add({"If e.Button = Windows.Forms.MouseButtons.Right Then"})
        e.Add({"Cursor = Cursors.WaitCursor"})
        e.Add({"ContextMenuStrip1.Items.Clear()"})
        ' OfType(Of ToolStripItem).ToArray copies the item references into an array before
        ' AddRange consumes them.
        e.Add({"ContextMenuStrip1.Items.AddRange(CM1.Items.OfType(Of ToolStripItem).ToArray())"})
        e.Add({"ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)"})
        e.Add({"Cursor = Cursors.Default"})
        e.Add({"End If"})
        e.Add({"End Sub"})
        e.Add({""})
        e.Add({"Function CM1() As ContextMenuStrip"})
        e.Add({"Dim CM As New ContextMenuStrip"})
        e.Add({"CM.Items.Add(""DEĞER1"")"})
        e.Add({"CM.Items.Add(""DEĞER2"")"})
        e.Add({"CM.Items.Add(""DEĞER3"")"})
        e.Add({"For Each R In CM.Items"})
        ' Every item's Click is wired to the same KOMUT1 handler. IndexOf(R) just finds the
        ' position of the item being looped over.
        e.Add({"AddHandler CM.Items(CM.Items.IndexOf(R)).Click, AddressOf KOMUT1"})
        e.Add({"Next"})
        e.Add({"Return CM"})
        e.Add({"End Function"})
        e.Add({""})
        e.Add({"Sub KOMUT1()"})
        e.Add({"MsgBox(""KOMUT1"")"})
        e.Add({"End Sub"})
        e.Add({"End Class"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet reports the seconds between two reads of Now. Only code placed between the two
    ''' reads is measured, and nothing is placed there as written.
    ''' </summary>
    Function SÜRE_ÖLÇME()
        Dim e As New Collection
        e.Add({"SÜRE_ÖLÇME"})
        e.Add({"Sub SÜRE_ÖLÇME()"})
        e.Add({"Dim T1 As Date = Now"})
        e.Add({"MsgBox((Now - T1).TotalSeconds.ToString & "" saniye"")"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet lets the user pick a text file and loads all its lines into an ArrayList, one
    ''' element per line. Cancelling the dialog exits before any file is read.
    ''' </summary>
    Function DOSYA_OKUMA_ARRAYLIST()
        Dim e As New Collection
        e.Add({"DOSYA_OKUMA_ARRAYLIST"})
        e.Add({"Sub DOSYA_OKUMA_ARRAYLIST()"})
        e.Add({"OpenFileDialog1.InitialDirectory = Application.StartupPath"})
        ' A Filter string holds description|pattern pairs, so this yields two choices: TXT for
        ' *.TXT, and *.* for all files.
        e.Add({"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        e.Add({"OpenFileDialog1.FileName = ""PROGRAM.TXT"""})
        e.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        e.Add({"Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName))"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet asks for a target file and writes three fixed lines to it. It exits without
    ''' writing if the dialog is not confirmed with OK.
    ''' </summary>
    Function DOSYA_YAZMA_ARRAYLIST()
        Dim e As New Collection
        e.Add({"DOSYA_YAZMA_ARRAYLIST"})
        e.Add({"Sub DOSYA_YAZMA_ARRAYLIST()"})
        e.Add({"SaveFileDialog1.InitialDirectory = Application.StartupPath"})
        e.Add({"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        e.Add({"SaveFileDialog1.FileName = ""PROGRAM.TXT"""})
        e.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        e.Add({"Dim A1 As New ArrayList"})
        e.Add({"A1.Add(""SATIR1"")"})
        e.Add({"A1.Add(""SATIR2"")"})
        e.Add({"A1.Add(""SATIR3"")"})
        ' ArrayList holds Object values, so Cast(Of String) is needed to give WriteAllLines the
        ' IEnumerable(Of String) it takes.
        e.Add({"IO.File.WriteAllLines(SaveFileDialog1.FileName, A1.Cast(Of String)())"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet uses a file dialog as a folder picker. With ValidateNames and CheckFileExists
    ''' off, the placeholder file name is accepted as long as the folder exists. The folder is then
    ''' kept under a registry value for the next run, with StartupPath &amp; "\" as the default when
    ''' none is stored.
    ''' </summary>
    Function DIZIN_SEÇ_REGISTRY()
        Dim e As New Collection
        e.Add({"DIZIN_SEÇ_REGISTRY"})
        e.Add({"Sub DIZIN_SEÇ_REGISTRY()"})
        e.Add({"Dim DIZIN1 As String = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", Application.StartupPath & ""\"")"})
        e.Add({"OpenFileDialog1.ValidateNames = False"})
        e.Add({"OpenFileDialog1.CheckFileExists = False"})
        e.Add({"OpenFileDialog1.CheckPathExists = True"})
        e.Add({"OpenFileDialog1.FileName = "" DİZİN SEÇİNİZ..."""})
        e.Add({"OpenFileDialog1.Title = "" DİZİN SEÇİNİZ..."""})
        e.Add({"OpenFileDialog1.ShowDialog()"})
        ' Example: accepting the placeholder inside C:\Data gives FileName "C:\Data\ DİZİN
        ' SEÇİNİZ...". GetDirectoryName turns that into "C:\Data", and the appended backslash
        ' makes "C:\Data\".
        e.Add({"DIZIN1 = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) & ""\"""})
        e.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", DIZIN1)"})
        e.Add({"TextBox1.Text = DIZIN1"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' Three repeat forms are shown. The first gives "ababab". StrDup with a string argument
    ''' repeats only its first character, giving "kkkk". New String converts "kaan" to its first
    ''' Char and gives "kkkkk".
    ''' </summary>
    Function STRING_REPEAT()
        Dim e As New Collection
        e.Add({"STRING_REPEAT"})
        e.Add({"MsgBox(String.Join("""", Enumerable.Repeat(""ab"", 3)))"})
        e.Add({"MsgBox(StrDup(4, ""kaan""))"})
        e.Add({"MsgBox(New String(""kaan"", 5))"})
        Return e
    End Function

    Function PAUSE()
        Dim e As New Collection
        e.Add({"PAUSE"})
        ' Blocks the calling thread for 100 milliseconds.
        e.Add({"Threading.Thread.Sleep(100)"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet copies the region at the origin, sized to My.Computer.Screen.Bounds, into a
    ''' Bitmap. It then saves it as JPEG to the given path.
    ''' </summary>
    Function SAVE_SCREEN_BM()
        Dim e As New Collection
        e.Add({"SAVE_SCREEN_BM"})
        e.Add({"Sub SAVE_SCREEN_BM(DOSYA As String)"})
        e.Add({"Dim BM As New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)"})
        e.Add({"Dim g As Graphics = Graphics.FromImage(BM)"})
        e.Add({"g.CopyFromScreen(New Point(0, 0), New Point(0, 0), New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height))"})
        e.Add({"BM.Save(DOSYA, System.Drawing.Imaging.ImageFormat.Jpeg)"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' The first snippet fills a DataTable through a SqlDataAdapter, binds it to DataGridView1 and
    ''' scrolls to the last row. The second runs a non-query command on an explicitly opened
    ''' connection. Both build the server name from TextBox1.Text and use integrated security. Their
    ''' REM lines keep a user/password connection string as a comment.
    ''' </summary>
    Function SQL_SERVER_CONECTION_USER_PASSWORD()
        Dim e As New Collection
        e.Add({"SQL_SERVER_CONECTION_USER_PASSWORD"})
        e.Add({"Sub CN_KAYIT_SEÇİMİ(Optional SQL As String = ""Select * FROM ELEMANLAR"")"})
        ' With On Error Resume Next, any failing step is skipped, so a failed query can leave the
        ' grid unchanged while the count label is still updated.
        e.Add({"On Error Resume Next"})
        e.Add({"REM Dim CN As New SqlConnection(""Server="" & TextBox1.Text & ""; Database = master;User=KAAN;Pwd=<PASSWORD>"")"})
        e.Add({"Dim CN As New SqlConnection(""Server="" & TextBox1.Text & ""; Database = master; Integrated Security = true"")"})
        e.Add({"Dim AD As New SqlDataAdapter(SQL, CN)"})
        e.Add({"Dim DT1 As New DataTable"})
        e.Add({"AD.Fill(DT1)"})
        e.Add({"DataGridView1.DataSource = DT1"})
        e.Add({"DataGridView1.Columns(0).Width = 300"})
        e.Add({"CN.Close()"})
        e.Add({"If DataGridView1.Rows.Count > 0 Then"})
        e.Add({"DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1"})
        e.Add({"End If"})
        e.Add({"Label1.Text = DataGridView1.Rows.Count & "" adet"""})
        e.Add({"End Sub"})
        e.Add({""})
        ' The default statement deletes rows whose [AD SOYAD] value matches a LIKE prefix pattern.
        ' Callers pass their own SQL to run something else.
        e.Add({"Sub CN_KAYIT_GÜNCELLE(Optional SQL As String = ""DELETE FROM ELEMANLAR WHERE [AD SOYAD] LIKE 'KAAN%'"")"})
        e.Add({"On Error Resume Next"})
        e.Add({"REM Dim CN As New SqlConnection(""Server="" & TextBox1.Text & ""; Database = master;User=KAAN;Pwd=<PASSWORD>"")"})
        e.Add({"Dim CN As New SqlConnection(""Server="" & TextBox1.Text & ""; Database = master; Integrated Security = true"")"})
        e.Add({"Dim CM As New SqlCommand(SQL, CN)"})
        e.Add({"CN.Open()"})
        e.Add({"CM.ExecuteNonQuery()"})
        e.Add({"CN.Close()"})
        e.Add({"Label1.Text = DataGridView1.Rows.Count & "" adet"""})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet returns the product name followed by the last write time of the running
    ''' assembly's file in parentheses. The trailing " _" marks make its three lines one statement.
    ''' </summary>
    Function PROGRAM_DERLEME_BILGISI()
        Dim e As New Collection
        e.Add({"PROGRAM_DERLEME_BILGISI"})
        e.Add({"Function PROGRAM_DERLEME_BILGISI()"})
        e.Add({"Return Application.ProductName & "" "" & _"})
        e.Add({"""("" & System.IO.File.GetLastWriteTime( _"})
        e.Add({"System.Reflection.Assembly.GetExecutingAssembly().Location) & "")"""})
        e.Add({"End Function"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet turns each grid row into its cell values joined by tabs, one row per line, and
    ''' puts the result on the clipboard.
    ''' </summary>
    Function DGV_KOPYALA()
        Dim e As New Collection
        e.Add({"DGV_KOPYALA"})
        e.Add({"Sub DGV_KOPYALA()"})
        e.Add({"Dim sb As New System.Text.StringBuilder, r1 As ArrayList"})
        e.Add({"For Each r As DataGridViewRow In DataGridView1.Rows"})
        e.Add({"r1 = New ArrayList"})
        e.Add({"For Each c As DataGridViewCell In r.Cells : r1.AddRange({c.Value}) : Next"})
        e.Add({"sb.AppendLine(Join(r1.ToArray, vbTab))"})
        e.Add({"Next"})
        e.Add({"If sb.ToString <> Nothing Then Clipboard.SetText(sb.ToString)"})
        e.Add({"End Sub"})
        Return e
    End Function

    ''' <summary>
    ''' The snippet writes the same tab-separated grid text as a UTF-8 file with an .xls name. It
    ''' deletes any existing file of that name first, also copies the text to the clipboard, and
    ''' opens the file through explorer.
    ''' </summary>
    Function DOSYA_KAYDET_UTF8_XLS()
        Dim e As New Collection
        e.Add({"DOSYA_KAYDET_UTF8_XLS"})
        e.Add({"Sub DOSYA_KAYDET_UTF8_XLS()"})
        e.Add({"On Error Resume Next"})
        e.Add({"SaveFileDialog1.FileName = ""DOSYA.xls"""})
        e.Add({"SaveFileDialog1.InitialDirectory = Application.StartupPath & ""\"""})
        e.Add({"SaveFileDialog1.Filter = ""xls files (*.xls)|*.xls|All files (*.*)|*.*"""})
        e.Add({"If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub"})
        e.Add({"If Dir(SaveFileDialog1.FileName) <> """" Then Kill(SaveFileDialog1.FileName)"})
        e.Add({"Dim sb As New System.Text.StringBuilder, r1 As ArrayList"})
        e.Add({"For Each r As DataGridViewRow In DataGridView1.Rows"})
        e.Add({"r1 = New ArrayList"})
        e.Add({"For Each c As DataGridViewCell In r.Cells : r1.AddRange({c.Value}) : Next"})
        e.Add({"sb.AppendLine(Join(r1.ToArray, vbTab))"})
        e.Add({"Next"})
        e.Add({""})
        e.Add({"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)"})
        e.Add({"writer.WriteLine(sb.ToString)"})
        e.Add({"writer.Close()"})
        e.Add({"Clipboard.SetText(sb.ToString)"})
        e.Add({"Shell(""explorer "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"})
        e.Add({"End Sub"})
        Return e
    End Function 'DOSYA_KAYDET_UTF8_XLS

    ''' <summary>
    ''' Using the same folder-picker technique, the snippet returns only the files directly inside
    ''' the chosen folder. It stores the folder under a different registry key than the earlier
    ''' snippet, and returns an empty ArrayList when the dialog is cancelled.
    ''' </summary>
    Function DIZINDEN_DOSYA_LISTESI()
        Dim e As New Collection
        e.Add({"DIZINDEN_DOSYA_LISTESI"})
        e.Add({"Function DIZINDEN_DOSYA_LISTESI()"})
        e.Add({"Dim DIZIN_ROOT As String = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\vbnet"", ""DIZIN_ROOT"", Application.StartupPath)"})
        e.Add({"OpenFileDialog1.InitialDirectory = DIZIN_ROOT"})
        e.Add({"OpenFileDialog1.ValidateNames = False"})
        e.Add({"OpenFileDialog1.CheckFileExists = False"})
        e.Add({"OpenFileDialog1.CheckPathExists = True"})
        e.Add({"OpenFileDialog1.FileName = ""DİZİN SEÇİNİZ..."""})
        e.Add({"OpenFileDialog1.Title = ""DİZİN SEÇİNİZ..."""})
        e.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return New ArrayList"})
        e.Add({"DIZIN_ROOT = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)"})
        e.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\vbnet"", ""DIZIN_ROOT"", DIZIN_ROOT)"})
        e.Add({""})
        e.Add({"Dim DOSYALAR As New ArrayList"})
        e.Add({"DOSYALAR.AddRange(IO.Directory.GetFiles(DIZIN_ROOT, ""*.*"", IO.SearchOption.TopDirectoryOnly))"})
        e.Add({"Return DOSYALAR"})
        e.Add({"End Function"})
        Return e
    End Function

    ''' <summary>
    ''' Same flow as the file list, but it returns every subfolder at any depth, since
    ''' AllDirectories recurses through the whole tree.
    ''' </summary>
    Function DIZINDEN_DIZIN_LISTESI()
        Dim e As New Collection
        e.Add({"DIZINDEN_DIZIN_LISTESI"})
        e.Add({"Function DIZINDEN_DIZIN_LISTESI()"})
        e.Add({"Dim DIZIN_ROOT As String = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\vbnet"", ""DIZIN_ROOT"", Application.StartupPath)"})
        e.Add({"OpenFileDialog1.InitialDirectory = DIZIN_ROOT"})
        e.Add({"OpenFileDialog1.ValidateNames = False"})
        e.Add({"OpenFileDialog1.CheckFileExists = False"})
        e.Add({"OpenFileDialog1.CheckPathExists = True"})
        e.Add({"OpenFileDialog1.FileName = ""DİZİN SEÇİNİZ..."""})
        e.Add({"OpenFileDialog1.Title = ""DİZİN SEÇİNİZ..."""})
        e.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return New ArrayList"})
        e.Add({"DIZIN_ROOT = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)"})
        e.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\vbnet"", ""DIZIN_ROOT"", DIZIN_ROOT)"})
        e.Add({""})
        e.Add({"Dim DIZINLER As New ArrayList"})
        e.Add({"DIZINLER.AddRange(IO.Directory.GetDirectories(DIZIN_ROOT, ""*.*"", IO.SearchOption.AllDirectories))"})
        e.Add({"Return DIZINLER"})
        e.Add({"End Function"})
        Return e
    End Function

#End Region

End Class
