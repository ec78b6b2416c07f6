''' <summary>
''' Fills columns 2, 3 and 4 of DataGridView1 with the hypotenuse, perimeter and area computed from
''' the legs in columns 0 and 1. This runs every time the current cell changes. Rows whose legs
''' cannot be used as numbers get blank results. The menu handler shows an RTF listing of the
''' handler in KOD_GÖSTER_RTF, in the same way as the input-box form but with a different default
''' file name.
''' </summary>
Public Class DIKUCGEN_TABLO
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged

        ' The loop stops one short of the last row. An empty grid or one with a single row runs no
        ' iterations, and each pass recomputes every row, not only the one that changed.
        For r = 0 To DataGridView1.RowCount - 2
            'HİPOTENÜS HESABI
            Try
                ' The cell values are Objects, so ^ is late-bound; text that cannot be converted
                ' throws InvalidCastException. Legs of 3 and 4 give a hypotenuse of 5.
                DataGridView1(2, r).Value = Math.Sqrt(
                    DataGridView1(0, r).Value ^ 2 + DataGridView1(1, r).Value ^ 2)
            Catch ex As InvalidCastException
                ' All three outputs are blanked so results from earlier values do not stay on a
                ' row whose input is now invalid, and Continue For moves to the next row.
                DataGridView1(2, r).Value = "" : DataGridView1(3, r).Value = "" : DataGridView1(4, r).Value = ""
                Continue For
            End Try
            'ÇEVRE HESABI
            DataGridView1(3, r).Value = Math.Sqrt(
               DataGridView1(0, r).Value ^ 2 + DataGridView1(1, r).Value ^ 2) _
            + DataGridView1(0, r).Value + DataGridView1(1, r).Value
            'ALAN HESABI
            DataGridView1(4, r).Value = DataGridView1(0, r).Value * DataGridView1(1, r).Value / 2


        Next

    End Sub

    Function KONU01()
        Dim myString As String
        ' The \cf codes index the colour table to highlight keywords, type names and REM comments
        ' in the listing of the handler.
        myString = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}" &
                  "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;}" &
                  "\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 DIKUCGEN_TABLO\cf3\par " &
                  "\par " &
                  " \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CurrentCellChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CurrentCellChanged\par " &
                  "\par " &
                  "  \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView1.RowCount - 2\par " &
                  "   \cf5 REM H\f1\u304?\f0 POTEN\f2\'dc\f0 S HESABI\cf3\par " &
                  "   DataGridView1(2, r).Value = \cf4 Math\cf3 .Sqrt( _\par " &
                  "       DataGridView1(0, r).Value ^ 2 + DataGridView1(1, r).Value ^ 2)\par " &
                  "   \cf5 REM \f2\'c7\f0 EVRE HESABI\cf3\par " &
                  "   DataGridView1(3, r).Value = \cf4 Math\cf3 .Sqrt( _\par " &
                  "      DataGridView1(0, r).Value ^ 2 + DataGridView1(1, r).Value ^ 2) _\par " &
                  "   + DataGridView1(0, r).Value + DataGridView1(1, r).Value\par " &
                  "   \cf5 REM ALAN HESABI\cf3\par " &
                  "   DataGridView1(4, r).Value = DataGridView1(0, r).Value * DataGridView1(1, r).Value / 2\par " &
                  "  \cf1 Next\cf3\par " &
                  "\par " &
                  " \cf1 End\cf3  \cf1 Sub\cf3\par " &
                  "\par " &
                  "\pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f3\fs29\par " &
                  "}"
        Return myString
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        ' The save dialog starts with this file name when the user saves from the code viewer.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "PROGRAM.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
