''' <summary>
''' Modal table of the web colours: swatch, name and #RRGGBB. Double-click or Enter puts the name (or the #RRGGBB
''' code when that column is picked) on the clipboard and closes the table.
''' </summary>
Public Class VBNET_RENKTABLOSU
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As New DataGridView

    Public Sub New()
        Text = "RENK TABLOSU"
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(420, 600)
        With DataGridView1
            .Dock = DockStyle.Fill
            .ReadOnly = True
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .Columns.Add("RENK", "RENK")
            .Columns.Add("ADI", "ADI")
            .Columns.Add("KOD", "#RRGGBB")
            .Columns(1).Width = 180
        End With
        Controls.Add(DataGridView1)
        ' Web colours only: system colours (Control, Window ...) and Transparent are left out.
        For Each K As KnownColor In [Enum].GetValues(GetType(KnownColor))
            Dim C As Color = Color.FromKnownColor(K)
            If C.IsSystemColor OrElse C.A < 255 Then Continue For
            Dim I As Integer = DataGridView1.Rows.Add("", C.Name, "#" & C.R.ToString("X2") & C.G.ToString("X2") & C.B.ToString("X2"))
            DataGridView1.Rows(I).Cells(0).Style.BackColor = C
            DataGridView1.Rows(I).Cells(0).Style.SelectionBackColor = C
        Next
    End Sub

    Private Sub SEÇ()
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        Dim R As DataGridViewRow = DataGridView1.CurrentCell.OwningRow
        Clipboard.SetText(R.Cells(If(DataGridView1.CurrentCell.ColumnIndex = 2, 2, 1)).Value)
        Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        SEÇ()
    End Sub

    ' Enter is taken here, before the grid moves to the next row with it.
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData <> Keys.Enter Then Return MyBase.ProcessCmdKey(msg, keyData)
        SEÇ()
        Return True
    End Function
End Class
