' Stores reusable Windows Forms snippets as data rather than running them. Each public function
' builds a new Collection whose first item is a one-element string array holding the snippet's
' title. Each later item holds one line of Visual Basic source text, with empty strings as blank
' lines and doubled quotes standing for literal quotes inside the text. The snippets cover a
' TreeView command menu, a TreeView folder browser, closing other open forms, and a right-click
' popup list used as a context menu. The functions share no state, so they can be called in any
' order.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a snippet in which nodes are added with a key and a display text, so the handlers
    ''' can branch on SelectedNode.Name rather than on the visible text.
    ''' </summary>
    Public Function TREEVIEW1_KOMUT_ÇALIŞTIR()
        Dim K0 As New Collection

        ' The first item is the snippet's title; the source lines start at the second item.
        K0.Add(New String() {"TREEVIEW1_KOMUT_ÇALIŞTIR"})
        K0.Add(New String() {"Public Class Form1"})
        K0.Add(New String() {"Sub TreeView1_setup()"})
        K0.Add(New String() {"TreeView1.Font = New Font(""ARIAL"", 14)"})
        K0.Add(New String() {"REM TreeView1.ImageList = imageList1"})
        K0.Add(New String() {"Dim DERSLER As TreeNode = TreeView1.Nodes.Add(""DERSLER"", ""DERSLER"", 0)"})
        K0.Add(New String() {"DERSLER.Nodes.Add(""0"", ""MATEMATİK"", 1)"})
        K0.Add(New String() {"DERSLER.Nodes.Add(""1"", ""İNGİLİZCE"", 2)"})
        K0.Add(New String() {""})
        ' In the snippet, DERSLER.Nodes(0) and Nodes(1) pick the two subjects by position, so
        ' their order in the Add calls above decides which variable gets which node.
        K0.Add(New String() {"Dim MATEMATİK As TreeNode = DERSLER.Nodes(0)"})
        K0.Add(New String() {"MATEMATİK.Nodes.Add(""Mutlak Değer"", ""Mutlak Değer"")"})
        K0.Add(New String() {"MATEMATİK.Nodes(0).Nodes.Add(""KONU1"", ""KONU1"")"})
        K0.Add(New String() {"MATEMATİK.Nodes.Add(""Eşitsizlik"", ""Eşitsizlik"")"})
        K0.Add(New String() {""})
        K0.Add(New String() {"Dim İNGİLİZCE As TreeNode = DERSLER.Nodes(1)"})
        K0.Add(New String() {"İNGİLİZCE.Nodes.Add(""Grammer"", ""Grammer"")"})
        K0.Add(New String() {"İNGİLİZCE.Nodes.Add(""Phrasel Verbs"", ""Phrasel Verbs"")"})
        K0.Add(New String() {"İNGİLİZCE.Nodes(1).Nodes.Add(""KONU1"", ""KONU1"")"})
        K0.Add(New String() {""})
        K0.Add(New String() {"TreeView1.ExpandAll()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        K0.Add(New String() {"TreeView1_setup()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub TreeView1_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick"})
        K0.Add(New String() {"KOMUT_ÇALIŞTIR()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub TreeView1_KeyDown(sender As Object, e As KeyEventArgs) Handles TreeView1.KeyDown"})
        K0.Add(New String() {"If e.KeyCode = Keys.Enter Then KOMUT_ÇALIŞTIR()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub KOMUT_ÇALIŞTIR()"})
        ' In the snippet, the message box on the next line follows for every node, after KOMUT1
        ' whenever the selected node's key equals "KOMUT1".
        K0.Add(New String() {"If TreeView1.SelectedNode.Name = ""KOMUT1"" Then KOMUT1()"})
        K0.Add(New String() {"MsgBox(""GEÇERLİ KOMUT: "" & TreeView1.SelectedNode.Name)"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub KOMUT1()"})
        K0.Add(New String() {"MsgBox(TreeView1.SelectedNode.Name & "" KOMUTU ÇALIŞTIRILDI"")"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {""})
        K0.Add(New String() {"End Class"})
        K0.Add(New String() {""})

        Return K0
    End Function

    ''' <summary>
    ''' Returns a folder-browser snippet in which TREE walks the chosen folder depth first, giving
    ''' each node the full path as Name and only the last path segment as Text.
    ''' </summary>
    Public Function TREEVIEW1_DIZIN_GÖZAT()
        Dim K0 As New Collection

        K0.Add(New String() {"TREEVIEW1_DIZIN_GÖZAT"})
        K0.Add(New String() {"Private Function TREE(ByVal DIZIN As String) As TreeNode"})
        K0.Add(New String() {"Dim n1 As TreeNode = New TreeNode(DIZIN)"})
        K0.Add(New String() {"n1.Name = DIZIN"})
        K0.Add(New String() {"n1.Text = IO.Path.GetFileName(DIZIN)"})
        ' In the snippet, GetDirectories lists only subfolders, so files never become nodes, and
        ' each subfolder recurses until a folder has none.
        K0.Add(New String() {"Dim DIZINLER() = IO.Directory.GetDirectories(DIZIN)"})
        K0.Add(New String() {"For Each temp As String In DIZINLER"})
        K0.Add(New String() {"n1.Nodes.Add(TREE(temp))"})
        K0.Add(New String() {"Next"})
        K0.Add(New String() {"Return n1"})
        K0.Add(New String() {"End Function"})

        K0.Add(New String() {"Private Sub KLASOR_SEC()"})
        K0.Add(New String() {"OpenFileDialog1.InitialDirectory = Application.StartupPath"})
        ' In the snippet, turning off name validation and the file-exists check lets the dialog
        ' accept the placeholder file name, so a folder can be picked with a file dialog.
        K0.Add(New String() {"OpenFileDialog1.ValidateNames = False"})
        K0.Add(New String() {"OpenFileDialog1.CheckFileExists = False"})
        K0.Add(New String() {"OpenFileDialog1.CheckPathExists = True"})
        K0.Add(New String() {"OpenFileDialog1.FileName = ""DİZİN SEÇİNİZ..."""})
        K0.Add(New String() {"OpenFileDialog1.Title = ""DİZİN SEÇİNİZ..."""})
        K0.Add(New String() {"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        ' In the snippet, GetDirectoryName drops the placeholder file name, leaving the folder the
        ' user navigated to.
        K0.Add(New String() {"Dim DIZIN = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)"})
        K0.Add(New String() {"TreeView1.Nodes.Clear()"})
        K0.Add(New String() {"TreeView1.Nodes.Add(TREE(DIZIN))"})
        K0.Add(New String() {"TreeView1.ExpandAll()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub KLASOR_GOZAT()"})
        ' In the snippet, Explorer is started with the node's Name, which holds the full folder
        ' path set by TREE.
        K0.Add(New String() {"Shell(""EXPLORER "" & TreeView1.SelectedNode.Name, AppWinStyle.MaximizedFocus)"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        K0.Add(New String() {"KLASOR_SEC()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub TreeView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles TreeView1.MouseDoubleClick"})
        K0.Add(New String() {"KLASOR_GOZAT()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Private Sub TreeView1_KeyDown(sender As Object, e As KeyEventArgs) Handles TreeView1.KeyDown"})
        K0.Add(New String() {"If e.KeyCode = Keys.Enter Then KLASOR_GOZAT()"})
        K0.Add(New String() {"End Sub"})

        Return K0
    End Function


    ''' <summary>
    ''' Returns a snippet that closes every open form except the current one and the one named
    ''' ANAMENU.
    ''' </summary>
    Public Function FORMLAR_AÇIK_OLANLAR()
        Dim K0 As New Collection
        K0.Add(New String() {"FORMLAR_AÇIK_OLANLAR"})
        K0.Add(New String() {"REM AÇIK FORMLARDA İŞLEM YAPMA"})
        ' In the snippet, the loop counts down because Close removes a form from OpenForms and
        ' shifts later indexes. With three forms, closing index 2 leaves indexes 0 and 1 unchanged
        ' for the next passes.
        K0.Add(New String() {"For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1"})
        K0.Add(New String() {"If (My.Application.OpenForms.Item(i) IsNot Me) And"})
        K0.Add(New String() {"(My.Application.OpenForms.Item(i) IsNot ANAMENU) Then"})
        K0.Add(New String() {"My.Application.OpenForms.Item(i).Close()"})
        K0.Add(New String() {"End If"})
        K0.Add(New String() {"Next i"})
        Return K0
    End Function

    ''' <summary>
    ''' Returns a snippet for a context menu. A right mouse-up on the form builds the item list,
    ''' shows it in a small popup form near the cursor, and runs the chosen command after the popup
    ''' is disposed.
    ''' </summary>
    Public Function FARESAĞ_FORM_LİSTBOX_MENÜ()
        Dim K0 As New Collection

        K0.Add(New String() {"FARESAĞ_FORM_LİSTBOX_MENÜ"})

        K0.Add(New String() {"Private Sub NESNE_MOUSEUP(sender As Object, e As MouseEventArgs) Handles Me.MouseUp"})
        K0.Add(New String() {"If e.Button = MouseButtons.Right Then"})
        K0.Add(New String() {"FARESAĞ_FORM_LİSTBOX_GÖSTER(K1)"})
        K0.Add(New String() {"End If"})
        K0.Add(New String() {"End Sub"})

        ' In the snippet, the list's texts are also the keys KOMUTÇALIŞTIR compares against, so
        ' renaming an item means changing both places.
        K0.Add(New String() {"Function K1() As ArrayList"})
        K0.Add(New String() {"Dim A1 As New ArrayList"})
        K0.Add(New String() {"A1.Add(""DOSYA AÇ"")"})
        K0.Add(New String() {"A1.Add(""DOSYA KAYDET"")"})
        K0.Add(New String() {"Return A1"})
        K0.Add(New String() {"End Function"})

        K0.Add(New String() {"Sub KOMUTÇALIŞTIR(sender As ListBox)"})
        ' In the snippet, the command is chosen by the selected item's text, and SelectedIndex -1
        ' means nothing was picked.
        K0.Add(New String() {"If sender.SelectedIndex = -1 Then Exit Sub"})
        K0.Add(New String() {"Dim KOMUT As String = sender.Text"})
        K0.Add(New String() {"If KOMUT = ""DOSYA AÇ"" Then DOSYA_AÇ()"})
        K0.Add(New String() {"If KOMUT = ""DOSYA KAYDET"" Then DOSYA_KAYDET()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Public F1 As Form"})

        K0.Add(New String() {"Sub FARESAĞ_FORM_LİSTBOX_GÖSTER(A1 As ArrayList)"})
        K0.Add(New String() {"REM SEÇME MENÜSÜNÜ HAZIRLA"})
        K0.Add(New String() {"Dim ListBox1 As New ListBox"})
        K0.Add(New String() {"ListBox1.Font = New Font(""ARIAL"", 12)"})
        K0.Add(New String() {"F1 = New Form"})
        K0.Add(New String() {"F1.AutoScaleMode = AutoScaleMode.None"})
        K0.Add(New String() {"F1.ShowIcon = False"})
        K0.Add(New String() {"F1.ControlBox = False"})
        K0.Add(New String() {"F1.Text = ""KOMUTLAR"""})
        K0.Add(New String() {"F1.WindowState = FormWindowState.Normal"})
        K0.Add(New String() {"ListBox1.Parent = F1"})
        K0.Add(New String() {"ListBox1.Dock = DockStyle.Fill"})
        K0.Add(New String() {"REM GENİŞLİĞİ AYARLAMA"})
        ' In the snippet, the bitmap and its Graphics exist only to measure text; Using disposes
        ' both after the width and height are set.
        K0.Add(New String() {"Using BMP As New Bitmap(Me.Width, Me.Height), CIZ As Graphics = Graphics.FromImage(BMP)"})
        K0.Add(New String() {"Dim LB_GENİŞLİK As Integer = 0"})
        K0.Add(New String() {"For L = 0 To A1.Count - 1"})
        ' In the snippet, the popup takes the widest item's measured width. If the widest item
        ' measures 90 pixels, the next line sets the width to 130.
        K0.Add(New String() {"LB_GENİŞLİK = Math.Max(LB_GENİŞLİK, CIZ.MeasureString(A1(L), ListBox1.Font).Width)"})
        K0.Add(New String() {"Next"})
        K0.Add(New String() {"F1.Width = LB_GENİŞLİK + 40"})
        K0.Add(New String() {""})
        K0.Add(New String() {"REM YÜKSEKLİĞİ VE YERLEŞTİRMEYİ AYARLAMA"})
        ' In the snippet, the height is the item count times the height of one line plus 50,
        ' capped at the owner form's height. Two items at a line height of 18.4 give 86.8, stored
        ' as 87.
        K0.Add(New String() {"F1.Height = Math.Min(A1.Count * CIZ.MeasureString(""A"", ListBox1.Font).Height + 50, Me.Height)"})
        K0.Add(New String() {"End Using"})
        K0.Add(New String() {""})
        K0.Add(New String() {"Dim S1 As Size = Screen.AllScreens(0).WorkingArea.Size"})
        ' In the snippet, the popup's top is set half its height above the cursor using integer
        ' division. A cursor at (500, 400) with height 87 gives (500, 357).
        K0.Add(New String() {"Dim p1 As New Point(Control.MousePosition.X, Control.MousePosition.Y - F1.Height \ 2)"})
        K0.Add(New String() {"F1.StartPosition = FormStartPosition.Manual"})
        K0.Add(New String() {"F1.Location = p1"})

        ' In the snippet, these checks run in order against the first screen's working area. A
        ' tall popup is first made screen height; then the bottom and right edges are pulled back
        ' inside, and a negative top is reset to 10.
        K0.Add(New String() {"If F1.Height > S1.Height - 100 Then F1.Height = S1.Height"})
        K0.Add(New String() {"If F1.Top + F1.Height > S1.Height Then F1.Top = S1.Height - F1.Height"})
        K0.Add(New String() {"If F1.Left + F1.Width > S1.Width Then F1.Left = S1.Width - F1.Width"})
        K0.Add(New String() {"If F1.Top < 0 Then F1.Top = 10"})
        K0.Add(New String() {""})

        K0.Add(New String() {"AddHandler ListBox1.MouseUp, AddressOf ListBox1_MouseUp"})
        K0.Add(New String() {"AddHandler ListBox1.KeyDown, AddressOf ListBox1_KeyDown"})
        K0.Add(New String() {"AddHandler F1.Deactivate, AddressOf F1_Deactivate"})

        K0.Add(New String() {"ListBox1.DataSource = A1.ToArray"})
        ' In the snippet, this runs after DataSource is set because binding selects the first
        ' item. Clearing keeps SelectedIndex at -1 until the user picks an item.
        K0.Add(New String() {"ListBox1.ClearSelected()"})
        K0.Add(New String() {"F1.Show()"})
        K0.Add(New String() {"F1.Select()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Sub F1_Deactivate(sender As Form, e As EventArgs)"})
        ' In the snippet, losing focus disposes the popup, so clicking elsewhere closes the menu
        ' without running a command.
        K0.Add(New String() {"F1.Dispose()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Sub ListBox1_MouseUp(sender As ListBox, e As EventArgs)"})
        K0.Add(New String() {"If sender.SelectedIndex = -1 Then Exit Sub"})
        ' In the snippet, the popup is disposed before the command runs, so it is gone before any
        ' dialog opened by the command appears.
        K0.Add(New String() {"F1.Dispose()"})
        K0.Add(New String() {"KOMUTÇALIŞTIR(sender)"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Sub ListBox1_KeyDown(sender As ListBox, e As KeyEventArgs)"})
        ' In the snippet, Escape is checked before the selection guard, so it closes the popup
        ' even when nothing is selected.
        K0.Add(New String() {"If e.KeyCode = Keys.Escape Then F1.Dispose() : Exit Sub"})
        K0.Add(New String() {"If sender.SelectedIndex = -1 Then Exit Sub"})
        K0.Add(New String() {"If e.KeyCode = Keys.Enter Then"})
        K0.Add(New String() {"F1.Dispose()"})
        K0.Add(New String() {"KOMUTÇALIŞTIR(sender)"})
        K0.Add(New String() {"End If"})
        K0.Add(New String() {"End Sub"})

        ' In the snippet, DOSYA_AÇ and DOSYA_KAYDET have empty bodies, so choosing either item
        ' only closes the popup.
        K0.Add(New String() {"Sub DOSYA_AÇ()"})
        K0.Add(New String() {"End Sub"})

        K0.Add(New String() {"Sub DOSYA_KAYDET()"})
        K0.Add(New String() {"End Sub"})

        Return K0
    End Function

End Class
