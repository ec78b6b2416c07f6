' Fills a grid with Visual Basic data types each time the form is activated. Each row gives a
' type's category, its size in bytes and a sample declaration. A menu click builds a colored RTF
' listing of that same fill code and hands it to the KOD_GÖSTER_RTF form to display. The RTF lines
' are written by hand to match the Activated handler, so changing a grid row needs the matching
' RTF line changed too.
Imports System.Text

Public Class DEGISGEN_TIPI
    ''' <summary>
    ''' Activated fires on every return to the form, so clearing first keeps the ten rows from
    ''' piling up.
    ''' </summary>
    Private Sub DEGISGEN_TIPI_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("Bayt", "TAMSAYI", 1, "Dim HARF As Byte")
        DataGridView1.Rows.Add("Boolean", "TAMSAYI", 2, "Dim CEVAP As Boolean")
        DataGridView1.Rows.Add("Integer", "TAMSAYI", 4, "Dim YAS As Integer")
        DataGridView1.Rows.Add("Short", "TAMSAYI", 2, "Dim CAP As Short")
        DataGridView1.Rows.Add("Long", "TAMSAYI", 8, "Dim ALAN As Long")
        DataGridView1.Rows.Add("Single", "ONDALIKLI SAYI", 4, "Dim ALIS_FIATI As Single")
        DataGridView1.Rows.Add("Double", "ONDALIKLI SAYI", 8, "Dim TOPLAM_MALIYET As Double")
        ' The size column holds mixed values: numbers, the string "8" for Date, and an empty
        ' string for String.
        DataGridView1.Rows.Add("Date", "TARİH", "8", "Dim DOGUM_TARIHI As Date")
        DataGridView1.Rows.Add("Char", "KARAKTER", 2, "Dim HARF As Char")
        DataGridView1.Rows.Add("String", "METİN", "", "Dim AD_SOYAD As String")
        ' Sizing after every row is added lets rows and columns fit their widest text, and each
        ' row resize raises RowHeightChanged below.
        DataGridView1.AutoResizeRows()
        DataGridView1.AutoResizeColumns()
    End Sub

    ' Mono's auto-size leaves the rows lower than the 20,25 pt text needs, and then draws no text.
    Private Sub DataGridView1_RowHeightChanged(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView1.RowHeightChanged
        ' Max only ever raises a row: with a measured text height of 30, a row at 22 becomes 34
        ' while a row at 40 stays 40.
        e.Row.Height = Math.Max(e.Row.Height, TextRenderer.MeasureText("Ag", DataGridView1.DefaultCellStyle.Font).Height + 4)
    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click

        Dim RTF As New StringBuilder

        ' The header sets code page 1254 and a font table; \f3, Arial TUR, is used only in the
        ' final paragraph.
        RTF.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Index 1 is blue for keywords, 2 black for plain text, 3 teal for the class name and 4
        ' dark red for strings, picked below by \cfN.
        RTF.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        RTF.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 DEGISGEN_TIPI\cf2\par")
        RTF.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DEGISGEN_TIPI_Activated(\cf1 ByVal\cf2  sender \cf1 As\cf2  \cf1 Object\cf2 , \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .Activated\par")
        RTF.AppendLine("  DataGridView1.Rows.Clear()\par")
        ' Doubled quotes in the literal put single quote marks into the RTF, so string literals
        ' appear as written.
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Bayt""\cf2 , \cf4 ""TAMSAYI""\cf2 , 1, \cf4 ""Dim HARF As Byte""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Boolean""\cf2 , \cf4 ""TAMSAYI""\cf2 , 2, \cf4 ""Dim CEVAP As Boolean""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Integer""\cf2 , \cf4 ""TAMSAYI""\cf2 , 4, \cf4 ""Dim YAS As Integer""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Short""\cf2 , \cf4 ""TAMSAYI""\cf2 , 2, \cf4 ""Dim CAP As Short""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Long""\cf2 , \cf4 ""TAMSAYI""\cf2 , 8, \cf4 ""Dim ALAN As Long""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Single""\cf2 , \cf4 ""ONDALIKLI SAYI""\cf2 , 4, \cf4 ""Dim ALIS_FIATI As Single""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Double""\cf2 , \cf4 ""ONDALIKLI SAYI""\cf2 , 8, \cf4 ""Dim TOPLAM_MALIYET As Double""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Date""\cf2 , \cf4 ""TAR\f1\u304?\f0 H""\cf2 , \cf4 ""8""\cf2 , \cf4 ""Dim DOGUM_TARIHI As Date""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Char""\cf2 , \cf4 ""KARAKTER""\cf2 , 2, \cf4 ""Dim HARF As Char""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.Rows.Add(\cf4 ""String""\cf2 , \cf4 ""MET\f1\u304?\f0 N""\cf2 , \cf4 """"\cf2 , \cf4 ""Dim AD_SOYAD As String""\cf2 )\par")
        RTF.AppendLine("  DataGridView1.AutoResizeRows()\par")
        RTF.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        RTF.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        RTF.AppendLine("\par")
        ' The last paragraph resets the color and switches to Arial TUR at 14.5 pt, because fs
        ' counts half-points.
        RTF.AppendLine("\pard\cf1 End\cf2  \cf1 Class\cf0\f3\fs29\par")
        RTF.AppendLine("}")
        RTF.AppendLine("")


        ' The whole document goes in with one assignment, then a 1.5 zoom and the default save
        ' name KONU.DOC are set.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = RTF.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
