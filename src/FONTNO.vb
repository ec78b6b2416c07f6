Public Class FONTNO
    Private Sub FONTNO_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        With DataGridView1
            .RowTemplate.MinimumHeight = 70 'SATIR YÜKSEKLİĞİNİ AYARLADIM.
            .DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM
            .Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, 50) 'IKINCI FONTU AYARLADIM .
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End With
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fontlar As New Drawing.Text.InstalledFontCollection
        For Each sorgula As FontFamily In fontlar.Families
            ComboBox1.Items.Add(sorgula.Name)
        Next
        With DataGridView1
            ' The designer columns are replaced here, so index 1 is the KARAKTER column drawn in
            ' the chosen font and index 2 holds the "Chr(n)" text used for the clipboard line.
            .Columns.Clear()
            .Columns.Add("ARIEL", "ARIEL")
            .Columns.Add("KARAKTER", "KARAKTER")
            .Columns.Add("CHR(NO)", "CHR(NO)")
            .Columns.Add("İKİLİ SAYI SİSTEMİ", "İKİLİ SAYI SİSTEMİ")
            .Columns.Add("SEKİZLİK SAYI SİSTEMİ", "SEKİZLİK SAYI SİSTEMİ")
            .Columns.Add("ONALTILI SAYI SİSTEMİ", "ONALTILI SAYI SİSTEMİ")
        End With
        For i As Integer = 0 To ComboBox1.Items.Count - 1
            If ComboBox1.Items(i) = "Wingdings" Then ComboBox1.SelectedIndex = i : Exit For
        Next
        ' Called directly because SelectedIndexChanged never fires when Wingdings is not
        ' installed. When it is found, the list is built twice.
        LİSTELE()
        With DataGridView1
            .Width = Me.Width - .Left - 50
            .Height = Me.Height - .Top - 50
            .AutoResizeRows()
            .AutoResizeColumns()
        End With
    End Sub
    Private Sub LİSTELE()
        On Error Resume Next
        DataGridView1.DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM.
        DataGridView1.Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, 50) 'IKINCI FONTU AYARLADIM .
        DataGridView1.Rows.Clear()
        For i As Integer = 1 To 255
            ' Binary is zero-padded to 8 digits, e.g. 5 gives "101" plus five zeros, "00000101".
            ' Codes stop at 255, so the pad count is never negative.
            DataGridView1.Rows.Add(Chr(i), Chr(i), "Chr(" & i & ")", StrDup(8 - Convert.ToString(i, 2).Length, "0") & Convert.ToString(i, 2), Convert.ToString(i, 8), Convert.ToString(i, 16))
        Next
        ' Rows start at code 1, so each row header equals its character code.
        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
        DataGridView1.AutoResizeRows()
        DataGridView1.AutoResizeColumns()
    End Sub


    Private Sub fontlar_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        On Error Resume Next
        If Control.ModifierKeys = Keys.Control Then
            ' Static, so hs is read once, from the Arial 20 default style, and keeps its value
            ' even after LİSTELE resets the column to 50.
            Static hs = DataGridView1.DefaultCellStyle.Font.Size
            If e.Delta < 0 Then
                hs -= 5
                ' Smallest size is 5. Growth has no upper limit.
                hs = Math.Max(hs, 5)
                DataGridView1.DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM.
                DataGridView1.Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, hs) 'IKINCI FONTU AYARLADIM .
            Else
                hs += 5
                DataGridView1.DefaultCellStyle.Font = New Font("Arial", 20) 'İLK FONTUMDA AYARLADIM.
                DataGridView1.Columns(1).DefaultCellStyle.Font = New Font(ComboBox1.Text, hs) 'IKINCI FONTU AYARLADIM .
            End If
            DataGridView1.AutoResizeRows()
            DataGridView1.AutoResizeColumns()
        End If
    End Sub
    Private Sub KARAKTERİALToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KARAKTERİALToolStripMenuItem.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' For code 65 this gives DrawString(Chr(65), New Font("<font>", 16, ...), ...).
        TextBox1.Text = "e.Graphics.DrawString(" & DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value & ", " & "New Font(" & """" & ComboBox1.Text & """" & ", 16, FontStyle.Regular or FontStyle.Regular), Brushes.Black, 1, 5)"
        Clipboard.Clear()
        Clipboard.SetText(TextBox1.Text)

    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' Every selection change, including those during row rebuilds, copies the line to the
        ' clipboard.
        KARAKTERİALToolStripMenuItem_Click(KARAKTERİALToolStripMenuItem, EventArgs.Empty)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        LİSTELE()
    End Sub
End Class
