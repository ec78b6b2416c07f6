' Builds, line by line, the VB source text for a small pop-up form that shows a ListBox as a
' right-click menu, and returns it to the caller as data. The text sizes the form to its entries,
' places it near the mouse pointer within the first screen's working area, and closes the form on
' almost any interaction. Its trailing lines, written with a leading apostrophe, show menu
' entries, a command dispatcher and a right-click handler for a DataGridView host.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a one-based VB Collection in which every item is a one-element String array holding
    ''' a single source line; an empty string gives a blank line.
    ''' </summary>
    Public Function FARESAG_GERÇEK_FORMDA_LİSTBOX_MENÜ()
        Dim A1 As New Collection
        ' The first item is the snippet's title rather than source, so the code itself starts at
        ' the second item.
        A1.Add({"FARESAG_GERÇEK_FORMDA_LİSTBOX_MENÜ"})
        A1.Add({"Public Class MOUSESAG"})
        A1.Add({"Private Sub MOUSESAG_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        A1.Add({"ListBox1_SETUP()"})
        A1.Add({"End Sub"})
        A1.Add({""})
        A1.Add({"Sub ListBox1_SETUP()"})
        A1.Add({"Me.ControlBox = False"})
        A1.Add({"Me.TopMost = True"})
        A1.Add({"Me.StartPosition = FormStartPosition.Manual"})
        A1.Add({"ListBox1.Font = Me.Font"})
        ' Puts "KAPAT" first and then copies the ListBox's existing items, so the bound list
        ' always has at least one entry.
        A1.Add({"Dim A1 As New ArrayList"})
        A1.Add({"A1.Add(""KAPAT"")"})
        A1.Add({"For Each R In ListBox1.Items"})
        A1.Add({"A1.Add(R)"})
        A1.Add({"Next"})
        A1.Add({"ListBox1.DataSource = A1.ToArray"})
        ' Width is the widest measured entry plus 40; for example, a longest entry measuring 120
        ' pixels gives a form 160 pixels wide.
        A1.Add({"REM GENİŞLİĞİ AYARLAMA"})
        A1.Add({"Dim BMP As New Bitmap(Me.Width, Me.Height)"})
        A1.Add({"Dim CIZ As Graphics = Graphics.FromImage(BMP)"})
        A1.Add({"Dim ME_GENİŞLİK As Integer = 0"})
        A1.Add({"For L = 0 To A1.Count - 1"})
        A1.Add({"ME_GENİŞLİK = Math.Max(ME_GENİŞLİK, CIZ.MeasureString(A1(L), Me.Font).Width)"})
        A1.Add({"Next"})
        A1.Add({"Me.Width = ME_GENİŞLİK + 40"})
        A1.Add({""})
        A1.Add({"REM YÜKSEKLİĞİ VE YERLEŞTİRMEYİ AYARLAMA"})
        A1.Add({""})
        A1.Add({"Dim p1 As Point = New Point(Control.MousePosition.X, Control.MousePosition.Y)"})
        A1.Add({""})
        A1.Add({"Dim S1 As Size = Screen.AllScreens(0).WorkingArea.Size"})
        ' Height is the entry count times the height of one measured "A", capped at the
        ' working-area height, plus 60; for example, 5 entries at 15 pixels give 135.
        A1.Add({"Me.Height = Math.Min((A1.Count) * CIZ.MeasureString(""A"", Me.Font).Height, S1.Height) + 60"})
        A1.Add({"CIZ.Dispose()"})
        A1.Add({"BMP.Dispose()"})
        A1.Add({""})
        ' A result above the screen height drops to 200 below it, and a form that would run off
        ' the right edge is moved left, with a 50-pixel margin.
        A1.Add({"If Me.Height > S1.Height Then Me.Height = S1.Height - 200"})
        A1.Add({"If (p1.X + Me.Width) > S1.Width Then p1.X = S1.Width - Me.Width - 50"})
        A1.Add({""})
        ' A form that would run past the bottom is centred vertically, plus 10 pixels, rather than
        ' pushed up to the edge.
        A1.Add({"If (p1.Y + Me.Height) > S1.Height Then p1.Y = S1.Height \ 2 - Me.Height \ 2 + 10"})
        A1.Add({"Me.Location = p1"})
        A1.Add({"Me.TopMost = True"})
        A1.Add({"ListBox1.ClearSelected()"})
        A1.Add({"End Sub"})
        A1.Add({""})
        ' Losing focus, Escape, Enter, a click or a double-click all close the form, and the
        ' selection stays readable afterwards.
        A1.Add({"Private Sub MOUSESAG_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate"})
        A1.Add({"Me.Close()"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown"})
        A1.Add({"If e.KeyCode = Keys.Escape Then Me.Close()"})
        A1.Add({"If e.KeyCode = Keys.Enter Then Me.Close()"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub ListBox1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDoubleClick"})
        A1.Add({"Me.Close()"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub ListBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseClick"})
        A1.Add({"Me.Close()"})
        A1.Add({"End Sub"})
        A1.Add({""})
        A1.Add({"'Private Function A1() As ArrayList"})
        A1.Add({"' A1 = New ArrayList"})
        A1.Add({"' A1.Add(""DOSYA AÇ"")"})
        A1.Add({"' A1.Add(""DOSYA KAYDET"")"})
        A1.Add({"' A1.Add(""KOPYALA TÜMÜNÜ"")"})
        A1.Add({"' A1.Add(""KOPYALA SEÇİMİ"")"})
        A1.Add({"' A1.Add(""YAPIŞTIR"")"})
        A1.Add({"' A1.Add(""SATIR EKLE-ÖNCE"")"})
        A1.Add({"' A1.Add(""SATIR EKLE-SONRA"")"})
        A1.Add({"' A1.Add(""SATIR SİL"")"})
        A1.Add({"' A1.Add(""SEÇİLEN SATIRLARI SİL"")"})
        A1.Add({"' A1.Add(""TÜM SATIRLARI SİL"")"})
        A1.Add({"' A1.Add(""SATIRLARI SIRALA"")"})
        A1.Add({"' Return A1"})
        A1.Add({"'End Function"})
        ' The dispatcher exits when nothing is selected and otherwise matches the chosen text
        ' against each menu label.
        A1.Add({"'Sub KOMUTÇALIŞTIR()"})
        A1.Add({"' If MOUSESAG.ListBox1.SelectedIndex < 0 Then Exit Sub"})
        A1.Add({"' Dim KOMUT As String = MOUSESAG.ListBox1.Text"})
        A1.Add({"' Me.Visible = True"})
        A1.Add({"' If KOMUT = ""DOSYA AÇ"" Then DOSYA_AÇ()"})
        A1.Add({"' If KOMUT = ""DOSYA KAYDET"" Then DOSYA_KAYDET()"})
        A1.Add({"' If KOMUT = ""KOPYALA TÜMÜNÜ"" Then DATAGRIDVIEW1_TÜMÜNÜ_KOPYALA()"})
        A1.Add({"' If KOMUT = ""KOPYALA SEÇİMİ"" Then DATAGRIDVIEW1_SEÇİMİ_KOPYALA()"})
        A1.Add({"' If KOMUT = ""YAPIŞTIR"" Then YAPIŞTIR()"})
        A1.Add({"' If KOMUT = ""SATIR EKLE-ÖNCE"" Then SATIR_EKLE_ONCE()"})
        A1.Add({"' If KOMUT = ""SATIR EKLE-SONRA"" Then SATIR_EKLE_SONRA()"})
        A1.Add({"' If KOMUT = ""SATIR SİL"" Then SATIR_SIL()"})
        A1.Add({"' If KOMUT = ""SEÇİLEN SATIRLARI SİL"" Then SECILEN_SATIRLARI_SIL()"})
        A1.Add({"' If KOMUT = ""TÜM SATIRLARI SİL"" Then SATIRLARI_SIL()"})
        A1.Add({"' If KOMUT = ""SATIRLARI SIRALA"" Then SATIRLARI_SIRALA_SAYI()"})
        A1.Add({"'End Sub"})
        ' ShowDialog blocks until the menu closes, which is why the command runs only after the
        ' selection has been made.
        A1.Add({"'Sub MOUSESAGGOSTER()"})
        A1.Add({"' MOUSESAG.ListBox1.DataSource = A1()"})
        A1.Add({"' MOUSESAG.Select()"})
        A1.Add({"' MOUSESAG.TopMost = True"})
        A1.Add({"' MOUSESAG.ShowDialog()"})
        A1.Add({"' KOMUTÇALIŞTIR()"})
        A1.Add({"'End Sub"})
        A1.Add({"'Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown"})
        A1.Add({"' If e.Button = MouseButtons.Right Then"})
        A1.Add({"' MOUSESAGGOSTER()"})
        A1.Add({"' End If"})
        A1.Add({"'End Sub"})
        A1.Add({"End Class"})
        Return A1
    End Function

End Class
