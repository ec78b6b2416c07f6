' Builds a monthly loan repayment schedule in a grid, and can show a colour-highlighted RTF
' listing of its own load and calculation code. The Load handler fills a fixed BSMV/KKDF reference
' grid and sets default inputs. Button1_Click reads the interest rate, the two tax factors, the
' instalment count, the principal and the start date from the controls, works out a level payment,
' then steps the balance month by month, adding an opening-balance row, one row per instalment and
' a totals row. Button2_Click only assembles RTF text and hands it to the KOD_GÖSTER_RTF form. The
' handlers share no fields; they meet only through the controls.
Imports System.Text

Public Class OPT19_FAIZ

  Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ComboBox1.SelectedIndex = 1
    ComboBox2.SelectedIndex = 1
    ' Today becomes text in the current culture's short date format, and Button1_Click converts it
    ' back with the same culture, so text typed in another format can throw InvalidCastException
    ' there.
    TextBox4.Text = Today

    ' DataGridView2 only displays fixed text; no handler reads its cells, so changing them does
    ' not affect the schedule.
    DataGridView2.Rows.Add("VAR", "VAR", "YOK")
    DataGridView2.Rows.Add("VAR", "YOK", "YOK")

    DataGridView2.Rows(0).HeaderCell.Value = "BSMV"
    DataGridView2.Rows(1).HeaderCell.Value = "KKDF"
    DataGridView2.AutoResizeRows()
    ' Mono's AutoResizeRows leaves the rows lower than the font, and Mono draws no text in such a row.
    For Each R As DataGridViewRow In DataGridView2.Rows : R.Height = Math.Max(R.Height, TextRenderer.MeasureText("Ag", DataGridView2.DefaultCellStyle.Font).Height + 4) : Next
    DataGridView2.AutoResizeColumns()
    DataGridView2.AutoResizeRowHeadersWidth(
        DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders)
    ' Clears the default selection so no cell shows as highlighted when the form opens.
    DataGridView2.ClearSelection()
  End Sub

  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    Dim FAIZORANI, BSMV_ORANI, KKDF_ORANI, TAKSIT_SAYISI, BORÇ As Double, İLK_TARİH As Date
    Dim AYLIK_ÖDEME, ANA_PARA_AYLIK, FAİZ_AYLIK, BSMV_AYLIK, KKDF_AYLIK, KALAN_AYLIK As Double
    ' With implicit conversion, each control's text becomes a Double or Date using the current
    ' culture; empty or non-numeric text throws before DataGridView1 is cleared, so the previous
    ' schedule stays visible.
    FAIZORANI = TextBox1.Text
    BSMV_ORANI = ComboBox1.Text
    KKDF_ORANI = ComboBox2.Text
    TAKSIT_SAYISI = TextBox2.Text
    BORÇ = TextBox3.Text
    İLK_TARİH = TextBox4.Text

    ' BSMV and KKDF are charged as fractions of the interest, so the effective monthly rate is the
    ' interest rate times (1 + both factors). For example, 2, 0.05 and 0.15 give 2 × 1.2 / 100 =
    ' 0.024. The principal is negated so that Pmt returns a positive payment.
    AYLIK_ÖDEME = Pmt(FAIZORANI * (1 + BSMV_ORANI + KKDF_ORANI) / 100, TAKSIT_SAYISI, BORÇ * -1)
    KALAN_AYLIK = BORÇ
    ' Clearing first lets repeated clicks rebuild the schedule instead of appending to it;
    ' RowTemplate.Height must be set before rows are added, because only rows created afterwards
    ' take it.
    DataGridView1.Rows.Clear()
    DataGridView1.RowTemplate.Height = 32
    ' Row 0 holds only the opening balance, in the remaining-balance column, and has blank payment
    ' cells.
    DataGridView1.Rows.Add("", "", "", "", "", Math.Round(BORÇ, 2))
    Dim AYLIK_ÖDEME_TOP, ANA_PARA_AYLIK_TOP, FAİZ_AYLIK_TOP, BSMV_AYLIK_TOP, KKDF_AYLIK_TOP As Double

    ' R takes the type of TAKSIT_SAYISI (Double); a count below 1 adds no instalment rows.
    For R = 1 To TAKSIT_SAYISI
      ' Each month's interest is charged on the balance left after the previous month, and the
      ' taxes are taken from that interest. This split reproduces the rate given to Pmt. With 1000
      ' borrowed at 0.024 over one month, the payment is 1024, the charges are 20 + 1 + 3, the
      ' principal is 1000, and the remaining balance is 0.
      FAİZ_AYLIK = FAIZORANI * KALAN_AYLIK / 100
      BSMV_AYLIK = FAİZ_AYLIK * BSMV_ORANI
      KKDF_AYLIK = FAİZ_AYLIK * KKDF_ORANI
      ANA_PARA_AYLIK = AYLIK_ÖDEME - FAİZ_AYLIK - BSMV_AYLIK - KKDF_AYLIK
      ' Values are kept unrounded here and rounded only for display, so rounding errors do not
      ' build up in the balance.
      KALAN_AYLIK -= ANA_PARA_AYLIK
      AYLIK_ÖDEME_TOP += AYLIK_ÖDEME
      ANA_PARA_AYLIK_TOP += ANA_PARA_AYLIK
      FAİZ_AYLIK_TOP += FAİZ_AYLIK
      BSMV_AYLIK_TOP += BSMV_AYLIK
      KKDF_AYLIK_TOP += KKDF_AYLIK

      ' The first instalment falls one month after the start date; DateAdd clamps to the last day
      ' of shorter months, so 31 January gives 28 or 29 February.
      Dim TAR As Date = DateAdd(DateInterval.Month, R, İLK_TARİH)

      ' The date is assembled by hand as day/month/year with two-digit day and month, so its shape
      ' does not depend on the culture's date format.
      DataGridView1.Rows.Add(Math.Round(AYLIK_ÖDEME, 2), Math.Round(ANA_PARA_AYLIK, 2),
                             Math.Round(FAİZ_AYLIK, 2), Math.Round(BSMV_AYLIK, 2), Math.Round(KKDF_AYLIK, 2),
                             Math.Round(KALAN_AYLIK, 2),
                             Format(TAR.Day, "00") & "/" &
                             Format(TAR.Month, "00") & "/" &
                             TAR.Year)
    Next

    DataGridView1.ClearSelection()
    ' The totals get a row of their own after the last instalment (DataGridView1 has no new-row
    ' placeholder: Mono shows no values in it). This loop numbers rows 1 to Count-2, which are the
    ' instalments. Row 0 (opening balance) and the totals row are left unnumbered.
    DataGridView1.Rows.Add()
    For r As Integer = 1 To DataGridView1.Rows.Count - 2 : DataGridView1.Rows(r).HeaderCell.Value = (r).ToString : Next
    ' The last row is the totals row.
    DataGridView1.Rows(DataGridView1.Rows.Count - 1).HeaderCell.Value() = "TOP"
    ' Only the five amount columns get totals; the balance and date cells of the totals row stay
    ' empty. The principal total comes out equal to the borrowed amount, apart from floating-point
    ' error.
    DataGridView1(0, DataGridView1.Rows.Count - 1).Value = Math.Round(AYLIK_ÖDEME_TOP, 2)
    DataGridView1(1, DataGridView1.Rows.Count - 1).Value = Math.Round(ANA_PARA_AYLIK_TOP, 2)
    DataGridView1(2, DataGridView1.Rows.Count - 1).Value = Math.Round(FAİZ_AYLIK_TOP, 2)
    DataGridView1(3, DataGridView1.Rows.Count - 1).Value = Math.Round(BSMV_AYLIK_TOP, 2)
    DataGridView1(4, DataGridView1.Rows.Count - 1).Value = Math.Round(KKDF_AYLIK_TOP, 2)
    ' Scrolls the grid so the totals row is in view after a long schedule.
    DataGridView1.FirstDisplayedScrollingRowIndex = Me.DataGridView1.RowCount - 1
    DataGridView2.ClearSelection()
  End Sub

  ''' <summary>
  ''' Builds an RTF document line by line and passes it to the KOD_GÖSTER_RTF form, which is reached
  ''' through its VB default instance.
  ''' </summary>
  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    Dim Kod As New StringBuilder()

    ' The header declares code page 1254, the Consolas and Arial fonts and a colour table; \cfN
    ' picks colour N from that table: 1 for keywords, 3 for plain text, 4 for type names and 5 for
    ' string literals.
    Kod.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
    Kod.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
    ' \highlight2 gives a white background, and \fs19 sets the size in half-points, which is 9.5
    ' pt; \par ends each listed line.
    Kod.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT19_FAIZ\cf3\par")
    Kod.AppendLine("\par")
    Kod.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .Load\par")
    Kod.AppendLine("  ComboBox1.SelectedIndex = 1\par")
    Kod.AppendLine("  ComboBox2.SelectedIndex = 1\par")
    Kod.AppendLine("  TextBox4.Text = Today\par")
    Kod.AppendLine("\par")
    ' Each doubled quote inside a VB literal yields one quote character, so the listing shows
    ' ordinary string literals.
    Kod.AppendLine("  DataGridView2.Rows.Add(\cf5 ""VAR""\cf3 , \cf5 ""VAR""\cf3 , \cf5 ""YOK""\cf3 )\par")
    Kod.AppendLine("  DataGridView2.Rows.Add(\cf5 ""VAR""\cf3 , \cf5 ""YOK""\cf3 , \cf5 ""YOK""\cf3 )\par")
    Kod.AppendLine("\par")
    Kod.AppendLine("  DataGridView2.Rows(0).HeaderCell.Value = \cf5 ""BSMV""\cf3\par")
    Kod.AppendLine("  DataGridView2.Rows(1).HeaderCell.Value = \cf5 ""KKDF""\cf3\par")
    Kod.AppendLine("  DataGridView2.AutoResizeRows()\par")
    Kod.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView2.Rows : R.Height = \cf4 Math\cf3 .Max(R.Height, \cf4 TextRenderer\cf3 .MeasureText(\cf5 ""Ag""\cf3 , DataGridView2.DefaultCellStyle.Font).Height + 4) : \cf1 Next\cf3\par")
    Kod.AppendLine("  DataGridView2.AutoResizeColumns()\par")
    Kod.AppendLine("  DataGridView2.AutoResizeRowHeadersWidth( _\par")
    Kod.AppendLine("      \cf4 DataGridViewRowHeadersWidthSizeMode\cf3 .AutoSizeToDisplayedHeaders)\par")
    Kod.AppendLine("  DataGridView2.ClearSelection()\par")
    Kod.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
    Kod.AppendLine("\par")
    Kod.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
    Kod.AppendLine("  \cf1 Dim\cf3  FAIZORANI, BSMV_ORANI, KKDF_ORANI, TAKSIT_SAYISI, BOR\f1\'c7\f0  \cf1 As\cf3  \cf1 Double\cf3 , \f2\u304?\f0 LK_TAR\f2\u304?\f0 H \cf1 As\cf3  \cf1 Date\cf3\par")
    Kod.AppendLine("  \cf1 Dim\cf3  AYLIK_\f1\'d6\f0 DEME, ANA_PARA_AYLIK, FA\f2\u304?\f0 Z_AYLIK, BSMV_AYLIK, KKDF_AYLIK, KALAN_AYLIK \cf1 As\cf3  \cf1 Double\cf3\par")
    Kod.AppendLine("  FAIZORANI = TextBox1.Text\par")
    Kod.AppendLine("  BSMV_ORANI = ComboBox1.Text\par")
    Kod.AppendLine("  KKDF_ORANI = ComboBox2.Text\par")
    Kod.AppendLine("  TAKSIT_SAYISI = TextBox2.Text\par")
    Kod.AppendLine("  BOR\f1\'c7\f0  = TextBox3.Text\par")
    Kod.AppendLine("  \f2\u304?\f0 LK_TAR\f2\u304?\f0 H = TextBox4.Text\par")
    Kod.AppendLine("\par")
    Kod.AppendLine("  AYLIK_\f1\'d6\f0 DEME = Pmt(FAIZORANI * (1 + BSMV_ORANI + KKDF_ORANI) / 100, TAKSIT_SAYISI, BOR\f1\'c7\f0  * -1)\par")
    Kod.AppendLine("  KALAN_AYLIK = BOR\f1\'c7\f0\par")
    Kod.AppendLine("  DataGridView1.Rows.Clear()\par")
    Kod.AppendLine("  DataGridView1.RowTemplate.Height = 32\par")
    Kod.AppendLine("  DataGridView1.Rows.Add(\cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf4 Math\cf3 .Round(BOR\f1\'c7\f0 , 2))\par")
    Kod.AppendLine("  \cf1 Dim\cf3  AYLIK_\f1\'d6\f0 DEME_TOP, ANA_PARA_AYLIK_TOP, FA\f2\u304?\f0 Z_AYLIK_TOP, BSMV_AYLIK_TOP, KKDF_AYLIK_TOP \cf1 As\cf3  \cf1 Double\cf3\par")
    Kod.AppendLine("  \cf1 For\cf3  R = 1 \cf1 To\cf3  TAKSIT_SAYISI\par")
    Kod.AppendLine("   FA\f2\u304?\f0 Z_AYLIK = FAIZORANI * KALAN_AYLIK / 100\par")
    Kod.AppendLine("   BSMV_AYLIK = FA\f2\u304?\f0 Z_AYLIK * BSMV_ORANI\par")
    Kod.AppendLine("   KKDF_AYLIK = FA\f2\u304?\f0 Z_AYLIK * KKDF_ORANI\par")
    Kod.AppendLine("   ANA_PARA_AYLIK = AYLIK_\f1\'d6\f0 DEME - FA\f2\u304?\f0 Z_AYLIK - BSMV_AYLIK - KKDF_AYLIK\par")
    Kod.AppendLine("   KALAN_AYLIK -= ANA_PARA_AYLIK\par")
    Kod.AppendLine("   AYLIK_\f1\'d6\f0 DEME_TOP += AYLIK_\f1\'d6\f0 DEME\par")
    Kod.AppendLine("   ANA_PARA_AYLIK_TOP += ANA_PARA_AYLIK\par")
    Kod.AppendLine("   FA\f2\u304?\f0 Z_AYLIK_TOP += FA\f2\u304?\f0 Z_AYLIK\par")
    Kod.AppendLine("   BSMV_AYLIK_TOP += BSMV_AYLIK\par")
    Kod.AppendLine("   KKDF_AYLIK_TOP += KKDF_AYLIK\par")
    Kod.AppendLine("\par")
    Kod.AppendLine("   \cf1 Dim\cf3  TAR \cf1 As\cf3  \cf1 Date\cf3  = DateAdd(\cf4 DateInterval\cf3 .Month, R, \f2\u304?\f0 LK_TAR\f2\u304?\f0 H)\par")
    Kod.AppendLine("\par")
    Kod.AppendLine("   DataGridView1.Rows.Add(\cf4 Math\cf3 .Round(AYLIK_\f1\'d6\f0 DEME, 2), \cf4 Math\cf3 .Round(ANA_PARA_AYLIK, 2), _\par")
    Kod.AppendLine("                          \cf4 Math\cf3 .Round(FA\f2\u304?\f0 Z_AYLIK, 2), \cf4 Math\cf3 .Round(BSMV_AYLIK, 2), \cf4 Math\cf3 .Round(KKDF_AYLIK, 2), _\par")
    Kod.AppendLine("                          \cf4 Math\cf3 .Round(KALAN_AYLIK, 2), _\par")
    Kod.AppendLine("                          Format(TAR.Day, \cf5 ""00""\cf3 ) & \cf5 ""/""\cf3  & _\par")
    Kod.AppendLine("                          Format(TAR.Month, \cf5 ""00""\cf3 ) & \cf5 ""/""\cf3  & _\par")
    Kod.AppendLine("                          TAR.Year)\par")
    Kod.AppendLine("  \cf1 Next\cf3\par")
    Kod.AppendLine("\par")
    Kod.AppendLine("  DataGridView1.ClearSelection()\par")
    Kod.AppendLine("  \cf1 For\cf3  r = 1 \cf1 To\cf3  DataGridView1.Rows.Count - 2 : DataGridView1.Rows(r).HeaderCell.Value = (r).ToString : \cf1 Next\cf3\par")
    Kod.AppendLine("  DataGridView1.Rows(DataGridView1.Rows.Count - 1).HeaderCell.Value() = \cf5 ""TOP""\cf3\par")
    Kod.AppendLine("  DataGridView1(0, DataGridView1.Rows.Count - 1).Value = \cf4 Math\cf3 .Round(AYLIK_\f1\'d6\f0 DEME_TOP, 2)\par")
    Kod.AppendLine("  DataGridView1(1, DataGridView1.Rows.Count - 1).Value = \cf4 Math\cf3 .Round(ANA_PARA_AYLIK_TOP, 2)\par")
    Kod.AppendLine("  DataGridView1(2, DataGridView1.Rows.Count - 1).Value = \cf4 Math\cf3 .Round(FA\f2\u304?\f0 Z_AYLIK_TOP, 2)\par")
    Kod.AppendLine("  DataGridView1(3, DataGridView1.Rows.Count - 1).Value = \cf4 Math\cf3 .Round(BSMV_AYLIK_TOP, 2)\par")
    Kod.AppendLine("  DataGridView1(4, DataGridView1.Rows.Count - 1).Value = \cf4 Math\cf3 .Round(KKDF_AYLIK_TOP, 2)\par")
    Kod.AppendLine("  DataGridView1.FirstDisplayedScrollingRowIndex = \cf1 Me\cf3 .DataGridView1.RowCount - 1\par")
    Kod.AppendLine("  DataGridView2.ClearSelection()\par")
    Kod.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
    Kod.AppendLine("\par")
    Kod.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
    ' Resets paragraph, colour and highlight settings before the closing brace, so text added
    ' later in the box is not coloured like code.
    Kod.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
    Kod.AppendLine("}")
    Kod.AppendLine("")
    ' Assigning Rtf parses the whole string; an unbalanced brace in the text above would make it
    ' invalid RTF.
    KOD_GÖSTER_RTF.RichTextBox1.Rtf = Kod.ToString
    KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
    ' Presets the file name the other form's save dialog proposes.
    KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "BAŞARI (Datagridview).DOC"
    ' Passes this form's name to KOD_GÖSTER_RTF; Show opens it without blocking this form.
    KOD_GÖSTER_RTF.FORM_CALL = Me.Name
    KOD_GÖSTER_RTF.Show()
  End Sub

End Class
