''' <summary>
''' Keeps an editable grid where each row holds one byte value in six forms: code, character, 8-bit
''' binary, octal, decimal and hexadecimal. The load handler seeds a single row and the KeyUp
''' handler recalculates, and both go through HESAPLA, which takes the column of the current cell as
''' the source for every row and rewrites that row's other columns from it. Every numeric source is
''' reduced modulo 256, so all columns of a row describe the same value from 0 to 255. Button1
''' builds a colour-highlighted RTF listing of this form's code and hands it to KOD_GÖSTER_RTF for
''' display.
''' </summary>
Public Class CHAR2BIN

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The seed row fills columns 0 and 1 with a consistent pair, code 65 and character A, so
        ' the recalculation below has a source value whichever of those two columns holds the
        ' current cell.
        DataGridView1.Rows.Add("65", "A")
        HESAPLA()

        ' The grid is sized once, leaving a 50 pixel margin on the right and bottom. For example,
        ' with a form width of 800 and a grid Left of 12, the width becomes 738. Later resizing of
        ' the form is not followed.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
    End Sub

    Private Sub DataGridView1_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp
        ' Every key release recalculates all rows, not only the edited one. The source column is
        ' wherever the current cell is when the key is released.
        HESAPLA()
    End Sub
    ''' <summary>
    ''' Runs only the branch whose index matches DGV.CurrentCell.ColumnIndex. That column is parsed
    ''' in its own base, reduced into 0..255 and written back in normalised form, and the other five
    ''' columns are regenerated. Rows whose source cell is Nothing are skipped. The first exception,
    ''' such as an unparsable digit, ends the whole pass: later rows keep their old values and
    ''' AutoResizeColumns is not reached.
    ''' </summary>
    Sub HESAPLA()
        Dim N As Integer
        Dim DGV As DataGridView = DataGridView1
        Try
            If DGV.CurrentCell.ColumnIndex = 0 Then
                For Each R As DataGridViewRow In DGV.Rows
                    If Not R.Cells(0).Value Is Nothing Then
                        ' CInt of the text followed by Mod 256 folds larger codes into a byte. For
                        ' example, 300 becomes 44, which fills the row with a comma, 00101100, 54,
                        ' 44 and 2c.
                        N = CInt(R.Cells(0).Value.ToString) Mod 256
                        ' The cell is rewritten with its own value Mod 256 through late binding,
                        ' so the displayed code matches N, for example 300 shown as 44.
                        R.Cells(0).Value = R.Cells(0).Value Mod 256
                        R.Cells(1).Value = Chr(N)
                        ' Pads the binary text to a fixed 8 digits by prefixing eight zeros and
                        ' keeping the rightmost eight. For N = 44, "00000000" & "101100" gives
                        ' "00000000101100", and Right(…, 8) gives "00101100".
                        R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, "0") & Convert.ToString(N, 2), 8)
                        R.Cells(3).Value = Convert.ToString(N, 8)
                        R.Cells(4).Value = Convert.ToString(N, 10)
                        ' Convert.ToString with base 16 produces lowercase digits without padding,
                        ' so 10 shows as "a" and 255 as "ff".
                        R.Cells(5).Value = Convert.ToString(N, 16)
                    End If
                Next
            End If

            If DGV.CurrentCell.ColumnIndex = 1 Then
                For Each R As DataGridViewRow In DGV.Rows
                    If Not R.Cells(1).Value Is Nothing Then
                        ' Only the first character typed is kept. Typing "AB" leaves "A", so the
                        ' character column always holds at most one character.
                        R.Cells(1).Value = Mid(R.Cells(1).Value, 1, 1)
                        ' Asc returns the character's code, for example 65 for "A". This branch
                        ' applies no Mod 256, so the code goes into column 0 as it is.
                        N = Asc(R.Cells(1).Value.ToString)
                        R.Cells(0).Value = N
                        R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, "0") & Convert.ToString(N, 2), 8)
                        R.Cells(3).Value = Convert.ToString(N, 8)
                        R.Cells(4).Value = Convert.ToString(N, 10)
                        R.Cells(5).Value = Convert.ToString(N, 16)
                    End If
                Next
            End If

            If DGV.CurrentCell.ColumnIndex = 2 Then
                For Each R As DataGridViewRow In DGV.Rows
                    If Not R.Cells(2).Value Is Nothing Then
                        ' Binary input is parsed in base 2 and then wrapped. For example,
                        ' "100000001" is 257, which becomes 1 and is written back as "00000001". A
                        ' digit other than 0 or 1 raises an exception and ends the pass.
                        N = Convert.ToInt32(R.Cells(2).Value.ToString, 2) Mod 256
                        R.Cells(0).Value = N
                        R.Cells(1).Value = Chr(N)
                        R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, "0") & Convert.ToString(N, 2), 8)
                        R.Cells(3).Value = Convert.ToString(N, 8)
                        R.Cells(4).Value = Convert.ToString(N, 10)
                        R.Cells(5).Value = Convert.ToString(N, 16)
                    End If
                Next
            End If

            If DGV.CurrentCell.ColumnIndex = 3 Then
                For Each R As DataGridViewRow In DGV.Rows
                    If Not R.Cells(3).Value Is Nothing Then
                        ' Octal input wraps the same way. For example, "777" is 511, which becomes
                        ' 255 and is written back as "377". The digits 8 and 9 are rejected by the
                        ' parse.
                        N = Convert.ToInt32(R.Cells(3).Value.ToString, 8) Mod 256
                        R.Cells(0).Value = N
                        R.Cells(1).Value = Chr(N)
                        R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, "0") & Convert.ToString(N, 2), 8)
                        R.Cells(3).Value = Convert.ToString(N, 8)
                        R.Cells(4).Value = Convert.ToString(N, 10)
                        R.Cells(5).Value = Convert.ToString(N, 16)
                    End If
                Next
            End If

            If DGV.CurrentCell.ColumnIndex = 4 Then
                For Each R As DataGridViewRow In DGV.Rows
                    If Not R.Cells(4).Value Is Nothing Then
                        ' The decimal column relies on late-bound Mod on the cell value, so text
                        ' such as "300" is converted before the remainder is taken, giving 44.
                        ' Text that is not numeric raises the exception handled below.
                        N = R.Cells(4).Value Mod 256
                        R.Cells(0).Value = N
                        R.Cells(1).Value = Chr(N)
                        R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, "0") & Convert.ToString(N, 2), 8)
                        R.Cells(3).Value = Convert.ToString(N, 8)
                        ' Rewrites the decimal column from N so it shows the wrapped value instead
                        ' of what was typed.
                        R.Cells(4).Value = Convert.ToString(N, 10)
                        R.Cells(5).Value = Convert.ToString(N, 16)
                    End If
                Next
            End If

            If DGV.CurrentCell.ColumnIndex = 5 Then
                For Each R As DataGridViewRow In DGV.Rows
                    If Not R.Cells(5).Value Is Nothing Then
                        ' Hex input is parsed in base 16 and wrapped. For example, "1FF" is 511,
                        ' which becomes 255 and is written back in lowercase as "ff".
                        N = Convert.ToInt32(R.Cells(5).Value.ToString, 16) Mod 256
                        R.Cells(0).Value = N
                        R.Cells(1).Value = Chr(N)
                        R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, "0") & Convert.ToString(N, 2), 8)
                        R.Cells(3).Value = Convert.ToString(N, 8)
                        R.Cells(4).Value = Convert.ToString(N, 10)
                        R.Cells(5).Value = Convert.ToString(N, 16)
                    End If
                Next
            End If

            ' Runs after the values change so that the column widths fit the new text, such as
            ' eight binary digits or a character.
            DGV.AutoResizeColumns()
        Catch ex As Exception
            ' Any failure is reported in a message box rather than propagated. Partially updated
            ' rows stay as they are.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an RTF document line by line, with each RTF paragraph ended by \par. The result goes
    ''' to the RichTextBox of KOD_GÖSTER_RTF, which is then shown.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Generate RTF source code
        Dim generator As New System.Text.StringBuilder
        ' The header declares two fonts. f0 is used for the listing text and f1 for the closing
        ' paragraph.
        generator.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Arial;}}")
        ' The colour table sets the \cfN indexes used below: cf1 is blue (0,0,255) for keywords,
        ' cf2 is black (0,0,0) for plain text, cf3 is 43,145,175 for the class name and cf4 is
        ' 163,21,21 for string literals. Index 0 is left as the default colour.
        generator.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        generator.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' \fs19 sets the listing size in half-points, which is 9.5 points. Each keyword is wrapped
        ' as \cf1 … \cf2 so that colour returns to plain black after it.
        generator.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 CHAR2BIN\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        ' The doubled quotes inside this VB literal produce single quote characters in the RTF, so
        ' the listing shows "65" and "A" as quoted strings in colour cf4.
        generator.AppendLine("  DataGridView1.Rows.Add(\cf4 ""65""\cf2 , \cf4 ""A""\cf2 )\par")
        generator.AppendLine("  HESAPLA()\par")
        generator.AppendLine("  DataGridView1.Width = \cf1 Me\cf2 .Width - DataGridView1.Left - 50\par")
        generator.AppendLine("  DataGridView1.Height = \cf1 Me\cf2 .Height - DataGridView1.Top - 50\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DataGridView1_KeyUp(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  KeyEventArgs) \cf1 Handles\cf2  DataGridView1.KeyUp\par")
        generator.AppendLine("  HESAPLA()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Sub\cf2  HESAPLA()\par")
        generator.AppendLine("  \cf1 Dim\cf2  N \cf1 As\cf2  \cf1 Integer\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  DGV \cf1 As\cf2  DataGridView = DataGridView1\par")
        generator.AppendLine("  \cf1 Try\cf2\par")
        ' Leading spaces before each listed line carry the indentation, since the RTF has no other
        ' indentation control here.
        generator.AppendLine("   \cf1 If\cf2  DGV.CurrentCell.ColumnIndex = 0 \cf1 Then\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DGV.Rows\par")
        generator.AppendLine("     \cf1 If\cf2  \cf1 Not\cf2  R.Cells(0).Value \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("      N = R.Cells(0).Value.ToString\par")
        generator.AppendLine("      R.Cells(0).Value = R.Cells(0).Value \cf1 Mod\cf2  256\par")
        generator.AppendLine("      R.Cells(1).Value = Chr(N)\par")
        generator.AppendLine("      R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, \cf4 ""0""\cf2 ) & Convert.ToString(N, 2), 8)\par")
        generator.AppendLine("      R.Cells(3).Value = Convert.ToString(N, 8)\par")
        generator.AppendLine("      R.Cells(4).Value = Convert.ToString(N, 10)\par")
        generator.AppendLine("      R.Cells(5).Value = Convert.ToString(N, 16)\par")
        generator.AppendLine("     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 If\cf2  DGV.CurrentCell.ColumnIndex = 1 \cf1 Then\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DGV.Rows\par")
        generator.AppendLine("     \cf1 If\cf2  \cf1 Not\cf2  R.Cells(1).Value \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("      R.Cells(1).Value = Mid(R.Cells(1).Value, 1, 1)\par")
        generator.AppendLine("      N = Asc(R.Cells(1).Value.ToString)\par")
        generator.AppendLine("      R.Cells(0).Value = N\par")
        generator.AppendLine("      R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, \cf4 ""0""\cf2 ) & Convert.ToString(N, 2), 8)\par")
        generator.AppendLine("      R.Cells(3).Value = Convert.ToString(N, 8)\par")
        generator.AppendLine("      R.Cells(4).Value = Convert.ToString(N, 10)\par")
        generator.AppendLine("      R.Cells(5).Value = Convert.ToString(N, 16)\par")
        generator.AppendLine("     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 If\cf2  DGV.CurrentCell.ColumnIndex = 2 \cf1 Then\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DGV.Rows\par")
        generator.AppendLine("     \cf1 If\cf2  \cf1 Not\cf2  R.Cells(2).Value \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("      N = Convert.ToInt32(R.Cells(2).Value.ToString, 2) \cf1 Mod\cf2  256\par")
        generator.AppendLine("      R.Cells(0).Value = N\par")
        generator.AppendLine("      R.Cells(1).Value = Chr(N)\par")
        generator.AppendLine("      R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, \cf4 ""0""\cf2 ) & Convert.ToString(N, 2), 8)\par")
        generator.AppendLine("      R.Cells(3).Value = Convert.ToString(N, 8)\par")
        generator.AppendLine("      R.Cells(4).Value = Convert.ToString(N, 10)\par")
        generator.AppendLine("      R.Cells(5).Value = Convert.ToString(N, 16)\par")
        generator.AppendLine("     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 If\cf2  DGV.CurrentCell.ColumnIndex = 3 \cf1 Then\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DGV.Rows\par")
        generator.AppendLine("     \cf1 If\cf2  \cf1 Not\cf2  R.Cells(3).Value \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("      N = Convert.ToInt32(R.Cells(3).Value.ToString, 8) \cf1 Mod\cf2  256\par")
        generator.AppendLine("      R.Cells(0).Value = N\par")
        generator.AppendLine("      R.Cells(1).Value = Chr(N)\par")
        generator.AppendLine("      R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, \cf4 ""0""\cf2 ) & Convert.ToString(N, 2), 8)\par")
        generator.AppendLine("      R.Cells(3).Value = Convert.ToString(N, 8)\par")
        generator.AppendLine("      R.Cells(4).Value = Convert.ToString(N, 10)\par")
        generator.AppendLine("      R.Cells(5).Value = Convert.ToString(N, 16)\par")
        generator.AppendLine("     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 If\cf2  DGV.CurrentCell.ColumnIndex = 4 \cf1 Then\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DGV.Rows\par")
        generator.AppendLine("     \cf1 If\cf2  \cf1 Not\cf2  R.Cells(4).Value \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("      N = R.Cells(4).Value \cf1 Mod\cf2  256\par")
        generator.AppendLine("      R.Cells(0).Value = N\par")
        generator.AppendLine("      R.Cells(1).Value = Chr(N)\par")
        generator.AppendLine("      R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, \cf4 ""0""\cf2 ) & Convert.ToString(N, 2), 8)\par")
        generator.AppendLine("      R.Cells(3).Value = Convert.ToString(N, 8)\par")
        generator.AppendLine("      R.Cells(4).Value = Convert.ToString(N, 10)\par")
        generator.AppendLine("      R.Cells(5).Value = Convert.ToString(N, 16)\par")
        generator.AppendLine("     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 If\cf2  DGV.CurrentCell.ColumnIndex = 5 \cf1 Then\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  R \cf1 As\cf2  DataGridViewRow \cf1 In\cf2  DGV.Rows\par")
        generator.AppendLine("     \cf1 If\cf2  \cf1 Not\cf2  R.Cells(5).Value \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2\par")
        generator.AppendLine("      N = Convert.ToInt32(R.Cells(5).Value.ToString, 16) \cf1 Mod\cf2  256\par")
        generator.AppendLine("      R.Cells(0).Value = N\par")
        generator.AppendLine("      R.Cells(1).Value = Chr(N)\par")
        generator.AppendLine("      R.Cells(2).Value = Microsoft.VisualBasic.Right(StrDup(8, \cf4 ""0""\cf2 ) & Convert.ToString(N, 2), 8)\par")
        generator.AppendLine("      R.Cells(3).Value = Convert.ToString(N, 8)\par")
        generator.AppendLine("      R.Cells(4).Value = Convert.ToString(N, 10)\par")
        generator.AppendLine("      R.Cells(5).Value = Convert.ToString(N, 16)\par")
        generator.AppendLine("     \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   DGV.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Catch\cf2  ex \cf1 As\cf2  Exception\par")
        generator.AppendLine("   MsgBox(ex.Message)\par")
        generator.AppendLine("  \cf1 End\cf2  \cf1 Try\cf2\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("")
        ' The last paragraph switches back to the default colour cf0 and font f1 at \fs29, which
        ' is 14.5 points, so text added after the listing does not continue in code style.
        generator.AppendLine("\pard\cf0\f1\fs29\par")
        ' This brace closes the group opened by {\rtf1 in the header. Without it the document is
        ' not well-formed RTF.
        generator.AppendLine("}")

        ' Display RTF source code
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = generator.ToString
        ' The text is shown at 1.5 times its size in the viewer. The RTF content itself is not
        ' changed.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5F
        ' Proposes a save name made from this form's Name plus ".DOC", so saved listings from
        ' different forms get distinct default names.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' Passes this form's Name to KOD_GÖSTER_RTF before it is shown, so the value is already
        ' set when the viewer opens.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()

    End Sub
End Class
