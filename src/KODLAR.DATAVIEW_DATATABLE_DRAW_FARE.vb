' Stores a library of Visual Basic sample snippets as text, grouped by topic: DataView sorting and
' filtering, loading distinct values into a ComboBox, chart and PictureBox drawing, reading a
' delimited file into a DataTable, images from resources, custom mouse cursors and right-click
' menus. Each function builds a fresh Collection, adds a one-element string array holding the
' topic title, then one array per snippet line, and returns the Collection. Empty strings act as
' blank separator lines. None of the snippets run here, and the functions share no state, so they
' can be called in any order.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    Function DATAVIEW_SIRALAMA_ÖRNEKLERİ()
        Dim MyCodes As New Collection
        MyCodes.Add({"DATAVIEW SIRALAMA ÖRNEKLERİ"})

        MyCodes.Add({"TABLE1.DefaultView.Sort = ""SIRA DESC"""})
        MyCodes.Add({"TABLE1.DefaultView.Sort = ""SIRA ASC"""})
        MyCodes.Add({"TABLE1.DefaultView.Sort = TABLE1.Columns(1).Caption & "" ASC"""})
        MyCodes.Add({"TABLE1.DefaultView.Sort = TABLE1.Columns(1).Caption & "" ASC"" & "","" & TABLE1.Columns(3).Caption & "" ASC"""})


        Return MyCodes
    End Function
    Function DATAVIEW_FİLİTRELEME_ÖRNEKLERİ()
        Dim MyCodes As New Collection
        MyCodes.Add({"DATAVIEW FİLİTRELEME ÖRNEKLERİ"})

        MyCodes.Add({"Dim Dt1 As DataTable"})
        MyCodes.Add({"Dim DV As DataView = New DataView(Dt1)"})
        MyCodes.Add({"DV.RowFilter = ""[SIRA] >= 32 AND [SIRA] <= 34"""})
        MyCodes.Add({""})
        MyCodes.Add({"DV.RowFilter =""["" & Dt1.Columns(2).Caption & ""]"" & ""<=0"""})
        MyCodes.Add({"DV.RowFilter =""["" & Dt1.Columns(0).Caption & ""]"" & "" LIKE 'LO%'"""})
        MyCodes.Add({""})
        MyCodes.Add({"DV.RowFilter =""["" & Dt1.Columns(0).Caption & ""]"" & "" = 'KOD3'"""})
        MyCodes.Add({"DV.RowFilter =""["" & Dt1.Columns(0).Caption & ""]"" & "" LIKE 'KO%'"""})
        MyCodes.Add({"DV.RowFilter =""["" & Dt1.Columns(1).Caption & ""]"" & "">='50'"""})
        MyCodes.Add({"DV.RowFilter =""["" & Dt1.Columns(1).Caption & ""]"" & "">='50'"" & "" AND "" & ""["" & Dt1.Columns(1).Caption & ""]"" & ""<='55'"""})
        ' An empty RowFilter removes filtering, so the view shows every row again.
        MyCodes.Add({"DV.RowFilter = """""})

        ' Clearing the grid's columns before rebinding stops columns from an earlier source from
        ' staying on screen.
        MyCodes.Add({"DataGridView1.Columns.Clear() : DataGridView1.DataSource = DV"})
        MyCodes.Add({"DataGridView1.AutoResizeColumns()"})
        Return MyCodes
    End Function
    Function DATATABLE_SÜTUNUNDAN_BENZERSİZ_KAYITLARI_COMBOBOX_A_YÜKLEME()
        Dim MyCodes As New Collection
        MyCodes.Add({"DATATABLE SÜTUNUNDAN BENZERSİZ KAYITLARI COMBOBOX A YÜKLEME"})

        MyCodes.Add({"REM DATATABLE SÜTUNUNDAN BENZERSİZ KAYITLARI COMBOBOX A YÜKLEME"})
        ' ToTable with True for distinct returns a new one-column table in which each value of
        ' column 0 appears once. That table then serves as both the value and the display list of
        ' the ComboBox.
        MyCodes.Add({"Dim MALLAR As DataTable = Dt1.DefaultView.ToTable(True, Dt1.Columns(0).ColumnName)"})

        MyCodes.Add({"ComboBox1.DataSource = MALLAR"})
        MyCodes.Add({"ComboBox1.ValueMember = MALLAR.Columns(0).ColumnName"})
        MyCodes.Add({"ComboBox1.DisplayMember = MALLAR.Columns(0).ColumnName"})

        Return MyCodes
    End Function

    ''' <summary>
    ''' The snippet sets both axes to cross at zero so they pass through the origin. It adds a red
    ''' 2X line series and a blue X^2 line series over X from -10 to 10, then renders the chart into
    ''' a bitmap and copies it to the clipboard.
    ''' </summary>
    Function CHART1_DRAW_GRAPH()
        Dim MyCodes As New Collection
        MyCodes.Add({"CHART1_DRAW_GRAPH"})

        MyCodes.Add({"Sub CHART1_DRAW_GRAPH()"})

        MyCodes.Add({"Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New Font(""Arial"", 16)"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisX.Crossing = 0"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisX.LineColor = Color.Black"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisX.LineWidth = 2"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet"})

        MyCodes.Add({"Chart1.ChartAreas(0).AxisY.LabelStyle.Font = New Font(""Arial"", 16)"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisY.Crossing = 0"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisY.LineColor = Color.Black"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisY.LineWidth = 2"})
        MyCodes.Add({"Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet"})
        MyCodes.Add({""})

        MyCodes.Add({"Chart1.Series.Add(""2X"").ChartType = DataVisualization.Charting.SeriesChartType.Line"})
        MyCodes.Add({"Chart1.Series(""2X"").Color = Color.Red"})
        MyCodes.Add({"Chart1.Series(""2X"").BorderWidth = 5"})
        MyCodes.Add({"For X = -10 To 10"})
        MyCodes.Add({"Chart1.Series(""2X"").Points.AddXY(X, 2 * X)"})
        MyCodes.Add({"Chart1.Series(""2X"").Points.AddXY(X, 2 * X)"})
        MyCodes.Add({"Chart1.Series(""2X"").Points.AddXY(X, 2 * X)"})
        MyCodes.Add({"Next"})
        MyCodes.Add({""})

        MyCodes.Add({"Chart1.Series.Add(""X^2"").ChartType = DataVisualization.Charting.SeriesChartType.Line"})
        MyCodes.Add({"Chart1.Series(""X^2"").Color = Color.Blue"})
        MyCodes.Add({"Chart1.Series(""X^2"").BorderWidth = 5"})
        MyCodes.Add({"For X = -10 To 10"})
        MyCodes.Add({"Chart1.Series(""X^2"").Points.AddXY(X, X ^ 2)"})
        MyCodes.Add({"Chart1.Series(""X^2"").Points.AddXY(X, X ^ 2)"})
        MyCodes.Add({"Chart1.Series(""X^2"").Points.AddXY(X, X ^ 2)"})
        MyCodes.Add({"Next"})

        MyCodes.Add({""})

        ' PrintPaint draws the chart onto the bitmap's Graphics at the chart's full size. This
        ' captures the chart as an image without a screen capture.
        MyCodes.Add({"Dim RESIM As New System.Drawing.Bitmap(Chart1.Width, Chart1.Height)"})
        MyCodes.Add({"Dim CIZ As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(RESIM)"})
        MyCodes.Add({"Chart1.Printing.PrintPaint(CIZ, New System.Drawing.Rectangle(System.Drawing.Point.Empty, Chart1.Size))"})
        MyCodes.Add({"Clipboard.SetImage(RESIM)"})
        MyCodes.Add({""})
        MyCodes.Add({"End Sub"})


        Return MyCodes
    End Function

    ''' <summary>
    ''' The snippet plots y = x² for x from -100 to 100 by scaling the points to fit the PictureBox
    ''' and drawing them around its centre.
    ''' </summary>
    Function PICTUREBOX1_DRAW_X2_List_Of_Point()
        Dim MyCodes As New Collection
        MyCodes.Add({"PICTUREBOX1_DRAW_X2_List_Of_Point"})

        MyCodes.Add({"Sub PICTUREBOX1_DRAW_X2_List_Of_Point()"})

        MyCodes.Add({"Dim P1 As New List(Of Point)"})
        MyCodes.Add({"For X = -100 To 100"})
        MyCodes.Add({"P1.Add(New Point(X, X ^ 2))"})
        MyCodes.Add({"Next"})
        MyCodes.Add({""})

        ' Both maxima start at -10^99, so the first point always replaces them. In Visual Basic, ^
        ' binds tighter than unary minus, so the start value is a large negative number.
        MyCodes.Add({"Dim XMAX As Double = -10 ^ 99, YMAX As Double = -10 ^ 99"})
        MyCodes.Add({"For Each P As Point In P1"})
        MyCodes.Add({"XMAX = Math.Max(XMAX, P.X)"})
        MyCodes.Add({"YMAX = Math.Max(YMAX, P.Y)"})
        MyCodes.Add({"Next"})
        MyCodes.Add({""})

        ' The scale factors map the largest coordinate to 10 pixels inside the half-width or
        ' half-height. With a 300x200 box, XMAX=100 and YMAX=10000, so CARPANY=-90/10000=-0.009
        ' and CARPANX=-140/100=-1.4. The point (100,10000) then lands at (-140,-90). The negative
        ' Y factor makes larger values point up on screen.
        MyCodes.Add({"Dim CARPANY = -((PictureBox1.Height / 2) - 10) / YMAX"})
        MyCodes.Add({"Dim CARPANX = -((PictureBox1.Width / 2) - 10) / XMAX"})
        MyCodes.Add({"For R = 0 To P1.Count - 1"})
        MyCodes.Add({"P1(R) = New Point(P1(R).X * CARPANX, P1(R).Y * CARPANY)"})
        MyCodes.Add({"Next"})
        MyCodes.Add({""})

        MyCodes.Add({"Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"})
        MyCodes.Add({"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        ' Moving the origin to the centre of the bitmap lets the scaled points, which are centred
        ' on zero, be drawn without further offsets.
        MyCodes.Add({"CIZ.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)"})
        MyCodes.Add({"CIZ.Clear(Color.White)"})
        MyCodes.Add({"CIZ.DrawCurve(New Pen(Brushes.Blue, 3), P1.ToArray, 0.2)"})
        MyCodes.Add({"PictureBox1.Image = RESIM"})

        MyCodes.Add({"End Sub"})

        Return MyCodes
    End Function

    Function DATATABLE_DOSYADAN_OKU()
        Dim MyCodes As New Collection
        MyCodes.Add({"DATATABLE_DOSYADAN_OKU"})

        MyCodes.Add({"Sub DATATABLE_DOSYADAN_OKU()"})

        MyCodes.Add({"Dim DOSYA As String = ""t2.txt"""})
        MyCodes.Add({"Dim D1 As New Collection"})
        MyCodes.Add({"Dim S1() As String"})
        MyCodes.Add({"For Each line As String In System.IO.File.ReadAllLines(DOSYA)"})
        ' Commas become tabs, then dots become commas, then the line is split on tabs. For
        ' example, "1.5,AB" becomes "1,5" and "AB", which changes the decimal point to a comma
        ' before the numbers are stored.
        MyCodes.Add({"S1 = Split(Replace(line.Replace("","", Chr(9)), ""."", "",""), Chr(9))"})
        ' Lines with fewer than six fields after the split are dropped before any row is built.
        MyCodes.Add({"If S1.Length >= 6 Then D1.Add(S1)"})
        MyCodes.Add({"Next"})
        MyCodes.Add({""})

        MyCodes.Add({""})
        MyCodes.Add({"Dim table As New DataTable"})
        MyCodes.Add({"table.Columns.Add(""C1"", GetType(Double))"})
        MyCodes.Add({"table.Columns.Add(""C2"", GetType(String))"})
        MyCodes.Add({"table.Columns.Add(""C3"", GetType(Double))"})
        MyCodes.Add({"table.Columns.Add(""C4"", GetType(Double))"})
        MyCodes.Add({"table.Columns.Add(""C5"", GetType(Double))"})
        MyCodes.Add({"table.Columns.Add(""C6"", GetType(Double))"})
        MyCodes.Add({"table.Columns.Add(""C7"", GetType(Double))"})
        MyCodes.Add({""})

        ' Collection indexes start at 1, so this removes the first kept line, such as a header,
        ' before rows are built.
        MyCodes.Add({"D1.Remove(1)"})
        MyCodes.Add({"table.Rows.Clear()"})
        MyCodes.Add({"For Each S() As String In D1"})
        ' C1 receives a running row number (1, 2, 3…) taken from the current row count. The six
        ' fields fill C2 to C7, and the text in C3 to C7 is converted to Double when stored.
        MyCodes.Add({"table.Rows.Add(table.Rows.Count + 1, S(0), S(1), S(2), S(3), S(4), S(5))"})
        MyCodes.Add({"Next"})
        MyCodes.Add({""})

        MyCodes.Add({"DG1.ColumnCount = 0 : DG1.DataSource = table"})
        ' Starting at index 2 leaves the row number and the text column without the two-decimal N2
        ' format.
        MyCodes.Add({"For C = 2 To DG1.Columns.Count - 1"})
        MyCodes.Add({"DG1.Columns(C).DefaultCellStyle.Format = ""N2"""})
        MyCodes.Add({"Next"})

        MyCodes.Add({"For C = 0 To DG1.Columns.Count - 1"})
        MyCodes.Add({"DG1.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        MyCodes.Add({"Next"})
        MyCodes.Add({"DG1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft"})
        MyCodes.Add({""})

        MyCodes.Add({"For C = 0 To DG1.Columns.Count - 1"})
        MyCodes.Add({"DG1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter"})
        MyCodes.Add({"Next"})

        MyCodes.Add({"For C = 0 To DG1.Columns.Count - 1"})
        MyCodes.Add({"DG1.Columns(C).Width = 120"})
        MyCodes.Add({"Next"})
        MyCodes.Add({"DG1.Columns(1).Width = 170"})

        MyCodes.Add({"DG1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None"})
        ' Setting the first displayed row to the last index scrolls the grid so the final row read
        ' is visible.
        MyCodes.Add({"DG1.FirstDisplayedScrollingRowIndex = DG1.Rows.Count - 1"})
        MyCodes.Add({""})

        MyCodes.Add({"MsgBox(DOSYA & vbCrLf & vbCrLf & ""OKUMA TAMAMLANDI..."")"})



        MyCodes.Add({"End Sub"})

        Return MyCodes
    End Function

    Function RESIM_FROM_RESOUCES()
        Dim MyCodes As New Collection
        MyCodes.Add({"RESIM_FROM_RESOUCES"})
        ' X is listed outside the Subs so both move routines update the same offset across calls.
        MyCodes.Add({"Dim X = 0"})
        MyCodes.Add({""})

        MyCodes.Add({"Sub RESIM_FROM_RESOUCES()"})
        MyCodes.Add({"PictureBox1.SizeMode = PictureBoxSizeMode.Zoom"})
        MyCodes.Add({"PictureBox1.Image = My.Resources.ResourceManager.GetObject(""GUNES_ACILARI_AZIMUT"")"})

        MyCodes.Add({"End Sub"})
        MyCodes.Add({""})

        MyCodes.Add({"Sub RESIM_MOVE_RIGHT_FROM_RESOURCE()"})
        MyCodes.Add({"Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"})
        MyCodes.Add({"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        MyCodes.Add({"X = X + 10"})
        ' The translation is set first and the scale second, so the image is drawn at half size
        ' while the X offset stays in full pixels. For example, after two right moves X=20, and
        ' the half-size image's left edge sits 20 pixels in.
        MyCodes.Add({"CIZ.TranslateTransform(X, 0)"})
        MyCodes.Add({"CIZ.ScaleTransform(0.5, 0.5)"})
        MyCodes.Add({"CIZ.DrawImage(My.Resources.ResourceManager.GetObject(""GUNES_ACILARI_AZIMUT""), New Point(0, 0))"})
        MyCodes.Add({"PictureBox1.Image = RESIM"})
        MyCodes.Add({"End Sub"})
        MyCodes.Add({""})

        MyCodes.Add({"Private Sub RESIM_MOVE_LEFT_FROM_RESOURCE()"})
        MyCodes.Add({"Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"})
        MyCodes.Add({"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        MyCodes.Add({"X = X - 10"})
        MyCodes.Add({"CIZ.TranslateTransform(X, 0)"})
        MyCodes.Add({"CIZ.ScaleTransform(0.5, 0.5)"})
        MyCodes.Add({"CIZ.DrawImage(My.Resources.ResourceManager.GetObject(""GUNES_ACILARI_AZIMUT""), New Point(0, 0))"})
        MyCodes.Add({"PictureBox1.Image = RESIM"})
        MyCodes.Add({"End Sub"})
        MyCodes.Add({""})
        MyCodes.Add({"Private Sub SAVE_FROM_RESOURCES()"})
        ' The resource object is written straight to the file as a byte array.
        MyCodes.Add({"IO.File.WriteAllBytes(""D:\1.DWG"", My.Resources.ResourceManager.GetObject(""DWG01""))"})
        MyCodes.Add({"End Sub"})
        Return MyCodes
    End Function

    ''' <summary>
    ''' The snippet draws a red outline on a 60x60 bitmap, converts it to an icon handle with
    ''' GetHicon, and wraps that handle in a Cursor for the form. The polygon starts at (30,30), the
    ''' bitmap centre. Point takes whole-number coordinates, so fractional values such as 44.1421
    ''' are converted to whole pixels.
    ''' </summary>
    Function FARE_ICON_DEĞİŞTİRME()
        Dim MyCodes As New Collection
        MyCodes.Add({"FARE_ICON_DEĞİŞTİRME"})
        MyCodes.Add({"Dim RESİM_OK As New Bitmap(60, 60)"})
        MyCodes.Add({"Dim PT As New List(Of Point)"})
        MyCodes.Add({"PT.Add(New Point(30.0, 30.0))"})
        MyCodes.Add({"PT.Add(New Point(30.0, 44.1421))"})
        MyCodes.Add({"PT.Add(New Point(34.0, 36.8284))"})
        MyCodes.Add({"PT.Add(New Point(54.2758, 57.1042))"})
        MyCodes.Add({"PT.Add(New Point(57.1042, 54.2758))"})
        MyCodes.Add({"PT.Add(New Point(36.8284, 34.0))"})
        MyCodes.Add({"PT.Add(New Point(44.1421, 30.0))"})
        MyCodes.Add({"Dim CIZ_OK As Graphics = Graphics.FromImage(RESİM_OK)"})
        MyCodes.Add({"CIZ_OK.DrawPolygon(New Pen(Color.Red, 2), PT.ToArray)"})
        MyCodes.Add({"Dim INTPTR_OK As IntPtr = RESİM_OK.GetHicon"})
        MyCodes.Add({"Dim curOK As Cursor = New Cursor(INTPTR_OK)"})
        MyCodes.Add({"Me.Cursor = curOK"})
        Return MyCodes
    End Function

    Function FARE_SAG_BUTTON()
        Dim MyCodes As New Collection
        MyCodes.Add({"FARE_SAG_BUTTON"})
        ' Inside the handler, the menu is cleared on each right click, so items and their Click
        ' handlers are rebuilt fresh rather than added again.
        MyCodes.Add({"Sub KONTROL_MouseDown"})
        MyCodes.Add({"If e.Button = Windows.Forms.MouseButtons.Right Then"})
        MyCodes.Add({"ContextMenuStrip1.Items.Clear()"})
        MyCodes.Add({""})
        MyCodes.Add({"ContextMenuStrip1.Items.Add(""KOMUT01"")"})
        ' Count - 1 indexes the item just added, which attaches KOMUT01 to that item's Click
        ' event.
        MyCodes.Add({"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOMUT01"})
        MyCodes.Add({""})

        ' MousePosition is in screen coordinates, which matches this Show overload, so the menu
        ' opens at the pointer.
        MyCodes.Add({"ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)"})
        MyCodes.Add({"End If"})
        MyCodes.Add({"End Sub"})
        MyCodes.Add({""})
        MyCodes.Add({"Sub KOMUT01()"})
        MyCodes.Add({"MsgBox(""KOMUT01 ÇALIŞTI..."")"})
        MyCodes.Add({"End Sub"})
        MyCodes.Add({""})
        Return MyCodes
    End Function

End Class
