' Edits subtitles in a seven-column grid (hour, minute, second, duration and three text lines) and
' writes them out as an SRT file. Loading the form builds the grid, and a right-click rebuilds a
' context menu whose items call the save, sort and other handlers. Saving and sorting share one
' ordering step: each row's zero-padded hour, minute and second text goes into a temporary column,
' the grid is sorted on it, and the column is removed. The row headers are then renumbered 1, 2,
' 3. Saving also turns each row's start and duration into an SRT start and end time.
Imports System.ComponentModel
Imports System.Management
Imports System.Data.OleDb
Imports System.Math
Imports MySql
Imports MySql.Data
Imports System.IO
Imports System.Text

Partial Public Class ALTYAZI
    Inherits System.Windows.Forms.Form

    Private Sub ALTYAZI_KAYDET()
        ' Answering No leaves the grid unsorted and nothing written; only Yes continues.
        Select Case MsgBox("BİLGİLER SIRALANARAK KAYDEDİLECEKTİR!", vbYesNo, "UYARI")
            Case MsgBoxResult.No : Exit Sub
        End Select

        Dim sn As Integer
        Dim dk As Integer
        Dim st As Integer
        Dim sst As Integer
        Dim n0 As Integer
        Dim n1 As Integer
        Dim n2 As Integer
        Dim n9 As Integer
        With DataGridView1
            ' The key is text, so the sort compares strings: 1:05:03 becomes "010503" and sorts
            ' before 1:10:00 ("011000"). The extra column is removed at once so the seven columns
            ' that the rest of the form indexes by position stay unchanged.
            .ColumnCount += 1
            For x = 0 To DataGridView1.Rows.Count - 1
                DataGridView1(DataGridView1.ColumnCount - 1, x).Value = Format(Val(DataGridView1.Item(0, x).Value), "00") + Format(Val(DataGridView1.Item(1, x).Value), "00") + Format(Val(DataGridView1.Item(2, x).Value), "00")
            Next x
            Dim column As DataGridViewColumn = .Columns(.ColumnCount - 1)
            .Sort(column, ListSortDirection.Ascending)
            .ColumnCount -= 1
        End With


        SaveFileDialog1.DefaultExt = "srt"
        SaveFileDialog1.Filter = "(*.srt)|*.srt"
        SaveFileDialog1.FileName = "ALTYAZI"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim srt As New StringBuilder()
            For r = 0 To DataGridView1.RowCount - 1
                ' As in the sort above, Val reads an empty cell as 0.
                sn = Val(DataGridView1.Item(0, r).Value)
                dk = Val(DataGridView1.Item(1, r).Value)
                st = Val(DataGridView1.Item(2, r).Value)
                sst = Val(DataGridView1.Item(3, r).Value)
                ' The end time is the start in seconds plus the duration column, then split back
                ' into hours, minutes and seconds; for example 0:59:50 with duration 15 gives
                ' 3605, so n0 = 1, n1 = 0, n2 = 5, printed as 01:00:05.
                n9 = sn * 3600 + dk * 60 + st + sst
                n0 = n9 \ 3600
                n9 = n9 - (n0 * 3600)
                n1 = n9 \ 60
                n9 = n9 - (n1 * 60)
                n2 = n9
                ' Each SRT block is its 1-based sequence number, the timing line with zero
                ' milliseconds, one to three text lines and a blank separator line.
                srt.AppendLine(Trim(r + 1))
                srt.AppendLine(Format(sn, "00") + ":" + Format(dk, "00") + ":" + Format(st, "00") + ",000" + " --> " + Format(n0, "00") + ":" + Format(n1, "00") + ":" + Format(n2, "00") + ",000")
                srt.AppendLine(DataGridView1.Item(4, r).Value)
                ' The second and third text lines are written only when not empty, so a one-line
                ' subtitle keeps a one-line block.
                If DataGridView1.Item(5, r).Value <> "" Then
                    srt.AppendLine(DataGridView1.Item(5, r).Value)
                End If
                If DataGridView1.Item(6, r).Value <> "" Then
                    srt.AppendLine(DataGridView1.Item(6, r).Value)
                End If

                srt.AppendLine("")
            Next r
            ' False overwrites an existing file instead of appending, and UTF8Encoding(False)
            ' writes no byte order mark.
            Dim writer As New StreamWriter(SaveFileDialog1.FileName, False, New UTF8Encoding(False))
            writer.Write(srt.ToString())
            writer.Close()
            ' The saved file is opened through Explorer with its path quoted so spaces in it
            ' survive; the call does not wait for it.
            Shell("EXPLORER """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus, False)

            ' Headers are renumbered after the sort so they match the sequence numbers just
            ' written to the file.
            For r = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString
            Next
        End If
    End Sub
    ''' <summary>
    ''' Performs the same temporary-column sort as saving, without writing a file, and then
    ''' renumbers the headers.
    ''' </summary>
    Private Sub ALTYAZI_SIRALA()
        With DataGridView1
            .ColumnCount += 1
            For x = 0 To DataGridView1.Rows.Count - 1
                DataGridView1(DataGridView1.ColumnCount - 1, x).Value = Format(Val(DataGridView1.Item(0, x).Value), "00") + Format(Val(DataGridView1.Item(1, x).Value), "00") + Format(Val(DataGridView1.Item(2, x).Value), "00")
            Next x
            Dim column As DataGridViewColumn = .Columns(.ColumnCount - 1)
            .Sort(column, ListSortDirection.Ascending)
            .ColumnCount -= 1
        End With
        For r = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' Builds the grid once when the form loads.
    ''' </summary>
    Private Sub ALTYAZI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DGV1_SETUP()
    End Sub
    ''' <summary>
    ''' Clears and rebuilds the seven columns the other methods index by position (0 hour, 1 minute,
    ''' 2 second, 3 duration, 4 to 6 text), leaving one empty row.
    ''' </summary>
    Sub DGV1_SETUP()
        With DataGridView1
            .Columns.Clear()
            .Columns.Add("SAAT", "SAAT")
            .Columns.Add("DAKİKA", "DAKİKA")
            .Columns.Add("SANİYE", "SANİYE")
            .Columns.Add("SÜRE", "SÜRE")
            .Columns.Add("SATIR1", "SATIR1")
            .Columns.Add("SATIR2", "SATIR2")
            .Columns.Add("SATIR3", "SATIR3")
            .RowTemplate.MinimumHeight = 32
            ' Seven empty strings, one per column.
            .Rows.Add("", "", "", "", "", "", "")
            ' The grid fills the form minus a 50-pixel margin on the right and bottom.
            .Width = Width - .Left - 50
            .Height = Height - .Top - 50
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' With the new-row placeholder off, every grid row is a real subtitle, so the loops
            ' over Rows.Count when saving never meet an empty editing row.
            .AllowUserToAddRows = False
            .Columns(0).Width = 100
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft

            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .TopLeftHeaderCell.Value = "SIRA"
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            For r = 0 To .Rows.Count - 1
                .Rows(r).HeaderCell.Value = (r + 1).ToString
            Next
            .RowHeadersWidth = 90
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            ' The first row becomes current, in the minute column.
            .CurrentCell = .Item(1, 0)
        End With
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    ''' <summary>
    ''' On a right-click the menu is rebuilt from scratch; clearing the items first means each click
    ''' handler is attached once to a fresh item rather than piling up across clicks.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        ContextMenuStrip1.Font = Me.Font
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ALTYAZI_TERMİNATÖR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ALTYAZI_TERMİNATÖR
            ContextMenuStrip1.Items.Add("ALTYAZI_AÇ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ALTYAZI_AÇ
            ContextMenuStrip1.Items.Add("ALTYAZI_KAYDET")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ALTYAZI_KAYDET
            ContextMenuStrip1.Items.Add("ALTYAZI_SIRALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ALTYAZI_SIRALA
            ContextMenuStrip1.Items.Add("KODGÖSTER")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KODGÖSTER
            ContextMenuStrip1.Items.Add("SATIR EKLE-ALTA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_SONRA
            ContextMenuStrip1.Items.Add("SEÇİLEN SATIRLARI SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SECILEN_SATIRLARI_SIL
            ' The display calls run only when there is a current cell, before the menu appears.
            If DataGridView1.CurrentCell IsNot Nothing Then
                SAAT_GÖSTER()
                DAKİKA_GÖSTER()
                SANİYE_GÖSTER()
                SÜRE_GÖSTER()
                SÜRE_GÖSTER()

            End If
            ' MousePosition is in screen coordinates, which this Show overload takes, so the menu
            ' opens at the pointer.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)

        End If

    End Sub
End Class
