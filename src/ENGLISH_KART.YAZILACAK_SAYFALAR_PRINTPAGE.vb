' Loads tab-separated word pairs from a text file into the grid and prints them as two-sided
' cards, up to 18 pairs per sheet. Button4 takes a row range and Button6 takes the selected rows,
' and both split those rows into pages of 18 with YAZILACAK or YAZILACAK_SECILEN. Each result is
' stored in YAZILACAK_SAYFALAR before Print is called. PrintPage then draws every page twice:
' first column 0 as the front, then column 1 as a mirrored back. Static counters in PrintPage
' carry the position from one page event to the next.
Imports System.Drawing.Printing
Partial Public Class ENGLISH_KART
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Holds the pages for the current print job as a 1-based Collection of pages, where each page
    ''' is a Collection of two-element arrays {column 0, column 1}. It must be set before
    ''' PrintDocument1.Print, because PrintPage reads it.
    ''' </summary>
    Dim YAZILACAK_SAYFALAR As Collection

    Private Sub ENGLISH_KART_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The built-in word list fills the grid when the form opens.
        DGV1_KELIMELER()
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "ENGLISH.TXT"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            '========================================
            DataGridView1.Rows.Clear()
            ' Each line is split on tabs, and its fields fill the row's cells in order.
            ' FileClose() with no arguments closes every file opened through FileOpen.
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
            While Not EOF(1)
                DataGridView1.Rows.Add(Split(LineInput(1), vbTab))
                DataGridView1.RowHeadersVisible = True
            End While
            FileClose()
            ' Row headers are numbered from 1, and the loop stops at Count - 2, so the last grid
            ' row gets no number.
            For SATIR = 0 To DataGridView1.Rows.Count - 2
                DataGridView1.Rows(SATIR).HeaderCell.Value = (SATIR + 1).ToString
            Next
            DataGridView1.AutoResizeColumns()
            DataGridView1.AutoResizeRows()
            '========================================
        End If

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' The startup path is wrapped in quotes so that a folder with spaces reaches Explorer as
        ' one argument.
        Shell("EXPLORER """ + Application.StartupPath + """", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            Dim R1 As Short, R2 As Short
            ' Bad input returns without printing, as does a range past the last grid row. If R1 >
            ' R2, the loop makes no pages and the Count check below skips printing.
            If Not Short.TryParse(TextBox1.Text, R1) OrElse Not Short.TryParse(TextBox2.Text, R2) OrElse R1 < 0 OrElse R2 >= DataGridView1.Rows.Count Then Return
            YAZILACAK_SAYFALAR = YAZILACAK(R1, R2)
            If YAZILACAK_SAYFALAR.Count > 0 Then PrintDocument1.Print()

        End If
    End Sub


    ''' <summary>
    ''' Pages the selected rows in the order SelectedRows lists them, using the same 18-per-page
    ''' chunking as YAZILACAK. An empty selection returns an empty Collection.
    ''' </summary>
    Function YAZILACAK_SECILEN()
        Dim YAKILAP As Collection = New Collection
        Dim YAKILAM As Collection = New Collection
        Dim INDEX
        For Each ROW In DataGridView1.SelectedRows
            INDEX = ROW.INDEX
            If (YAKILAM.Count >= 18) Then
                YAKILAP.Add(YAKILAM)
                YAKILAM = New Collection
            End If
            YAKILAM.Add(New Object() {DataGridView1.Item(0, INDEX).Value, DataGridView1.Item(1, INDEX).Value})
        Next
        If (YAKILAM.Count >= 1) Then
            YAKILAP.Add(YAKILAM)
            YAKILAM = New Collection
        End If

        Return (YAKILAP)

    End Function
    ''' <summary>
    ''' Collects rows R1 through R2 inclusive into pages of 18. A page is closed only when the next
    ''' item arrives, so the last, partial page is added after the loop. For example, rows 0 to 39
    ''' give pages of 18, 18 and 4.
    ''' </summary>
    Function YAZILACAK(ByVal R1 As Short, ByVal R2 As Short)

        Dim YAKILAP As Collection = New Collection
        Dim YAKILAM As Collection = New Collection
        For SATIR_INDEX As Short = CType(R1, Short) To CType(R2, Short)
            If (YAKILAM.Count >= 18) Then
                YAKILAP.Add(YAKILAM)
                YAKILAM = New Collection
            End If

            YAKILAM.Add(New Object() {DataGridView1.Item(0, SATIR_INDEX).Value, DataGridView1.Item(1, SATIR_INDEX).Value})
        Next
        If (YAKILAM.Count >= 1) Then
            YAKILAP.Add(YAKILAM)
            YAKILAM = New Collection
        End If
        Return (YAKILAP)

    End Function

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Any error in drawing is skipped, and execution goes on with the next statement.
        On Error Resume Next
        ' Static values persist between PrintPage events. SAYFA_INDEX is the current page
        ' (1-based), and YAZMA_ISEMI is 1 for the front side and 2 for the back side.
        Static SAYFA_INDEX = 1
        Static YAZMA_ISEMI = 1
        Dim SF As New StringFormat
        SF.LineAlignment = StringAlignment.Center
        SF.Alignment = StringAlignment.Center

        If YAZMA_ISEMI = 1 Then
            ' Items are laid out three per row at x = 194, 414 and 634, centred by SF. Each row
            ' starts 160 below the last, from y = 185, so 18 items fill six rows, down to y = 985.
            Dim X = 185
            For a = 1 To YAZILACAK_SAYFALAR(SAYFA_INDEX).COUNT
                '=============================================
                If (a Mod 3) = 1 Then
                    e.Graphics.DrawString(YAZILACAK_SAYFALAR(SAYFA_INDEX)(a)(0), Button5.Font, Brushes.Black, 194, X, SF)
                End If
                If (a Mod 3) = 2 Then
                    e.Graphics.DrawString(YAZILACAK_SAYFALAR(SAYFA_INDEX)(a)(0), Button5.Font, Brushes.Black, 414, X, SF)
                End If
                If (a Mod 3) = 0 Then
                    e.Graphics.DrawString(YAZILACAK_SAYFALAR(SAYFA_INDEX)(a)(0), Button5.Font, Brushes.Black, 634, X, SF)
                End If
                '=============================================
                If (a Mod 3) = 0 Then
                    X = X + 160
                End If
            Next
            YAZMA_ISEMI = 2
            ' The back of the same page always follows a front, so another page is requested
            ' without advancing SAYFA_INDEX.
            e.HasMorePages = True
            Return
        End If
        '++++++++++++++++++++++++++++++++++++++++++++
        If YAZMA_ISEMI = 2 Then
            Dim X = 185
            For a = 1 To YAZILACAK_SAYFALAR(SAYFA_INDEX).COUNT
                '=============================================
                If (a Mod 3) = 1 Then
                    ' The back mirrors the front horizontally: item 1 goes at 634 instead of 194.
                    ' After the sheet is flipped, each column-1 value then lies behind its
                    ' column-0 value.
                    e.Graphics.DrawString(YAZILACAK_SAYFALAR(SAYFA_INDEX)(a)(1), Button5.Font, Brushes.Black, 634, X, SF)
                End If
                If (a Mod 3) = 2 Then
                    e.Graphics.DrawString(YAZILACAK_SAYFALAR(SAYFA_INDEX)(a)(1), Button5.Font, Brushes.Black, 414, X, SF)
                End If
                If (a Mod 3) = 0 Then
                    e.Graphics.DrawString(YAZILACAK_SAYFALAR(SAYFA_INDEX)(a)(1), Button5.Font, Brushes.Black, 194, X, SF)
                End If
                '=============================================
                If (a Mod 3) = 0 Then
                    X = X + 160
                End If
            Next
            If YAZILACAK_SAYFALAR.Count > SAYFA_INDEX Then
                e.HasMorePages = True
            End If
            If YAZILACAK_SAYFALAR.Count = SAYFA_INDEX Then
                e.HasMorePages = False
                SAYFA_INDEX = 1
                YAZMA_ISEMI = 1
                Return
            End If
            YAZMA_ISEMI = 1
            SAYFA_INDEX = SAYFA_INDEX + 1
            Return
        End If


    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' If the dialog is cancelled, FontDialog1.Font keeps the value set here, so Button5's font
        ' stays the same. That font is used for all printed text.
        FontDialog1.Font = Button5.Font
        FontDialog1.ShowDialog()
        Button5.Font = FontDialog1.Font
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' Shares the print path with Button4 and differs only in how the pages are built.
            YAZILACAK_SAYFALAR = YAZILACAK_SECILEN()
            If YAZILACAK_SAYFALAR.Count > 0 Then PrintDocument1.Print()

        End If
    End Sub

End Class
