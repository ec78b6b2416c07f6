''' <summary>
''' Turns rows of quadratic coefficients in a grid into discriminants and roots, recomputing every
''' row each time the current cell changes. Columns 0 to 2 hold A, B and C, column 3 gets DELTA, and
''' columns 4 and 5 get the two roots or YOK. A second handler keeps each row tall enough for the
''' grid font. KONU01 supplies the listing that the menu item sends to the KOD_GÖSTER_RTF viewer,
''' following the same steps as the input-box form.
''' </summary>
Public Class DENKLEM2_TABLO
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        Dim A, B, C, DELTA As Double

        ' RowCount - 2 leaves out the last row, which is the blank new-row line when the grid lets
        ' users add rows. The whole grid is redone on every event, not just the edited row.
        For R = 0 To DataGridView1.RowCount - 2

            ' The root cells are cleared first, so a row that fails to convert is left blank and
            ' keeps no result from a previous pass.
            DataGridView1(4, R).Value = "" : DataGridView1(5, R).Value = ""
            Try
                ' Each cell Value is an Object that is converted to Double when assigned. An empty
                ' cell holding Nothing becomes 0, while text that is not a number raises
                ' InvalidCastException, which blanks DELTA for that row.
                A = DataGridView1(0, R).Value : B = DataGridView1(1, R).Value
                C = DataGridView1(2, R).Value
            Catch ex As InvalidCastException
                DataGridView1(3, R).Value = ""
                Continue For
            End Try
            ' Rounding to three decimals makes a value such as 0.0001 count as 0, so nearly equal
            ' roots show as a single root; A=1, B=-3, C=2 gives DELTA 1.
            DELTA = Math.Round(B ^ 2 - 4 * A * C, 3)
            DataGridView1(3, R).Value = DELTA
            If DELTA < 0 Then
                DataGridView1(4, R).Value = "YOK"
                DataGridView1(5, R).Value = "YOK"
            ElseIf DELTA = 0 Then
                ' (-B / 2) / A equals -B/(2A), so A=1, B=2, C=1 puts -1 here.
                DataGridView1(4, R).Value = (-B / 2) / A
                DataGridView1(5, R).Value = "YOK"
            ElseIf DELTA > 0 Then
                ' Column 4 gets the plus root: A=1, B=-3, C=2 shows 2 here and 1 in column 5,
                ' which is the reverse of the order used in the input-box form.
                DataGridView1(4, R).Value = (-B + (DELTA ^ 0.5)) / (2 * A)
                DataGridView1(5, R).Value = (-B - (DELTA ^ 0.5)) / (2 * A)
            End If
            ' Resizing runs after every row, so sizes follow the longest text written so far.
            DataGridView1.AutoResizeRows()
            DataGridView1.AutoResizeColumns()
        Next

    End Sub

    ' Mono's auto-size leaves the rows lower than the 36 pt text needs, and then draws no text.
    Private Sub DataGridView1_RowHeightChanged(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView1.RowHeightChanged
        ' Measuring "Ag" gives a line height that covers ascenders and descenders, and 4 pixels of
        ' padding are added. Taking the maximum means this never shrinks a row, and when the
        ' assignment raises this event again the row is already tall enough.
        e.Row.Height = Math.Max(e.Row.Height, TextRenderer.MeasureText("Ag", DataGridView1.DefaultCellStyle.Font).Height + 4)
    End Sub
    ''' <summary>
    ''' Returns the RTF listing for the viewer, built the same way as in the input-box form. Its
    ''' color table has one more entry: \cf5 marks the REM lines and string literals move to \cf6.
    ''' </summary>
    Function KONU01()
        Dim txt As String
        txt = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}"
        txt = txt & "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}"
        txt = txt & "\viewkind4\uc1"
        txt = txt & "\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 DENKLEM2_TABLO\cf3\par "
        txt = txt & "\par "
        txt = txt & " \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CurrentCellChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CurrentCellChanged\par "
        txt = txt & "  \cf5 REM On Error Resume Next\cf3\par "
        txt = txt & "  \cf1 Dim\cf3  A, B, C, DELTA \cf1 As\cf3  \cf1 Double\cf3\par "
        txt = txt & "\par "
        txt = txt & "  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.RowCount - 2\par "
        txt = txt & "   DataGridView1(4, R).Value = \cf6 """"\cf3  : DataGridView1(5, R).Value = \cf6 """"\cf3\par "
        txt = txt & "   A = DataGridView1(0, R).Value : B = DataGridView1(1, R).Value\par "
        txt = txt & "   C = DataGridView1(2, R).Value\par "
        txt = txt & "   DELTA = \cf4 Math\cf3 .Round(B ^ 2 - 4 * A * C, 3)\par "
        txt = txt & "   DataGridView1(3, R).Value = DELTA\par "
        txt = txt & "   \cf1 If\cf3  DELTA < 0 \cf1 Then\cf3\par "
        txt = txt & "    DataGridView1(4, R).Value = \cf6 ""YOK""\cf3\par "
        txt = txt & "    DataGridView1(5, R).Value = \cf6 ""YOK""\cf3\par "
        txt = txt & "   \cf1 ElseIf\cf3  DELTA = 0 \cf1 Then\cf3\par "
        txt = txt & "    \cf5 REM MsgBox(""E\f1\'aa\u304?\f0 T"")\cf3\par "
        txt = txt & "    DataGridView1(4, R).Value = -B / 2 / A\par "
        txt = txt & "    DataGridView1(5, R).Value = \cf6 ""YOK""\cf3\par "
        txt = txt & "   \cf1 ElseIf\cf3  DELTA > 0 \cf1 Then\cf3\par "
        txt = txt & "    DataGridView1(4, R).Value = (-B + DELTA ^ 0.5) / (2 * A)\par "
        txt = txt & "    DataGridView1(5, R).Value = (-B - DELTA ^ 0.5) / (2 * A)\par "
        txt = txt & "   \cf1 End\cf3  \cf1 If\cf3\par "
        txt = txt & "   DataGridView1.AutoResizeRows()\par "
        txt = txt & "   DataGridView1.AutoResizeColumns()\par "
        txt = txt & "  \cf1 Next\cf3\par "
        txt = txt & "\par "
        txt = txt & " \cf1 End\cf3  \cf1 Sub\cf3\par "
        txt = txt & "\par "
        txt = txt & "\pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f2\fs29\par "
        txt = txt & "}"
        KONU01 = txt
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        ' This file name is only the name offered when the viewer's save dialog opens.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "DENKLEM2D_TABLO.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
