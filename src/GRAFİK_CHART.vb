' Draws two line graphs, y = 2x and y = x², on a chart form when it loads, and copies a picture of
' the finished chart to the clipboard. The form's Load handler runs the drawing routine once,
' which styles the axes, rebuilds the series, adds titles and then renders the chart into a
' bitmap. A button fills a second form's rich text box with a fixed RTF listing from KONU01 and
' shows that form.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing

Public Class GRAFİK_CHART
    Private Sub GRAFİK_CHART_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CHART1_DRAW_GRAPH()
    End Sub

    ''' <summary>
    ''' Every setting targets ChartAreas(0), Legends(0) and Titles(0), so the designer must supply
    ''' at least one chart area and one legend.
    ''' </summary>
    Sub CHART1_DRAW_GRAPH()

        Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font("Arial", 16)
        ' A crossing of 0 puts the X axis line at Y = 0 and, below, the Y axis at X = 0, so the
        ' axes meet at the origin instead of along the plot edges.
        Chart1.ChartAreas(0).AxisX.Crossing = 0
        Chart1.ChartAreas(0).AxisX.LineColor = Color.Black
        Chart1.ChartAreas(0).AxisX.LineWidth = 2
        Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
        ' Each # is an optional digit, so a label for 5 shows as "5" rather than "5.0", and -10
        ' shows as "-10".
        Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "##.#"
        Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90

        Chart1.ChartAreas(0).AxisY.LabelStyle.Font = New System.Drawing.Font("Arial", 16)
        Chart1.ChartAreas(0).AxisY.Crossing = 0
        Chart1.ChartAreas(0).AxisY.LineColor = Color.Black
        Chart1.ChartAreas(0).AxisY.LineWidth = 2
        Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
        Chart1.Legends(0).Font = New Font("ARIAL", 14, FontStyle.Bold Or FontStyle.Italic)
        ' Series is cleared so the two series added below are the only ones, which makes the "2X"
        ' and "X^2" names safe to use as lookup keys. Those names also become the legend text.
        Chart1.Series.Clear()

        ' Series.Add returns the new series, so its chart type can be set in the same statement.
        Chart1.Series.Add("2X").ChartType = DataVisualization.Charting.SeriesChartType.Line
        Chart1.Series("2X").Color = Color.Red
        Chart1.Series("2X").BorderWidth = 5
        ' X runs over 21 integers, giving points (-10,-20) through (0,0) to (10,20).
        For X = -10 To 10
            Chart1.Series("2X").Points.AddXY(X, 2 * X)
        Next

        Chart1.Series.Add("X^2").ChartType = DataVisualization.Charting.SeriesChartType.Line
        Chart1.Series("X^2").Color = Color.Blue
        Chart1.Series("X^2").BorderWidth = 5
        ' X ^ 2 yields a Double, so the points run (-10,100), (-5,25), (0,0) up to (10,100). On
        ' the shared Y axis the parabola rises far above the straight line at both ends.
        For X = -10 To 10
            Chart1.Series("X^2").Points.AddXY(X, X ^ 2)
        Next

        Chart1.ChartAreas(0).AxisX.TitleFont = New Font("Arial", 20, FontStyle.Regular Or FontStyle.Bold)
        ' The leading line break pushes the axis title one text line further from the rotated tick
        ' labels.
        Chart1.ChartAreas(0).AxisX.Title = vbCrLf & "X Ekseni"
        Chart1.ChartAreas(0).AxisY.TitleFont = New Font("Arial", 20, FontStyle.Regular Or FontStyle.Bold)

        Chart1.ChartAreas(0).AxisY.Title = "Y Ekseni"
        ' Titles is never cleared, so Titles(0) is this new title only when the collection was
        ' empty before this call.
        Chart1.Titles.Add("BAŞLIK1")
        Chart1.Titles(0).Text = "VB NET LINE GRAFİK UYGULAMALARI"
        Chart1.Titles(0).ForeColor = Color.Red
        Chart1.Titles(0).Font = New Font("Arial", 20, FontStyle.Regular Or FontStyle.Bold)

        ' The bitmap matches the control's current pixel size, and PrintPaint draws the whole
        ' chart into it through CIZ. CIZ is disposed before the clipboard call, after drawing has
        ' finished.
        Dim RESIM As New System.Drawing.Bitmap(Chart1.Width, Chart1.Height)
        Dim CIZ As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(RESIM)
        Chart1.Printing.PrintPaint(CIZ, New System.Drawing.Rectangle(System.Drawing.Point.Empty, Chart1.Size))
        CIZ.Dispose()
        Clipboard.SetImage(RESIM)
        ' RESIM is not disposed: under Mono the clipboard keeps this bitmap itself, not a copy.
    End Sub

    ''' <summary>
    ''' Returns a constant RTF document with a font table and a color table, whose body is a
    ''' color-coded listing of a Visual Basic class. The doubled quotes inside the literal become
    ''' single quotes in the RTF text.
    ''' </summary>
    Function KONU01()
        Dim CODE As String
        CODE = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 GRAF\f1\u304?\f0 K_CHART\cf3\par  \cf1 Private\cf3  \cf1 Sub\cf3  GRAF\f1\u304?\f0 K_CHART_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par   CHART1_DRAW_GRAPH()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Sub\cf3  CHART1_DRAW_GRAPH()\par   Chart1.ChartAreas(0).AxisX.LabelStyle.Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 16)\par   Chart1.ChartAreas(0).AxisX.Crossing = 0\par   Chart1.ChartAreas(0).AxisX.LineColor = \cf4 Color\cf3 .Black\par   Chart1.ChartAreas(0).AxisX.LineWidth = 2\par   Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.\cf4 ChartDashStyle\cf3 .NotSet\par   Chart1.ChartAreas(0).AxisX.LabelStyle.Format = \cf5 ""##.#""\cf3\par   Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90\par \par   Chart1.ChartAreas(0).AxisY.LabelStyle.Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 16)\par   Chart1.ChartAreas(0).AxisY.Crossing = 0\par   Chart1.ChartAreas(0).AxisY.LineColor = \cf4 Color\cf3 .Black\par   Chart1.ChartAreas(0).AxisY.LineWidth = 2\par   Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.\cf4 ChartDashStyle\cf3 .NotSet\par   Chart1.Legends(0).Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par   Chart1.Series.Clear()\par \par   Chart1.Series.Add(\cf5 ""2X""\cf3 ).ChartType = DataVisualization.Charting.\cf4 SeriesChartType\cf3 .Line\par   Chart1.Series(\cf5 ""2X""\cf3 ).Color = \cf4 Color\cf3 .Red\par   Chart1.Series(\cf5 ""2X""\cf3 ).BorderWidth = 5\par   \cf1 For\cf3  X = -10 \cf1 To\cf3  10\par    Chart1.Series(\cf5 ""2X""\cf3 ).Points.AddXY(X, 2 * X)\par   \cf1 Next\cf3\par \par   Chart1.Series.Add(\cf5 ""X^2""\cf3 ).ChartType = DataVisualization.Charting.\cf4 SeriesChartType\cf3 .Line\par   Chart1.Series(\cf5 ""X^2""\cf3 ).Color = \cf4 Color\cf3 .Blue\par   Chart1.Series(\cf5 ""X^2""\cf3 ).BorderWidth = 5\par   \cf1 For\cf3  X = -10 \cf1 To\cf3  10\par    Chart1.Series(\cf5 ""X^2""\cf3 ).Points.AddXY(X, X ^ 2)\par   \cf1 Next\cf3\par \par   Chart1.ChartAreas(0).AxisX.TitleFont = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 20, \cf4 FontStyle\cf3 .Regular \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold)\par   Chart1.ChartAreas(0).AxisX.Title = vbCrLf & \cf5 ""X Ekseni""\cf3\par   Chart1.ChartAreas(0).AxisY.TitleFont = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 20, \cf4 FontStyle\cf3 .Regular \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold)\par \par   Chart1.ChartAreas(0).AxisY.Title = \cf5 ""Y Ekseni""\cf3\par   Chart1.Titles.Add(\cf5 ""BA\f1\'aa\f0 LIK1""\cf3 )\par   Chart1.Titles(0).Text = \cf5 ""VB NET LINE GRAF\f1\u304?\f0 K UYGULAMALARI""\cf3\par   Chart1.Titles(0).ForeColor = \cf4 Color\cf3 .Red\par   Chart1.Titles(0).Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 20, \cf4 FontStyle\cf3 .Regular \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold)\par \par   \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  System.Drawing.\cf4 Bitmap\cf3 (Chart1.Width, Chart1.Height)\par   \cf1 Dim\cf3  CIZ \cf1 As\cf3  System.Drawing.\cf4 Graphics\cf3  = System.Drawing.\cf4 Graphics\cf3 .FromImage(RESIM)\par   Chart1.Printing.PrintPaint(CIZ, \cf1 New\cf3  System.Drawing.\cf4 Rectangle\cf3 (System.Drawing.\cf4 Point\cf3 .Empty, Chart1.Size))\par   \cf4 Clipboard\cf3 .SetImage(RESIM)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f2\fs29\par }"
        Return CODE
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The RTF is assigned before the zoom, and 1.6 enlarges the displayed text to 160 percent.
        ' FORM_CALL receives this form's Name, and Show opens the form without blocking this one.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "PROGRAM.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
