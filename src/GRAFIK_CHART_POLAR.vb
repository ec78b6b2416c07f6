''' <summary>
''' Draws a polar plot of Sin(3 * X) when the form loads, styles its axes, legend and title, then
''' renders the finished chart into a bitmap and puts it on the clipboard. A button fills the
''' KOD_GÖSTER_RTF form with the RTF listing returned by KONU01, sets its zoom, default save name
''' and FORM_CALL, and shows it. The drawing routine clears the series before adding the curve, so
''' running it again replaces the curve, but each run appends another title.
''' </summary>
Public Class GRAFİK_CHART_POLAR
    ''' <summary>
    ''' Load is the only caller of the drawing routine shown, so the chart and the clipboard image
    ''' are produced each time the form loads.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CHART1_DRAW_GRAPH()
    End Sub

    ''' <summary>
    ''' Styling comes first, then data and title, and the bitmap capture comes last so the copied
    ''' image contains everything set above.
    ''' </summary>
    Sub CHART1_DRAW_GRAPH()
        Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 16)
        ' A crossing of 0 draws each axis line through value zero of the other axis.
        Chart1.ChartAreas(0).AxisX.Crossing = 0
        Chart1.ChartAreas(0).AxisX.LineColor = Color.Black
        Chart1.ChartAreas(0).AxisX.LineWidth = 2
        ' The NotSet dash style leaves the major grid lines undrawn.
        Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
        Chart1.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Arial", 16)
        Chart1.ChartAreas(0).AxisY.Crossing = 0
        Chart1.ChartAreas(0).AxisY.LineColor = Color.Black
        Chart1.ChartAreas(0).AxisY.LineWidth = 2
        Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
        Chart1.Legends(0).Font = New Font("ARIAL", 14, FontStyle.Bold Or FontStyle.Italic)
        ' Clearing first means the index Count - 1 used below is 0, which is the series just
        ' added.
        Chart1.Series.Clear()

        Chart1.Series.Add("Sin(3 * X)")
        Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Polar
        Chart1.Series(Chart1.Series.Count - 1).Color = Color.Red
        Chart1.Series(Chart1.Series.Count - 1).BorderWidth = 5
        ' The fractional step makes X a Double, and repeatedly adding 0.1 builds up rounding
        ' error. The loop gives about 201 points, and whether X lands exactly on 10 depends on
        ' that rounding.
        For X = -10 To 10 Step 0.1
            ' The polar chart takes X as an angle in degrees, so the radians are converted. For
            ' example, X = 1 gives about 57.3 degrees with radius Sin(3) ≈ 0.141. Across the loop
            ' the angles span about -573 to 573 degrees, which is more than three full turns.
            Chart1.Series(Chart1.Series.Count - 1).Points.AddXY(X * 180 / Math.PI, Math.Sin(3 * X))
        Next

        ' Titles(0) below refers to the title added here only if the collection was empty before.
        ' On a second run, a new title is appended while the first one is restyled.
        Chart1.Titles.Add("BAŞLIK1")
        Chart1.Titles(0).Text = "VB NET POLAR GRAFİK UYGULAMALARI"
        Chart1.Titles(0).ForeColor = Color.Red
        Chart1.Titles(0).Font = New Font("Arial", 20, FontStyle.Regular Or FontStyle.Bold)

        ' The bitmap is sized to the control, so the rectangle passed to PrintPaint, starting at
        ' the origin, covers it exactly.
        Dim RESIM As New System.Drawing.Bitmap(Chart1.Width, Chart1.Height)
        Dim CIZ As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(RESIM)
        Chart1.Printing.PrintPaint(CIZ, New System.Drawing.Rectangle(System.Drawing.Point.Empty, Chart1.Size))
        ' The Graphics object is released before the bitmap goes to the clipboard, because drawing
        ' into the bitmap is already complete.
        CIZ.Dispose()
        Clipboard.Clear()
        Clipboard.SetImage(RESIM)
        ' RESIM is not disposed: under Mono the clipboard keeps this bitmap itself, not a copy.
    End Sub

    ''' <summary>
    ''' Returns RTF markup of this class's source with colored keywords, type names and strings. It
    ''' has no As clause, so the String comes back typed as Object.
    ''' </summary>
    Public Function KONU01()
        Dim KOD As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 GRAF\f1\u304?\f0 K_CHART_POLAR\cf3\par" &
            "  \cf1 Private\cf3  \cf1 Sub\cf3  Form3_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par" &
            "   CHART1_DRAW_GRAPH()\par" &
            "  \cf1 End\cf3  \cf1 Sub\cf3\par" &
            " \par" &
            "  \cf1 Sub\cf3  CHART1_DRAW_GRAPH()\par" &
            "   Chart1.ChartAreas(0).AxisX.LabelStyle.Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 16)\par" &
            "   Chart1.ChartAreas(0).AxisX.Crossing = 0\par" &
            "   Chart1.ChartAreas(0).AxisX.LineColor = \cf4 Color\cf3 .Black\par" &
            "   Chart1.ChartAreas(0).AxisX.LineWidth = 2\par" &
            "   Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.\cf4 ChartDashStyle\cf3 .NotSet\par" &
            "   Chart1.ChartAreas(0).AxisY.LabelStyle.Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 16)\par" &
            "   Chart1.ChartAreas(0).AxisY.Crossing = 0\par" &
            "   Chart1.ChartAreas(0).AxisY.LineColor = \cf4 Color\cf3 .Black\par" &
            "   Chart1.ChartAreas(0).AxisY.LineWidth = 2\par" &
            "   Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.\cf4 ChartDashStyle\cf3 .NotSet\par" &
            "   Chart1.Legends(0).Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par" &
            "   Chart1.Series.Clear()\par" &
            " \par" &
            "   Chart1.Series.Add(\cf5 ""Sin(3 * X)""\cf3 )\par" &
            "   Chart1.Series(Chart1.Series.Count - 1).ChartType = DataVisualization.Charting.\cf4 SeriesChartType\cf3 .Polar\par" &
            "   Chart1.Series(Chart1.Series.Count - 1).Color = \cf4 Color\cf3 .Red\par" &
            "   Chart1.Series(Chart1.Series.Count - 1).BorderWidth = 5\par" &
            "   \cf1 For\cf3  X = -10 \cf1 To\cf3  10 \cf1 Step\cf3  0.1\par" &
            "    Chart1.Series(Chart1.Series.Count - 1).Points.AddXY(X * 180 / \cf4 Math\cf3 .PI, \cf4 Math\cf3 .Sin(3 * X))\par" &
            "   \cf1 Next\cf3\par" &
            " \par" &
            "   Chart1.Titles.Add(\cf5 ""BA\f1\'aa\f0 LIK1""\cf3 )\par" &
            "   Chart1.Titles(0).Text = \cf5 ""VB NET POLAR GRAF\f1\u304?\f0 K UYGULAMALARI""\cf3\par" &
            "   Chart1.Titles(0).ForeColor = \cf4 Color\cf3 .Red\par" &
            "   Chart1.Titles(0).Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 20, \cf4 FontStyle\cf3 .Regular \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold)\par" &
            " \par" &
            "   \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  System.Drawing.\cf4 Bitmap\cf3 (Chart1.Width, Chart1.Height)\par" &
            "   \cf1 Dim\cf3  CIZ \cf1 As\cf3  System.Drawing.\cf4 Graphics\cf3  = System.Drawing.\cf4 Graphics\cf3 .FromImage(RESIM)\par" &
            "   Chart1.Printing.PrintPaint(CIZ, \cf1 New\cf3  System.Drawing.\cf4 Rectangle\cf3 (System.Drawing.\cf4 Point\cf3 .Empty, Chart1.Size))\par" &
            "   CIZ.Dispose()\par" &
            "   \cf4 Clipboard\cf3 .Clear()\par" &
            "   \cf4 Clipboard\cf3 .SetImage(RESIM)\par" &
            "  \cf1 End\cf3  \cf1 Sub\cf3\par" &
            " \pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f2\fs29\par }"
        Return KOD
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Uses the viewer form's default instance, so repeated clicks reuse that form and
        ' overwrite its text.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "PROGRAM.DOC"
        ' Stores this form's Name in the viewer's FORM_CALL field before the viewer is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
