' Builds a numbered row table in DataGridView1 from eleven values read out of DGVDXY2, once
' FRMDXY2_SHOW returns "ENTER". The rows are gathered in a Collection of ArrayLists in a fixed
' order: four header rows, a pair of rows at each point of an X/Y grid, rows running the full
' length of each axis, then three closing rows. The table is then copied into the grid, numbered
' and scrolled to its end.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    Private Sub MİLLERE_KAMA_KANALI_AÇMA_DXY2()
        For Each ROW1 As DataGridViewRow In DGVDXY2.Rows
            ' Dots become commas before the dialog opens and before the Double conversions below
            ' read these cells.
            ROW1.Cells(1).Value = Replace(ROW1.Cells(1).Value, ".", ",")
        Next
        If FRMDXY2_SHOW() <> "ENTER" Then Exit Sub
        Dim YARIMM1 As Double = DGVDXY2.Item(1, 0).Value
        Dim TOOLDIA1 As Double = DGVDXY2.Item(1, 1).Value
        Dim TOOLDIA2 As Double = DGVDXY2.Item(1, 2).Value
        Dim STEP1 As Double = DGVDXY2.Item(1, 3).Value
        Dim FINSTEP1 As Double = DGVDXY2.Item(1, 4).Value
        Dim XSTEP1 As Double = DGVDXY2.Item(1, 5).Value
        Dim XSTEP2 As Double = DGVDXY2.Item(1, 6).Value
        Dim YSTEP2 As Double = DGVDXY2.Item(1, 7).Value
        Dim YARIM1 As Double = DGVDXY2.Item(1, 8).Value
        Dim DUSEYBOY2 As Double = DGVDXY2.Item(1, 9).Value
        Dim YATAYBOY2 As Double = DGVDXY2.Item(1, 10).Value
        TB01_YATAY_BOY.Text = YARIM1
        TB02_DUSEY_BOY.Text = DUSEYBOY2
        TB03_KALINLIK.Text = YATAYBOY2
        Dim GRID1 As DataGridView = DataGridView1
        Dim LİSTC As New Collection
        ' A zero or below-one value ends the method before the grid is cleared, so DataGridView1
        ' keeps its earlier rows.
        If YARIMM1 = 0 Then Exit Sub
        If STEP1 = 0 Then Exit Sub
        If FINSTEP1 < 1 OrElse XSTEP2 < 1 Then Exit Sub
        ' PASS1 counts 0.5 steps in the absolute value of STEP1, so STEP1 = -2 gives 4.
        Dim PASS1 As Double = Math.Abs(STEP1 / 0.5)
        LİSTC.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))
        LİSTC.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))
        LİSTC.Add(New ArrayList(New Object() {"", "", "", "0", "0", "10", "1", YARIMM1, "1", ""}))
        LİSTC.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))
        Dim XYAT As New ArrayList
        ' Holds FINSTEP1 X positions, so TOOLDIA1 = 5, XSTEP1 = 2 and FINSTEP1 = 3 give 5, 7 and
        ' 9.
        For xy As Double = 0 To FINSTEP1 - 1
            XYAT.Add(TOOLDIA1 + XSTEP1 * xy)
        Next
        Dim XYUK As New ArrayList
        For xy As Double = 0 To XSTEP2 - 1
            XYUK.Add(TOOLDIA2 + YSTEP2 * xy)
        Next
        For Z0 As Integer = 0 To XYAT.Count - 1
            For Z9 As Integer = 0 To XYUK.Count - 1
                LİSTC.Add(New ArrayList(New Object() {"", "00", "", XYAT(Z0), XYUK(Z9), "2", "", "", "", ""}))
                LİSTC.Add(New ArrayList(New Object() {"", "81", "", "", "", STEP1, "", "", "60", ""}))
            Next
            ' Reversing after each X column makes the next column visit the Y positions in the
            ' opposite order, so the path zigzags.
            XYUK.Reverse()
        Next
        ' Sorting puts the smallest value at index 0 and the largest last, so Y positions 4 and 6
        ' give a span of 2 on the next rows.
        XYAT.Sort()
        XYUK.Sort()
        LİSTC.Add(New ArrayList(New Object() {"", "00", "", XYAT(0), XYUK(0), "2", "", "", "", ""}))
        LİSTC.Add(New ArrayList(New Object() {"", "79", "", "0", XYUK(XYUK.Count - 1) - XYUK(0), STEP1, "", PASS1, "60", ""}))
        LİSTC.Add(New ArrayList(New Object() {"", "00", "", XYAT(XYAT.Count - 1), XYUK(0), "2", "", "", "", ""}))
        LİSTC.Add(New ArrayList(New Object() {"", "79", "", "0", XYUK(XYUK.Count - 1) - XYUK(0), STEP1, "", PASS1, "60", ""}))
        ' Adds one row pair per Y position, each starting at the smallest X and spanning the whole
        ' X range.
        For Z8 As Integer = 0 To XYUK.Count - 1
            LİSTC.Add(New ArrayList(New Object() {"", "00", "", XYAT(0), XYUK(Z8), "2", "", "", "", ""}))
            LİSTC.Add(New ArrayList(New Object() {"", "79", "", XYAT(XYAT.Count - 1) - XYAT(0), "0", STEP1, "", PASS1, "60", ""}))
        Next
        LİSTC.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
        LİSTC.Add(New ArrayList(New String() {"", "", "5", "", "", "", "", "", "", ""}))
        LİSTC.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))
        ' The grid is cleared only after every row has been built.
        GRID1.Rows.Clear()
        For Each LIST As ArrayList In LİSTC
            GRID1.Rows.Add(LIST.ToArray())
        Next
        For Each ROW1 As DataGridViewRow In GRID1.Rows
            ' Rows are numbered from 1.
            ROW1.Cells(0).Value = ROW1.Index + 1
        Next
        If GRID1.Rows.Count > 0 Then GRID1.FirstDisplayedScrollingRowIndex = GRID1.Rows.Count - 1

    End Sub

End Class
