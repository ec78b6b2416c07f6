' Edits rows of DataGridView1 through ContextMenuStrip1. The *_GÖSTER methods append two-digit
' items for the current column: 0–23 for column 0, 0–59 for columns 1 and 2, and 0–30 for column
' 3. The ItemClicked handler writes the clicked number into the current cell. Row helpers insert
' or delete rows, and pressing Enter on the last row appends one.
Partial Public Class ALTYAZI
    Inherits System.Windows.Forms.Form

#Region "ContextMenuStrip1"
    Sub SATIR_EKLE_SONRA()
        If DataGridView1.Rows.Count > 0 Then
            ' Inserts below the current row and moves to that new row's column 0; an empty grid
            ' instead just gets one row.
            DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)
            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index + 1).Cells(0)
        End If
        If DataGridView1.Rows.Count = 0 Then
            DataGridView1.Rows.Add("")
        End If
    End Sub
    Sub SECILEN_SATIRLARI_SIL()
        Dim liste As New ArrayList
        For Each H As DataGridViewCell In DataGridView1.SelectedCells
            ' A row with several selected cells is listed once, so it is removed only once.
            If Not liste.Contains(H.RowIndex) Then liste.Add(H.RowIndex)
        Next
        ' Deleting in descending order keeps lower indices valid: with rows 2 and 5 selected,
        ' removing 2 first would shift row 5 to 4.
        liste.Sort()
        liste.Reverse()
        For Each d In liste
            DataGridView1.Rows.RemoveAt(d)
        Next
    End Sub
    Sub SAAT_GÖSTER()
        If DataGridView1.CurrentCell.ColumnIndex = 0 Then
            For S = 0 To 23
                ' Items are appended after any already in the menu, whose first seven the click
                ' handler treats separately.
                ContextMenuStrip1.Items.Add(Format(S, "00"))
            Next
        End If
    End Sub
    Sub DAKİKA_GÖSTER()
        If DataGridView1.CurrentCell.ColumnIndex = 1 Then
            For S = 0 To 59
                ContextMenuStrip1.Items.Add(Format(S, "00"))
            Next
        End If
    End Sub
    Sub SANİYE_GÖSTER()
        If DataGridView1.CurrentCell.ColumnIndex = 2 Then
            For S = 0 To 59
                ContextMenuStrip1.Items.Add(Format(S, "00"))
            Next
        End If
    End Sub
    Sub SÜRE_GÖSTER()
        If DataGridView1.CurrentCell.ColumnIndex = 3 Then
            For S = 0 To 30
                ContextMenuStrip1.Items.Add(Format(S, "00"))
            Next
        End If
    End Sub
    Sub SATIR_EKLE()
        ' Needs a current row and, unlike SATIR_EKLE_SONRA, leaves the current cell unchanged.
        DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)
    End Sub

#End Region

    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        ' Errors, such as a menu with fewer than seven items, are skipped and the next statement
        ' runs.
        On Error Resume Next
        Dim liste As New ArrayList
        For S = 0 To 6
            liste.Add(ContextMenuStrip1.Items(S).ToString)
        Next
        ' Texts matching one of the first seven items are never written into the cell.
        If Not liste.Contains(e.ClickedItem.Text) Then
            DataGridView1.CurrentCell.Value = e.ClickedItem.Text
        End If
        If DataGridView1.CurrentCell IsNot Nothing Then
            ' Setting column 1 fills blank columns 0 and 2 with "00" and column 3 with "05":
            ' clicking "30" on a blank row gives 00, 30, 00, 05.
            If DataGridView1.CurrentCell.ColumnIndex = 1 Then
                If DataGridView1.Item(DataGridView1.CurrentCell.ColumnIndex - 1, DataGridView1.CurrentCell.RowIndex).Value = "" Then
                    DataGridView1.Item(DataGridView1.CurrentCell.ColumnIndex - 1, DataGridView1.CurrentCell.RowIndex).Value = "00"
                End If
                If DataGridView1.Item(DataGridView1.CurrentCell.ColumnIndex + 1, DataGridView1.CurrentCell.RowIndex).Value = "" Then
                    DataGridView1.Item(DataGridView1.CurrentCell.ColumnIndex + 1, DataGridView1.CurrentCell.RowIndex).Value = "00"
                End If
                If DataGridView1.Item(DataGridView1.CurrentCell.ColumnIndex + 2, DataGridView1.CurrentCell.RowIndex).Value = "" Then
                    DataGridView1.Item(DataGridView1.CurrentCell.ColumnIndex + 2, DataGridView1.CurrentCell.RowIndex).Value = "05"
                End If
            End If
        End If
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If DataGridView1.CurrentCell IsNot Nothing Then
                ' SATIR_EKLE_SONRA makes the new row current, so the next line moves to that row's
                ' column 1.
                If DataGridView1.CurrentCell.RowIndex = DataGridView1.Rows.Count - 1 Then
                    SATIR_EKLE_SONRA()
                    DataGridView1.CurrentCell = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex)
                End If
            End If
        End If
        ' Refits column widths on every key, not only Enter.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub
End Class
