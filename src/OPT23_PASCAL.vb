' Builds Pascal's triangle from a number typed into TextBox1 and lays it out as a centred triangle
' in DataGridView1. It can also open a second form that shows a coloured RTF listing of the
' calculation. Button1_Click keeps each row as a Collection of numbers inside an outer Collection
' and computes each new row from the last one added. It then sizes the grid from the longest row
' and writes the values with a blank column between neighbours. The menu handler works on its own:
' it writes fixed RTF text into the RichTextBox of KOD_GÖSTER_RTF and shows that form.
Option Strict Off
Imports System.Text
Public Class OPT23_PASCAL

    Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Text that is not numeric is refused with a message before any row is built. Rows 0 and 1
        ' are seeded below, so the table always has max + 2 rows. For
        ' example, 6 gives 7 rows.
        Dim deger As Double
        If Not Double.TryParse(TextBox1.Text, deger) Then
            MessageBox.Show("Lütfen geçerli bir sayı girin.")
            Exit Sub
        End If
        ' With Option Strict Off the Double is converted to Integer implicitly, rounding to the
        ' nearest whole number with halves going to even. An input of 1 or less makes max zero or
        ' negative, so the loop below never runs and only the two seeded rows remain.
        Dim max As Integer = deger - 1
        Dim SATIR As New Collection : Dim SUTUN As Collection
        SUTUN = New Collection : SUTUN.Add(1) : SATIR.Add(SUTUN)
        SUTUN = New Collection : SUTUN.Add(1) : SUTUN.Add(1) : SATIR.Add(SUTUN)
        For A = 1 To max
            SUTUN = New Collection : SUTUN.Add(1)
            ' SATIR(SATIR.Count) is the newest row, and Collections are 1-based, so each B sums
            ' the neighbours at B-1 and B. From 1,2,1 this adds 3 and 3, and the closing 1 gives
            ' 1,3,3,1.
            For B = 2 To SATIR(SATIR.Count).COUNT
                ' Collection items are Object, so this indexing and addition are late bound, which
                ' Option Strict Off allows.
                SUTUN.Add(SATIR(SATIR.Count)(B - 1) + SATIR(SATIR.Count)(B))
            Next
            SUTUN.Add(1) : SATIR.Add(SUTUN)
        Next

        ' A row of n values needs 2n-1 columns so that an empty column sits between neighbours; 7
        ' values give 13 columns.
        DataGridView1.ColumnCount = Int(SATIR(SATIR.Count).count * 2) - 1
        ' Clearing first drops rows left from an earlier click before the new row count is set.
        DataGridView1.Rows.Clear()
        DataGridView1.RowCount = SATIR.Count

        ' Row headers start at 0 so each header matches the row's index in the triangle, while
        ' column headers below start at 1.
        For r = 1 To DataGridView1.Rows.Count
            DataGridView1.Rows(r - 1).HeaderCell.Value = (r - 1).ToString
        Next

        For C = 1 To DataGridView1.Columns.Count
            DataGridView1.Columns(C - 1).HeaderCell.Value = C.ToString
        Next

        ' With 2n-1 columns, ORTA starts at n-1, the centre column, where the single value of row
        ' 1 goes. Each row starts one column further left and steps by 2. For n=3 (5 columns), row
        ' 1 fills column 2, row 2 fills columns 1 and 3, and row 3 fills columns 0, 2 and 4, so
        ' the last row starts at column 0 and ends at the last column.
        Dim ORTA As Integer = DataGridView1.Columns.Count \ 2
        For R = 1 To SATIR.Count
            Dim ARA As Integer = 0
            For C = 1 To SATIR(R).COUNT
                DataGridView1(ORTA + ARA, R - 1).Value = SATIR(R)(C)
                ARA += 2
            Next
            ORTA -= 1
        Next
        ' Sizing runs after the cells are filled so that headers, rows and columns fit the written
        ' values.
        DataGridView1.AutoResizeRowHeadersWidth _
        (DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
        DataGridView1.AutoResizeRows()
        DataGridView1.ScrollBars = ScrollBars.Both
        DataGridView1.AutoResizeColumns()
    End Sub


    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' The listing is fixed text, so it does not change when Button1_Click changes.
        Dim sb As New StringBuilder
        ' In the colour table, \cf1 is blue for keywords, \cf3 is black for plain text, \cf4 is
        ' used for type names, and \highlight2 gives a white background.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;}")
        sb.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT23_PASCAL\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        sb.AppendLine("  \cf1 Dim\cf3  a\f1\'ba\f0 ama \cf1 As\cf3  \cf1 Integer\cf3  = TextBox1.Text - 1\par")
        sb.AppendLine("  \cf1 Dim\cf3  SATIR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3  : \cf1 Dim\cf3  SUTUN \cf1 As\cf3  \cf4 Collection\cf3\par")
        sb.AppendLine("  SUTUN = \cf1 New\cf3  \cf4 Collection\cf3  : SUTUN.Add(1) : SATIR.Add(SUTUN)\par")
        sb.AppendLine("  SUTUN = \cf1 New\cf3  \cf4 Collection\cf3  : SUTUN.Add(1) : SUTUN.Add(1) : SATIR.Add(SUTUN)\par")
        sb.AppendLine("  \cf1 For\cf3  A = 1 \cf1 To\cf3  a\f1\'ba\f0 ama\par")
        sb.AppendLine("   SUTUN = \cf1 New\cf3  \cf4 Collection\cf3  : SUTUN.Add(1)\par")
        sb.AppendLine("   \cf1 For\cf3  B = 2 \cf1 To\cf3  SATIR(SATIR.Count).COUNT\par")
        sb.AppendLine("    SUTUN.Add(SATIR(SATIR.Count)(B - 1) + SATIR(SATIR.Count)(B))\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   SUTUN.Add(1) : SATIR.Add(SUTUN)\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  DataGridView1.ColumnCount = Int(SATIR(SATIR.Count).count * 2) - 1\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine("  DataGridView1.RowCount = SATIR.Count\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  r = 1 \cf1 To\cf3  DataGridView1.Rows.Count\par")
        sb.AppendLine("   DataGridView1.Rows(r - 1).HeaderCell.Value = (r - 1).ToString\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  C = 1 \cf1 To\cf3  DataGridView1.Columns.Count\par")
        sb.AppendLine("   DataGridView1.Columns(C - 1).HeaderCell.Value = C.ToString\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        ' Backslashes are literal in VB strings, so "\\" reaches RTF as its escape for one
        ' backslash and displays the integer-division operator.
        sb.AppendLine("  \cf1 Dim\cf3  ORTA \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.Columns.Count \\ 2\par")
        sb.AppendLine("  \cf1 For\cf3  R = 1 \cf1 To\cf3  SATIR.Count\par")
        sb.AppendLine("   \cf1 Dim\cf3  ARA \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        sb.AppendLine("   \cf1 For\cf3  C = 1 \cf1 To\cf3  SATIR(R).COUNT\par")
        sb.AppendLine("    DataGridView1(ORTA + ARA, R - 1).Value = SATIR(R)(C)\par")
        sb.AppendLine("    ARA += 2\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   ORTA -= 1\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  DataGridView1.AutoResizeRowHeadersWidth _\par")
        sb.AppendLine("  (\cf4 DataGridViewRowHeadersWidthSizeMode\cf3 .AutoSizeToAllHeaders)\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine("  DataGridView1.ScrollBars = \cf4 ScrollBars\cf3 .Both\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        sb.AppendLine("\pard\cf0\highlight0\f2\fs29\par")
        sb.AppendLine("}")
        sb.AppendLine("")
        ' The form is reached through its default instance. It receives the RTF, a zoom, a preset
        ' save file name and this form's name in FORM_CALL, and Show opens it without blocking.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
