' Generates Visual Basic source text for a form that holds DataGridView1, shows it in RTB02_KOD
' and copies it to the clipboard; nothing is compiled or run here. Each of the three generators
' splits the lines of RTB01_KAYNAK on tabs and takes the first line as the column headers. The
' first two ask for a data file and wrap the dialog in REGISTRY_GETVALUE and REGISTRY_SETVALUE.
' They then emit subs that load that file into the grid, save the grid back as tab-separated text
' and offer these through a right-click menu. The third emits the remaining source lines as
' literal rows instead of reading a file.
Imports System.IO

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emits a full grid editor for the chosen file. It loads the file at form start without
    ''' asking, saves through a dialog, zooms with Ctrl and the wheel, and inserts and deletes rows,
    ''' all tied together by a right-click menu. Columns beyond the headers in the source box are
    ''' named from the width of the file's first line.
    ''' </summary>
    Sub DTGV1_DOSYA_AÇ_DOSYA_KAYDET_FARE_SAĞ()
        ' An empty source box has no header line to build the table from: nothing is built.
        If RTB01_KAYNAK.Lines.Length = 0 Then Exit Sub
        REGISTRY_GETVALUE()

        ' OpenFileDialog1.FileName is expected to hold a full path here. Its folder becomes the
        ' start folder, and the field is then cut to the bare file name so the dialog shows only
        ' that.
        OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        OpenFileDialog1.Filter = "*.*|*.*|txt|*.txt"
        OpenFileDialog1.FileName = IO.Path.GetFileName(OpenFileDialog1.FileName)
        ' Cancelling leaves RTB02_KOD and the clipboard unchanged, and REGISTRY_SETVALUE runs only
        ' after a file was picked.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        REGISTRY_SETVALUE()


        ' The picked path is written into the generated code as a literal, so the generated form
        ' reads this exact file.
        Dim DOSYA_ADI As String = OpenFileDialog1.FileName

        Dim KAYNAK_SATIR As New ArrayList, KAYNAK_KODU As New System.Text.StringBuilder, SON_ADI As String
        Dim C1 As ArrayList, C2 As ArrayList
        For Each KAYNAK_TXT As String In RTB01_KAYNAK.Lines
            KAYNAK_SATIR.Add(New ArrayList(Split(KAYNAK_TXT, vbTab)))
        Next
        ' Keeps the text after the last "Debug\" in the path, for the commented-out line that
        ' finds the file next to the running program. For example, "C:\P\bin\Debug\data\a.txt"
        ' gives "data\a.txt". A path without "Debug\" splits into one piece and is kept whole.
        SON_ADI = Split(DOSYA_ADI, "Debug\")(UBound(Split(DOSYA_ADI, "Debug\")))
        KAYNAK_KODU.AppendLine("Dim DOSYA_ADI As String = " & Chr(34) & DOSYA_ADI & Chr(34))
        KAYNAK_KODU.AppendLine("'Dim DOSYA_ADI As String = Application.StartupPath & " & Chr(34) & "\" & Chr(34) & " & " & Chr(34) & SON_ADI & Chr(34))

        ' The generated registry subs keep both dialog paths under HKEY_CURRENT_USER\SOFTWARE\
        ' plus the ProductName, with value names prefixed by the form's Name, so different
        ' generated forms keep separate paths. On Error Resume Next lets the generated save carry
        ' on past a failed write.
        KAYNAK_KODU.AppendLine("Sub REGISTRY_SETVALUE()")
        KAYNAK_KODU.AppendLine("On Error Resume Next")
        KAYNAK_KODU.AppendLine("My.Computer.Registry.SetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName," & "Me.Name & " & Chr(34) & "\" & Chr(34) & " & " & Chr(34) & "OpenFileDialog1.FileName" & Chr(34) & ", OpenFileDialog1.FileName)")
        KAYNAK_KODU.AppendLine("My.Computer.Registry.SetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName," & "Me.Name & " & Chr(34) & "\" & Chr(34) & " & " & Chr(34) & "SaveFileDialog1.FileName" & Chr(34) & ", SaveFileDialog1.FileName)")


        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")
        KAYNAK_KODU.AppendLine("Sub REGISTRY_GETVALUE()")
        KAYNAK_KODU.AppendLine("OpenFileDialog1.FileName = My.Computer.Registry.GetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName," & "Me.Name & " & Chr(34) & "\" & Chr(34) & " & " & Chr(34) & "OpenFileDialog1.FileName" & Chr(34) & ", " & Chr(34) & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("SaveFileDialog1.FileName = My.Computer.Registry.GetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName," & "Me.Name & " & Chr(34) & "\" & Chr(34) & " & " & Chr(34) & "SaveFileDialog1.FileName" & Chr(34) & ", " & Chr(34) & Chr(34) & ")")
        ' GetFileName is evaluated now, inside the generator, so the generated form gets the
        ' picked file's name as a fixed title string.
        KAYNAK_KODU.AppendLine("Me.Text=" & Chr(34) & System.IO.Path.GetFileName(OpenFileDialog1.FileName) & Chr(34))


        KAYNAK_KODU.AppendLine("End Sub")

        ' In the generated load, fonts and window state are set first, then the grid is filled,
        ' and only then are the stored dialog paths read back.
        KAYNAK_KODU.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        KAYNAK_KODU.AppendLine("Dim FNT1 As New Font(" & Chr(34) & "ARIAL" & Chr(34) & ", 14, FontStyle.Regular)")
        KAYNAK_KODU.AppendLine("Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None")
        KAYNAK_KODU.AppendLine("Me.Font = FNT1")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Font = FNT1")
        KAYNAK_KODU.AppendLine("Me.WindowState = FormWindowState.Maximized")
        KAYNAK_KODU.AppendLine("DGV1_DOSYA_AÇ()")
        KAYNAK_KODU.AppendLine("REGISTRY_GETVALUE()")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")
        KAYNAK_KODU.AppendLine("Sub DGV1_DOSYA_AÇ()")
        KAYNAK_KODU.AppendLine("OpenFileDialog1.InitialDirectory = DOSYA_ADI")
        KAYNAK_KODU.AppendLine("OpenFileDialog1.Filter = " & Chr(34) & "*.*|*.*|TXT|*.TXT" & Chr(34))
        KAYNAK_KODU.AppendLine("OpenFileDialog1.FileName = DOSYA_ADI")

        ' With the dialog call disabled, the generated loader always rereads DOSYA_ADI, both at
        ' startup and from the DOSYA AÇ menu item.
        KAYNAK_KODU.AppendLine("'If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")

        KAYNAK_KODU.AppendLine("REGISTRY_SETVALUE()")

        KAYNAK_KODU.AppendLine("Dim DGV As DataGridView = DataGridView1")
        ' An empty box has returned above, so Lines(0) exists.
        C1 = New ArrayList(Split(RTB01_KAYNAK.Lines(0), vbTab))
        ' C2 stays empty when the file has no lines, and the padding loop below then runs zero
        ' times.
        C2 = New ArrayList
        ' Only the file's first line is split into C2, because Exit For stops after it. The file
        ' is read here, at generation time, with Encoding.Default, the same encoding the generated
        ' loader uses.
        For Each line As String In File.ReadAllLines(DOSYA_ADI, System.Text.Encoding.Default)
            C2 = New ArrayList(Split(line, vbTab))
            Exit For
        Next
        ' Pads the header list up to the field count of the file's first line, naming each extra
        ' column "C" plus its zero-based index. Headers "AD<tab>SOYAD" with a four-field first
        ' line add "C2" and "C3". A first line with fewer fields than headers adds nothing and
        ' removes nothing.
        For C = C1.Count To (C2.Count - 1)
            C1.Add("C" & C.ToString)
        Next


        ' Joining with "," between quotes turns the list into an array literal, so AD, SOYAD, C2
        ' become {"AD","SOYAD","C2"}. The generated loop uses each text as both the column name
        ' and the header text.
        KAYNAK_KODU.AppendLine("Dim C1 As ArrayList = New ArrayList({" & Chr(34) & Join(C1.ToArray, Chr(34) & "," & Chr(34)) & Chr(34) & "})")
        ' Columns are cleared first so that a reload from the menu rebuilds them instead of
        ' appending a second set.
        KAYNAK_KODU.AppendLine("DGV.Columns.Clear()")
        KAYNAK_KODU.AppendLine("For C = 0 To C1.Count - 1 : DGV.Columns.Add(C1(C), C1(C)) : Next")

        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Dim A1 As New ArrayList")
        ' Every line of the file becomes a row, the first one included, so the header names come
        ' only from the source box and the C padding.
        KAYNAK_KODU.AppendLine("For Each line As String In System.IO.File.ReadAllLines(DOSYA_ADI, System.Text.Encoding.Default)")
        KAYNAK_KODU.AppendLine("A1.Add(New ArrayList(Split(line, Chr(9))))")
        KAYNAK_KODU.AppendLine("Next")
        ' The template height is set before rows are added, so each new row takes the 32-pixel
        ' minimum from the template.
        KAYNAK_KODU.AppendLine("DGV.RowTemplate.MinimumHeight = 32")
        KAYNAK_KODU.AppendLine("For Each R As ArrayList In A1 : DGV.Rows.Add(R.ToArray) : Next")

        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("DGV.Width = Me.Width - DGV.Left - 50")
        KAYNAK_KODU.AppendLine("DGV.Height = Me.Height - DGV.Top - 50")
        KAYNAK_KODU.AppendLine("DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        ' Turning off the blank new-row line means Rows.Count and the save loop cover only real
        ' data rows.
        KAYNAK_KODU.AppendLine("DGV.AllowUserToAddRows = False")
        KAYNAK_KODU.AppendLine("DGV.Columns(0).Width = 300")
        KAYNAK_KODU.AppendLine("DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")

        KAYNAK_KODU.AppendLine("REM SATIR NUMARALARINI GÜNCELLEME")
        KAYNAK_KODU.AppendLine("DGV.TopLeftHeaderCell.Value = " & Chr(34) & "SIRA" & Chr(34))
        KAYNAK_KODU.AppendLine("DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        KAYNAK_KODU.AppendLine("DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft")
        ' Row headers show 1-based positions, so row index 0 displays "1".
        KAYNAK_KODU.AppendLine("For R = 0 To DGV.Rows.Count - 1")
        KAYNAK_KODU.AppendLine("DGV.Rows(R).HeaderCell.Value = (R + 1).ToString")
        KAYNAK_KODU.AppendLine("Next")
        KAYNAK_KODU.AppendLine("DGV.RowHeadersWidth =100")
        ' The guard avoids setting a scroll index of -1 on an empty grid; otherwise the view jumps
        ' to the last row.
        KAYNAK_KODU.AppendLine("If DGV.Rows.Count > 0 Then")
        KAYNAK_KODU.AppendLine("DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1")
        KAYNAK_KODU.AppendLine("End If")

        KAYNAK_KODU.AppendLine("DGV.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter")
        ' EnableHeadersVisualStyles must be False for the header colours set below to replace the
        ' system theme.
        KAYNAK_KODU.AppendLine("DGV.EnableHeadersVisualStyles = False")
        KAYNAK_KODU.AppendLine("DGV.ColumnHeadersDefaultCellStyle.ForeColor = Color.Red")
        KAYNAK_KODU.AppendLine("DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.White")
        KAYNAK_KODU.AppendLine("'DGV.AutoResizeColumns")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Sub DGV_DOSYA_KAYDET()")
        KAYNAK_KODU.AppendLine("Dim DGV As DataGridView = DataGridView1")
        KAYNAK_KODU.AppendLine("SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA_ADI)")
        KAYNAK_KODU.AppendLine("SaveFileDialog1.Filter = " & Chr(34) & "*.*|*.*|TXT|*.TXT" & Chr(34))
        KAYNAK_KODU.AppendLine("SaveFileDialog1.FileName = DOSYA_ADI")
        KAYNAK_KODU.AppendLine("If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")

        KAYNAK_KODU.AppendLine("")
        ' The generated save overwrites the target (append is False) and writes with
        ' Encoding.Default, matching how the loader reads.
        KAYNAK_KODU.AppendLine("Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)")
        KAYNAK_KODU.AppendLine("For Each R As DataGridViewRow In DGV.Rows")
        ' Each row is written as its cell values joined by tabs, so a, b, c give "a<tab>b<tab>c"
        ' followed by a line break. An empty cell adds nothing but its tab, so every line keeps
        ' the column count minus one tabs.
        KAYNAK_KODU.AppendLine("For Each C As DataGridViewCell In R.Cells")
        KAYNAK_KODU.AppendLine("If C.ColumnIndex = 0 Then writer.Write(C.Value)")
        KAYNAK_KODU.AppendLine("If C.ColumnIndex > 0 Then writer.Write(vbTab & C.Value)")
        KAYNAK_KODU.AppendLine("Next")
        KAYNAK_KODU.AppendLine("writer.WriteLine(" & Chr(34) & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("Next")
        KAYNAK_KODU.AppendLine("writer.Close()")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Private Sub DataGridView1_MouseWheel1(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseWheel")
        KAYNAK_KODU.AppendLine("REM *** CONTROL + FARE TEKERLEK (FONT BOYUTLANDIRMA) ***")
        ' The handler returns at once unless Ctrl is held.
        KAYNAK_KODU.AppendLine("If My.Computer.Keyboard.CtrlKeyDown = False Then Exit Sub")
        KAYNAK_KODU.AppendLine("Dim DGV As DataGridView = DataGridView1")
        ' Existing rows are first brought down to a 20-pixel minimum, so AutoResizeRows at the end
        ' can shrink them to fit the new font.
        KAYNAK_KODU.AppendLine("For Each R As DataGridViewRow In DGV.Rows : R.MinimumHeight = 20 : Next")

        ' Wheel up grows the template minimum height and the cell font size by one each; wheel
        ' down shrinks both.
        KAYNAK_KODU.AppendLine("If e.Delta > 0 Then")
        KAYNAK_KODU.AppendLine("If My.Computer.Keyboard.CtrlKeyDown Then")
        KAYNAK_KODU.AppendLine("DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True")
        KAYNAK_KODU.AppendLine("DGV.RowTemplate.MinimumHeight += 1")
        KAYNAK_KODU.AppendLine("DGV.DefaultCellStyle.Font = New Font(DGV.DefaultCellStyle.Font.Name, _")
        KAYNAK_KODU.AppendLine("DGV.DefaultCellStyle.Font.Size + 1)")
        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("Else")
        KAYNAK_KODU.AppendLine("DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True")
        ' Math.Max keeps the height at 2 or above, the lowest the grid accepts.
        KAYNAK_KODU.AppendLine("DGV.RowTemplate.MinimumHeight = Math.Max(DGV.RowTemplate.MinimumHeight - 1, 2)")
        ' Math.Max keeps the font at 1 point or more, so 1.5 points becomes 1, not 0.5.
        KAYNAK_KODU.AppendLine("DGV.DefaultCellStyle.Font = New Font(DGV.DefaultCellStyle.Font.Name, _")
        KAYNAK_KODU.AppendLine("Math.Max(DGV.DefaultCellStyle.Font.Size - 1, 1))")
        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("DGV.AutoResizeRows()")
        KAYNAK_KODU.AppendLine("End Sub")

        ' Inserting at the current index pushes the current row down by one, and the next line
        ' selects the row above the current one. On an empty grid a single row with one empty
        ' value is added instead.
        KAYNAK_KODU.AppendLine("Sub SATIR_EKLE_ONCE()")
        KAYNAK_KODU.AppendLine("If DataGridView1.Rows.Count > 0 Then")
        KAYNAK_KODU.AppendLine("DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)")
        KAYNAK_KODU.AppendLine("DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index - 1).Cells(0)")
        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("If DataGridView1.Rows.Count = 0 Then DataGridView1.Rows.Add(" & Chr(34) & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        ' Works like the insert-before sub, but places the blank row just below the current row
        ' and selects it.
        KAYNAK_KODU.AppendLine("Sub SATIR_EKLE_SONRA()")
        KAYNAK_KODU.AppendLine("If DataGridView1.Rows.Count > 0 Then")
        KAYNAK_KODU.AppendLine("DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)")
        KAYNAK_KODU.AppendLine("DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index + 1).Cells(0)")
        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("If DataGridView1.Rows.Count = 0 Then DataGridView1.Rows.Add(" & Chr(34) & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Sub SATIR_SIL()")
        ' Any answer other than Yes leaves the grid untouched.
        KAYNAK_KODU.AppendLine("Dim Cevap = MsgBox(" & Chr(34) & "SEÇİLEN SATIR SİLİNECEKTİR!" & Chr(34) & ", MsgBoxStyle.YesNo, " & Chr(34) & "UYARI" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("If Cevap <> MsgBoxResult.Yes Then Exit Sub")
        KAYNAK_KODU.AppendLine("If DataGridView1.Rows.Count > 0 Then DataGridView1.Rows.Remove(DataGridView1.CurrentRow)")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Sub SATIRLARI_SIL()")
        KAYNAK_KODU.AppendLine("Dim Cevap = MsgBox(" & Chr(34) & "TÜM SATIRLAR SİLİNECEKTİR!" & Chr(34) & ", MsgBoxStyle.YesNo, " & Chr(34) & "UYARI" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("If Cevap <> MsgBoxResult.Yes Then Exit Sub")
        KAYNAK_KODU.AppendLine("DataGridView1.Rows.Clear()")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Sub SECILEN_SATIRLARI_SIL()")
        KAYNAK_KODU.AppendLine("Dim DG1 As DataGridView = DataGridView1")
        KAYNAK_KODU.AppendLine("Dim D1 As New Collection, A1 As New ArrayList")
        ' A Collection keyed by row index keeps each row once even when several of its cells are
        ' selected, while A1 holds the same indexes for sorting.
        KAYNAK_KODU.AppendLine("For Each cell In DG1.SelectedCells")
        KAYNAK_KODU.AppendLine("If D1.Contains(cell.RowIndex) = False Then")
        KAYNAK_KODU.AppendLine("D1.Add(cell.RowIndex, cell.RowIndex)")
        KAYNAK_KODU.AppendLine("A1.Add(cell.RowIndex)")
        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("Next")
        ' Removing from the highest index down keeps the lower indexes valid. Rows 2, 7 and 5
        ' become 7, 5, 2; removing 2 first would have shifted 5 and 7 to 4 and 6.
        KAYNAK_KODU.AppendLine("A1.Sort() : A1.Reverse()")
        KAYNAK_KODU.AppendLine("For Each R In A1 : DG1.Rows.RemoveAt(R) : Next")
        KAYNAK_KODU.AppendLine("End Sub")


        ' A right-click rebuilds the menu from empty each time, so items and their Click handlers
        ' are made fresh instead of piling up. Each handler is attached to the item just added,
        ' found at the last index.
        KAYNAK_KODU.AppendLine("Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown")

        KAYNAK_KODU.AppendLine("If e.Button = Windows.Forms.MouseButtons.Right Then")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Clear()")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "DOSYA AÇ" & Chr(34) & ")")
        ' The AddressOf targets are parameterless subs, which Visual Basic's relaxed delegate
        ' conversion accepts as Click handlers.
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_DOSYA_AÇ")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "DOSYA KAYDET" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV_DOSYA_KAYDET")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "SATIR EKLE-ÖNCE" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_ONCE")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "SATIR EKLE-SONRA" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_SONRA")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "SATIR SİL" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_SIL")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "SEÇİLEN SATIRLARI SİL" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SECILEN_SATIRLARI_SIL")

        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "SATIRLARI SİL" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SIL")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)")

        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("End Sub")

        ' The generated text refers to DataGridView1, ContextMenuStrip1 and both file dialogs, so
        ' the form it is pasted into must have them.
        RTB02_KOD.Text = KAYNAK_KODU.ToString
        Clipboard.SetText(KAYNAK_KODU.ToString)
    End Sub

    ''' <summary>
    ''' Emits a smaller editor. The file is picked through a dialog at form start and saved through
    ''' a dialog, with a two-item right-click menu. Columns come only from the source box's header
    ''' line, with no padding for wider files.
    ''' </summary>
    Public Sub DTGV1_DOSYA_AÇ_KAYDET_OpenFileDialog1_SaveFileDialog1()
        ' An empty source box has no header line to build the table from: nothing is built.
        If RTB01_KAYNAK.Lines.Length = 0 Then Exit Sub
        REGISTRY_GETVALUE()

        OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        OpenFileDialog1.Filter = "*.*|*.*|txt|*.txt"
        OpenFileDialog1.FileName = IO.Path.GetFileName(OpenFileDialog1.FileName)
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        REGISTRY_SETVALUE()


        ' The quotes are added here so the path drops into the generated code as a ready string
        ' literal.
        Dim DOSYA_ADI As String = Chr(34) & OpenFileDialog1.FileName & Chr(34)

        Dim KAYNAK_SATIR As New ArrayList, KAYNAK_KODU As New System.Text.StringBuilder
        For Each KAYNAK_TXT As String In RTB01_KAYNAK.Lines
            KAYNAK_SATIR.Add(New ArrayList(Split(KAYNAK_TXT, vbTab)))
        Next


        KAYNAK_KODU.AppendLine("Sub REGISTRY_SETVALUE()")
        KAYNAK_KODU.AppendLine("On Error Resume Next")
        ' These value names carry no form prefix, so each form of the generated program that uses
        ' these subs shares one pair of stored paths under the ProductName key.
        KAYNAK_KODU.AppendLine("My.Computer.Registry.SetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName, " & Chr(34) & "OpenFileDialog1.FileName" & Chr(34) & ", OpenFileDialog1.FileName)")
        KAYNAK_KODU.AppendLine("My.Computer.Registry.SetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName, " & Chr(34) & "SaveFileDialog1.FileName" & Chr(34) & ", SaveFileDialog1.FileName)")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")
        KAYNAK_KODU.AppendLine("Sub REGISTRY_GETVALUE()")
        ' "DOSYA.TXT" is what GetValue returns when the named value is absent from an existing
        ' key.
        KAYNAK_KODU.AppendLine("OpenFileDialog1.FileName = My.Computer.Registry.GetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName, " & Chr(34) & "OpenFileDialog1.FileName" & Chr(34) & ", " & Chr(34) & "DOSYA.TXT" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("SaveFileDialog1.FileName = My.Computer.Registry.GetValue(" & Chr(34) & "HKEY_CURRENT_USER\SOFTWARE\" & Chr(34) & " & Application.ProductName, " & Chr(34) & "SaveFileDialog1.FileName" & Chr(34) & ", " & Chr(34) & "DOSYA.TXT" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("Me.Text=" & Chr(34) & System.IO.Path.GetFileName(OpenFileDialog1.FileName) & Chr(34))
        KAYNAK_KODU.AppendLine("End Sub")

        KAYNAK_KODU.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        KAYNAK_KODU.AppendLine(" Dim FNT1 As New Font(" & Chr(34) & "ARIAL" & Chr(34) & ", 14, FontStyle.Bold)")
        KAYNAK_KODU.AppendLine(" Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None")
        KAYNAK_KODU.AppendLine(" Me.Font = FNT1")
        KAYNAK_KODU.AppendLine(" ContextMenuStrip1.Font = FNT1")
        KAYNAK_KODU.AppendLine(" Me.WindowState = FormWindowState.Maximized")
        KAYNAK_KODU.AppendLine(" DGV1_DOSYA_AÇ()")
        KAYNAK_KODU.AppendLine(" REGISTRY_GETVALUE()")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Sub DGV1_DOSYA_AÇ()")
        ' The path literal only seeds the dialog's folder and file name; the data is then read
        ' from whichever file the user picks.
        KAYNAK_KODU.AppendLine("Dim DOSYA_ADI As String = " & DOSYA_ADI)
        KAYNAK_KODU.AppendLine("OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA_ADI)")
        KAYNAK_KODU.AppendLine("OpenFileDialog1.Filter = " & Chr(34) & "*.*|*.*|TXT|*.TXT" & Chr(34))
        KAYNAK_KODU.AppendLine("OpenFileDialog1.FileName = IO.Path.GetFileName(DOSYA_ADI)")
        ' The generated loader asks every time, including at startup, and cancelling leaves the
        ' grid as it was.
        KAYNAK_KODU.AppendLine("If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        KAYNAK_KODU.AppendLine("Dim DGV As DataGridView = DataGridView1")

        ' Tabs in the header line are replaced by "," between quotes to form an array literal, so
        ' "AD<tab>SOYAD" becomes {"AD" , "SOYAD"}.
        KAYNAK_KODU.AppendLine("Dim C1 As ArrayList = New ArrayList({" & Chr(34) & Replace(RTB01_KAYNAK.Lines(0), vbTab, Chr(34) & " , " & Chr(34)) & Chr(34) & "})")
        KAYNAK_KODU.AppendLine("DGV.Columns.Clear()")
        KAYNAK_KODU.AppendLine("For C = 0 To C1.Count - 1 : DGV.Columns.Add(C1(C), C1(C)) : Next")

        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Dim A1 As New ArrayList")
        ' This variant reads and writes with UTF8, where the first generator uses
        ' Encoding.Default.
        KAYNAK_KODU.AppendLine("For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.UTF8)")
        KAYNAK_KODU.AppendLine("A1.Add(New ArrayList(Split(line, Chr(9))))")
        KAYNAK_KODU.AppendLine("Next")
        KAYNAK_KODU.AppendLine("DGV.RowTemplate.MinimumHeight = 32")
        KAYNAK_KODU.AppendLine("For Each R As ArrayList In A1 : DGV.Rows.Add(R.ToArray) : Next")

        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("DGV.Width = Me.Width - DGV.Left - 50")
        KAYNAK_KODU.AppendLine("DGV.Height = Me.Height - DGV.Top - 50")
        KAYNAK_KODU.AppendLine("DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        KAYNAK_KODU.AppendLine("DGV.AllowUserToAddRows = False")
        KAYNAK_KODU.AppendLine("DGV.Columns(0).Width = 300")
        KAYNAK_KODU.AppendLine("DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")

        KAYNAK_KODU.AppendLine("REM SATIR NUMARALARINI GÜNCELLEME")
        KAYNAK_KODU.AppendLine("DGV.TopLeftHeaderCell.Value = " & Chr(34) & "SIRA" & Chr(34))
        KAYNAK_KODU.AppendLine("DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        KAYNAK_KODU.AppendLine("DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft")
        KAYNAK_KODU.AppendLine("For R = 0 To DGV.Rows.Count - 1")
        KAYNAK_KODU.AppendLine("DGV.Rows(R).HeaderCell.Value = (R + 1).ToString")
        KAYNAK_KODU.AppendLine("Next")
        KAYNAK_KODU.AppendLine("DGV.RowHeadersWidth = 90")
        KAYNAK_KODU.AppendLine("If DGV.Rows.Count > 0 Then")
        KAYNAK_KODU.AppendLine("DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1")
        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine("Sub DGV1_DOSYA_KAYDET()")
        KAYNAK_KODU.AppendLine("Dim DOSYA_ADI As String = " & DOSYA_ADI)
        KAYNAK_KODU.AppendLine("Dim DGV As DataGridView = DataGridView1")
        KAYNAK_KODU.AppendLine("SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA_ADI)")
        ' TXT is listed first, so it is the filter the save dialog starts on.
        KAYNAK_KODU.AppendLine("SaveFileDialog1.Filter = " & Chr(34) & "TXT|*.TXT|*.*|*.*" & Chr(34))
        KAYNAK_KODU.AppendLine("SaveFileDialog1.FileName = IO.Path.GetFileName(DOSYA_ADI)")
        KAYNAK_KODU.AppendLine("If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        KAYNAK_KODU.AppendLine("")
        ' The whole table is built in memory and written in one call afterwards, so the file is
        ' opened only once the text is complete. Each line is the row's cell values joined by
        ' tabs.
        KAYNAK_KODU.AppendLine(" Dim SB As New System.Text.StringBuilder")
        KAYNAK_KODU.AppendLine(" For Each R As DataGridViewRow In DGV.Rows")
        KAYNAK_KODU.AppendLine(" For Each C As DataGridViewCell In R.Cells")
        KAYNAK_KODU.AppendLine(" If C.ColumnIndex = 0 Then SB.Append(C.Value)")
        KAYNAK_KODU.AppendLine(" If C.ColumnIndex > 0 Then SB.Append(vbTab & C.Value)")
        KAYNAK_KODU.AppendLine(" Next")
        KAYNAK_KODU.AppendLine(" SB.AppendLine(" & Chr(34) & Chr(34) & ")")
        KAYNAK_KODU.AppendLine(" Next")
        KAYNAK_KODU.AppendLine("")

        KAYNAK_KODU.AppendLine(" Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)")
        KAYNAK_KODU.AppendLine(" writer.Write(SB.ToString) : writer.Close()")
        KAYNAK_KODU.AppendLine("End Sub")
        KAYNAK_KODU.AppendLine("")


        ' The menu is rebuilt on every right-click, as in the first generator, but holds only the
        ' open and save items.
        KAYNAK_KODU.AppendLine("Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown")
        KAYNAK_KODU.AppendLine("If e.Button = Windows.Forms.MouseButtons.Right Then")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Clear()")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "DOSYA AÇ" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_DOSYA_AÇ")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & "DOSYA KAYDET" & Chr(34) & ")")
        KAYNAK_KODU.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_DOSYA_KAYDET")
        KAYNAK_KODU.AppendLine("ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)")
        KAYNAK_KODU.AppendLine("End If")
        KAYNAK_KODU.AppendLine("End Sub")

        RTB02_KOD.Text = KAYNAK_KODU.ToString
        Clipboard.SetText(KAYNAK_KODU.ToString)

    End Sub

    ''' <summary>
    ''' Emits a DGV1_SETUP sub that fills the grid from literals instead of a file. The first source
    ''' line becomes the columns and each later line one Rows.Add call, so the data lives inside the
    ''' generated code.
    ''' </summary>
    Public Sub DTGV1_TABLO_LİSTESİ()
        ' An empty source box has no header line to build the table from: nothing is built.
        If RTB01_KAYNAK.Lines.Length = 0 Then Exit Sub

        Dim ARRSRC_1 As New ArrayList
        Dim sb As New System.Text.StringBuilder
        Dim RL As String
        For Each SRC_TXT As String In RTB01_KAYNAK.Lines
            ' Doubling each quote keeps the values valid inside Visual Basic string literals: 5"x
            ' becomes 5""x, which the generated code reads back as 5"x. Tabs need no escaping
            ' because they are the split points.
            RL = Replace(SRC_TXT, Chr(34), Chr(34) & Chr(34))
            ARRSRC_1.Add(New ArrayList(Split(RL, Chr(9))))
        Next


        sb.AppendLine("Sub DGV1_SETUP()")
        sb.AppendLine("Dim DGV As DataGridView = DataGridView1")
        sb.AppendLine("DGV.Columns.Clear()")
        ' ARRSRC_1(0) exists because an empty box returned above. Each header text serves as both
        ' the column name and the header.
        For Each C As String In ARRSRC_1(0)
            sb.AppendLine("DGV.Columns.Add(" & Chr(34) & C & Chr(34) & ", " & Chr(34) & C & Chr(34) & ")")
        Next

        sb.AppendLine("DGV.RowTemplate.MinimumHeight = 32")
        For Each A1 As ArrayList In ARRSRC_1
            ' IndexOf compares rows by reference, and each row is its own new ArrayList, so only
            ' the first row, the headers, is skipped.
            If ARRSRC_1.IndexOf(A1) = 0 Then Continue For
            ' For example, a line "Ali<tab>12" becomes DGV.Rows.Add("Ali","12"); every value is
            ' emitted as a string.
            sb.AppendLine("DGV.Rows.Add(" & Chr(34) & Join(A1.ToArray, Chr(34) & "," & Chr(34)) & Chr(34) & ")")
        Next

        sb.AppendLine("DGV.Width = Me.Width - DGV.Left - 50")
        sb.AppendLine("DGV.Height = Me.Height - DGV.Top - 50")
        sb.AppendLine("DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        sb.AppendLine("DGV.AllowUserToAddRows = False")
        sb.AppendLine("DGV.Columns(0).Width = 100")
        sb.AppendLine("DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")

        ' The generated line addresses the fourth column, so the generated sub runs only when the
        ' header line has four or more fields.
        sb.AppendLine("DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft")
        sb.AppendLine("DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")

        sb.AppendLine(" REM SATIR NUMARALARINI GÜNCELLEME")
        sb.AppendLine(" DGV.TopLeftHeaderCell.Value = " & Chr(34) & "SIRA" & Chr(34))
        sb.AppendLine(" DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        sb.AppendLine(" For R = 0 To DGV.Rows.Count - 1")
        sb.AppendLine(" DGV.Rows(R).HeaderCell.Value = (R + 1).ToString")
        sb.AppendLine(" Next")
        sb.AppendLine("DGV.RowHeadersWidth = 90")
        sb.AppendLine(" If DGV.Rows.Count > 0 Then")
        sb.AppendLine(" DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1")
        sb.AppendLine(" End If")
        sb.AppendLine("End Sub")

        ' As in the other generators, the result replaces RTB02_KOD's text and the clipboard
        ' contents.
        RTB02_KOD.Text = sb.ToString
        Clipboard.SetText(sb.ToString)
    End Sub

End Class
