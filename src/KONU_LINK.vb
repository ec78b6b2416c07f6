Imports System.IO
Imports System.Management
Imports System.Text
''' <summary>
''' Form that keeps a two-column table of topic titles (KONU ADI) and addresses (ADRES) in
''' DataGridView1, with a heading in RichTextBox1. A right click on the grid opens a popup list
''' built from K1, and KOMUTÇALIŞTIR runs the method whose name matches the chosen entry. Those
''' methods edit, reorder and renumber rows, import links from the clipboard, and export the table
''' as HTML, PHP or ASP pages, per-row folder trees, or generated VB and Office macro source.
''' </summary>
Public Class KONU_LINK

    ''' <summary>
    ''' Popup form that FARESAĞ_FORM_LİSTBOX_GÖSTER creates anew each time. It is disposed on
    ''' Deactivate, on Escape, and just before a chosen command runs, so every popup gets a fresh
    ''' instance and none is ever shown twice.
    ''' </summary>
    Public F1 As Form
    ''' <summary>
    ''' Command list docked inside F1. It is replaced by a new ListBox on every popup, and its
    ''' MouseUp and KeyDown handlers are attached to that new instance each time.
    ''' </summary>
    Dim ListBox1 As New ListBox
    ''' <summary>
    ''' Builds the starting table in code. It creates a DataTable whose two string columns are the
    ''' ones every other method reads as Cells(0) and Cells(1), fills it with fixed lesson rows,
    ''' binds it, sizes the grid to the form and numbers the row headers from 1.
    ''' </summary>
    Public Sub DT1_SETUP()

        ' The heading becomes the page title in the HTML, PHP and ASP exports, and part of the
        ' SAVE NO <heading.html> command name built in K1.
        RichTextBox1.Text = "TEMEL İMALAT İŞLEMLERİ DERSİ"

        ' The grid stays bound to this DataTable; the editing, sorting and deleting methods cast
        ' DataSource back to DataTable, so they depend on the grid being bound to a table with
        ' these two columns.
        Dim dt As New DataTable
        dt.Columns.Add("KONU ADI", GetType(String))
        dt.Columns.Add("ADRES", GetType(String))


        ' Each Rows.Add call follows the declared column order: the title goes into KONU ADI and
        ' the address into ADRES.
        dt.Rows.Add("Ders 1: Tesviyecilik", "https://www.youtube.com/watch?v=6_gEMIFJ7FI&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=1")
        dt.Rows.Add("Ders 2: Atölyede Kullanılan Takım ve Tezgahlar", "https://www.youtube.com/watch?v=0ZwICKQMUlY&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=2")
        dt.Rows.Add("Temrin No:1 Bağlama Papucu", "https://www.youtube.com/watch?v=Z9LD93zwwRg&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=3")
        dt.Rows.Add("Ders 3: Markalama", "https://www.youtube.com/watch?v=KhtlRdY1jkE&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=4")
        dt.Rows.Add("Ders 4. Kumpasla Ölçme", "https://www.youtube.com/watch?v=k7E0gIHZG1k&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=5")
        dt.Rows.Add("Ders 5: Kesme İşlemleri", "https://www.youtube.com/watch?v=AR2xjmCPgMs&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=6")
        dt.Rows.Add("Ders 6.1: Malzeme", "https://www.youtube.com/watch?v=TevXkCkjfTA&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=7")
        dt.Rows.Add("Ders 6.2: Malzeme", "https://www.youtube.com/watch?v=XcH5RDMF800&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=8")
        dt.Rows.Add("Ders 6.3: Malzeme", "https://www.youtube.com/watch?v=k2ppK2q2rD0&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=9")
        dt.Rows.Add("Ders 6.4: Malzeme", "https://www.youtube.com/watch?v=z6BlBnZT8vM&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=10")
        dt.Rows.Add("Ders 6.5 Malzeme", "https://www.youtube.com/watch?v=SsWZ33snOEI&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=11")
        dt.Rows.Add("Ders 6.6 Malzeme", "https://www.youtube.com/watch?v=1GoQezQRCXc&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=12")
        dt.Rows.Add("Ders 7. Isıl İşlemler", "https://www.youtube.com/watch?v=w_B9GdRuoyQ&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=13")
        dt.Rows.Add("Ders 8: Malzeme Muayenesi", "https://www.youtube.com/watch?v=uJyQVKzXhEU&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=14")
        dt.Rows.Add("Ders 8.1 Çekme Deneyi", "https://www.youtube.com/watch?v=vY3z0DIYZ6c&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=15")
        dt.Rows.Add("Ders 8.2 Basma Deneyi", "https://www.youtube.com/watch?v=nxvZlXuU8NE&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=16")
        dt.Rows.Add("Ders 8.3: Eğme Deneyi", "https://www.youtube.com/watch?v=_OD9rqqZHDM&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=17")
        dt.Rows.Add("Ders 8.4 Kırmızı Penetrant Testi Uygulaması ", "https://www.youtube.com/watch?v=H4ORla2Yy8Q&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=18")
        dt.Rows.Add("Ders 8.5: Ultrasonik Kaynak Muayenesi", "https://www.youtube.com/watch?v=WlQWV9SSAxI&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=19")
        dt.Rows.Add("Ders 8.6: Manyetik Parçacık Muayenesi", "https://www.youtube.com/watch?v=KKk-MZXYKTQ&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=20")
        dt.Rows.Add("Ders 8.7: Rtd Ndt Radiographic Test", "https://www.youtube.com/watch?v=5be9k9KD9qc&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=21")
        dt.Rows.Add("Ders 10: Delme ve Vidalama İşlemleri", "https://www.youtube.com/watch?v=qOrUmsZXfv8&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=22")
        dt.Rows.Add("Ders 10.1: Delme ve Vidalama İşlemleri", "https://www.youtube.com/watch?v=TdCiTvZ_BxE&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=23")
        dt.Rows.Add("Ders 11 : Temel Tornalama İşlemleri", "https://www.youtube.com/watch?v=JIWuvldsr5Y&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=24")
        dt.Rows.Add("DERS 11.1: Temel Tornalama İşlemleri I", "https://www.youtube.com/watch?v=hdEcz79ecv8&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=25")
        dt.Rows.Add("Mikrometre İle Ölçme", "https://www.youtube.com/watch?v=9PbHCimYzXY&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=26")
        dt.Rows.Add("Ders 12: Üniversal Torna Kısımları", "https://www.youtube.com/watch?v=-nlm3Wjgm54&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=27")
        dt.Rows.Add("Ders 13: Tornada Kullanılan Kesici Takımlar", "https://www.youtube.com/watch?v=z57k8az3Qy4&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=28")
        dt.Rows.Add("Ders 14: Tornalama Operasyonları", "https://www.youtube.com/watch?v=__PpbI3x-0k&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=29")
        dt.Rows.Add("Ders 14.1: Torna Operasyonları II", "https://www.youtube.com/watch?v=W9QSvZBDH5A&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=30")
        dt.Rows.Add("Ders 15: Tornada Kullanılan Ölçü Aletleri", "https://www.youtube.com/watch?v=ShFkRxfUCq0&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=31")
        dt.Rows.Add("Ders 16: Pafta Kılavuz Rayba", "https://www.youtube.com/watch?v=vQP_SdsSRAY&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=32")
        dt.Rows.Add("Ders 17: Kesme ve İlerleme", "https://www.youtube.com/watch?v=fliYUqxHaZk&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=33")
        dt.Rows.Add("Ders 18: Kesici Takımlar", "https://www.youtube.com/watch?v=c-vhnTneCSk&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=34")
        dt.Rows.Add("Ders 19:Freze Tezgahları Ve Frezecilik", "https://www.youtube.com/watch?v=Tggy9PaxdE0&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=35")
        dt.Rows.Add("Ders 20: Freze Tezgahına Takım Ve İş Parçası Bağlama", "https://www.youtube.com/watch?v=pCS8toyrjyI&list=PLTj43lJH2dNxcIQzjmelv39cVmFYgs-6T&index=36")

        ' Set before binding so that the rows the grid creates from the table start from a
        ' template with this minimum height.
        DataGridView1.RowTemplate.MinimumHeight = 32
        ' Binding through DataSource makes the grid show the table's DefaultView, which is why the
        ' sort methods work through D.DefaultView.Sort and the row methods map grid rows back to
        ' DataRows through DataBoundItem.
        DataGridView1.DataSource = dt

        ' Stretches the grid to the form's right and bottom, leaving 50 pixels on each side. For a
        ' 1000-pixel-wide form with the grid at Left 20, the width becomes 1000 - 20 - 50 = 930.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Without the blank new-row line, Rows.Count equals the number of table rows. Loops over
        ' Rows then never meet an uncommitted placeholder row whose cells hold nothing.
        DataGridView1.AllowUserToAddRows = False
        ' Gives KOPYALA clipboard text that carries the column header names along with the
        ' selected cells.
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        ' Row numbers live in the header cells, not in the table. That is why this block (SIRA
        ' caption, right alignment, 1-based numbers, width 90) is repeated after every operation
        ' that inserts, moves or sorts rows.
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Headers show the 1-based display position: grid row 0 shows 1, row 35 shows 36.
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90

        ' Scrolls so that the last row is the first visible one. The Count check keeps the index
        ' from being set to -1 when the table is empty.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1
    End Sub
    ''' <summary>
    ''' Builds the table first, then widens the heading box with the same 50-pixel right margin that
    ''' DT1_SETUP gives the grid.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DT1_SETUP()
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 50
    End Sub
    ''' <summary>
    ''' Produces VB source that rebuilds the current table as an ArrayList of two-element
    ''' ArrayLists, one A1.Add line per grid row. The text is put on the clipboard and also shown in
    ''' KODGÖSTER_KOPYALANIR.
    ''' </summary>
    Public Sub ARRAYLIST_KOPYALA()
        Dim A1 As New ArrayList, A2 As New ArrayList
        ' Reads rows in grid display order, so after ARTAN SIRALAMA or AZALAN SIRALA the generated
        ' list follows the sorted order, not the table's stored order.
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1.Add(New ArrayList({R.Cells(0).Value, R.Cells(1).Value}))
        Next
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Dim A1 As New ArrayList")
        For I = 0 To A1.Count - 1
            A2 = A1(I)
            ' Joins the two values with "," and wraps the result in quotes. A row ("Ders 1", "U")
            ' is emitted as A1.Add(New ArrayList({"Ders 1","U"})).
            SB.AppendLine(" A1.Add(New ArrayList({""" + Join(A2.ToArray, """,""") + """}))")
        Next
        Clipboard.SetText(SB.ToString)
        ' The viewer form gets the text, a 1.5 zoom, this form's Name plus .DOC as the suggested
        ' save name, and the caller's name in FORM_CALL, and is then shown modelessly.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = SB.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = (Me.Name + ".DOC")
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
    ''' <summary>
    ''' Generates source for another form: an LV1_SETUP that sizes a two-column ListView and loads
    ''' it from an embedded ArrayList literal, plus Load, Enter-key, mouse and context-menu
    ''' handlers. The handlers open the hidden address with Process.Start or copy every item as
    ''' tab-separated text.
    ''' </summary>
    Public Sub LISTVIEW1_HAZIRLA_ARRAYLIST()
        Dim A1 As New ArrayList, A2 As New ArrayList, A3 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1.Add(New ArrayList({R.Cells(0).Value, R.Cells(1).Value}))
        Next
        Dim SB As New System.Text.StringBuilder
        ' From here to the end, strings are emitted as literal text; each doubled quote in these
        ' VB strings becomes a single quote in the generated code.
        SB.AppendLine("Sub LV1_SETUP()")
        SB.AppendLine("ListView1.Width = Me.Width - ListView1.Left - 50")
        SB.AppendLine("ListView1.Height = Me.Height - ListView1.Top - 50")
        SB.AppendLine("ListView1.Font = New Font(""ARIAL"", 14)")
        SB.AppendLine("ListView1.ForeColor = Color.Blue")
        SB.AppendLine("")
        SB.AppendLine("ListView1.Columns.Clear()")
        SB.AppendLine("With ListView1")
        SB.AppendLine(".View = View.Details")
        SB.AppendLine(".FullRowSelect = True")
        SB.AppendLine(".Columns.Add(""KONU ADI"", 200)")
        SB.AppendLine(".Columns.Add(""ADRES"", 200)")
        SB.AppendLine("End With")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("ListView1.Columns(0).Width = ListView1.Width - 100")
        ' In the generated code the ADRES column is given width 0. The address is still stored as
        ' subitem 1 for the click handlers but is not visible.
        SB.AppendLine("ListView1.Columns(1).Width = 0")
        SB.AppendLine("")
        SB.AppendLine("Dim A1, A2 As New ArrayList")
        For I = 0 To A1.Count - 1
            ' One literal A1.Add line per grid row, placed inside the generated LV1_SETUP before
            ' its loading loop.
            SB.AppendLine("A1.Add(New ArrayList({""" & A1(I)(0) & """,""" & A1(I)(1) & """}))")
        Next
        SB.AppendLine("ListView1.Items.Clear()")
        SB.AppendLine("Dim L As New ListViewItem")
        SB.AppendLine("For R = 0 To A1.Count - 1")
        SB.AppendLine("A2 = A1(R)")
        ' The generated loop picks the colour at run time: rows whose address is empty get red
        ' text, all others blue.
        SB.AppendLine("If A2(1) = """" Then")
        ' In the generated code, ToArray with the String type turns the pair into a String array
        ' for the ListViewItem constructor. Element 0 becomes the item text and element 1 becomes
        ' subitem 1.
        SB.AppendLine("L = New ListViewItem(A2.ToArray(Type.GetType(""System.String"")))")
        SB.AppendLine("L.UseItemStyleForSubItems = False")
        SB.AppendLine("L.ForeColor = Color.Red")
        SB.AppendLine("ListView1.Items.Add(L)")
        SB.AppendLine("Else")
        SB.AppendLine("L = New ListViewItem(A2.ToArray(Type.GetType(""System.String"")))")
        SB.AppendLine("L.UseItemStyleForSubItems = False")
        SB.AppendLine("L.ForeColor = Color.Blue")
        SB.AppendLine("ListView1.Items.Add(L)")
        SB.AppendLine("End If")
        SB.AppendLine("Next")
        SB.AppendLine("End Sub")
        SB.AppendLine()
        SB.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        SB.AppendLine("Me.WindowState = FormWindowState.Maximized")
        SB.AppendLine("LV1_SETUP()")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown")
        SB.AppendLine("If e.KeyCode = Keys.Enter Then")
        SB.AppendLine("On Error Resume Next")
        ' The generated Enter, click and double-click handlers all start SubItems(1), the hidden
        ' address. Their On Error Resume Next skips the failing call when SelectedItems is empty.
        SB.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
        SB.AppendLine("End If")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick")
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("If e.Button = MouseButtons.Left Then")
        SB.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
        SB.AppendLine("End If")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick")
        SB.AppendLine("On Error Resume Next")
        ' The generated double-click handler returns on the left button, so only a double click
        ' with another button starts the address. Left clicks are already handled by the generated
        ' MouseClick.
        SB.AppendLine("If e.Button = MouseButtons.Left Then Exit Sub")
        SB.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDown")
        SB.AppendLine("ContextMenuStrip1.Font = Me.Font")
        SB.AppendLine("If e.Button = Windows.Forms.MouseButtons.Right Then")
        ' The generated right-click menu is cleared before its single item is added, so each
        ' display attaches exactly one Click handler to a new item.
        SB.AppendLine("ContextMenuStrip1.Items.Clear()")
        SB.AppendLine("ContextMenuStrip1.Items.Add(""KOPYALA"")")
        SB.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV1_KOPYALA")
        SB.AppendLine("ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)")
        SB.AppendLine("End If")
        SB.AppendLine("End Sub")
        SB.AppendLine("Sub LV1_KOPYALA()")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder, A1 As New ArrayList")
        SB.AppendLine("For Each R As ListViewItem In ListView1.Items")
        SB.AppendLine("A1 = New ArrayList")
        SB.AppendLine("For Each S In R.SubItems")
        SB.AppendLine("A1.Add(S.TEXT)")
        SB.AppendLine("Next")
        ' The generated copy routine writes one line per ListView item, with its subitems joined
        ' by tabs.
        SB.AppendLine("SB.AppendLine(Join(A1.ToArray, vbTab))")
        SB.AppendLine("Next")
        SB.AppendLine("Clipboard.SetText(SB.ToString)")
        SB.AppendLine("MsgBox(""KOPYALAMA TAMAMLANDI...."", MsgBoxStyle.Information)")
        SB.AppendLine("End Sub")
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = SB.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = (Me.Name + ".DOC")
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Generates the same handler code as LISTVIEW1_HAZIRLA_ARRAYLIST, but writes one ListViewItem
    ''' block per row directly. The red or blue colour is decided here, at generation time, instead
    ''' of in a generated loop.
    ''' </summary>
    Public Sub LISTVIEW1_HAZIRLA()
        Dim A1 As New ArrayList, A2 As New ArrayList, A3 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Groups rows: a row with an empty address closes the group collected so far and
            ' starts a new one that begins with itself. Rows A(empty), B(U), C(empty), D(U) give
            ' groups [A, B] and [C, D]; rows before the first empty-address row form a group of
            ' their own.
            If R.Cells(1).Value = "" Then
                If A2.Count > 0 Then
                    A1.Add(A2)
                End If
                A2 = New ArrayList
            End If
            A2.Add(New ArrayList({R.Cells(0).Value, R.Cells(1).Value}))
        Next
        ' The loop only stores a group when the next empty-address row arrives, so the last group
        ' is added here.
        If A2.Count > 0 Then
            A1.Add(A2)
        End If
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub LV1_SETUP()")
        SB.AppendLine("ListView1.Width = Me.Width - ListView1.Left - 50")
        SB.AppendLine("ListView1.Height = Me.Height - ListView1.Top - 50")
        SB.AppendLine("ListView1.Font = New Font(""ARIAL"", 14)")
        SB.AppendLine("ListView1.ForeColor = Color.Blue")
        SB.AppendLine("")
        SB.AppendLine("ListView1.Columns.Clear()")
        SB.AppendLine("With ListView1")
        SB.AppendLine(".View = View.Details")
        SB.AppendLine(".FullRowSelect = True")
        SB.AppendLine(".Columns.Add(""KONU ADI"", 200)")
        SB.AppendLine(".Columns.Add(""ADRES"", 200)")
        SB.AppendLine("End With")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("ListView1.Columns(0).Width = ListView1.Width - 100")
        SB.AppendLine("ListView1.Columns(1).Width = 0")
        SB.AppendLine("")
        SB.AppendLine("Dim A1, A2, A3 As New ArrayList")
        SB.AppendLine("ListView1.Items.Clear()")
        SB.AppendLine("Dim L As New ListViewItem")
        ' Walking the groups in order and each group's rows in order reproduces the grid's row
        ' order in the output.
        For I = 0 To A1.Count - 1
            A2 = New ArrayList
            A2 = A1(I)
            For K = 0 To A2.Count - 1
                A3 = A2(K)
                ' Empty-address rows are written red and every other row blue. The ElseIf is the
                ' exact complement, so each row is emitted exactly once.
                If A3(1) = "" Then
                    ' Join builds the literal array in the generated code: ("Ders 1", "U") becomes
                    ' L = New ListViewItem({"Ders 1","U"}).
                    SB.AppendLine("L = New ListViewItem({""" + Join(A3.ToArray, """,""") + """})")
                    SB.AppendLine("L.UseItemStyleForSubItems = False")
                    SB.AppendLine("L.ForeColor = Color.Red")
                    SB.AppendLine("ListView1.Items.Add(L)")
                ElseIf A3(1) <> "" Then
                    SB.AppendLine("L = New ListViewItem({""" + Join(A3.ToArray, """,""") + """})")
                    SB.AppendLine("L.UseItemStyleForSubItems = False")
                    SB.AppendLine("L.ForeColor = Color.Blue")
                    SB.AppendLine("ListView1.Items.Add(L)")
                End If
            Next
        Next
        SB.AppendLine("End Sub")
        SB.AppendLine()
        SB.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        SB.AppendLine("Me.WindowState = FormWindowState.Maximized")
        SB.AppendLine("LV1_SETUP()")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown")
        SB.AppendLine("If e.KeyCode = Keys.Enter Then")
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
        SB.AppendLine("End If")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick")
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("If e.Button = MouseButtons.Left Then")
        SB.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
        SB.AppendLine("End If")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick")
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("If e.Button = MouseButtons.Left Then Exit Sub")
        SB.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
        SB.AppendLine("End Sub")
        SB.AppendLine("Private Sub ListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDown")
        SB.AppendLine("ContextMenuStrip1.Font = Me.Font")
        SB.AppendLine("If e.Button = Windows.Forms.MouseButtons.Right Then")
        SB.AppendLine("ContextMenuStrip1.Items.Clear()")
        SB.AppendLine("ContextMenuStrip1.Items.Add(""KOPYALA"")")
        SB.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV1_KOPYALA")
        SB.AppendLine("ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)")
        SB.AppendLine("End If")
        SB.AppendLine("End Sub")
        SB.AppendLine("Sub LV1_KOPYALA()")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder, A1 As New ArrayList")
        SB.AppendLine("For Each R As ListViewItem In ListView1.Items")
        SB.AppendLine("A1 = New ArrayList")
        SB.AppendLine("For Each S In R.SubItems")
        SB.AppendLine("A1.Add(S.TEXT)")
        SB.AppendLine("Next")
        SB.AppendLine("SB.AppendLine(Join(A1.ToArray, vbTab))")
        SB.AppendLine("Next")
        SB.AppendLine("Clipboard.SetText(SB.ToString)")
        SB.AppendLine("MsgBox(""KOPYALAMA TAMAMLANDI...."", MsgBoxStyle.Information)")
        SB.AppendLine("End Sub")
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = SB.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = (Me.Name + ".DOC")
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Writes a PHP page that echoes a password form while the posted T1 differs from $SIFRE, and
    ''' sends a Location header to the current row's address once they are equal. The grid is read
    ''' only for that one address.
    ''' </summary>
    Public Sub DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_YÖNLENDİRME()
        SaveFileDialog1.FileName = "index.php"
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        ' Cancelling the dialog leaves before anything is generated or written.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<?php")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        ' In the generated PHP, T1 falls back to an empty string when the request carries no
        ' posted T1.
        SB.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1="""";}")
        SB.AppendLine("$SIFRE="""";")
        SB.AppendLine("if ($T1!=$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<form method=post>"";")
        SB.AppendLine("echo ""<br><br><br><br>"";")
        SB.AppendLine("")
        SB.AppendLine("echo ""<p><b><center><font color='RED'>")
        SB.AppendLine("YETKİLİ ERİŞİMİ...<BR>")
        SB.AppendLine("</CENTER>"";")
        SB.AppendLine("echo ""<p><font color='RED'><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        SB.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        SB.AppendLine("echo ""</form>"";")
        SB.AppendLine("}")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("if ($T1==$SIFRE)")
        SB.AppendLine("{")
        Dim LINK = ""
        ' Needs a current row, because CurrentRow.Index is read directly. A negative index is
        ' clamped to row 0 before the address cell is read.
        Dim DCC As Integer = DataGridView1.CurrentRow.Index
        If DCC < 0 Then DCC = 0
        LINK = DataGridView1.Item(1, DCC).Value
        ' An empty address is replaced by ".", which points the Location header at the current
        ' directory.
        If LINK = "" Then LINK = "."
        ' The address is placed unchanged between the single quotes of the generated header()
        ' call.
        SB.AppendLine("header('Location: " + LINK + "');")
        SB.AppendLine("exit();")
        SB.AppendLine("}")
        SB.AppendLine("?>")
        SB.AppendLine("")
        ' UTF8Encoding(False) writes UTF-8 without a byte-order mark, matching the utf-8 charset
        ' the page declares. The False argument of the StreamWriter overwrites any existing file.
        Dim SW As New StreamWriter(SaveFileDialog1.FileName, False, (New System.Text.UTF8Encoding(False)))
        SW.Write(SB.ToString)
        SW.Close()
        ' Opens the saved file through explorer, which hands it to the program associated with its
        ' extension.
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Classic ASP version of the redirect page. Response.Write draws the password form while T1
    ''' differs from SIFRE, and Response.Redirect sends the browser to the current row's address
    ''' once they match. The text is also copied to the clipboard.
    ''' </summary>
    Public Sub DOSYA_YAZ_INDEX_ASP_ŞİFRELİ_YÖNLENDİRME()
        SaveFileDialog1.FileName = "index.asp"
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "asp|*.asp|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<%")
        SB.AppendLine("SIFRE=""1453""")
        SB.AppendLine("T1=Request.Form(""T1"")")
        SB.AppendLine("rem if T1="""" then T1=""1453""")
        SB.AppendLine("")
        SB.AppendLine("if T1<>SIFRE THEN")
        SB.AppendLine("Response.Write(""<!DOCTYPE html>"")")
        SB.AppendLine("Response.Write(""<meta http-equiv='Content-Language' content='tr'>"")")
        SB.AppendLine("Response.Write(""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"")")
        SB.AppendLine("Response.Write(""<form method=post>"")")
        SB.AppendLine("Response.Write(""<br><br><br><br>"")")
        SB.AppendLine("")
        SB.AppendLine("Response.Write(""<p><b><center><font color='RED'>YETKİLİ ERİŞİMİ...<BR></CENTER>"")")
        SB.AppendLine("Response.Write(""<p><font color='RED'><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"")")
        SB.AppendLine("Response.Write(""<input type='submit' value='Gönder' name='B1'></center>"")")
        SB.AppendLine("Response.Write(""</form>"")")
        SB.AppendLine("end if")
        SB.AppendLine("")
        SB.AppendLine("if T1=SIFRE THEN")
        Dim LINK = ""
        Dim DCC As Integer = DataGridView1.CurrentRow.Index
        If DCC < 0 Then DCC = 0
        ' ToString turns a DBNull address, as left by EKLE_SATIR_ÖNE or EKLE_SATIR_ALTA, into an
        ' empty string, which the next line maps to ".".
        LINK = DataGridView1.Item(1, DCC).Value.ToString
        If LINK = "" Then LINK = "."
        ' The address sits inside a quoted VBScript string in the generated ASP.
        SB.AppendLine("Response.Redirect(""" + LINK + """)")
        SB.AppendLine("end if")
        SB.AppendLine("%>")
        SB.AppendLine("")
        Clipboard.SetText(SB.ToString)
        ' Encoding.Default writes in the system's ANSI code page, while the emitted meta tag
        ' declares windows-1254.
        Dim SW As New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub


    ''' <summary>
    ''' Produces the same page as the PHP redirect writer above. It differs in the $SIFRE literal
    ''' and in calling ToString on the address cell.
    ''' </summary>
    Public Sub DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_YÖNLENDİRME()
        SaveFileDialog1.FileName = "index.php"
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<?php")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        SB.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1="""";}")
        SB.AppendLine("$SIFRE=""1453"";")
        SB.AppendLine("if ($T1!=$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<form method=post>"";")
        SB.AppendLine("echo ""<br><br><br><br>"";")
        SB.AppendLine("")
        SB.AppendLine("echo ""<p><b><center><font color='RED'>")
        SB.AppendLine("YETKİLİ ERİŞİMİ...<BR>")
        SB.AppendLine("</CENTER>"";")
        SB.AppendLine("echo ""<p><font color='RED'><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        SB.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        SB.AppendLine("echo ""</form>"";")
        SB.AppendLine("}")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("if ($T1==$SIFRE)")
        SB.AppendLine("{")
        Dim LINK = ""
        Dim DCC As Integer = DataGridView1.CurrentRow.Index
        If DCC < 0 Then DCC = 0
        LINK = DataGridView1.Item(1, DCC).Value.ToString
        If LINK = "" Then LINK = "."
        SB.AppendLine("header('Location: " + LINK + "');")
        SB.AppendLine("exit();")
        SB.AppendLine("}")
        SB.AppendLine("?>")
        SB.AppendLine("")
        Dim SW As New StreamWriter(SaveFileDialog1.FileName, False, (New System.Text.UTF8Encoding(False)))
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Writes a password-gated PHP folder index. After a matching post it lists every subdirectory,
    ''' and every file except index.php, in the folder the script runs in. Entries are numbered from
    ''' 1 and open in a new tab; nothing from the grid is used.
    ''' </summary>
    Public Sub DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_DOSYA_LİSTELEME()
        SaveFileDialog1.FileName = "index.php"
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<?php")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        SB.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1="""";}")
        SB.AppendLine("$SIFRE=""1453"";")
        SB.AppendLine("if ($T1!=$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<form method=post>"";")
        SB.AppendLine("echo ""<br><br><br><br>"";")
        SB.AppendLine("")
        SB.AppendLine("echo ""<p><b><center><font color='RED'>")
        SB.AppendLine("YETKİLİ ERİŞİMİ...<BR>")
        SB.AppendLine("</CENTER>"";")
        SB.AppendLine("echo ""<p><font color='RED'><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        SB.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        SB.AppendLine("echo ""</form>"";")
        SB.AppendLine("}")
        SB.AppendLine("if ($T1==$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<html>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Language' content='tr'>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"";")
        SB.AppendLine("echo ""<h2><P ALIGN=LEFT>"";")
        SB.AppendLine("echo ""<a href='http://www.valritia.tk'>www.valritia.tk</a>"";")
        SB.AppendLine("echo ""<P ALIGN=LEFT>"";")
        SB.AppendLine("echo ""<a href='..'>(((GERİ)))</a>"";")
        SB.AppendLine("")
        ' In the generated PHP, $donemadi takes the last segment of the working directory's path,
        ' split on "/".
        SB.AppendLine("$dizin=explode(""/"",getcwd());")
        SB.AppendLine("$donemadi=$dizin[count($dizin)-1];")
        SB.AppendLine("")
        SB.AppendLine("echo ""<center><h2><font color=red>"".""DERSLER<br>"";")
        SB.AppendLine("echo ""<left>____________________________________________________________<br>"";")
        ' scandir(".") lists the directory the script runs in; the loop below prints one numbered
        ' link per accepted entry.
        SB.AppendLine("$d1 = scandir(""."");")
        SB.AppendLine("")
        SB.AppendLine("$s=0;")
        SB.AppendLine("foreach ($d1 as $o){")
        ' In PHP && binds tighter than ||. The generated test therefore reads: not "." and not
        ' "..", and either a directory, or a file whose name is not index.php.
        SB.AppendLine(vbTab + "if ($o!=""."" && $o!="".."" &&")
        SB.AppendLine("(filetype($o)==""dir"" || filetype($o)==""file"" && $o!=""index.php"") )")
        SB.AppendLine("{")
        SB.AppendLine(vbTab + "$s++;")
        ' $s is incremented before printing, so the first listed entry shows as 1-, the next as
        ' 2-, and so on.
        SB.AppendLine("echo ""<P ALIGN=LEFT>"".""$s-<a href='$o' target='_blank'>$o</a><br>"";")
        SB.AppendLine(vbTab + "}")
        SB.AppendLine("}")
        SB.AppendLine("}")
        SB.AppendLine("?>")
        Dim SW As New StreamWriter(SaveFileDialog1.FileName, False, (New System.Text.UTF8Encoding(False)))
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Same listing as DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_DOSYA_LİSTELEME, but with no password form and
    ''' without target='_blank' on the links.
    ''' </summary>
    Public Sub DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_DOSYA_LİSTELEME()
        SaveFileDialog1.FileName = "index.php"
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<?php")
        SB.AppendLine("echo ""<html>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Language' content='tr'>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"";")
        SB.AppendLine("echo ""<h2><P ALIGN=LEFT>"";")
        SB.AppendLine("echo ""<a href='http://www.valritia.tk'>www.valritia.tk</a>"";")
        SB.AppendLine("echo ""<P ALIGN=LEFT>"";")
        SB.AppendLine("echo ""<a href='..'>(((GERİ)))</a>"";")
        SB.AppendLine("")
        SB.AppendLine("$dizin=explode(""/"",getcwd());")
        SB.AppendLine("$donemadi=$dizin[count($dizin)-1];")
        SB.AppendLine("")
        SB.AppendLine("echo ""<h2><center><font color=red>"".""DERSLER<br>"";")
        SB.AppendLine("echo ""<left>____________________________________________________________<br>"";")
        SB.AppendLine("$d1 = scandir(""."");")
        SB.AppendLine("")
        SB.AppendLine("$s=0;")
        SB.AppendLine("foreach ($d1 as $o){")
        SB.AppendLine(vbTab + "if ($o!=""."" && $o!="".."" &&")
        SB.AppendLine("(filetype($o)==""dir"" || filetype($o)==""file"" && $o!=""index.php"") ){")
        SB.AppendLine(vbTab + "$s++;")
        SB.AppendLine("echo ""<P ALIGN=LEFT>"".""$s-<a href='$o'>$o</a><br>"";")
        SB.AppendLine(vbTab + "}")
        SB.AppendLine("}")
        SB.AppendLine("?>")
        Dim SW As New StreamWriter(SaveFileDialog1.FileName, False, (New System.Text.UTF8Encoding(False)))
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub

#Region "MAKRO İLE LİNK KOPYALAMA"

    ''' <summary>
    ''' Returns, copies and displays the source of a Word VBA macro. The macro walks the active
    ''' document's hyperlinks and places one "text&lt;TAB&gt;address" line per link on the
    ''' clipboard, through a COM object it creates from a class id string.
    ''' </summary>
    Public Function WORDDEN_MAKRO_İLE_KÖPRÜ_KOPYALA() As String
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub WORD_MAKRO_KÖPRÜ_KOPYALA()")
        ' On Error Resume Next in the generated macro lets a link whose properties cannot be read
        ' be skipped instead of stopping the run.
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("Dim oLink As Hyperlink")
        SB.AppendLine("Set docCurrent = ActiveDocument")
        SB.AppendLine("")
        SB.AppendLine("txt = """"")
        SB.AppendLine("For Each oLink In docCurrent.Hyperlinks")
        ' Chr(9) separates display text and address, and Chr(13) & Chr(10) ends each line. This is
        ' the same tab and vbNewLine layout that YAPIŞTIRKONU_VE_LINK splits on.
        SB.AppendLine("txt = txt & oLink.Range.Text & Chr(9) & oLink.Address & Chr(13) & Chr(10)")
        SB.AppendLine("Next")
        SB.AppendLine("")
        ' The generated macro writes to the clipboard through this object's SetText and
        ' PutInClipboard instead of through Word itself.
        SB.AppendLine("Set clb = CreateObject(""New:{1C3B4210-F441-11CE-B9EA-00AA006B1A69}"")")
        SB.AppendLine("clb.SetText txt")
        SB.AppendLine("clb.PutInClipboard")
        SB.AppendLine("")
        SB.AppendLine("Set docNew = Nothing")
        SB.AppendLine("Set docCurrent = Nothing")
        SB.AppendLine("MsgBox ""LİNKLER KOPYALANDI""")
        SB.AppendLine("End Sub")
        Clipboard.SetText(SB.ToString)
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = SB.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = "WORDDEN LİNK KOPYALAMA.DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
        Return SB.ToString
    End Function

    ''' <summary>
    ''' The Excel counterpart of WORDDEN_MAKRO_İLE_KÖPRÜ_KOPYALA. It differs in the sub name, in
    ''' reading Excel.ActiveSheet.Hyperlinks and in the viewer's suggested file name.
    ''' </summary>
    Public Function EXCELDEN_MAKRO_İLE_KÖPRÜ_KOPYALA() As String
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub EXCEL_MAKRO_KÖPRÜ_KOPYALA()")
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("Dim oLink As Hyperlink")
        SB.AppendLine("Set docCurrent = Excel.ActiveSheet")
        SB.AppendLine("")
        SB.AppendLine("txt = """"")
        SB.AppendLine("For Each oLink In docCurrent.Hyperlinks")
        SB.AppendLine("txt = txt & oLink.Range.Text & Chr(9) & oLink.Address & Chr(13) & Chr(10)")
        SB.AppendLine("Next")
        SB.AppendLine("")
        SB.AppendLine("Set clb = CreateObject(""New:{1C3B4210-F441-11CE-B9EA-00AA006B1A69}"")")
        SB.AppendLine("clb.SetText txt")
        SB.AppendLine("clb.PutInClipboard")
        SB.AppendLine("")
        SB.AppendLine("Set docNew = Nothing")
        SB.AppendLine("Set docCurrent = Nothing")
        SB.AppendLine("MsgBox ""LİNKLER KOPYALANDI""")
        SB.AppendLine("End Sub")
        Clipboard.SetText(SB.ToString)
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = SB.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = "EXCELDEN LİNK KOPYALAMA.DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
        Return SB.ToString
    End Function


#End Region

    ''' <summary>
    ''' Builds a simple HTML link list from the heading and every row and writes it to the dialog's
    ''' file name, "index". The same string is then shown modally in WEBBROWSER11. The save dialog
    ''' is set up here but never shown, so the relative name is resolved against the process's
    ''' current directory.
    ''' </summary>
    Public Sub HTML_ÖNİZLEME()

        Dim DGV12 As DataGridView = DataGridView1
        SaveFileDialog1.FileName = "index"
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"

        Dim SB As New StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<html>")
        SB.AppendLine("<head>")
        SB.AppendLine("<style>")
        SB.AppendLine("a:link {")
        SB.AppendLine("color: blue;")
        SB.AppendLine("background-color: transparent;")
        SB.AppendLine("text-decoration: none;")
        SB.AppendLine("}")
        SB.AppendLine("a:visited {")
        SB.AppendLine("color: blue;")
        SB.AppendLine("background-color: transparent;")
        SB.AppendLine("text-decoration: none;")
        SB.AppendLine("}")
        SB.AppendLine("a:active {")
        SB.AppendLine("color: blue;")
        SB.AppendLine("background-color: transparent;")
        SB.AppendLine("}")
        SB.AppendLine("</style>")
        SB.AppendLine("</head>")
        SB.AppendLine("<body>")


        SB.AppendLine("<h2>")
        SB.AppendLine("<P ALIGN=LEFT>")
        SB.AppendLine("<a href='http://www.valritia.tk'>www.valritia.tk</a>")
        SB.AppendLine("<P ALIGN=LEFT>")
        SB.AppendLine("<a href='..'>(((GERİ)))</a>")
        SB.AppendLine("<CENTER>")

        SB.AppendLine("<h4><font color=red>")
        ' The heading text is written as is between the <h4> tags.
        SB.AppendLine(RichTextBox1.Text)
        SB.AppendLine("</h4>")

        ' Every grid row becomes a link, including rows with an empty address, in display order.
        For Each R As DataGridViewRow In DGV12.Rows
            SB.AppendLine("<P ALIGN=LEFT> ")
            SB.AppendLine("<a href=")
            ' The address goes between single quotes and the title as raw text, each on its own
            ' output line; HTML treats those line breaks as whitespace inside the tag.
            SB.AppendLine("'" & R.Cells(1).Value & "'")
            SB.AppendLine("target='_blank'>")
            SB.AppendLine(R.Cells(0).Value)
            SB.AppendLine("</a><br>")
        Next
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        ' The file is written in the ANSI code page (Encoding.Default) and overwrites any existing
        ' file of that name.
        Dim SW As New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()
        ' The preview receives the HTML string directly rather than loading the file just written.
        WEBBROWSER11.WebBrowser1.DocumentText = SB.ToString
        WEBBROWSER11.ShowDialog()
    End Sub
    ''' <summary>
    ''' Returns, copies and displays a Word macro. The macro reads the address of the first
    ''' hyperlink in the selection, moves one table cell to the right, types the address there, and
    ''' moves one more cell. In a two-column table that second move lands on the next row's first
    ''' cell.
    ''' </summary>
    Public Function KOPYALA_TABLO_YAZ_LINK() As String
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub TABLO_YAZ_LINK()")
        SB.AppendLine("Dim LL As String")
        SB.AppendLine("LL = Selection.Range.Hyperlinks(1).Address")
        SB.AppendLine("Selection.MoveRight Unit:=wdCell")
        SB.AppendLine("Selection.TypeText Text:=LL")
        SB.AppendLine("Selection.MoveRight Unit:=wdCell")
        SB.AppendLine("End Sub")
        Clipboard.SetText(SB.ToString)
        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = SB.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = "WORDDEN LİNK KOPYALAMA.DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
        Return SB.ToString

    End Function


    ''' <summary>
    ''' Rewrites the header numbers 1..n from the current display order. Header cells are not part
    ''' of the table, so they must be refreshed after rows are inserted, moved or sorted.
    ''' </summary>
    Public Sub SATIR_NUMARALARINI_GÜNCELLE()
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Moves the current row to the top of the table. It inserts a copy of the row's values at
    ''' table index 0, then deletes the original, which that insert has shifted down by one.
    ''' </summary>
    Public Sub TAŞI_SATIR_BAŞA()
        Dim D As DataTable = DataGridView1.DataSource
        ' CI is the row's position in the DataTable, found through the bound DataRowView rather
        ' than the grid index. The two differ while a DefaultView sort is active.
        Dim CI As Integer = D.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        Dim A1 As New ArrayList
        ' Copies the values cell by cell in grid column order; ItemArray needs them in the table's
        ' column order, which holds while the grid shows the table's two generated columns.
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim DR As DataRow = D.NewRow
        DR.ItemArray = A1.ToArray
        D.Rows.InsertAt(DR, 0)
        ' After InsertAt(0) every old row moves down one, so the original is now at CI + 1. Moving
        ' table row 3 inserts at 0 and removes at 4.
        D.Rows.RemoveAt(CI + 1)
        ' Selects grid row 0, the new top row when no sort is active.
        DataGridView1.CurrentCell = DataGridView1.Item(0, 0)

        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Swaps the current row's values with those of the row above, column by column, instead of
    ''' moving DataRows, so the header numbers stay valid without renumbering. On row 0, SATIR1
    ''' clamps to 0 and the row is swapped with itself.
    ''' </summary>
    Public Sub TAŞI_SATIR_YUKARI()
        Dim YED As Object = Nothing
        Dim SATIR1 = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim SATIR2 = DataGridView1.CurrentRow.Index
        Dim SATIR3 = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For K As Integer = 0 To DataGridView1.Columns.Count - 1
            ' YED holds one cell's value for the three-step swap.
            YED = DataGridView1.Item(K, SATIR1).Value
            DataGridView1.Item(K, SATIR1).Value = DataGridView1.Item(K, SATIR2).Value
            DataGridView1.Item(K, SATIR2).Value = YED
        Next
        ' The selection moves with the values, so repeated calls keep moving the same entry
        ' upward.
        DataGridView1.CurrentCell = DataGridView1.Item(0, SATIR1)
    End Sub
    ''' <summary>
    ''' Mirror of TAŞI_SATIR_YUKARI that swaps with the row below. On the last row, SATIR3 clamps to
    ''' the same index and the swap leaves the values unchanged.
    ''' </summary>
    Public Sub TAŞI_SATIR_AŞAĞI()
        Dim YED As Object = Nothing
        Dim SATIR1 = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim SATIR2 = DataGridView1.CurrentRow.Index
        Dim SATIR3 = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For K As Integer = 0 To DataGridView1.Columns.Count - 1
            YED = DataGridView1.Item(K, SATIR3).Value
            DataGridView1.Item(K, SATIR3).Value = DataGridView1.Item(K, SATIR2).Value
            DataGridView1.Item(K, SATIR2).Value = YED
        Next
        ' Selection follows the moved values down one row.
        DataGridView1.CurrentCell = DataGridView1.Item(0, SATIR3)

    End Sub
    ''' <summary>
    ''' Moves the current row to the end: its values are appended as a new table row, then the row
    ''' at index CI is removed.
    ''' </summary>
    Public Sub TAŞI_SATIR_SONA()
        Dim D As DataTable = DataGridView1.DataSource
        ' CI is the grid row index and is passed to the table's RemoveAt. It names the same
        ' DataRow only while the grid shows rows in table order.
        Dim CI As Integer = DataGridView1.CurrentRow.Index
        Dim A1 As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim DR As DataRow = D.NewRow
        DR.ItemArray = A1.ToArray
        ' Rows.Add appends after every existing row, so the indexes of earlier rows, including CI,
        ' do not shift before the removal.
        D.Rows.Add(A1.ToArray)
        D.Rows.RemoveAt(CI)
        ' Selects the last grid row, where the appended copy appears when no sort is active.
        DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.Rows.Count - 1)

        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Public Sub KOPYALA()
        ' Copies the selected cells as text. The ClipboardCopyMode set in DT1_SETUP makes that
        ' text include the column header names.
        Clipboard.SetDataObject(DataGridView1.GetClipboardContent().GetText, False)
    End Sub
    ''' <summary>
    ''' Sorts by the column of the current cell, descending, through the table's DefaultView. The
    ''' DataTable rows keep their stored order; only the grid's display order changes. With the
    ''' current cell in ADRES the sort string is "ADRES DESC".
    ''' </summary>
    Public Sub AZALAN_SIRALA()
        Dim D As DataTable = DataGridView1.DataSource
        D.DefaultView.Sort = D.Columns.Item(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " DESC"
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' After the sort the grid rows are in their new order, so the 1-based header numbers
        ' follow the sorted display.
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Ascending counterpart of AZALAN_SIRALA; with the current cell in ADRES the sort string is
    ''' "ADRES ASC".
    ''' </summary>
    Public Sub ARTAN_SIRALAMA()
        Dim D As DataTable = DataGridView1.DataSource
        D.DefaultView.Sort = D.Columns.Item(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " ASC"
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Removes the DataRow behind the current grid row, found through DataBoundItem so the right
    ''' row is deleted even under a sort, then renumbers the headers.
    ''' </summary>
    Public Sub SİL_GEÇERLİ_SATIR()
        Dim D As DataTable = DataGridView1.DataSource
        D.Rows.Remove(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)

        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90

    End Sub
    ''' <summary>
    ''' Deletes every row that has at least one selected cell. Distinct row indexes are collected
    ''' first, then rows are deleted from the highest index down, so earlier deletions do not shift
    ''' indexes still to be processed. Selected cells in rows 1, 4, 4 and 2 give the order 4, 2, 1.
    ''' The header numbers are not rewritten here.
    ''' </summary>
    Public Sub SİL_SEÇİLEN_SATIRLAR()
        Dim D As DataTable = DataGridView1.DataSource
        Dim RL As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.SelectedCells
            ' A row with several selected cells is listed once, so it is not removed twice.
            If Not RL.Contains(C.RowIndex) Then RL.Add(C.RowIndex)
        Next
        RL.Sort()
        RL.Reverse()
        For Each RII In RL
            D.Rows.Remove(CType(DataGridView1.Rows(RII).DataBoundItem, DataRowView).Row)
        Next

    End Sub
    Public Sub SİL_TÜM_SATIRLAR()
        Dim D As DataTable = DataGridView1.DataSource
        ' Empties the table but keeps its two columns, so later inserts and pastes into the same
        ' bound table still find KONU ADI and ADRES.
        D.Rows.Clear()
    End Sub


    ''' <summary>
    ''' Inserts a blank DataRow at the current row's table index, pushing the current row down. Both
    ''' cells of the new row hold DBNull, which the exports read through ToString as empty strings.
    ''' </summary>
    Public Sub EKLE_SATIR_ÖNE()
        Dim D As DataTable = DataGridView1.DataSource
        Dim DR As DataRow = D.NewRow
        D.Rows.InsertAt(DR, D.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row))
        ' Moves the selection one row up from wherever CurrentRow sits after the insert, clamped
        ' at row 0.
        DataGridView1.CurrentCell = DataGridView1.Item(0, Math.Max(DataGridView1.CurrentRow.Index - 1, 0))

        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Inserts a blank row just below the current one. The position is the table index + 1, capped
    ''' at the grid row count, so with 5 rows and the last one current the new row goes to index 5,
    ''' the end.
    ''' </summary>
    Public Sub EKLE_SATIR_ALTA()
        Dim D As DataTable = DataGridView1.DataSource
        Dim DR As DataRow = D.NewRow
        D.Rows.InsertAt(DR, Math.Min(D.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row) + 1, DataGridView1.Rows.Count))
        ' Moves the selection one row down, clamped to the last grid row.
        DataGridView1.CurrentCell = DataGridView1.Item(0, Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1))

        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

#Region "LINK_HAFIZADAN_TABLO_HAZIRLA"


    ''' <summary>
    ''' Turns the HTML on the clipboard into one "text&lt;TAB&gt;address" line per anchor and puts
    ''' those lines back on the clipboard; the grid is not touched. The whole method runs under On
    ''' Error Resume Next, so a failing statement is skipped and the rest continues.
    ''' </summary>
    Private Sub LINK_HAFIZADAN_TABLO_HAZIRLA()
        On Error Resume Next
        ' A WebBrowser that is never shown serves as the HTML parser. DocumentText creates a
        ' document, OpenNew(True) replaces it with an empty one, and Write loads the clipboard's
        ' HTML format, so that Document.Links can be enumerated.
        Dim WB As New WebBrowser()
        WB.DocumentText = "0"
        WB.Document.OpenNew(True)
        WB.Document.Write(Clipboard.GetText(TextDataFormat.Html))
        WB.Refresh()

        Dim A1 As New ArrayList
        Dim A2 As New ArrayList
        Dim HTML As String
        Dim LINK As String
        Dim SB As StringBuilder
        For Each HE As HtmlElement In WB.Document.Links

            ' Link extraction without attribute access: apostrophes become double quotes, doubled
            ' quotes collapse to one, and the anchor's markup is split on quotes. Each attribute
            ' value becomes a separate piece; <a href='U' title="T"> gives <a href=, U, title=, T
            ' and >.
            HTML = HE.OuterHtml
            HTML = Replace(HTML, "'", """")
            HTML = Replace(HTML, """""", """")
            A2 = New ArrayList(Split(HTML, """"))

            LINK = ""
            For Each ITEM As String In A2
                ' InStr returns a 1-based position or 0, and any nonzero result counts as True.
                ' Every piece containing HTTP in any letter case overwrites LINK, so when both
                ' href and title contain http, the one that comes later in the tag wins.
                If InStr(UCase(ITEM), "HTTP") Then LINK = Replace(ITEM, """", "")
            Next

            ' InnerText is the anchor's visible text. LINK stays empty for anchors with no piece
            ' containing HTTP, such as relative hrefs.
            A1.Add(New ArrayList({HE.InnerText, LINK}))

        Next

        SB = New StringBuilder
        For Each AL As ArrayList In A1
            ' A tab between text and address gives the layout that YAPIŞTIRKONU_VE_LINK splits on
            ' when the lines are pasted back.
            SB.AppendLine(Join(AL.ToArray, Chr(9)))
        Next
        Clipboard.SetText(SB.ToString)
        WB.Dispose()

    End Sub
    Private Sub LINK_TABLO_YAPIŞTIR_YOUTUBE()
        On Error Resume Next
        Dim WB As New WebBrowser()
        WB.DocumentText = "0"
        WB.Document.OpenNew(True)
        WB.Document.Write(Clipboard.GetText(TextDataFormat.Html))
        WB.Refresh()

        Dim A1 As New ArrayList
        Dim A2 As New ArrayList
        Dim HTML As String
        Dim LINK As String
        Dim KL As New Collection
        Dim SB As StringBuilder
        Dim CL As ArrayList
        Dim CB As Boolean
        Dim L As String
        Dim DT As DataTable

        ' Same quote-splitting link extraction as LINK_HAFIZADAN_TABLO_HAZIRLA, one pair per
        ' anchor.
        For Each HE As HtmlElement In WB.Document.Links

            HTML = HE.OuterHtml
            HTML = Replace(HTML, "'", """")
            HTML = Replace(HTML, """""", """")
            A2 = New ArrayList(Split(HTML, """"))

            LINK = ""
            For Each ITEM As String In A2
                If InStr(UCase(ITEM), "HTTP") Then LINK = Replace(ITEM, """", "")
            Next
            If Not KL.Contains(LINK) Then A1.Add(New ArrayList({HE.InnerText, LINK}))
        Next

FOR_BAŞLA:
        ' Walks backwards so RemoveAt does not skip the element that follows a removed one. InStr
        ' <= 0 means the uppercased address lacks the domain text.
        For I = A1.Count - 1 To 0 Step -1
            If InStr(UCase(A1(I)(1)), "WWW.YOUTUBE.COM") <= 0 Then
                A1.RemoveAt(I)
            End If
        Next

        '-------------------------------------------------------------------------
        SB = New StringBuilder
        ' The plain-text form of the same clipboard content, split into lines on vbNewLine.
        SB.Append(Clipboard.GetText)
        CL = New ArrayList(Split(SB.ToString, vbNewLine))

        ' Removes from the text lines every empty line and every line equal to some anchor's text,
        ' leaving only lines that were not the exact text of a link.
        For Each HE As HtmlElement In WB.Document.Links
            For I = CL.Count - 1 To 0 Step -1
                If HE.InnerText = CL(I) Or CL(I) = "" Then
                    CL.RemoveAt(I)
                End If
            Next
        Next

        ' KL becomes a Collection keyed by line text, each entry a sub-collection with one element
        ' per occurrence. Lines X, Y, X give KL("X") with 2 items and KL("Y") with 1. Collection
        ' keys compare without regard to case.
        For I = 0 To CL.Count - 1
            If Not KL.Contains(CL(I)) Then
                KL.Add(New Collection, CL(I))
                KL(CL(I)).Add(CL(I))
            Else
                KL(CL(I)).Add(CL(I))
            End If
        Next

        CL = New ArrayList
        ' Collection indexes are 1-based and follow insertion order, so the lines seen exactly
        ' once are kept in first-occurrence order.
        For I = 1 To KL.Count
            If KL(I).count = 1 Then
                CL.Add(KL(I)(1))
            End If
        Next

        ' Drops lines made only of digits and colons that contain at least one colon, such as
        ' 12:34 or 1:02:03. A line like 1234 has no colon and stays.
        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", ":"})
        For I = CL.Count - 1 To 0 Step -1
            CB = True
            L = CL(I)
            ' Mid is 1-based. CB turns False at the first character outside DSA, and the loop
            ' stops there.
            For J As Integer = 1 To L.Length
                If Not DSA.Contains(Mid(L, J, 1)) Then
                    CB = False
                    Exit For
                End If
            Next
            If L.Contains(":") And CB = True Then
                CL.RemoveAt(I)
            End If
        Next
        ' Titles are replaced only when more than five candidate lines remain. Line i then
        ' overwrites the title of link i, up to the shorter list: 8 lines and 6 links replace 6
        ' titles.
        If CL.Count > 5 Then
            For I = 0 To Math.Min(CL.Count - 1, A1.Count - 1)
                A1(I)(0) = CL(I)
            Next
        End If

        DataGridView1.AllowUserToAddRows = False
        ' Clears the grid's rows and columns, and then its DataSource, before binding the new
        ' table, so the new table's two columns are generated fresh.
        Me.DataGridView1.Rows.Clear()
        Me.DataGridView1.Columns.Clear()

        DT = New DataTable
        DT.Columns.Add("KONU ADI", GetType(String))
        DT.Columns.Add("ADRES", GetType(String))
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.Rows.Clear()

        ' One DataRow per kept anchor, in the clipboard's anchor order.
        For Each AL As ArrayList In A1
            DT.Rows.Add(AL.ToArray)
        Next
        Me.DataGridView1.DataSource = DT
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' New grid rows start with empty header cells, so they are numbered here after binding.
        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next
        WB.Dispose()

    End Sub
    ''' <summary>
    ''' Builds the grid from the plain-text lines on the clipboard as titles. Each cleaned line
    ''' whose text equals an anchor's text in the clipboard HTML gets that anchor's address.
    ''' Unmatched lines become rows with an empty address, which the HTML exports write as
    ''' &lt;p1&gt; lines instead of links.
    ''' </summary>
    Private Sub LINK_BAŞLIKLI_TABLO_YAPIŞTIR()
        Dim KOD As String = Clipboard.GetText
        Dim CL As New ArrayList(Split(KOD, vbNewLine))
        Dim KR As Char() = " 0123456789._-".ToArray
        Dim WB As WebBrowser
        Dim A1, A2 As ArrayList
        Dim HTML, LINK As String
        Dim DT As DataTable

        ' Strips up to ten leading characters from the set space, digits, dot, underscore and
        ' hyphen, one per pass. "12. Topic" becomes "Topic" after four passes, and a line reduced
        ' to a single such character becomes empty.
        For I = 0 To CL.Count - 1
            For K As Integer = 1 To 10
                If KR.Contains(CChar(Mid(CL(I), 1, 1))) AndAlso CL(I).ToString.Length = 1 Then
                    CL(I) = ""
                ElseIf KR.Contains(CChar(Mid(CL(I), 1, 1))) AndAlso CL(I).ToString.Length > 1 Then
                    CL(I) = Mid(CL(I), 2, CL(I).ToString.Length)
                End If
            Next
        Next

        ' Trims and drops empty lines, walking backwards so removals do not skip entries.
        For I = CL.Count - 1 To 0 Step -1
            CL(I) = Trim(CL(I))
            If CL(I) = "" Then CL.RemoveAt(I)
        Next

        ' Each title becomes a one-element ArrayList. Matched titles are later swapped for the
        ' anchor's two-element pair; the Count = 1 branch below turns the rest into rows with an
        ' empty address.
        For I = 0 To CL.Count - 1
            CL(I) = New ArrayList({CL(I)})
        Next

        WB = New WebBrowser()
        WB.DocumentText = "0"
        WB.Document.OpenNew(True)
        WB.Document.Write(Clipboard.GetText(TextDataFormat.Html))
        WB.Refresh()

        A1 = New ArrayList
        A2 = New ArrayList

        For Each HE As HtmlElement In WB.Document.Links
            HTML = HE.OuterHtml
            HTML = Replace(HTML, "'", """")
            HTML = Replace(HTML, """""", """")
            A2 = New ArrayList(Split(HTML, """"))

            LINK = ""
            For Each ITEM As String In A2
                If InStr(UCase(ITEM), "HTTP") Then LINK = Replace(ITEM, """", "")
            Next
            A1.Add(New ArrayList({HE.InnerText, LINK}))
        Next

        ' For each title, takes the first anchor with identical text and removes it from A1, so a
        ' repeated title cannot reuse the same anchor. Each search covers at most the first 51
        ' remaining anchors, indexes 0 to 50.
        For I = 0 To CL.Count - 1
            For J = 0 To Math.Min(A1.Count - 1, 50)
                If CL(I)(0) = A1(J)(0) Then
                    CL(I) = A1(J)
                    A1.RemoveAt(J)
                    Exit For
                End If
            Next
        Next

        '-------------------------------------------------------------------------
        DataGridView1.DataSource = Nothing
        ' The grid is unbound and emptied before the new table is created and bound.
        DataGridView1.Rows.Clear()
        DT = New DataTable
        DT.Columns.Add("KONU ADI", GetType(String))
        DT.Columns.Add("ADRES", GetType(String))
        DataGridView1.DataSource = Nothing
        DataGridView1.Rows.Clear()
        ' Titles stay in the clipboard's line order; matched ones carry both values and the rest
        ' get an empty address.
        For Each AL As ArrayList In CL
            If AL.Count = 1 Then
                DT.Rows.Add(AL(0), "")
            ElseIf AL.Count = 2 Then
                DT.Rows.Add(AL.ToArray)
            End If
        Next
        DataGridView1.DataSource = DT
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next

        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        WB.Dispose()


    End Sub
    ''' <summary>
    ''' Replaces the grid with one row per anchor in the clipboard HTML: the anchor text as title
    ''' and the last http-containing attribute as address. No filtering or title matching is
    ''' applied.
    ''' </summary>
    Private Sub LINK_TABLO_YAPIŞTIRKONU_VE_LINK()
        On Error Resume Next
        Dim WB As New WebBrowser()
        WB.DocumentText = "0"
        WB.Document.OpenNew(True)
        WB.Document.Write(Clipboard.GetText(TextDataFormat.Html))
        WB.Refresh()

        Dim A1 As New ArrayList
        Dim A2 As New ArrayList
        Dim HTML As String
        Dim LINK As String
        Dim DT As DataTable

        For Each HE As HtmlElement In WB.Document.Links

            HTML = HE.OuterHtml
            HTML = Replace(HTML, "'", """")
            HTML = Replace(HTML, """""", """")
            A2 = New ArrayList(Split(HTML, """"))

            LINK = ""
            For Each ITEM As String In A2
                If InStr(UCase(ITEM), "HTTP") Then LINK = Replace(ITEM, """", "")
            Next

            A1.Add(New ArrayList({HE.InnerText, LINK}))

        Next

        Me.DataGridView1.Rows.Clear()
        DT = New DataTable
        DT.Columns.Add("KONU ADI", GetType(String))
        DT.Columns.Add("ADRES", GetType(String))
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.Rows.Clear()

        ' Anchors keep document order, so the table follows the order of links in the copied HTML.
        For Each AL As ArrayList In A1
            DT.Rows.Add(AL.ToArray)
        Next

        Me.DataGridView1.DataSource = DT

        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next
        WB.Dispose()

    End Sub

#End Region

#Region "NUMARALANDIR NUMARALARI KALDIR"

    ''' <summary>
    ''' Renumbers the titles. Any leading number prefix is stripped from each title, then a
    ''' zero-padded 1-based position and a hyphen are prepended; the pad width is the number of
    ''' digits in the row count.
    ''' </summary>
    Public Sub NUMARALANDIR()
        Dim A1 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Reads rows in grid display order, so an active sort becomes the stored order of the
            ' rebuilt table.
            A1.Add(New ArrayList({R.Cells(0).Value, R.Cells(1).Value}))
        Next
        Dim DGV As DataGridView = DataGridView1
        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " ", ":"})
        Dim YED As String = ""

        For I = 0 To A1.Count - 1
            YED = A1(I)(0)
            ' Examines at most the first ten characters. A title whose first character is outside
            ' DSA is rewritten unchanged, and one whose first ten characters are all in DSA is
            ' left as it was.
            For J As Integer = 1 To 10
                If DSA.Contains(Mid(YED, J, 1)) Then
                Else
                    ' Keeps everything from the first non-prefix character on. "3- Markalama"
                    ' stops at M (position 4) and becomes "Markalama".
                    YED = Mid(YED, J, YED.Length)
                    A1(I)(0) = YED
                    Exit For
                End If
            Next
        Next

        For I = 0 To A1.Count - 1
            YED = A1(I)(0)
            ' StrDup builds one zero per digit of the row count. With 36 rows the pattern is "00",
            ' so row 4 becomes "04-Markalama".
            A1(I)(0) = Format(I + 1, StrDup(A1.Count.ToString.Length, "0")) + "-" + YED
        Next

        DataGridView1.AllowUserToAddRows = False
        ' Rebuilds a fresh table instead of editing cells, so any sort on the old DefaultView is
        ' gone afterwards.
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.Rows.Clear()
        Me.DataGridView1.Columns.Clear()

        Dim DT As New DataTable
        DT.Columns.Add("KONU ADI", GetType(String))
        DT.Columns.Add("ADRES", GetType(String))
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.Rows.Clear()
        For Each AL As ArrayList In A1
            DT.Rows.Add(AL.ToArray)
        Next
        Me.DataGridView1.DataSource = DT
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next

    End Sub
    ''' <summary>
    ''' Same prefix stripping as NUMARALANDIR, with the same ten-character limit, but without
    ''' prepending new numbers.
    ''' </summary>
    Public Sub NUMARALARI_KALDIR()
        Dim A1 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1.Add(New ArrayList({R.Cells(0).Value, R.Cells(1).Value}))
        Next
        Dim DGV As DataGridView = DataGridView1
        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " ", ":"})
        Dim YED As String = ""

        For I = 0 To A1.Count - 1
            YED = A1(I)(0)
            For J As Integer = 1 To 10
                If DSA.Contains(Mid(YED, J, 1)) Then
                Else
                    YED = Mid(YED, J, YED.Length)
                    A1(I)(0) = YED
                    Exit For
                End If
            Next
        Next
        DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.Rows.Clear()
        Me.DataGridView1.Columns.Clear()

        Dim DT As New DataTable
        DT.Columns.Add("KONU ADI", GetType(String))
        DT.Columns.Add("ADRES", GetType(String))
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.Rows.Clear()
        For Each AL As ArrayList In A1
            DT.Rows.Add(AL.ToArray)
        Next
        Me.DataGridView1.DataSource = DT
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next

    End Sub

#End Region

#Region "YAPIŞTIR"


    ''' <summary>
    ''' Replaces the table's rows with the clipboard's plain text, one row per non-blank line,
    ''' fields split on tabs. This is the layout produced by LINK_HAFIZADAN_TABLO_HAZIRLA and the
    ''' Office macros.
    ''' </summary>
    Public Sub YAPIŞTIRKONU_VE_LINK()
        Dim KOD As String = Clipboard.GetText
        Dim CL As New ArrayList(Split(KOD, vbNewLine))
        Dim DT As DataTable = DataGridView1.DataSource
        ' Clears the existing DataTable in place, so the grid stays bound and keeps its columns
        ' and settings.
        DT.Rows.Clear()
        Dim A() As String
        For Each L As String In CL
            A = Split(L, vbTab)
            ' ReDim Preserve fits each line to the column count. Extra fields are cut off and
            ' missing ones stay Nothing: "Ders 1" gives {"Ders 1", Nothing}, and "a<TAB>b<TAB>c"
            ' gives {"a", "b"}.
            ReDim Preserve A(DT.Columns.Count - 1)
            ' Trim skips blank and whitespace-only lines, including the empty piece after a
            ' trailing line break.
            If Trim(L) <> "" Then
                DT.Rows.Add(A)
            End If
        Next
        ' Header numbers are written for the newly pasted rows.
        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Removes every character listed in DSA (wildcards, slashes, angle brackets, pipe, quotes,
    ''' colon, hash and similar marks, plus tab, LF and CR) so a title can serve as a folder name.
    ''' Characters are deleted, not replaced: "Ders 1: Giriş" becomes "Ders 1 Giriş".
    ''' </summary>
    Public Function DOSYA_ADI_DÜZELT(ByVal DOSYA_ADI)
        Dim DZLT = DOSYA_ADI
        Dim DSA
        DSA = "*\<>|+^=/"":?#'¨`" + Chr(9) + Chr(10) + Chr(13)
        ' Len and Mid are 1-based; each pass deletes every occurrence of one listed character.
        For I = 1 To Len(DSA)
            DZLT = Replace(DZLT, Mid(DSA, I, 1), "")
        Next
        Return DZLT
    End Function

#Region "HTML TABLO SAVE"

    ''' <summary>
    ''' Writes a static HTML page. It shows the heading in &lt;p0&gt;, rows with an address as links
    ''' whose text has its leading number prefix removed, and rows without an address as &lt;p1&gt;
    ''' lines with their text unchanged. No sequence numbers are shown.
    ''' </summary>
    Public Sub SAVE_NOSUZ_indexhtml()
        Dim DGV12 As DataGridView = DataGridView1
        SaveFileDialog1.FileName = "index"
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim SB As New StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<body style=background-color:Ivory;>")
        ' <base target=_blank> makes every link on the page open in a new tab without per-link
        ' attributes.
        SB.AppendLine("<base target=_blank>")
        SB.AppendLine("<style>")
        ' Styles are given for the custom tags p0, p1 and p2 as well as p and a; CSS type
        ' selectors apply to unknown tag names too.
        SB.AppendLine("p{color:black;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}")
        SB.AppendLine("p0{color:red;text-align:center;font-family:ARIAL;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:200%;}")
        SB.AppendLine("p1{color:red;text-decoration:underline;margin-top:0px;margin-bottom:10px;display:block;font-size:150%;}")
        SB.AppendLine("p2{color:red;text-decoration:none;margin-top:0px;margin-bottom:10px;display:inline;font-size:100%;}")
        SB.AppendLine("a{color:blue;text-decoration:none;margin-left:20px;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}")
        SB.AppendLine("</style>")
        SB.AppendLine("<a href='http://www.valritia.tk'>www.valritia.tk</a>")
        SB.AppendLine("<a href='..'>(((GERİ)))</a>")

        SB.AppendLine("")
        SB.AppendLine("<p0>" + Me.RichTextBox1.Text + "</p0>")
        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " "})
        Dim NUMARASIZ_LINK As String = ""
        Dim SIRA, A_HREF As String
        For Each R As DataGridViewRow In DGV12.Rows
            SIRA = Format(R.Index + 1, StrDup(DGV12.Rows.Count.ToString.Length, "0")) + "-"
            A_HREF = "'" & R.Cells(1).Value & "'"
            NUMARASIZ_LINK = R.Cells(0).Value.ToString
            ' Same prefix stripping as NUMARALANDIR, but this DSA has no ':'. "1: X" therefore
            ' stops at the colon and becomes ": X".
            For I = 1 To 10
                If DSA.Contains(Mid(R.Cells(0).Value.ToString, I, 1)) Then
                Else
                    NUMARASIZ_LINK = Mid(NUMARASIZ_LINK, I, R.Cells(0).Value.ToString.Length)
                    Exit For
                End If
            Next

            ' ToString on a DBNull address gives an empty string, so blank rows added by the EKLE
            ' methods are written as <p1> lines.
            If R.Cells(1).Value.ToString <> "" Then
                SB.AppendLine("<a href=" + A_HREF + ">" + NUMARASIZ_LINK + "</a>")
            ElseIf R.Cells(1).Value.ToString = "" Then
                SB.AppendLine("<p1>" & R.Cells(0).Value & "</p1>")
            End If
        Next
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")

        ' Written in the system ANSI code page, while the page declares windows-1254.
        Dim SW As New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Writes a classic ASP page. A password form is shown while the posted T1 differs from SIFRE;
    ''' otherwise the page shows the styled link list with per-section numbering.
    ''' </summary>
    Public Sub SAVE_NO_indexasp()

        Dim DGV12 As DataGridView = DataGridView1
        SaveFileDialog1.FileName = "index"
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "asp|*.asp|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New StringBuilder
        SB.AppendLine("<%")
        SB.AppendLine("SIFRE=""1453""")
        SB.AppendLine("T1=Request.Form(""T1"")")
        ' In the generated script an empty T1 is replaced by SIFRE's value, so a plain request
        ' with no post already shows the list.
        SB.AppendLine("if T1="""" then T1=""1453""")
        SB.AppendLine("")
        SB.AppendLine("if T1<>SIFRE THEN")
        SB.AppendLine("Response.Write(""<!DOCTYPE html>"")")
        SB.AppendLine("Response.Write(""<meta http-equiv='Content-Language' content='tr'>"")")
        SB.AppendLine("Response.Write(""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"")")
        SB.AppendLine("Response.Write(""<form method=post>"")")
        SB.AppendLine("Response.Write(""<br><br><br><br>"")")
        SB.AppendLine("")
        SB.AppendLine("Response.Write(""<p><b><center><font color='RED'>YETKİLİ ERİŞİMİ...<BR></CENTER>"")")
        SB.AppendLine("Response.Write(""<p><font color='RED'><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"")")
        SB.AppendLine("Response.Write(""<input type='submit' value='Gönder' name='B1'></center>"")")
        SB.AppendLine("Response.Write(""</form>"")")
        SB.AppendLine("end if")
        SB.AppendLine("")

        SB.AppendLine("if T1=SIFRE THEN")
        SB.AppendLine("Response.Write(""<!DOCTYPE html>"")")
        SB.AppendLine("Response.Write(""<meta http-equiv='Content-Language' content='tr'>"")")
        SB.AppendLine("Response.Write(""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"")")
        SB.AppendLine("Response.Write(""<body style=background-color:Ivory;>"")")
        SB.AppendLine("Response.Write(""<base target=_blank>"")")
        SB.AppendLine("Response.Write(""<style>"")")
        SB.AppendLine("Response.Write(""p{color:black;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}"")")
        SB.AppendLine("Response.Write(""p0{color:red;text-align:center;font-family:ARIAL;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:200%;}"")")
        SB.AppendLine("Response.Write(""p1{color:red;text-decoration:underline;margin-top:0px;margin-bottom:10px;display:block;font-size:150%;}"")")
        SB.AppendLine("Response.Write(""p2{color:red;text-decoration:none;margin-top:0px;margin-bottom:10px;display:inline;font-size:100%;}"")")
        SB.AppendLine("Response.Write(""a{color:blue;text-decoration:none;margin-left:20px;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}"")")
        SB.AppendLine("Response.Write(""</style>"")")
        SB.AppendLine("Response.Write(""<a href='http://www.valritia.tk'>www.valritia.tk</a>"")")
        SB.AppendLine("Response.Write(""<a href='..'>(((GERİ)))</a>"")")
        SB.AppendLine("Response.Write("""")")
        SB.AppendLine("")
        ' The heading is placed inside a Response.Write string literal in the generated ASP.
        SB.AppendLine("Response.Write(""<p0>" + Me.RichTextBox1.Text + "</p0>"")")

        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " "})
        Dim NUMARASIZ_LINK As String = ""
        Dim SIRA, A_HREF As String
        ' L counts links within a section. It rises on every row and resets to 0 on a row with no
        ' address, so the first link after each such row is numbered 1. Rows H, a, b, H, c give 0,
        ' 1, 2, 0, 1, and headings print no number.
        Dim L As Integer = 0
        For Each R As DataGridViewRow In DGV12.Rows
            L += 1
            If R.Cells(1).Value.ToString = "" Then L = 0
            ' The pad width comes from the total row count: with 36 rows, L = 1 gives "01-".
            SIRA = Format(L, StrDup(DGV12.Rows.Count.ToString.Length, "0")) + "-"

            A_HREF = "'" & R.Cells(1).Value & "'"
            NUMARASIZ_LINK = R.Cells(0).Value.ToString
            For I = 1 To 10
                If DSA.Contains(Mid(R.Cells(0).Value.ToString, I, 1)) Then
                Else
                    NUMARASIZ_LINK = Mid(NUMARASIZ_LINK, I, R.Cells(0).Value.ToString.Length)
                    Exit For
                End If
            Next

            If R.Cells(1).Value.ToString <> "" Then
                ' A link line puts its number in a red inline <p2> before the prefix-free title.
                ' The markup sits inside a double-quoted Response.Write literal, which is why the
                ' HTML attributes use single quotes.
                SB.AppendLine("Response.Write(""<a href=" + A_HREF + "> <p2>" + SIRA + "</p2>" + NUMARASIZ_LINK + "</a>"")")
            ElseIf R.Cells(1).Value.ToString = "" Then
                SB.AppendLine("Response.Write(""<p1>" & R.Cells(0).Value & "</p1>"")")
            End If
        Next
        SB.AppendLine("")
        SB.AppendLine("Response.Write(""</body>"")")
        SB.AppendLine("Response.Write(""</html>"")")
        SB.AppendLine("end if")
        SB.AppendLine("%>")
        SB.AppendLine("")
        Dim SW As New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()
        ' Process.Start opens the file with its associated program directly; the other writers go
        ' through explorer instead.
        Process.Start(SaveFileDialog1.FileName)

    End Sub
    ''' <summary>
    ''' PHP counterpart of SAVE_NO_indexasp. A form is echoed while $T1 differs from $SIFRE;
    ''' otherwise the numbered link list is echoed and the script ends with exit(). Row titles pass
    ''' through PHP_METİN because they land inside double-quoted PHP strings.
    ''' </summary>
    Public Sub SAVE_NO_indexphp()
        Dim DGV12 As DataGridView = DataGridView1
        SaveFileDialog1.FileName = "index"
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New StringBuilder
        SB.AppendLine("<?php")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        ' With no posted T1, $T1 takes $SIFRE's value, so a plain request skips the form and
        ' serves the list.
        SB.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1=""1453"";}")
        SB.AppendLine("$SIFRE=""1453"";")
        SB.AppendLine("if ($T1!=$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<form method=post>"";")
        SB.AppendLine("echo ""<br><br><br><br>"";")
        SB.AppendLine("")
        SB.AppendLine("echo ""<p><b><center><font color='RED'>YETKİLİ ERİŞİMİ...<BR></CENTER>"";")
        SB.AppendLine("echo ""<p><font color='RED'><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        SB.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        SB.AppendLine("echo ""</form>"";")

        SB.AppendLine("}")
        SB.AppendLine("if ($T1==$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<!DOCTYPE html>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Language' content='tr'>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"";")
        SB.AppendLine("echo ""<body style=background-color:Ivory;>"";")
        SB.AppendLine("echo ""<base target=_blank>"";")
        SB.AppendLine("echo ""<style>"";")
        SB.AppendLine("echo ""p{color:black;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}"";")
        SB.AppendLine("echo ""p0{color:red;text-align:center;font-family:ARIAL;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:200%;}"";")
        SB.AppendLine("echo ""p1{color:red;text-decoration:underline;margin-top:0px;margin-bottom:10px;display:block;font-size:150%;}"";")
        SB.AppendLine("echo ""p2{color:red;text-decoration:none;margin-top:0px;margin-bottom:10px;display:inline;font-size:100%;}"";")
        SB.AppendLine("echo ""a{color:blue;text-decoration:none;margin-left:20px;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}"";")
        SB.AppendLine("echo ""</style>"";")
        SB.AppendLine("echo ""<a href='http://www.valritia.tk'>www.valritia.tk</a>"";")
        SB.AppendLine("echo ""<a href='..'>(((GERİ)))</a>"";")
        SB.AppendLine("echo """";")
        SB.AppendLine("echo ""<p0>" + Me.RichTextBox1.Text + "</p0>"";")
        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " "})
        Dim NUMARASIZ_LINK As String = ""
        Dim SIRA, A_HREF As String
        Dim L As Integer = 0
        For Each R As DataGridViewRow In DGV12.Rows
            L += 1
            ' Same section numbering as SAVE_NO_indexasp: the counter restarts after every row
            ' whose address is empty.
            If R.Cells(1).Value.ToString = "" Then L = 0
            SIRA = Format(L, StrDup(DGV12.Rows.Count.ToString.Length, "0")) + "-"
            A_HREF = "'" & R.Cells(1).Value & "'"
            NUMARASIZ_LINK = R.Cells(0).Value.ToString
            For I = 1 To 10
                If DSA.Contains(Mid(R.Cells(0).Value.ToString, I, 1)) Then
                Else
                    NUMARASIZ_LINK = Mid(NUMARASIZ_LINK, I, R.Cells(0).Value.ToString.Length)
                    Exit For
                End If
            Next
            If R.Cells(1).Value.ToString <> "" Then
                ' Only the title goes through PHP_METİN; the address is placed between single
                ' quotes as stored.
                SB.AppendLine("echo ""<a href=" + A_HREF + "> <p2>" + SIRA + "</p2>" + PHP_METİN(NUMARASIZ_LINK) + "</a>"";")
            ElseIf R.Cells(1).Value.ToString = "" Then
                SB.AppendLine("echo ""<p1>" & PHP_METİN(R.Cells(0).Value.ToString) & "</p1>"";")

            End If
        Next
        SB.AppendLine("echo ""</body>"";")
        SB.AppendLine("echo ""</html>"";")
        SB.AppendLine("exit();")
        SB.AppendLine("}")
        SB.AppendLine("?>")
        ' UTF-8 without a byte-order mark, so the file starts directly with <?php.
        Dim SW As New IO.StreamWriter(SaveFileDialog1.FileName, False, (New System.Text.UTF8Encoding(False)))
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)

    End Sub


    ''' <summary>
    ''' Escapes text for a double-quoted PHP string. Backslashes are doubled first, so the
    ''' backslashes added for quotes and dollar signs are not doubled again: a "b" $c becomes a
    ''' \"b\" \$c.
    ''' </summary>
    Private Function PHP_METİN(ByVal S As String) As String
        Return S.Replace("\", "\\").Replace("""", "\""").Replace("$", "\$")
    End Function

    ''' <summary>
    ''' Password-gated PHP page in the centred &lt;h4&gt; layout of HTML_ÖNİZLEME. Every row, with
    ''' or without an address, becomes a link numbered by its grid position.
    ''' </summary>
    Public Sub SAVE_NO_indexphp1()
        Dim DGV12 As DataGridView = DataGridView1
        SaveFileDialog1.FileName = "index"
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New StringBuilder
        SB.AppendLine("<?php")

        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        SB.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1="""";}")
        SB.AppendLine("$SIFRE=""1453"";")
        SB.AppendLine("if ($T1!=$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<form method=post>"";")
        SB.AppendLine("echo ""<br><br><br><br>"";")
        SB.AppendLine("")
        SB.AppendLine("echo ""<p><b><center><font color='RED'>")
        SB.AppendLine("YETKİLİ ERİŞİMİ...<BR>")
        SB.AppendLine("</CENTER>"";")
        SB.AppendLine("echo ""<p><font color='RED'><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        SB.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        SB.AppendLine("echo ""</form>"";")
        SB.AppendLine("}")

        SB.AppendLine("if ($T1==$SIFRE)")
        SB.AppendLine("{")
        SB.AppendLine("echo ""<!DOCTYPE html>"";")
        SB.AppendLine("echo ""<html>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Language' content='tr'>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"";")
        SB.AppendLine("echo ""<head>"";")
        SB.AppendLine("echo ""<style>"";")
        SB.AppendLine("echo ""a:link {"";")
        SB.AppendLine("echo ""color: blue;"";")
        SB.AppendLine("echo ""background-color: transparent;"";")
        SB.AppendLine("echo ""text-decoration: none;"";")
        SB.AppendLine("echo ""}"";")
        SB.AppendLine("echo ""a:visited {"";")
        SB.AppendLine("echo ""color: blue;"";")
        SB.AppendLine("echo ""background-color: transparent;"";")
        SB.AppendLine("echo ""text-decoration: none;"";")
        SB.AppendLine("echo ""}"";")
        SB.AppendLine("echo ""a:active {"";")
        SB.AppendLine("echo ""color: blue;"";")
        SB.AppendLine("echo ""background-color: transparent;"";")
        SB.AppendLine("echo ""}"";")
        SB.AppendLine("echo ""</style>"";")
        SB.AppendLine("echo ""</head>"";")
        SB.AppendLine("echo ""<body>"";")
        SB.AppendLine("echo ""<h2>"";")
        SB.AppendLine("echo ""<P ALIGN=LEFT>"";")
        SB.AppendLine("echo ""<a href='http://www.valritia.tk'>www.valritia.tk</a>"";")
        SB.AppendLine("echo ""<P ALIGN=LEFT>"";")
        SB.AppendLine("echo ""<a href='..'>(((GERİ)))</a>"";")
        SB.AppendLine("echo ""<CENTER>"";")
        SB.AppendLine("echo ""<h4><font color=red>"";")
        SB.AppendLine("echo """ + Me.RichTextBox1.Text + """;")
        SB.AppendLine("echo ""</h4>"";")
        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " "})
        Dim NUMARASIZ_LINK As String = ""
        Dim SIRA, A_HREF As String
        For Each R As DataGridViewRow In DGV12.Rows
            SB.AppendLine("echo ""<P ALIGN= Left > "";")
            SB.AppendLine("echo ""<a href="";")
            SB.AppendLine("echo """ & R.Cells(1).Value & """;")
            SB.AppendLine("echo "" target='_blank'>"";")
            SB.AppendLine("echo ""<Font color ='RED'>"";")
            ' Numbers use the grid position for every row, padded to the row count's width: row 7
            ' of 36 prints 07-.
            SB.AppendLine("echo """ + Format(R.Index + 1, StrDup(DGV12.Rows.Count.ToString.Length, "0")) + "-""" + ";")
            SB.AppendLine("echo ""</font>"";")
            ' Assigning the cell's Value directly to a String means the title cell must hold text.
            NUMARASIZ_LINK = R.Cells(0).Value
            For I = 1 To 10
                If DSA.Contains(Mid(R.Cells(0).Value, I, 1)) Then
                Else
                    NUMARASIZ_LINK = Mid(NUMARASIZ_LINK, I, R.Cells(0).Value.ToString.Length)
                    Exit For
                End If
            Next
            ' The prefix-stripped title is escaped with PHP_METİN before it is placed in the echo
            ' string.
            SB.AppendLine("echo """ + PHP_METİN(NUMARASIZ_LINK) + """;")
            SB.AppendLine("echo ""</a>"";")
            SB.AppendLine("echo ""</P>"";")
        Next
        SB.AppendLine("echo ""</body>"";")
        SB.AppendLine("echo ""</html>"";")
        SB.AppendLine("exit();")
        SB.AppendLine("}")
        SB.AppendLine("?>")

        ' Encoding.UTF8 makes StreamWriter write a byte-order mark, unlike the UTF8Encoding(False)
        ' writers in the other PHP methods.
        Dim SW As New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)

    End Sub
    ''' <summary>
    ''' Static HTML version of the numbered list, with the same styles and per-section numbering as
    ''' SAVE_NO_indexasp and SAVE_NO_indexphp, but no password gate.
    ''' </summary>
    Public Sub SAVE_NO_indexhtml()
        Dim DGV12 As DataGridView = DataGridView1

        SaveFileDialog1.FileName = "index"
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim SB As New StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<body style=background-color:Ivory;>")
        SB.AppendLine("<base target=_blank>")
        SB.AppendLine("<style>")
        SB.AppendLine("p{color:black;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}")
        SB.AppendLine("p0{color:red;text-align:center;font-family:ARIAL;text-decoration:none;margin-top:0px;margin-bottom:10px;display:block;font-size:200%;}")
        SB.AppendLine("p1{color:red;text-decoration:underline;margin-top:0px;margin-bottom:10px;display:block;font-size:150%;}")
        SB.AppendLine("p2{color:red;text-decoration:none;margin-top:0px;margin-bottom:10px;display:inline;font-size:100%;}")
        SB.AppendLine("a{color:blue;text-decoration:none;margin-left:20px;margin-top:0px;margin-bottom:10px;display:block;font-size:140%;}")
        SB.AppendLine("</style>")
        SB.AppendLine("<a href='http://www.valritia.tk'>www.valritia.tk</a>")
        SB.AppendLine("<a href='..'>(((GERİ)))</a>")
        SB.AppendLine("")
        SB.AppendLine("<p0>" + Me.RichTextBox1.Text + "</p0>")
        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " "})
        Dim NUMARASIZ_LINK As String = ""
        Dim SIRA, A_HREF As String
        Dim L As Integer = 0
        For Each R As DataGridViewRow In DGV12.Rows
            L += 1
            ' The counter resets on rows without an address, so numbering restarts after each such
            ' row.
            If R.Cells(1).Value.ToString = "" Then L = 0
            SIRA = Format(L, StrDup(DGV12.Rows.Count.ToString.Length, "0")) + "-"
            A_HREF = "'" & R.Cells(1).Value & "'"
            NUMARASIZ_LINK = R.Cells(0).Value.ToString
            For I = 1 To 10
                If DSA.Contains(Mid(R.Cells(0).Value.ToString, I, 1)) Then
                Else
                    NUMARASIZ_LINK = Mid(NUMARASIZ_LINK, I, R.Cells(0).Value.ToString.Length)
                    Exit For
                End If
            Next

            If R.Cells(1).Value.ToString <> "" Then
                SB.AppendLine("<a href=" + A_HREF + "> <p2>" + SIRA + "</p2>" + NUMARASIZ_LINK + "</a>")
            ElseIf R.Cells(1).Value.ToString = "" Then
                SB.AppendLine("<p1>" & R.Cells(0).Value & "</p1>")
            End If
        Next
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")

        Dim SW As New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()
        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Static HTML in the HTML_ÖNİZLEME layout, with every row numbered by grid position. The
    ''' suggested file name is the heading flattened to one line. Everything runs under On Error
    ''' Resume Next, so a failing step is skipped and the rest still runs.
    ''' </summary>
    Public Sub SAVE_NO_HTML()
        On Error Resume Next
        Dim DGV12 As DataGridView = DataGridView1
        Dim KOD As String = Me.RichTextBox1.Text
        KOD = Replace(KOD, vbNewLine, " ")
        KOD = Replace(KOD, Chr(13), " ")
        KOD = Replace(KOD, Chr(10), " ")
        ' A single Replace pass halves runs of spaces rather than collapsing them fully: four
        ' spaces become two, and three become two.
        KOD = Replace(KOD, "  ", " ")
        SaveFileDialog1.FileName = KOD
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")

        SB.AppendLine("<head>")
        SB.AppendLine("<style>")
        SB.AppendLine("a:link {")
        SB.AppendLine("color: blue;")
        SB.AppendLine("background-color: transparent;")
        SB.AppendLine("text-decoration: none;")
        SB.AppendLine("}")
        SB.AppendLine("a:visited {")
        SB.AppendLine("color: blue;")
        SB.AppendLine("background-color: transparent;")
        SB.AppendLine("text-decoration: none;")
        SB.AppendLine("}")
        SB.AppendLine("a:active {")
        SB.AppendLine("color: blue;")
        SB.AppendLine("background-color: transparent;")
        SB.AppendLine("}")
        SB.AppendLine("</style>")
        SB.AppendLine("</head>")
        SB.AppendLine("<body>")


        SB.AppendLine("<h2>")
        SB.AppendLine("<P ALIGN=LEFT>")
        SB.AppendLine("<a href='http://www.valritia.tk'>www.valritia.tk</a>")
        SB.AppendLine("<P ALIGN=LEFT>")
        SB.AppendLine("<a href='..'>(((GERİ)))</a>")

        SB.AppendLine("<CENTER>")

        SB.AppendLine("<h4><font color=red>")
        SB.AppendLine(RichTextBox1.Text)
        SB.AppendLine("</h4>")

        Dim DSA As New ArrayList({"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ".", ")", " "})
        Dim NUMARASIZ_LINK As String = ""

        For Each R As DataGridViewRow In DGV12.Rows
            SB.AppendLine("<P ALIGN=LEFT> ")
            SB.AppendLine("<a href=")
            SB.AppendLine("'" & R.Cells(1).Value & "'")
            SB.AppendLine("target='_blank'>")

            ' Append instead of AppendLine keeps the red number and the title on the same output
            ' line.
            SB.Append("<Font color ='RED'>")
            SB.Append(Format(R.Index + 1, StrDup(DGV12.Rows.Count.ToString.Length, "0")) + "-")
            SB.Append("</font>")

            NUMARASIZ_LINK = R.Cells(0).Value
            ' Same ten-character prefix stripping as the other exports, using a DSA without ':'.
            For I = 1 To 10
                If DSA.Contains(Mid(R.Cells(0).Value, I, 1)) Then
                Else
                    NUMARASIZ_LINK = Mid(NUMARASIZ_LINK, I, R.Cells(0).Value.ToString.Length)
                    Exit For
                End If
            Next

            SB.AppendLine(NUMARASIZ_LINK)
            SB.AppendLine("</a>")
            SB.AppendLine("</P>")

        Next

        SB.AppendLine("</body>")
        SB.AppendLine("</html>")

        Dim SW As New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()

        Shell("explorer """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
    End Sub

#End Region

#Region "DİZİN OLUŞTURMA"

    ''' <summary>
    ''' Creates one folder per row under a chosen directory, each with an index.php that redirects
    ''' to that row's address. A top-level index.php listing the subfolders is written too. The
    ''' chosen directory is remembered in the registry for the next run.
    ''' </summary>
    Public Sub DİZİNLERİ_OLUŞTUR()
        On Error Resume Next
        ' Reads the last directory from HKCU; GetValue returns the application folder as the
        ' default when the value is missing.
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\LINKLER", "SaveFileDialog1.FileName", Application.StartupPath + "\")
        ' Uses the save dialog as a folder picker. Names are not validated and the file need not
        ' exist, so the user can accept the placeholder name. Only the directory part of the
        ' result is used.
        SaveFileDialog1.ValidateNames = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        SaveFileDialog1.Title = "DİZİN SEÇİNİZ..."
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\LINKLER", "SaveFileDialog1.FileName", IO.Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim DZN As String = IO.Path.GetDirectoryName(SaveFileDialog1.FileName) + "\"
        Dim SWR As StreamWriter

        ' Writes the top-level listing before the row folders; the Encoding.UTF8 writer puts a
        ' byte-order mark at the start of the file.
        SWR = New StreamWriter(DZN + "index.php", False, System.Text.Encoding.UTF8)
        SWR.WriteLine(SB_INDEX_PHP_TOP)
        SWR.Close()

        Dim DIZIN_ADI As String
        Dim LINK As String
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Folder name = two-digit position, hyphen, cleaned title: row index 4 titled "Ders 3:
            ' Markalama" gives 05-Ders 3 Markalama\. Positions above 99 grow to three digits.
            DIZIN_ADI = DZN + Format(R.Index + 1, "00-") & DOSYA_ADI_DÜZELT(R.Cells(0).Value.ToString) & "\"
            LINK = R.Cells(1).Value.ToString

            ' CreateDirectory accepts an existing folder, and the False append flag overwrites an
            ' existing index.php, so running again refreshes the files in place.
            IO.Directory.CreateDirectory(DIZIN_ADI)

            SWR = New StreamWriter(DIZIN_ADI + "index.php", False, System.Text.Encoding.UTF8)
            SWR.WriteLine(SB_INDEX_PHP_ALT(LINK))
            SWR.Close()
        Next
        Shell("EXPLORER """ + DZN + """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Writes only the top-level listing index.php, with the same remembered folder and dialog
    ''' setup as DİZİNLERİ_OLUŞTUR; no row folders are created.
    ''' </summary>
    Public Sub KAYDET_DİZİNLER_PHP()
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\LINKLER", "SaveFileDialog1.FileName", Application.StartupPath + "\")
        SaveFileDialog1.ValidateNames = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        SaveFileDialog1.Title = "DİZİN SEÇİNİZ..."
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\LINKLER", "SaveFileDialog1.FileName", IO.Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim DZN As String = IO.Path.GetDirectoryName(SaveFileDialog1.FileName) + "\"
        Dim SWR = New StreamWriter(DZN + "index.php", False, System.Text.Encoding.UTF8)
        SWR.WriteLine(SB_INDEX_PHP_TOP)
        SWR.Close()
    End Sub

    ''' <summary>
    ''' PHP text for a folder index. It prints the current folder's name and a numbered link,
    ''' opening in a new tab, for every subdirectory; ".", ".." and plain files are skipped.
    ''' </summary>
    Public Function SB_INDEX_PHP_TOP() As String
        Dim SB_SEÇİLEN_INDEX As New System.Text.StringBuilder
        SB_SEÇİLEN_INDEX.AppendLine("<?php")
        SB_SEÇİLEN_INDEX.AppendLine("echo ""<h1>"";")
        SB_SEÇİLEN_INDEX.AppendLine("echo ""<a href='http://www.valritia.tk'>www.valritia.tk</a><br>"";")
        SB_SEÇİLEN_INDEX.AppendLine("echo ""<br><a href='..'>(((GERİ)))</a><br>"";")
        SB_SEÇİLEN_INDEX.AppendLine("")
        SB_SEÇİLEN_INDEX.AppendLine("")
        ' basename(getcwd()) prints the name of the folder the script runs in as the page title.
        SB_SEÇİLEN_INDEX.AppendLine("echo ""<center><h4><font color=red>"".basename(getcwd());")
        SB_SEÇİLEN_INDEX.AppendLine("$d1 = scandir(""."");")
        SB_SEÇİLEN_INDEX.AppendLine("")
        SB_SEÇİLEN_INDEX.AppendLine("$s=0;")
        SB_SEÇİLEN_INDEX.AppendLine("foreach ($d1 as $o){")
        SB_SEÇİLEN_INDEX.AppendLine(vbTab + "if ($o!=""."" && $o!="".."" && filetype($o)==""dir""){")
        SB_SEÇİLEN_INDEX.AppendLine(vbTab + "$s++;")
        ' The emitted line starts with //, so the generated PHP treats it as a comment.
        SB_SEÇİLEN_INDEX.AppendLine("//echo '<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />"";")
        SB_SEÇİLEN_INDEX.AppendLine("")
        SB_SEÇİLEN_INDEX.AppendLine("echo ""<P ALIGN=LEFT>"".""$s-<a href='$o' target='_blank'>$o</a><br>"";")
        SB_SEÇİLEN_INDEX.AppendLine(vbTab + "}")
        SB_SEÇİLEN_INDEX.AppendLine("}")
        SB_SEÇİLEN_INDEX.AppendLine("?> ")
        SB_SEÇİLEN_INDEX.AppendLine("")
        SB_SEÇİLEN_INDEX.AppendLine("")
        SB_SEÇİLEN_INDEX.AppendLine("")
        SB_SEÇİLEN_INDEX.AppendLine("")
        SB_SEÇİLEN_INDEX.AppendLine("")
        Return SB_SEÇİLEN_INDEX.ToString
    End Function

    ''' <summary>
    ''' PHP text for one row's folder. A request without a posted T1 (or with an empty one) is
    ''' redirected to LINK; any non-empty posted T1 gets a form instead.
    ''' </summary>
    Public Function SB_INDEX_PHP_ALT(Optional LINK As String = "") As String
        Dim SB_SEÇİLEN_DZN As New System.Text.StringBuilder
        SB_SEÇİLEN_DZN.AppendLine("<?php")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        SB_SEÇİLEN_DZN.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1="""";}")
        SB_SEÇİLEN_DZN.AppendLine("if ($T1!="""")")
        SB_SEÇİLEN_DZN.AppendLine("{ ")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<form method=post>"";")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<br><br><br><br>"";")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<center> <a href='http://www.valritia.tk/depo/YOKLAMALAR/YOKLAMA_BDT101_2021/oku.php'>")
        SB_SEÇİLEN_DZN.AppendLine("DEVAM DURUMU</a>"";")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<p><b><center><font color='RED'>")
        SB_SEÇİLEN_DZN.AppendLine("YAKINDA ERİŞİM ŞİFRESİ BİLDİRİLECEKTİR...<BR>")
        SB_SEÇİLEN_DZN.AppendLine("DEVAM İÇİN (ENTER) TUŞUNA BASINIZ...")
        SB_SEÇİLEN_DZN.AppendLine("</CENTER>"";")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        SB_SEÇİLEN_DZN.AppendLine("echo ""<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>"";")
        SB_SEÇİLEN_DZN.AppendLine("echo ""</form>"";")
        SB_SEÇİLEN_DZN.AppendLine("}")
        SB_SEÇİLEN_DZN.AppendLine("if ($T1=="""")")
        SB_SEÇİLEN_DZN.AppendLine("{")
        ' LINK is placed directly after "Location:" inside the generated header() call.
        SB_SEÇİLEN_DZN.AppendLine("header('Location:" + LINK + "');")
        SB_SEÇİLEN_DZN.AppendLine("exit();")
        SB_SEÇİLEN_DZN.AppendLine("}")
        SB_SEÇİLEN_DZN.AppendLine("?>")

        Return SB_SEÇİLEN_DZN.ToString
    End Function

#End Region
    ''' <summary>
    ''' The right button opens the command popup at the pointer with K1's entries. The left button
    ''' on an ADRES cell opens that address with Process.Start.
    ''' </summary>
    Private Sub DataGridView1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseUp

        If e.Button = Windows.Forms.MouseButtons.Right Then FARESAĞ_FORM_LİSTBOX_GÖSTER(K1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If DataGridView1.CurrentCell.ColumnIndex = 1 Then
                ' Convert.ToString turns both Nothing and DBNull into an empty string, so empty
                ' address cells are ignored.
                If Convert.ToString(DataGridView1.CurrentCell.Value) = "" Then Exit Sub
                Process.Start(DataGridView1.CurrentCell.Value)
            End If
        End If

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the menu on every right click. Old items are cleared first, so each item carries
    ''' exactly one Click handler.
    ''' </summary>
    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf YAPIŞTIR

            ContextMenuStrip1.Items.Add("DEĞİŞTİR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DEĞİŞTİR

            ContextMenuStrip1.Items.Add("SEÇİMİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİMİ_KOPYALA
            ContextMenuStrip1.Items.Add("TÜMÜNÜ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TÜMÜNÜ_KOPYALA
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the heading with the clipboard text flattened to one line; spaces are halved in the
    ''' same single pass as in SAVE_NO_HTML.
    ''' </summary>
    Public Sub DEĞİŞTİR()
        Dim KOD As String = Clipboard.GetText()
        KOD = Replace(KOD, vbNewLine, " ")
        KOD = Replace(KOD, Chr(13), " ")
        KOD = Replace(KOD, Chr(10), " ")
        KOD = Replace(KOD, "  ", " ")
        Me.RichTextBox1.Text = KOD
    End Sub
    Public Sub YAPIŞTIR()
        ' Inserts the clipboard text at the caret, replacing any selected text.
        RichTextBox1.SelectedText = Clipboard.GetText
    End Sub
    Public Sub SEÇİMİ_KOPYALA()
        Clipboard.SetText(Me.RichTextBox1.SelectedText)
    End Sub
    Public Sub TÜMÜNÜ_KOPYALA()
        Clipboard.SetText(Me.RichTextBox1.Text)
    End Sub
    Private Sub NESNE_MOUSEUP(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseUp
    End Sub

    ''' <summary>
    ''' Command names in display order for the popup. Each string must match a Case label in
    ''' KOMUTÇALIŞTIR exactly; the SAVE NO &lt;heading.html&gt; entry is built from the current
    ''' heading in both places.
    ''' </summary>
    Public Function K1() As ArrayList
        Dim A1 As New ArrayList
        A1.Add("LINK_TABLO_YAPIŞTIR_YOUTUBE")
        A1.Add("LINK_TABLO_YAPIŞTIR(KONU_VE_LINK)")
        A1.Add("LINK_BAŞLIKLI_TABLO_YAPIŞTIR")
        A1.Add("LINK_BAŞLIKLI_LINK_YAPIŞTIR")
        A1.Add("YAPIŞTIR(KONU_VE_LINK)")
        A1.Add("NUMARALARI_KALDIR")
        A1.Add("NUMARALANDIR")
        A1.Add("SAVE NOSUZ <index.html>")
        A1.Add("SAVE NO <index.html>")
        A1.Add("SAVE NO <index.php>")
        A1.Add("SAVE NO <index.asp>")
        A1.Add("SAVE NO <" + RichTextBox1.Text + ".html>")
        A1.Add("LISTVIEW1_HAZIRLA")
        A1.Add("LISTVIEW1_HAZIRLA_ARRAYLIST")
        A1.Add("DİZİNLERİ OLUŞTUR")
        A1.Add("TAŞI_SATIR_BAŞA")
        A1.Add("TAŞI_SATIR_YUKARI")
        A1.Add("TAŞI_SATIR_AŞAĞI")
        A1.Add("TAŞI_SATIR_SONA")
        A1.Add("EKLE_SATIR_ÖNE")
        A1.Add("EKLE_SATIR_ALTA")
        A1.Add("SİL_GEÇERLİ_SATIR")
        A1.Add("SİL_SEÇİLEN_SATIRLAR")
        A1.Add("SİL_TÜM_SATIRLAR")
        A1.Add("SATIR NUMARALARINI GÜNCELLE")
        A1.Add("ARTAN SIRALAMA")
        A1.Add("AZALAN SIRALA")
        A1.Add("KOPYALA")
        A1.Add("HTML ÖNİZLEME")
        A1.Add("KOPYALA (TABLO_YAZ_LINK)")
        A1.Add("WORDDEN_MAKRO_İLE_KÖPRÜ_KOPYALA")
        A1.Add("EXCELDEN_MAKRO_İLE_KÖPRÜ_KOPYALA")
        A1.Add("LINK_HAFIZADAN_TABLO_HAZIRLA")
        A1.Add("DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_DOSYA_LİSTELEME")
        A1.Add("DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_DOSYA_LİSTELEME")
        A1.Add("DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_YÖNLENDİRME")
        A1.Add("DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_YÖNLENDİRME")
        A1.Add("DOSYA_YAZ_INDEX_ASP_ŞİFRELİ_YÖNLENDİRME")
        A1.Add("ARRAYLIST_KOPYALA")
        Return A1
    End Function

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    ''' <summary>
    ''' Dispatches on the selected entry's text. Text that matches no Case falls through without
    ''' action, and the strings returned by the Function commands are discarded.
    ''' </summary>
    Public Sub KOMUTÇALIŞTIR(sender As ListBox)
        ' A list with nothing selected (index -1) runs nothing.
        If sender.SelectedIndex = -1 Then Exit Sub

        Select Case sender.Text
            Case "LINK_TABLO_YAPIŞTIR_YOUTUBE" : LINK_TABLO_YAPIŞTIR_YOUTUBE()
            Case "LINK_TABLO_YAPIŞTIR(KONU_VE_LINK)" : LINK_TABLO_YAPIŞTIRKONU_VE_LINK()
            Case "LINK_BAŞLIKLI_TABLO_YAPIŞTIR" : LINK_BAŞLIKLI_TABLO_YAPIŞTIR()
            Case "LINK_BAŞLIKLI_LINK_YAPIŞTIR" : LINK_BAŞLIKLI_LINK_YAPIŞTIR()
            Case "YAPIŞTIR(KONU_VE_LINK)" : YAPIŞTIRKONU_VE_LINK()
            Case "NUMARALARI_KALDIR" : NUMARALARI_KALDIR()
            Case "NUMARALANDIR" : NUMARALANDIR()
            Case "SAVE NOSUZ <index.html>" : SAVE_NOSUZ_indexhtml()
            Case "SAVE NO <index.html>" : SAVE_NO_indexhtml()
            Case "SAVE NO <index.php>" : SAVE_NO_indexphp()
            Case "SAVE NO <index.asp>" : SAVE_NO_indexasp()
            Case "SAVE NO <" + RichTextBox1.Text + ".html>" : SAVE_NO_HTML()
            Case "LISTVIEW1_HAZIRLA" : LISTVIEW1_HAZIRLA()
            Case "LISTVIEW1_HAZIRLA_ARRAYLIST" : LISTVIEW1_HAZIRLA_ARRAYLIST()
            Case "DİZİNLERİ OLUŞTUR" : DİZİNLERİ_OLUŞTUR()
            Case "TAŞI_SATIR_BAŞA" : TAŞI_SATIR_BAŞA()
            Case "TAŞI_SATIR_YUKARI" : TAŞI_SATIR_YUKARI()
            Case "TAŞI_SATIR_AŞAĞI" : TAŞI_SATIR_AŞAĞI()
            Case "TAŞI_SATIR_SONA" : TAŞI_SATIR_SONA()
            Case "EKLE_SATIR_ÖNE" : EKLE_SATIR_ÖNE()
            Case "EKLE_SATIR_ALTA" : EKLE_SATIR_ALTA()
            Case "SİL_GEÇERLİ_SATIR" : SİL_GEÇERLİ_SATIR()
            Case "SİL_SEÇİLEN_SATIRLAR" : SİL_SEÇİLEN_SATIRLAR()
            Case "SİL_TÜM_SATIRLAR" : SİL_TÜM_SATIRLAR()
            Case "SATIR NUMARALARINI GÜNCELLE" : SATIR_NUMARALARINI_GÜNCELLE()
            Case "ARTAN SIRALAMA" : ARTAN_SIRALAMA()
            Case "AZALAN SIRALA" : AZALAN_SIRALA()
            Case "KOPYALA" : KOPYALA()
            Case "HTML ÖNİZLEME" : HTML_ÖNİZLEME()
            Case "KOPYALA (TABLO_YAZ_LINK)" : KOPYALA_TABLO_YAZ_LINK()
            Case "WORDDEN_MAKRO_İLE_KÖPRÜ_KOPYALA" : WORDDEN_MAKRO_İLE_KÖPRÜ_KOPYALA()
            Case "EXCELDEN_MAKRO_İLE_KÖPRÜ_KOPYALA" : EXCELDEN_MAKRO_İLE_KÖPRÜ_KOPYALA()
            Case "LINK_HAFIZADAN_TABLO_HAZIRLA" : LINK_HAFIZADAN_TABLO_HAZIRLA()
            Case "DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_DOSYA_LİSTELEME" : DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_DOSYA_LİSTELEME()
            Case "DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_DOSYA_LİSTELEME" : DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_DOSYA_LİSTELEME()
            Case "DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_YÖNLENDİRME" : DOSYA_YAZ_INDEX_PHP_ŞİFRESİZ_YÖNLENDİRME()
            Case "DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_YÖNLENDİRME" : DOSYA_YAZ_INDEX_PHP_ŞİFRELİ_YÖNLENDİRME()
            Case "DOSYA_YAZ_INDEX_ASP_ŞİFRELİ_YÖNLENDİRME" : DOSYA_YAZ_INDEX_ASP_ŞİFRELİ_YÖNLENDİRME()
            Case "ARRAYLIST_KOPYALA" : ARRAYLIST_KOPYALA()
        End Select

    End Sub

    ''' <summary>
    ''' Like LINK_BAŞLIKLI_TABLO_YAPIŞTIR, but lines are only trimmed, keeping their leading
    ''' numbers, and every remaining anchor is searched.
    ''' </summary>
    Private Sub LINK_BAŞLIKLI_LINK_YAPIŞTIR()

        Dim KOD As String = Clipboard.GetText
        Dim CL As New ArrayList(Split(KOD, vbNewLine))
        For I = CL.Count - 1 To 0 Step -1
            CL(I) = Trim(CL(I))
            If CL(I) = "" Then CL.RemoveAt(I)
        Next


        Dim WB As New WebBrowser()
        WB.DocumentText = "0"
        WB.Document.OpenNew(True)
        WB.Document.Write(Clipboard.GetText(TextDataFormat.Html))
        WB.Refresh()

        Dim A1 As New ArrayList
        Dim A2 As New ArrayList
        Dim HTML As String
        Dim LINK As String

        Dim DT As DataTable

        For Each HE As HtmlElement In WB.Document.Links
            HTML = HE.OuterHtml
            HTML = Replace(HTML, "'", """")
            HTML = Replace(HTML, """""", """")
            A2 = New ArrayList(Split(HTML, """"))
            LINK = ""
            For Each ITEM As String In A2
                If InStr(UCase(ITEM), "HTTP") Then LINK = Replace(ITEM, """", "")
            Next
            A1.Add(New ArrayList({HE.InnerText, LINK}))
        Next

LNK_KNSL_D_VE_LNK_SATIRLARI:
        ' Walks titles and anchors from the end. For a title that appears several times, each
        ' occurrence, last first, takes the latest still-unused anchor with the same text.
        ' Unmatched titles remain as {title, ""}.
        For I = CL.Count - 1 To 0 Step -1
            CL(I) = New ArrayList({CL(I), ""})
            For J = A1.Count - 1 To 0 Step -1
                If CL(I)(0) = A1(J)(0) Then
                    CL(I) = A1(J)
                    ' Removing the matched anchor keeps it from being paired with another line of
                    ' the same text.
                    A1.RemoveAt(J)
                    Exit For
                End If
            Next
        Next

        '-------------------------------------------------------------------------
        DataGridView1.DataSource = Nothing
        DataGridView1.Rows.Clear()
        DT = New DataTable
        DT.Columns.Add("KONU ADI", GetType(String))
        DT.Columns.Add("ADRES", GetType(String))
        DataGridView1.DataSource = Nothing
        DataGridView1.Rows.Clear()
        For Each AL As ArrayList In CL
            If AL.Count = 1 Then
                DT.Rows.Add(AL(0), "")
            ElseIf AL.Count = 2 Then
                DT.Rows.Add(AL.ToArray)
            End If
        Next
        DataGridView1.DataSource = DT
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        WB.Dispose()
    End Sub
    ''' <summary>
    ''' Shows the command list in a captionless popup form at the pointer. The form is sized to the
    ''' widest entry and one text line per entry, and kept within the bounds of the first screen in
    ''' Screen.AllScreens.
    ''' </summary>
    Public Sub FARESAĞ_FORM_LİSTBOX_GÖSTER(A1 As ArrayList)

        ListBox1 = New ListBox
        ListBox1.Font = New Font("ARIAL", 12)
        F1 = New Form
        F1.AutoScaleMode = Windows.Forms.AutoScaleMode.None
        F1.ShowIcon = False
        F1.ControlBox = False
        F1.Text = "KOMUTLAR"
        F1.WindowState = FormWindowState.Normal
        ListBox1.Parent = F1
        ListBox1.Dock = DockStyle.Fill

        ' An off-screen bitmap provides a Graphics object only for measuring strings in the list
        ' font; EN ends as the widest entry's pixel width.
        Dim ZEM_BMP As New Bitmap(Me.Width, Me.Height)
        Dim ZEM = Graphics.FromImage(ZEM_BMP)
        '------------------------------------------------------------------------
        Dim EN As Integer = 0
        For I = 0 To A1.Count - 1
            EN = Math.Max(EN, ZEM.MeasureString(A1(I), ListBox1.Font).Width)
        Next
        '------------------------------------------------------------------------
        F1.Width = EN + 40
        Dim EKRAN As Size = Screen.AllScreens(0).Bounds.Size
        ' Height is the entry count times the height of "A" in the font, capped at the screen
        ' height minus 50. For 39 entries of line height h the form is 39·h tall unless that
        ' exceeds the cap.
        F1.Height = Math.Min((A1.Count) * ZEM.MeasureString("A", ListBox1.Font).Height, EKRAN.Height - 50)
        ZEM.Dispose()
        ZEM_BMP.Dispose()
        ' Centres the popup vertically on the pointer; the checks below then pull it back inside
        ' the screen.
        Dim YERİ As New Point(MousePosition.X, MousePosition.Y - F1.Height \ 2)
        F1.StartPosition = FormStartPosition.Manual
        F1.Location = YERİ

        ' The bottom and right edges are corrected first, then a negative top is set to 10.
        If F1.Top + F1.Height > EKRAN.Height Then F1.Top = EKRAN.Height - F1.Height
        If F1.Left + F1.Width > EKRAN.Width Then F1.Left = EKRAN.Width - F1.Width
        If F1.Top < 0 Then F1.Top = 10

        AddHandler ListBox1.MouseUp, AddressOf ListBox1_MouseUp
        AddHandler ListBox1.KeyDown, AddressOf ListBox1_KeyDown
        AddHandler F1.Deactivate, AddressOf F1_Deactivate

        ' Binding selects the first item automatically. ClearSelected undoes that, so
        ' SelectedIndex stays -1 until the user picks an entry, which the handlers use to ignore
        ' clicks on empty space.
        ListBox1.DataSource = A1.ToArray
        ListBox1.ClearSelected()
        F1.Show()
        ' Focusing the popup means that clicking elsewhere raises Deactivate, which disposes it.
        F1.Select()

    End Sub

    Sub F1_Deactivate(sender As Form, e As EventArgs)
        ' Any loss of focus disposes the popup, so an entry must be chosen while it is active.
        F1.Dispose()
    End Sub

    Sub ListBox1_MouseUp(sender As ListBox, e As EventArgs)
        ' A mouse-up that leaves nothing selected is ignored and the popup stays open.
        If sender.SelectedIndex = -1 Then Exit Sub
        F1.Dispose()
        KOMUTÇALIŞTIR(sender)

    End Sub

    Sub ListBox1_KeyDown(sender As ListBox, e As KeyEventArgs)
        ' Escape closes the popup without running anything; Enter runs the selected entry.
        If e.KeyCode = Keys.Escape Then F1.Dispose() : Exit Sub
        If sender.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            F1.Dispose()
            KOMUTÇALIŞTIR(sender)
        End If
    End Sub
    ''' <summary>
    ''' Puts HTML on the clipboard in the CF_HTML layout: a header of byte offsets, then the
    ''' document with the fragment between the StartFragment and EndFragment markers. Every
    ''' placeholder is exactly ten characters long, so replacing it with a ten-digit zero-padded
    ''' number leaves all other offsets unchanged.
    ''' </summary>
    Public Sub KOPYALA_HTML(HTML As String)
        Try
            Dim stringBuilder As String = "Version:0.9" & vbNewLine & "StartHTML:aaaaaaaaaa" & vbNewLine & "EndHTML:bbbbbbbbbb" & vbNewLine & "StartFragment:cccccccccc" & vbNewLine & "EndFragment:dddddddddd" & vbNewLine & "<HTML><BODY><!--StartFragment -->" & HTML & "<!--EndFragment --></BODY></HTML>"

            ' StartHTML is the length of the five header lines. The header is plain ASCII, so its
            ' character count equals its byte count.
            stringBuilder = stringBuilder.Replace("aaaaaaaaaa", ("Version:0.9" & vbNewLine & "StartHTML:aaaaaaaaaa" & vbNewLine & "EndHTML:bbbbbbbbbb" & vbNewLine & "StartFragment:cccccccccc" & vbNewLine & "EndFragment:dddddddddd" & vbNewLine).Length.ToString().PadLeft(10, "0"c))
            ' EndHTML is the UTF-8 byte count of the whole string. It stays correct after the
            ' remaining replacements because each swaps ten characters for ten digits.
            stringBuilder = stringBuilder.Replace("bbbbbbbbbb", System.Text.Encoding.UTF8.GetByteCount(stringBuilder).ToString().PadLeft(10, "0"c))
            ' StartFragment is the ASCII length of the header plus the opening
            ' <HTML><BODY><!--StartFragment --> text.
            stringBuilder = stringBuilder.Replace("cccccccccc", ("Version:0.9" & vbNewLine & "StartHTML:aaaaaaaaaa" & vbNewLine & "EndHTML:bbbbbbbbbb" & vbNewLine & "StartFragment:cccccccccc" & vbNewLine & "EndFragment:dddddddddd" & vbNewLine & "<HTML><BODY><!--StartFragment -->").Length.ToString().PadLeft(10, "0"c))
            ' EndFragment counts UTF-8 bytes up to the end of the inserted HTML, so each Turkish
            ' letter such as ş counts as two bytes.
            stringBuilder = stringBuilder.Replace("dddddddddd", System.Text.Encoding.UTF8.GetByteCount("Version:0.9" & vbNewLine & "StartHTML:aaaaaaaaaa" & vbNewLine & "EndHTML:bbbbbbbbbb" & vbNewLine & "StartFragment:cccccccccc" & vbNewLine & "EndFragment:dddddddddd" & vbNewLine & "<HTML><BODY><!--StartFragment -->" & HTML).ToString().PadLeft(10, "0"c))


            ' The True argument asks the clipboard to keep the data after the application exits.
            Clipboard.SetDataObject(New DataObject(DataFormats.Html, stringBuilder), True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
