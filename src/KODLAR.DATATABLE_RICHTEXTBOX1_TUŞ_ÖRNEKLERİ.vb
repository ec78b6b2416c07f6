' Holds a library of Visual Basic snippets as data rather than running them. Each function builds
' a Microsoft.VisualBasic Collection of one-element string arrays, where the first item repeats
' the function's own name as a key and each later item is one source line, with empty strings
' standing for blank lines. The functions declare no return type, so the collection comes back as
' Object. The snippets cover copying a DataGridView as an RTF table, copying a picture, toggling a
' RichTextBox message, F3/F4 text search, filling and querying a DataTable-bound grid, and
' timer-driven key polling and beeps.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a routine that copies DataGridView1 to the clipboard as an RTF table, framed by a
    ''' title above and below. It exits early when the grid has no rows. The RTF is built by hand:
    ''' first a header row from each column's HeaderText, then one row per grid row, and each
    ''' `\trowd\trqc` starts a centred row. Every cell gets four single 15-twip borders, and its
    ''' right edge is `\cellx` C*1200+1200, so column 0 ends at 1200 and column 2 at 3600. Columns
    ''' are therefore a fixed 1200 twips wide whatever their content.
    ''' </summary>
    Function DATAGRIDVIEW1_KOPYALA_RTF()
        ' Collection keeps items in the order added and indexes from 1, so item 1 is the key and
        ' items 2 onward are the code lines in sequence.
        Dim KOD = New Collection From {
        New String() {"DATAGRIDVIEW1_KOPYALA_RTF"},
        New String() {"Sub DATAGRIDVIEW1_KOPYALA_RTF()"},
        New String() {"Dim DGV As DataGridView = DataGridView1"},
        New String() {"Dim TB01 As New TextBox : TB01.Text = ""ROLELİ ZİNCİR DİŞLİ HESAPLAMA"""},
        New String() {""},
        New String() {"If DGV.Rows.Count = 0 Then Exit Sub"},
        New String() {"Dim RichTextBox1 As New RichTextBox"},
        New String() {"RichTextBox1.Font = New Font(""Times New Roman"", 10)"},
        New String() {"RichTextBox1.SelectionAlignment = HorizontalAlignment.Center"},
        New String() {"'Clipboard.Clear() : Clipboard.SetImage(PictureBox1.Image) : RichTextBox1.Paste()"},
        New String() {"RichTextBox1.SelectionStart = RichTextBox1.TextLength"},
        New String() {"RichTextBox1.SelectionColor = Color.Red"},
        New String() {"RichTextBox1.AppendText(Chr(10) & TB01.Text & Chr(10))"},
        New String() {""},
        New String() {""},
        New String() {"Dim RTF As String = ""{\rtf1\ansi\deff0"" & ""\trowd\trqc"" & Chr(10)"},
        New String() {"RTF &= ""\trowd\trqc"" & Chr(10)"},
        New String() {"For C = 0 To DGV.ColumnCount - 1 : RTF &= _"},
        New String() {"""\clbrdrt\brdrw15\brdrs\clbrdrl\brdrw15\brdrs\clbrdrb\brdrw15\brdrs\clbrdrr\brdrw15\brdrs"" & _"},
        New String() {"""\cellx"" & (C * 1200 + 1200) & Chr(10) : Next"},
        New String() {"For C = 0 To DGV.ColumnCount - 1 : RTF &= DGV.Columns(C).HeaderText & ""\intbl\cell"" & Chr(10) : Next"},
        New String() {"RTF &= ""\row"""},
        New String() {""},
        New String() {"For r = 0 To DGV.Rows.Count - 1"},
        New String() {"RTF &= ""\trowd\trqc"" & Chr(10)"},
        New String() {"For C = 0 To DGV.ColumnCount - 1 : RTF &= _"},
        New String() {"""\clbrdrt\brdrw15\brdrs\clbrdrl\brdrw15\brdrs\clbrdrb\brdrw15\brdrs\clbrdrr\brdrw15\brdrs"" & _"},
        New String() {"""\cellx"" & (C * 1200 + 1200) & Chr(10) : Next"},
        New String() {"For C = 0 To DGV.ColumnCount - 1 : RTF &= DGV(C, r).Value & ""\intbl\cell"" & Chr(10) : Next"},
        New String() {"RTF &= ""\row"""},
        New String() {"Next r"},
        New String() {"RTF &= ""}"""},
        New String() {"RichTextBox1.SelectionStart = RichTextBox1.TextLength"},
        New String() {"RichTextBox1.SelectionAlignment = HorizontalAlignment.Center"},
        New String() {"RichTextBox1.SelectedRtf = RTF"},
        New String() {""},
        New String() {"RichTextBox1.SelectionStart = RichTextBox1.TextLength"},
        New String() {"RichTextBox1.SelectionColor = Color.Blue"},
        New String() {"RichTextBox1.SelectionAlignment = HorizontalAlignment.Center"},
        New String() {"RichTextBox1.AppendText(TB01.Text & Chr(10))"},
        New String() {"Clipboard.Clear()"},
        New String() {"Clipboard.SetText(RichTextBox1.Rtf, TextDataFormat.Rtf)"},
        New String() {"MsgBox(""KOPYALAMA TAMAMLANDI..."", MsgBoxStyle.Information)"},
        New String() {"End Sub"}}
        Return KOD
    End Function

    ''' <summary>
    ''' Returns a right-click copy snippet for PictureBox1. On a right mouse button press, it adds a
    ''' "KOPYALA" item to ContextMenuStrip1 and wires its Click to KOPYALA. The item is reached at
    ''' index Count - 1, which is the one just added. The menu then opens at the cursor's screen
    ''' position, and KOPYALA places PictureBox1.Image on the clipboard.
    ''' </summary>
    Function PictureBox1_COPY()
        Dim KOD = New Collection From {
            New String() {"PictureBox1_COPY"},
            New String() {"Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown"},
            New String() {"If e.Button = Windows.Forms.MouseButtons.Right Then"},
            New String() {"ContextMenuStrip1.Items.Add(""KOPYALA"")"},
            New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA"},
            New String() {"ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)"},
            New String() {"End If"},
            New String() {"End Sub"},
            New String() {""},
            New String() {"Sub KOPYALA()"},
            New String() {"Clipboard.SetImage(PictureBox1.Image)"},
            New String() {"End Sub"}}
        Return KOD
    End Function


    ''' <summary>
    ''' Returns a toggle routine: the first call creates a borderless, scrollbar-free RichTextBox
    ''' named MESAJ1, and the next call removes it by that key. ContainsKey and RemoveByKey match on
    ''' the control's Name, which is why the name is assigned right after adding. Size is set before
    ''' Location, so RTB1.Left is still 0 when the width is worked out. An 800-pixel-wide form
    ''' therefore gives a 750 by 40 box, which is then moved to (20, 50). Its content comes from
    ''' KONU01 as RTF and is shown at 1.4 zoom.
    ''' </summary>
    Function RTB1_MESAJ1()
        Dim KOD = New Collection From {
        New String() {"RTB1_MESAJ1"},
        New String() {"Sub RTB1_MESAJ1()"},
        New String() {"Dim RTB1 As New RichTextBox"},
        New String() {"If Me.Controls.ContainsKey(""MESAJ1"") = False Then"},
        New String() {"Me.Controls.Add(RTB1)"},
        New String() {"RTB1.Name = ""MESAJ1"""},
        New String() {"RTB1.Size = New Size(Me.Width - RTB1.Left - 50, 40)"},
        New String() {"RTB1.Location = New Point(20, 50)"},
        New String() {"RTB1.BorderStyle = BorderStyle.None"},
        New String() {"RTB1.ScrollBars = RichTextBoxScrollBars.None"},
        New String() {"RTB1.TabStop = False"},
        New String() {"'AddHandler RTB1.KeyDown, AddressOf RTB1_KeyDown"},
        New String() {"RTB1.BringToFront()"},
        New String() {"RTB1.Rtf = KONU01()"},
        New String() {"RTB1.ZoomFactor = 1.4"},
        New String() {"Else"},
        New String() {"Me.Controls.RemoveByKey(""MESAJ1"")"},
        New String() {"End If"},
        New String() {"End Sub"}}
        Return KOD
    End Function

    ''' <summary>
    ''' Returns a search snippet for RichTextBox1 built on two form-level fields that persist
    ''' between key presses: ARA_TEXT holds the search text and P1 the search position. The input
    ''' box appears only when nothing is selected, and it is prefilled with the previous text. F3
    ''' searches forward from P1 to the end of the text. If a hit lands at index 10, P1 becomes 11,
    ''' so the next F3 starts past that hit. F4 searches in reverse over the range 1 to P1 and then
    ''' sets P1 to one before the selection. Ctrl+F first clears the selection length, which forces
    ''' the prompt before searching forward.
    ''' </summary>
    Function RICHTEXTBOX1_ARAMA()
        Dim KOD = New Collection From {
            New String() {"RICHTEXTBOX1_ARAMA"},
            New String() {"Dim ARA_TEXT As String = """""},
            New String() {"Dim P1 As Integer = 1"},
            New String() {""},
            New String() {"Sub ARAMA_F3()"},
            New String() {"If RichTextBox1.SelectionLength = 0 Then _"},
            New String() {"ARA_TEXT = InputBox(""ARAMA METNİNİ GİRİNİZ"", ""METİN ARAMA"", ARA_TEXT)"},
            New String() {"RichTextBox1.Find(ARA_TEXT, P1, RichTextBox1.TextLength, RichTextBoxFinds.None)"},
            New String() {"P1 = RichTextBox1.SelectionStart + 1"},
            New String() {"RichTextBox1.ScrollToCaret()"},
            New String() {"End Sub"},
            New String() {""},
            New String() {"Sub ARAMA_F4()"},
            New String() {"If RichTextBox1.SelectionLength = 0 Then _"},
            New String() {"ARA_TEXT = InputBox(""ARAMA METNİNİ GİRİNİZ"", ""METİN ARAMA"", ARA_TEXT)"},
            New String() {"RichTextBox1.Find(ARA_TEXT, 1, P1, RichTextBoxFinds.Reverse)"},
            New String() {"P1 = RichTextBox1.SelectionStart - 1"},
            New String() {"RichTextBox1.ScrollToCaret()"},
            New String() {"End Sub"},
            New String() {""},
            New String() {"Private Sub RichTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyDown"},
            New String() {"If e.KeyCode = Keys.F3 Then ARAMA_F3()"},
            New String() {"If e.KeyCode = Keys.F4 Then ARAMA_F4()"},
            New String() {"If My.Computer.Keyboard.CtrlKeyDown And e.KeyCode = Keys.F Then"},
            New String() {"RichTextBox1.SelectionLength = 0"},
            New String() {"ARAMA_F3()"},
            New String() {"End If"},
            New String() {"End Sub"}}
        Return KOD
    End Function


    ''' <summary>
    ''' Returns a routine that fills ComboBox1 with the distinct values of DataGridView2's first
    ''' column. DataGridView2.DataSource must be a DataTable. DefaultView.ToTable(True, name) builds
    ''' a new one-column table with duplicates removed, and that single column serves as both the
    ''' value and the display member. Setting SelectedIndex to 0 expects the table to have at least
    ''' one row.
    ''' </summary>
    Function DATATABLE_SUTUNUNDAN_COMBOBOX1_YUKLE()
        Dim KOD = New Collection From {
            New String() {"DATATABLE_SUTUNUNDAN_COMBOBOX1_YUKLE"},
            New String() {"Sub DATATABLE_SUTUNUNDAN_COMBOBOX1_YUKLE()"},
            New String() {"REM DataGridView2 TABLOSU SÜTUN1' DEN BENZERSİZLERİ COMBOBOX1' DE GÖSTERME"},
            New String() {"Dim dt1 As DataTable = DataGridView2.DataSource"},
            New String() {"Dim ADIMLAR As DataTable = dt1.DefaultView.ToTable(True, dt1.Columns(0).ColumnName)"},
            New String() {"ComboBox1.DataSource = ADIMLAR"},
            New String() {"ComboBox1.ValueMember = ADIMLAR.Columns(0).ColumnName"},
            New String() {"ComboBox1.DisplayMember = ADIMLAR.Columns(0).ColumnName"},
            New String() {"ComboBox1.SelectedIndex = 0"},
            New String() {"ComboBox1.DropDownStyle = ComboBoxStyle.DropDown"},
            New String() {"End Sub"}}
        Return KOD
    End Function

    ''' <summary>
    ''' Returns a routine that fills a grid with a fixed nine-row table, styles it, and places a
    ''' caption box above it. All three columns are typed String, so numbers such as 12.7 are stored
    ''' as text; the second column holds inch fractions, or an empty string for the first two rows.
    ''' The grid has no row headers and no new-row line, and it copies with header text. Its
    ''' background takes the parent's colour, so DGV.Parent must exist. The red, borderless TextBox
    ''' is placed at the grid's left edge, raised by its own height plus a 12-pixel gap.
    ''' </summary>
    Function DATATABLE_DGV_GÖSTER()
        Dim KOD = New Collection From {
            New String() {"DATATABLE_DGV_GÖSTER"},
            New String() {"Sub TABLO(DGV As DataGridView)"},
            New String() {"Dim DT1 As New DataTable"},
            New String() {"DT1.Columns.Add(""Adım mm"", GetType(String))"},
            New String() {"DT1.Columns.Add(""Adım inç"", GetType(String))"},
            New String() {"DT1.Columns.Add(""Diş Yük. mm"", GetType(String))"},
            New String() {"DT1.Rows.Add({8, """", 5.3})"},
            New String() {"DT1.Rows.Add({10, """", 6.6})"},
            New String() {"DT1.Rows.Add({12.7, ""1/2"""""", 8.5})"},
            New String() {"DT1.Rows.Add({15.7, ""5/8"", 10})"},
            New String() {"DT1.Rows.Add({19.05, ""3/4"""""", 12.7})"},
            New String() {"DT1.Rows.Add({25.4, ""1"""""", 16.5})"},
            New String() {"DT1.Rows.Add({31.75, ""1 1/4"""""", 21})"},
            New String() {"DT1.Rows.Add({38.1, ""1 1/2"""""", 25})"},
            New String() {"DT1.Rows.Add({44.45, ""1 3/4"""""", 30})"},
            New String() {"DGV.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter"},
            New String() {"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells"},
            New String() {"DGV.RowHeadersVisible = False"},
            New String() {"DGV.AllowUserToAddRows = False"},
            New String() {"DGV.DataSource = DT1"},
            New String() {""},
            New String() {"DGV.AutoResizeRows()"},
            New String() {"DGV.ClearSelection()"},
            New String() {"DGV.BackgroundColor = DGV.Parent.BackColor"},
            New String() {"DGV.BorderStyle = BorderStyle.None"},
            New String() {"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"},
            New String() {"DGV.EnableHeadersVisualStyles = False"},
            New String() {"DGV.ColumnHeadersDefaultCellStyle.ForeColor = Color.Blue"},
            New String() {"DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.White"},
            New String() {""},
            New String() {"Dim TB2 As New TextBox"},
            New String() {"With TB2"},
            New String() {".Name = ""TB2"""},
            New String() {".Text = ""Adım ve diş yüksekliği"""},
            New String() {".Size = New Size(DGV.Width, 40)"},
            New String() {".Location = New Point(DGV.Left, DGV.Top - TB2.Height - 12)"},
            New String() {".TextAlign = HorizontalAlignment.Center"},
            New String() {".BorderStyle = BorderStyle.None"},
            New String() {".ForeColor = Color.Red"},
            New String() {".BackColor = DGV.Parent.BackColor"},
            New String() {".Visible = True"},
            New String() {"End With"},
            New String() {"Me.Controls.Add(TB2)"},
            New String() {"TB2.BringToFront()"},
            New String() {"End Sub"}}
        Return KOD
    End Function

    ''' <summary>
    ''' Returns a function that looks up a value in DataGridView2's table using ComboBox1's text. It
    ''' filters a DataView on the first column, with the text in single quotes and the column
    ''' caption in brackets. It returns the third column of the first match when that value is
    ''' numeric, and 0 otherwise. With the nine-row table above and the combo showing "12.7", the
    ''' filter becomes [Adım mm] = '12.7' and the function returns 8.5.
    ''' </summary>
    Function DATATABLE_TABLODAN_SEÇME()
        Dim KOD = New Collection From {
            New String() {"DATATABLE_TABLODAN_SEÇME"},
            New String() {"Function HZ() As Double"},
            New String() {"Dim DGV As DataGridView = DataGridView2"},
            New String() {"Dim CB As ComboBox = ComboBox1"},
            New String() {"REM TABLODAN ALMA"},
            New String() {"REM SÜTUN1 DE ARAMA V3 SÜTUN3' DEKİ DEĞERİ ALMA"},
            New String() {"Dim dt1 As DataTable = DGV.DataSource"},
            New String() {"Dim DV As DataView = New DataView(dt1)"},
            New String() {"DV.RowFilter = (""["" & dt1.Columns(0).Caption & ""]"" & "" = '"" & CB.Text & ""'"")"},
            New String() {"If DV.Count > 0 Then"},
            New String() {"If IsNumeric(DV(0)(2)) Then Return DV(0)(2)"},
            New String() {"End If"},
            New String() {"Return 0"},
            New String() {"End Function"}}
        Return KOD
    End Function


    ''' <summary>
    ''' Returns a form that declares two user32 functions and polls from a timer once per second.
    ''' Each tick hides RichTextBox1's caret and shows a hand cursor. If Ctrl is held and
    ''' GetAsyncKeyState reports End as nonzero, the End statement stops the application. Because
    ''' the check runs once per second, the key combination is only caught when the timer happens to
    ''' tick.
    ''' </summary>
    Function HideCaret_GetAsyncKeyState()
        Dim KOD = New Collection From {
            New String() {"HideCaret_GetAsyncKeyState"},
            New String() {"Public Class Form1"},
            New String() {"Private Declare Function GetAsyncKeyState Lib ""user32"" (ByVal vkey As Integer) As Integer"},
            New String() {"Private Declare Function HideCaret Lib ""user32"" (ByVal hwnd As Integer) As Integer"},
            New String() {""},
            New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"},
            New String() {"Timer1.Interval = 1000"},
            New String() {"Timer1.Enabled = True"},
            New String() {"End Sub"},
            New String() {""},
            New String() {"Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick"},
            New String() {"HideCaret(RichTextBox1.Handle)"},
            New String() {"RichTextBox1.Cursor = Cursors.Hand"},
            New String() {"If My.Computer.Keyboard.CtrlKeyDown And GetAsyncKeyState(Keys.End) Then End"},
            New String() {"End Sub"},
            New String() {""},
            New String() {"End Class"}}
        Return KOD
    End Function


    ''' <summary>
    ''' Returns a form whose timer plays a short alert every 1000 ms: a 1000 Hz beep for 400 ms, a
    ''' 300 ms pause, then two 2000 Hz beeps of 200 ms each. Console.Beep and Thread.Sleep both
    ''' block, so each tick holds the UI thread for about 1100 ms, which is longer than the interval
    ''' itself.
    ''' </summary>
    Function BEEP_SLEEP()
        Dim KOD = New Collection From {
            New String() {"BEEP_SLEEP"},
            New String() {"Public Class Form1"},
            New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"},
            New String() {"Timer1.Interval = 1000"},
            New String() {"Timer1.Enabled = True"},
            New String() {"End Sub"},
            New String() {"Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick"},
            New String() {"System.Console.Beep(1000, 400)"},
            New String() {"Threading.Thread.Sleep(300)"},
            New String() {"System.Console.Beep(2000, 200)"},
            New String() {"System.Console.Beep(2000, 200)"},
            New String() {"End Sub"},
            New String() {"End Class"}}
        Return KOD
    End Function


    ''' <summary>
    ''' Returns a form that beeps when Ctrl+A is seen on a once-per-second timer tick.
    ''' GetAsyncKeyState reads the key state even when the form does not have focus. VB's And
    ''' evaluates both operands, so the key state is queried on every tick whether or not Ctrl is
    ''' down.
    ''' </summary>
    Function CONTROL_A_TUSU_BASILDI()
        Dim KOD = New Collection From {
            New String() {"CONTROL_A_TUSU_BASILDI"},
            New String() {"Public Class Form1"},
            New String() {"Private Declare Function GetAsyncKeyState Lib ""user32"" (ByVal vkey As Integer) As Integer"},
            New String() {""},
            New String() {"Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick"},
            New String() {"REM *** CONTROL+A *** İLE ÇALIŞIR"},
            New String() {"If My.Computer.Keyboard.CtrlKeyDown And GetAsyncKeyState(Keys.A) Then"},
            New String() {"Beep()"},
            New String() {"End If"},
            New String() {"End Sub"},
            New String() {""},
            New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"},
            New String() {"Timer1.Interval = 1000"},
            New String() {"Timer1.Enabled = True"},
            New String() {"End Sub"},
            New String() {"End Class"}}
        Return KOD
    End Function

End Class
