' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's Chart throws NotImplementedException in BeginInit).
' A plain chart control with only the members GRAFİK_CHART and GRAFİK_CHART_POLAR use: it keeps the points the code
' adds and draws them with GDI+ (Line: a polyline on X/Y axes; Polar: angle in degrees clockwise from the top, radius
' the Y value) with the titles, the axis titles and labels and a legend, on screen and through Printing.PrintPaint.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        Polar
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Solid
    End Enum

    Public Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each E As T In Me
                    If E.Name = name Then Return E
                Next
                Throw New ArgumentException("'" & name & "' bulunamadı.")
            End Get
        End Property
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim S As New Series With {.Name = name}
            Add(S)
            Return S
        End Function
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)

        Public Overloads Function Add(text As String) As Title
            Dim T As New Title With {.Name = text, .Text = text}
            Add(T)
            Return T
        End Function
    End Class

    Public Class LabelStyle
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property Format As String = ""
        Public Property Angle As Integer
    End Class

    Public Class Grid
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Axis
        Public Property LabelStyle As New LabelStyle
        Public Property MajorGrid As New Grid
        ''' <summary>Value of the other axis where this one is drawn; NaN: at the low edge.</summary>
        Public Property Crossing As Double = Double.NaN
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            ' Both values go through CDbl, so a DateTime or a non-numeric string throws here,
            ' whereas the Charting AddXY also accepts dates and takes a string X value as the
            ' point's label.
            Add(New DataPoint With {.XValue = CDbl(xValue), .YValues = {CDbl(yValue)}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class PrintingManager
        Private ReadOnly CHART As Chart

        Friend Sub New(owner As Chart)
            CHART = owner
        End Sub

        Public Sub PrintPaint(graphics As Graphics, position As Rectangle)
            CHART.DRAW(graphics, position)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Titles As New TitleCollection
        Public ReadOnly Property Printing As PrintingManager

        Public Sub New()
            Printing = New PrintingManager(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            DRAW(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>
        ''' Every series without its own Color gets this same blue, whereas the Charting chart gives
        ''' such series successive colors from its palette, with this blue as only the first.
        ''' </summary>
        Private Shared Function SERIES_COLOR(S As Series) As Color
            Return If(S.Color.IsEmpty, Color.FromArgb(65, 140, 240), S.Color)
        End Function

        ''' <summary>A round step (1, 2 or 5 times a power of ten) giving about 8 intervals over SPAN.</summary>
        Private Shared Function STEP_OF(SPAN As Double) As Double
            If SPAN <= 0 Then Return 1
            Dim RAW As Double = SPAN / 8
            Dim P As Double = Math.Pow(10, Math.Floor(Math.Log10(RAW)))
            For Each M As Double In {1, 2, 5, 10}
                If M * P >= RAW Then Return M * P
            Next
            Return 10 * P
        End Function

        Friend Sub DRAW(G As Graphics, R As Rectangle)
            G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            G.FillRectangle(New SolidBrush(BackColor), R)
            Dim TOP As Single = R.Top + 5
            For Each T As Title In Titles
                Dim SZ As SizeF = G.MeasureString(T.Text, T.Font)
                G.DrawString(T.Text, T.Font, New SolidBrush(T.ForeColor), R.Left + (R.Width - SZ.Width) / 2, TOP)
                TOP += SZ.Height + 5
            Next
            Dim RIGHT As Single = R.Right - 5
            ' All series go into one legend drawn with the first Legend's font, whatever their
            ' Legend property names, whereas the Charting chart lists each series in the legend it
            ' names.
            If Legends.Count > 0 AndAlso Series.Count > 0 Then
                Dim LF As Font = Legends(0).Font
                Dim W As Single = 0, H As Single = 0
                For Each S As Series In Series
                    Dim SZ As SizeF = G.MeasureString(S.Name, LF)
                    W = Math.Max(W, SZ.Width) : H = Math.Max(H, SZ.Height)
                Next
                W += 40
                Dim Y As Single = R.Top + (R.Height - H * Series.Count) / 2
                For Each S As Series In Series
                    G.DrawLine(New Pen(SERIES_COLOR(S), 5), RIGHT - W, Y + H / 2, RIGHT - W + 30, Y + H / 2)
                    G.DrawString(S.Name, LF, Brushes.Black, RIGHT - W + 35, Y)
                    Y += H
                Next
                RIGHT -= W + 10
            End If
            If ChartAreas.Count = 0 Then Exit Sub
            Dim AREA As New RectangleF(R.Left + 10, TOP + 5, RIGHT - R.Left - 10, R.Bottom - TOP - 15)
            If AREA.Width < 10 OrElse AREA.Height < 10 Then Exit Sub
            Dim POLAR As Boolean = Series.Count > 0 AndAlso Series.All(Function(S) S.ChartType = SeriesChartType.Polar)
            If POLAR Then
                DRAW_POLAR(G, AREA)
            Else
                ' All series are drawn in the first chart area, whatever their ChartArea property
                ' names, whereas the Charting chart draws each series in the area it names.
                DRAW_LINES(G, AREA, ChartAreas(0))
            End If
        End Sub

        Private Sub DRAW_LINES(G As Graphics, AREA As RectangleF, CA As ChartArea)
            Dim XS As New List(Of Double), YS As New List(Of Double)
            For Each S As Series In Series
                For Each P As DataPoint In S.Points
                    XS.Add(P.XValue) : YS.Add(P.YValues(0))
                Next
            Next
            If XS.Count = 0 Then XS.AddRange({0, 1}) : YS.AddRange({0, 1})
            Dim SX As Double = STEP_OF(XS.Max - XS.Min), SY As Double = STEP_OF(YS.Max - YS.Min)
            Dim X0 As Double = Math.Floor(XS.Min / SX) * SX, X1 As Double = Math.Ceiling(XS.Max / SX) * SX
            Dim Y0 As Double = Math.Floor(YS.Min / SY) * SY, Y1 As Double = Math.Ceiling(YS.Max / SY) * SY
            If X1 = X0 Then X1 = X0 + SX
            If Y1 = Y0 Then Y1 = Y0 + SY
            ' Room for the axis titles and the labels.
            Dim XTH As Single = If(CA.AxisX.Title = "", 0, G.MeasureString(CA.AxisX.Title, CA.AxisX.TitleFont).Height)
            Dim YTH As Single = If(CA.AxisY.Title = "", 0, G.MeasureString(CA.AxisY.Title, CA.AxisY.TitleFont).Height)
            Dim LH As Single = G.MeasureString("-000,0", CA.AxisX.LabelStyle.Font).Width
            Dim LW As Single = G.MeasureString("-000,0", CA.AxisY.LabelStyle.Font).Width
            Dim PA As New RectangleF(AREA.Left + YTH + LW, AREA.Top + 10, AREA.Width - YTH - LW - 10, AREA.Height - XTH - LH - 10)
            If PA.Width < 10 OrElse PA.Height < 10 Then Exit Sub
            Dim PX = Function(Q As Double) CSng(PA.Left + (Q - X0) / (X1 - X0) * PA.Width)
            Dim PY = Function(Q As Double) CSng(PA.Bottom - (Q - Y0) / (Y1 - Y0) * PA.Height)
            ' Axis lines where the other axis is at Crossing (within the range), else at the low edge.
            Dim AXY As Single = If(Double.IsNaN(CA.AxisX.Crossing) OrElse CA.AxisX.Crossing < Y0 OrElse CA.AxisX.Crossing > Y1, PA.Bottom, PY(CA.AxisX.Crossing))
            Dim AYX As Single = If(Double.IsNaN(CA.AxisY.Crossing) OrElse CA.AxisY.Crossing < X0 OrElse CA.AxisY.Crossing > X1, PA.Left, PX(CA.AxisY.Crossing))
            Dim GRIDPEN As New Pen(Color.LightGray, 1)
            Dim V As Double = X0
            While V <= X1 + SX / 2
                If CA.AxisX.MajorGrid.LineDashStyle <> ChartDashStyle.NotSet Then G.DrawLine(GRIDPEN, PX(V), PA.Top, PX(V), PA.Bottom)
                Dim T As String = V.ToString(CA.AxisX.LabelStyle.Format)
                Dim SZ As SizeF = G.MeasureString(T, CA.AxisX.LabelStyle.Font)
                Dim ST As Drawing2D.GraphicsState = G.Save()
                G.TranslateTransform(PX(V), AXY + 3)
                G.RotateTransform(CA.AxisX.LabelStyle.Angle)
                If CA.AxisX.LabelStyle.Angle = 0 Then
                    G.DrawString(T, CA.AxisX.LabelStyle.Font, Brushes.Black, -SZ.Width / 2, 0)
                Else
                    G.DrawString(T, CA.AxisX.LabelStyle.Font, Brushes.Black, -SZ.Width, -SZ.Height / 2)
                End If
                G.Restore(ST)
                V += SX
            End While
            V = Y0
            While V <= Y1 + SY / 2
                If CA.AxisY.MajorGrid.LineDashStyle <> ChartDashStyle.NotSet Then G.DrawLine(GRIDPEN, PA.Left, PY(V), PA.Right, PY(V))
                Dim T As String = V.ToString(CA.AxisY.LabelStyle.Format)
                Dim SZ As SizeF = G.MeasureString(T, CA.AxisY.LabelStyle.Font)
                G.DrawString(T, CA.AxisY.LabelStyle.Font, Brushes.Black, AYX - SZ.Width - 3, PY(V) - SZ.Height / 2)
                V += SY
            End While
            G.DrawLine(New Pen(CA.AxisX.LineColor, CA.AxisX.LineWidth), PA.Left, AXY, PA.Right, AXY)
            G.DrawLine(New Pen(CA.AxisY.LineColor, CA.AxisY.LineWidth), AYX, PA.Top, AYX, PA.Bottom)
            If XTH > 0 Then
                Dim SZ As SizeF = G.MeasureString(CA.AxisX.Title, CA.AxisX.TitleFont)
                G.DrawString(CA.AxisX.Title, CA.AxisX.TitleFont, Brushes.Black, PA.Left + (PA.Width - SZ.Width) / 2, AREA.Bottom - SZ.Height)
            End If
            If YTH > 0 Then
                Dim SZ As SizeF = G.MeasureString(CA.AxisY.Title, CA.AxisY.TitleFont)
                Dim ST As Drawing2D.GraphicsState = G.Save()
                G.TranslateTransform(AREA.Left, PA.Top + (PA.Height + SZ.Width) / 2)
                G.RotateTransform(-90)
                G.DrawString(CA.AxisY.Title, CA.AxisY.TitleFont, Brushes.Black, 0, 0)
                G.Restore(ST)
            End If
            G.SetClip(PA)
            For Each S As Series In Series
                If S.Points.Count = 0 Then Continue For
                Dim PTS As PointF() = S.Points.Select(Function(P) New PointF(PX(P.XValue), PY(P.YValues(0)))).ToArray
                If PTS.Length = 1 Then
                    G.FillEllipse(New SolidBrush(SERIES_COLOR(S)), PTS(0).X - S.BorderWidth, PTS(0).Y - S.BorderWidth, 2 * S.BorderWidth, 2 * S.BorderWidth)
                Else
                    G.DrawLines(New Pen(SERIES_COLOR(S), S.BorderWidth), PTS)
                End If
            Next
            G.ResetClip()
        End Sub

        Private Sub DRAW_POLAR(G As Graphics, AREA As RectangleF)
            Dim LF As Font = ChartAreas(0).AxisX.LabelStyle.Font
            Dim LS As SizeF = G.MeasureString("360", LF)
            Dim RAD As Single = Math.Min(AREA.Width, AREA.Height) / 2 - LS.Width - 5
            If RAD < 5 Then Exit Sub
            Dim C As New PointF(AREA.Left + AREA.Width / 2, AREA.Top + AREA.Height / 2)
            Dim RMAX As Double = 0
            For Each S As Series In Series
                For Each P As DataPoint In S.Points
                    RMAX = Math.Max(RMAX, Math.Abs(P.YValues(0)))
                Next
            Next
            If RMAX = 0 Then RMAX = 1
            Dim AXPEN As New Pen(ChartAreas(0).AxisX.LineColor, ChartAreas(0).AxisX.LineWidth)
            G.DrawEllipse(AXPEN, C.X - RAD, C.Y - RAD, 2 * RAD, 2 * RAD)
            ' Angle labels every 30 degrees, clockwise from the top.
            For A As Integer = 0 To 330 Step 30
                Dim RA As Double = A * Math.PI / 180
                Dim DX As Single = Math.Sin(RA), DY As Single = -Math.Cos(RA)
                G.DrawLine(Pens.LightGray, C.X, C.Y, C.X + DX * RAD, C.Y + DY * RAD)
                Dim SZ As SizeF = G.MeasureString(A.ToString, LF)
                G.DrawString(A.ToString, LF, Brushes.Black, C.X + DX * (RAD + SZ.Width / 2 + 3) - SZ.Width / 2, C.Y + DY * (RAD + SZ.Height / 2 + 3) - SZ.Height / 2)
            Next
            G.DrawLine(New Pen(ChartAreas(0).AxisY.LineColor, ChartAreas(0).AxisY.LineWidth), C.X, C.Y, C.X, C.Y - RAD)
            For Each S As Series In Series
                If S.Points.Count < 2 Then Continue For
                Dim PTS As PointF() = S.Points.Select(Function(P)
                                                          Dim RA As Double = P.XValue * Math.PI / 180
                                                          Dim RR As Double = P.YValues(0) / RMAX * RAD
                                                          Return New PointF(CSng(C.X + RR * Math.Sin(RA)), CSng(C.Y - RR * Math.Cos(RA)))
                                                      End Function).ToArray
                G.DrawLines(New Pen(SERIES_COLOR(S), S.BorderWidth), PTS)
            Next
        End Sub
    End Class

End Namespace
