Imports System.Text
Imports System.Drawing.Text

Public Class fontlar

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim fontler As New InstalledFontCollection()
        Dim directFonts() As FontFamily = fontler.Families
        Dim fontFamily As FontFamily
        For Each fontFamily In directFonts
            ComboBox1.Items.Add(fontFamily.Name)
        Next

        ' Setting the index raises SelectedIndexChanged, which fills the box and writes the index
        ' back before the size-30 font below is applied.
        ComboBox1.SelectedIndex = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "FONT_SECIMI", "0"))

        Dim menü As New StringBuilder
        ' Chr maps 128 to 255 through the system ANSI code page, so those characters vary by
        ' locale.
        For say As Integer = 1 To 255
            menü.Append(Chr(say))
        Next
        RichTextBox1.Font = New Font(ComboBox1.Text, 30)
        RichTextBox1.Text = menü.ToString
        RichTextBox1.Width = Me.Width - 100
        RichTextBox1.Height = Me.Height - 120
        RichTextBox1.Location = New Point(20, 70)
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        On Error Resume Next
        Dim menü As New StringBuilder
        For say As Integer = 1 To 255
            menü.Append(Chr(say))
        Next
        ' Keeps the current size; on the call made from Load this is still the designer default.
        RichTextBox1.Font = New Font(ComboBox1.Text, RichTextBox1.Font.Size)
        RichTextBox1.Text = menü.ToString
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "FONT_SECIMI", ComboBox1.SelectedIndex)
    End Sub

    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Cleared on every right-click so Click handlers never pile up on the same item.
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("SEÇİMİ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİMİ_KOPYALA

            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA

            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
    End Sub
    Public Sub RTB1_SEÇİMİ_KOPYALA()
        RichTextBox1.Copy()
    End Sub
    Public Sub RTB1_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
    End Sub

End Class
