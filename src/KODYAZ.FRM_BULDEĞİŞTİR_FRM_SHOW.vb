' Builds and shows a modal find-and-replace input dialog each time it is called and reports
' whether the entry was confirmed. The grid, the dialog form, its two buttons and the result flag
' are class-level fields shared with the click and resize handlers that this method attaches. The
' grid outlives each dialog and is rebuilt on every call, while the form and buttons are created
' new each time. The result flag is reset first and read back only after ShowDialog returns, so
' the enter handler must set it while the dialog is open.
Imports MySql.Data.MySqlClient
Imports System.Management
Partial Public Class KODYAZ
    Inherits Form

    Public Function FRM_BULDEĞİŞTİR_FRM_SHOW() As Boolean
        ' Starts as False so that closing or cancelling without the enter handler changing it
        ' returns False.
        FRM_BULDEĞİŞTİR_CEVAP = False

        FRM_BULDEĞİŞTİR_DGV.BorderStyle = BorderStyle.Fixed3D
        FRM_BULDEĞİŞTİR_DGV.BackgroundColor = Color.White
        ' Clearing the columns also drops any rows from an earlier call, so the grid always ends
        ' up with exactly the two label rows added below.
        FRM_BULDEĞİŞTİR_DGV.Columns.Clear()
        FRM_BULDEĞİŞTİR_DGV.Columns.Add("İŞLEM", "İŞLEM")
        FRM_BULDEĞİŞTİR_DGV.Columns.Add("DEĞER", "DEĞER")

        FRM_BULDEĞİŞTİR_DGV.RowTemplate.MinimumHeight = 32
        ' Each row gets its label in column 0, and the user types the value into column 1.
        FRM_BULDEĞİŞTİR_DGV.Rows.Add("BUL")
        FRM_BULDEĞİŞTİR_DGV.Rows.Add("DEĞİŞTİR")

        FRM_BULDEĞİŞTİR_DGV.Size = New Size(500, 200)
        FRM_BULDEĞİŞTİR_DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        FRM_BULDEĞİŞTİR_DGV.AllowUserToAddRows = False
        FRM_BULDEĞİŞTİR_DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        FRM_BULDEĞİŞTİR_DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        FRM_BULDEĞİŞTİR_DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        FRM_BULDEĞİŞTİR_DGV.TopLeftHeaderCell.Value = "SIRA"
        FRM_BULDEĞİŞTİR_DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For i As Integer = 0 To FRM_BULDEĞİŞTİR_DGV.Rows.Count - 1
            FRM_BULDEĞİŞTİR_DGV.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
        FRM_BULDEĞİŞTİR_DGV.RowHeadersVisible = False
        FRM_BULDEĞİŞTİR_DGV.RowHeadersWidth = 90

        If FRM_BULDEĞİŞTİR_DGV.Rows.Count > 0 Then
            ' With two rows this scrolls so that row index 1 is the first one shown.
            FRM_BULDEĞİŞTİR_DGV.FirstDisplayedScrollingRowIndex = FRM_BULDEĞİŞTİR_DGV.Rows.Count - 1
        End If
        FRM_BULDEĞİŞTİR_DGV.Columns(0).ReadOnly = True
        FRM_BULDEĞİŞTİR_DGV.Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        FRM_BULDEĞİŞTİR_DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        ' Puts the cursor in the value cell of the first row so typing starts there.
        FRM_BULDEĞİŞTİR_DGV.CurrentCell = FRM_BULDEĞİŞTİR_DGV.Item(1, 0)

        FRM_BULDEĞİŞTİR_FRM = New Form
        FRM_BULDEĞİŞTİR_FRM.AutoScaleMode = AutoScaleMode.None
        FRM_BULDEĞİŞTİR_FRM.Font = New Font("ARIAL", 16)

        FRM_BULDEĞİŞTİR_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        FRM_BULDEĞİŞTİR_DGV.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomRight

        FRM_BULDEĞİŞTİR_FRM.Size = New Size(FRM_BULDEĞİŞTİR_DGV.Width + FRM_BULDEĞİŞTİR_DGV.Left + 100, FRM_BULDEĞİŞTİR_DGV.Height + FRM_BULDEĞİŞTİR_DGV.Top + 150)
        FRM_BULDEĞİŞTİR_FRM.StartPosition = FormStartPosition.CenterParent
        FRM_BULDEĞİŞTİR_FRM.Text = "BİLGİ GİRİŞİ"

        FRM_BULDEĞİŞTİR_BTN_ENTER = New Button()
        FRM_BULDEĞİŞTİR_BTN_CANCEL = New Button()

        FRM_BULDEĞİŞTİR_BTN_CANCEL.Text = "İPTAL"
        ' The Escape key clicks this button.
        FRM_BULDEĞİŞTİR_FRM.CancelButton = FRM_BULDEĞİŞTİR_BTN_CANCEL
        FRM_BULDEĞİŞTİR_BTN_CANCEL.Location = New Point(50, 20)
        FRM_BULDEĞİŞTİR_BTN_CANCEL.Size = New Size(150, 30)
        FRM_BULDEĞİŞTİR_BTN_ENTER.Text = "DEĞİŞTİR"
        FRM_BULDEĞİŞTİR_BTN_ENTER.Size = New Size(150, 30)
        FRM_BULDEĞİŞTİR_BTN_ENTER.Location = New Point(220, 20)

        Dim extra As Integer = 20
        ''FORM GENİŞLİĞİNE GÖRE BUTON YERLERİ İÇİN DEĞİŞKEN OLUŞTURUYORUM  
        Dim cl As Point

        ' This centres the pair of buttons with a 20-pixel gap. For a 600-pixel form the cancel
        ' button goes at (600-150-150-20)/2 = 140 and the enter button at 140+150+20 = 310.
        cl = New Point((FRM_BULDEĞİŞTİR_FRM.Width - FRM_BULDEĞİŞTİR_BTN_ENTER.Width - FRM_BULDEĞİŞTİR_BTN_CANCEL.Width - extra) / 2, 20)
        FRM_BULDEĞİŞTİR_BTN_CANCEL.Location = cl
        Dim dl As Point = New Point(cl.X + FRM_BULDEĞİŞTİR_BTN_ENTER.Width + extra, 20)
        FRM_BULDEĞİŞTİR_BTN_ENTER.Location = dl

        ' These checks add each control only if it is not already a child of the form.
        If FRM_BULDEĞİŞTİR_FRM.Contains(FRM_BULDEĞİŞTİR_BTN_CANCEL) = False Then FRM_BULDEĞİŞTİR_FRM.Controls.Add(FRM_BULDEĞİŞTİR_BTN_CANCEL)
        If FRM_BULDEĞİŞTİR_FRM.Contains(FRM_BULDEĞİŞTİR_BTN_ENTER) = False Then FRM_BULDEĞİŞTİR_FRM.Controls.Add(FRM_BULDEĞİŞTİR_BTN_ENTER)

        If FRM_BULDEĞİŞTİR_FRM.Contains(FRM_BULDEĞİŞTİR_DGV) = False Then FRM_BULDEĞİŞTİR_FRM.Controls.Add(FRM_BULDEĞİŞTİR_DGV)
        FRM_BULDEĞİŞTİR_DGV.Location = New Point(50, 60)
        FRM_BULDEĞİŞTİR_DGV.Select()

        ' Removing the handler before adding it keeps the button subscribed exactly once.
        RemoveHandler FRM_BULDEĞİŞTİR_BTN_ENTER.Click, AddressOf FRM_BULDEĞİŞTİR_BTN_ENTER_Click
        AddHandler FRM_BULDEĞİŞTİR_BTN_ENTER.Click, AddressOf FRM_BULDEĞİŞTİR_BTN_ENTER_Click

        RemoveHandler FRM_BULDEĞİŞTİR_FRM.Resize, AddressOf FRM_BULDEĞİŞTİR_FRM_Resize
        AddHandler FRM_BULDEĞİŞTİR_FRM.Resize, AddressOf FRM_BULDEĞİŞTİR_FRM_Resize
        ' Blocks until the dialog closes, during which the handlers run.
        FRM_BULDEĞİŞTİR_FRM.ShowDialog()
        Dim frmFont As Font = FRM_BULDEĞİŞTİR_FRM.Font
        ' Detaching the shared grid first keeps Dispose on the form from disposing it, so the next
        ' call can reuse it.
        FRM_BULDEĞİŞTİR_FRM.Controls.Remove(FRM_BULDEĞİŞTİR_DGV)
        FRM_BULDEĞİŞTİR_FRM.Dispose()
        frmFont.Dispose()
        Return FRM_BULDEĞİŞTİR_CEVAP
    End Function

End Class
