' Draws four ruler images from settings kept in four two-column grids, one grid and one picture
' box per tab, and each draw reads the grid's fifteen setting rows by position. PB1_RESIM_HAZIRLA
' and PB2_RESIM_HAZIRLA lay the ticks out along the x axis, with the numbers below or above them.
' PB3_RESIM_HAZIRLA and PB4_RESIM_HAZIRLA lay the ticks along y, with the numbers to the left or
' right of them. The DG*_ADD methods fill each grid with defaults, and the load handler runs them
' before the first draw because drawing reads nothing but grid cells. Right-click menus write
' colours, fonts and alignment into single cells, while the menu-item and button handlers write
' rows 2, 13 or 14 into all four grids at once and redraw only the tab in view. Every draw also
' places the new image on the system clipboard.
Imports MySql.Data.MySqlClient


Public Class ÖLÇÜLER

    ''' <summary>
    ''' Builds the first ruler. Ticks hang from the top edge, each number sits below its tick, and a
    ''' solid line of row 7's pen width runs along the top. The size, the left padding and the
    ''' interval count worked out here are repeated, with other axes, by the other three draw
    ''' methods.
    ''' </summary>
    Private Sub PB1_RESIM_HAZIRLA()
        ' Under Resume Next a failing line is skipped instead of thrown, so a cell that cannot
        ' convert leaves its variable at 0 or Nothing. For example, a non-numeric step in row 12
        ' stays 0, and the method returns at the step check without touching the picture.
        On Error Resume Next
        ' Every read below picks a row by index, so the grid must already hold the rows that
        ' DG1_DEĞER_ADD creates; an empty grid returns here.
        If DG01_DEGER.Rows.Count <= 0 Then Exit Sub
        ' Rows 0 and 1 are the first and last printed numbers and row 2 is the pixel spacing
        ' between neighbouring ticks. Row 3 is the tick pen width, row 4 the tick length, and row
        ' 5 the distance from the tick's end to the vertical centre of its number.
        Dim PB_BASLANGIC As Integer = DG01_DEGER.Item(1, 0).Value
        Dim PB_SON As Integer = DG01_DEGER.Item(1, 1).Value
        Dim PB_ARALIK As Integer = DG01_DEGER.Item(1, 2).Value
        Dim PB_KALINLIK As Integer = DG01_DEGER.Item(1, 3).Value
        Dim PB_ARALIK_YUKSEKLIK As Integer = DG01_DEGER.Item(1, 4).Value
        Dim PB_ARALIK_KALINLIK As Integer = DG01_DEGER.Item(1, 5).Value
        ' Row 6 holds SOL, ORTA or SAĞ as written by the alignment menu. Row 7 is used as a pen
        ' width for the edge line, not as a distance.
        Dim PB_SAYI_HIZALA As String = DG01_DEGER.Item(1, 6).Value
        Dim PB_SAYI_MESAFE As Integer = DG01_DEGER.Item(1, 7).Value
        ' Rows 8 to 10 keep their setting in the cell style rather than the cell value: the back
        ' colours give the edge line, tick and number colours. Row 11's style font is the number
        ' font.
        Dim PB_CİZGİ_RENGİ As Color = DG01_DEGER.Item(1, 8).Style.BackColor
        Dim PB_CİZGİ_RENGİ2 As Color = DG01_DEGER.Item(1, 9).Style.BackColor
        Dim PB_CİZGİ_RENGİ3 As Color = DG01_DEGER.Item(1, 10).Style.BackColor
        Dim PB_FONT As Font = DG01_DEGER.Item(1, 11).Style.Font
        ' Row 12 is the step between printed numbers. Row 13 is extra space added across the ruler
        ' beyond the numbers. Row 14 is extra length, split evenly before the first tick and after
        ' the last.
        Dim PB_SAYI_ARTIS As Integer = DG01_DEGER.Item(1, 12).Value
        Dim PB_ENE_ARTIS As Integer = DG01_DEGER.Item(1, 13).Value
        Dim PB_BOYA_eKLE As Integer = DG01_DEGER.Item(1, 14).Value
        '-------------------------------------

        '--------------------
        Dim SAYI_SAYISI As Short = 0
        Dim ILK_SAYI As Integer = 0
        Dim DEP_YUKSEKLIK As Integer = 0
        Dim DEP_GENİSLİK As Integer = 0
        DEP_YUKSEKLIK = 0
        DEP_GENİSLİK = 0

        Dim i As Integer = 0
        '-----------------------------------------------
        '-----------------------------------------------
        If PB_SAYI_ARTIS = 0 Then Exit Sub
        ' A zero step could make the For loops never end, which is why the line above returns
        ' first. Starting one step past the first number counts intervals, not ticks: 0 to 10 by 1
        ' gives 10 intervals, and 0 to 10 by 3 gives 3 (3, 6, 9) for the four ticks 0, 3, 6, 9. A
        ' negative step counts downward the same way, so 10 to 0 by -1 also gives 10.
        ILK_SAYI = PB_BASLANGIC + PB_SAYI_ARTIS
        For i = ILK_SAYI To PB_SON Step PB_SAYI_ARTIS
            SAYI_SAYISI = SAYI_SAYISI + 1
        Next
        ' The cross size is tick length plus number distance plus row 13, so DG1_DEĞER_ADD's
        ' defaults give 15 + 11 + 10 = 36 pixels. Each number is centred at 26, so row 13 is all
        ' the room left below that centre for the lower half of the text.
        DEP_YUKSEKLIK = PB_ARALIK_YUKSEKLIK + PB_ARALIK_KALINLIK + PB_ENE_ARTIS
        ' The length is intervals times spacing plus row 14, which is 10 × 40 + 20 = 420 with the
        ' defaults. A range with no intervals leaves only row 14, and a zero or negative result
        ' makes the Bitmap constructor fail; Resume Next skips that failure and leaves nothing to
        ' draw on.
        DEP_GENİSLİK = SAYI_SAYISI * PB_ARALIK + PB_BOYA_eKLE
        ' The text box gets the tick-to-tick length without the row 14 padding, 400 with the
        ' defaults.
        TB01_BOY.Text = SAYI_SAYISI * PB_ARALIK
        ' The bitmap is not disposed in this method; it ends up owned by the picture box and the
        ' clipboard copy below.
        Dim Bmp As New Bitmap(DEP_GENİSLİK, DEP_YUKSEKLIK)
        Dim resimCizgi As Bitmap = Bmp
        Dim g As Graphics = Graphics.FromImage(resimCizgi)
        ' A white fill is needed because a new Bitmap starts fully transparent.
        g.Clear(System.Drawing.Color.White)
        ' Shifting x by half of row 14 (20 \ 2 = 10 with the defaults) lets the tick loop start at
        ' 0 while the first tick lands 10 pixels in from the left edge. An odd padding such as 21
        ' puts 10 on the left and 11 on the right.
        g.TranslateTransform(PB_BOYA_eKLE \ 2, 0)

        'FONT HİZALAMA  --------------
        Dim sf As New StringFormat()
        ' DrawString is given a point, not a rectangle, so LineAlignment Center centres each
        ' number vertically on that point, and Alignment decides which side of the point the text
        ' extends to. Text other than the three words below keeps this centred default.
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center

        ' Far makes the text end at the anchor point, so SOL places the number left of its tick.
        If PB_SAYI_HIZALA = "SOL" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Far
        End If

        If PB_SAYI_HIZALA = "ORTA" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Center
        End If

        ' Near makes the text start at the anchor point, so SAĞ places the number right of its
        ' tick.
        If PB_SAYI_HIZALA = "SAĞ" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Near
        End If
        '--------------------------
        Dim CIZGI_POS As Integer = 0
        ' Tick positions start at 0 in shifted coordinates; the transform set above supplies the
        ' left padding.
        CIZGI_POS = 0

        If PB_SAYI_ARTIS = 0 Then Exit Sub
        ' Draws one tick and one number for each value from row 0 to row 1 inclusive, so this loop
        ' runs one more time than the interval count. CIZGI_POS therefore ends one spacing past
        ' the last tick, at 440 with the defaults.
        For i = PB_BASLANGIC To PB_SON Step PB_SAYI_ARTIS

            '--kesintili çizgi--
            Dim kalem As New Pen(PB_CİZGİ_RENGİ2, PB_KALINLIK)
            ' A pen and a brush are created and disposed for every tick; the colours are read once
            ' above, so only these GDI objects are repeated.
            Dim firca As New SolidBrush(PB_CİZGİ_RENGİ3)
            ' The tick runs straight down from the top edge for row 4's length, from y 0 to 15
            ' with the defaults.
            g.DrawLine(kalem, CIZGI_POS, 0, CIZGI_POS, PB_ARALIK_YUKSEKLIK)
            ' The number is anchored at the tick's x and at tick length plus row 5 below the top,
            ' 15 + 11 = 26 with the defaults.
            g.DrawString(i.ToString, PB_FONT, firca, CIZGI_POS, PB_ARALIK_YUKSEKLIK + PB_ARALIK_KALINLIK, sf)
            kalem.Dispose()
            firca.Dispose()
            CIZGI_POS = CIZGI_POS + PB_ARALIK
            '--------------------
        Next
        ' The solid line runs from 0 to CIZGI_POS minus one spacing, which is the last tick: 440 −
        ' 40 = 400 with the defaults. If the tick loop never ran, CIZGI_POS is still 0 and the end
        ' point is negative.
        Dim cizgiKalem As New Pen(PB_CİZGİ_RENGİ, PB_SAYI_MESAFE)
        ' The line is centred half its width below the top so the whole pen stays inside the
        ' bitmap: width 2 is drawn on y 1 and covers 0 to 2.
        g.DrawLine(cizgiKalem, 0, PB_SAYI_MESAFE \ 2, CIZGI_POS - PB_ARALIK, PB_SAYI_MESAFE \ 2)
        cizgiKalem.Dispose()
        g.Dispose()
        ' Every redraw, including those raised by selection changes, replaces the system clipboard
        ' contents with this image.
        Clipboard.SetImage(resimCizgi)
        ' The box is sized to the bitmap so the image shows at its real pixel size.
        PB01_YATAY.Width = resimCizgi.Width
        PB01_YATAY.Height = resimCizgi.Height
        ' The old image is captured before the swap and disposed after it, so the box never holds
        ' a disposed image. If the bitmap could not be made, resimCizgi is Nothing: the sizing
        ' lines fail and are skipped, the box is left empty, and the old image is not disposed.
        Dim eskiResim As Image = PB01_YATAY.Image
        PB01_YATAY.Image = resimCizgi
        If eskiResim IsNot Nothing AndAlso resimCizgi IsNot Nothing Then eskiResim.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the second ruler, the first one mirrored top to bottom: ticks rise from the bottom
    ''' edge, numbers sit above them and the solid line runs along the bottom. Reading, sizing and
    ''' the interval count follow PB1_RESIM_HAZIRLA, using grid DG02_DEGER and text box TB02_BOY.
    ''' </summary>
    Private Sub PB2_RESIM_HAZIRLA()
        On Error Resume Next
        If DG02_DEGER.Rows.Count <= 0 Then Exit Sub
        Dim PB_BASLANGIC As Integer = DG02_DEGER.Item(1, 0).Value
        Dim PB_SON As Integer = DG02_DEGER.Item(1, 1).Value
        Dim PB_ARALIK As Integer = DG02_DEGER.Item(1, 2).Value
        Dim PB_KALINLIK As Integer = DG02_DEGER.Item(1, 3).Value
        Dim PB_ARALIK_YUKSEKLIK As Integer = DG02_DEGER.Item(1, 4).Value
        Dim PB_ARALIK_KALINLIK As Integer = DG02_DEGER.Item(1, 5).Value
        Dim PB_SAYI_HIZALA As String = DG02_DEGER.Item(1, 6).Value
        Dim PB_SAYI_MESAFE As Integer = DG02_DEGER.Item(1, 7).Value
        Dim PB_CİZGİ_RENGİ As Color = DG02_DEGER.Item(1, 8).Style.BackColor
        Dim PB_CİZGİ_RENGİ2 As Color = DG02_DEGER.Item(1, 9).Style.BackColor
        Dim PB_CİZGİ_RENGİ3 As Color = DG02_DEGER.Item(1, 10).Style.BackColor
        Dim PB_FONT As Font = DG02_DEGER.Item(1, 11).Style.Font
        Dim PB_SAYI_ARTIS As Integer = DG02_DEGER.Item(1, 12).Value
        Dim PB_ENE_ARTIS As Integer = DG02_DEGER.Item(1, 13).Value
        Dim PB_BOYA_eKLE As Integer = DG02_DEGER.Item(1, 14).Value
        '-------------------------------------

        '--------------------
        Dim SAYI_SAYISI As Short = 0
        Dim ILK_SAYI As Integer = 0
        Dim DEP_YUKSEKLIK As Integer = 0
        Dim DEP_GENİSLİK As Integer = 0
        DEP_YUKSEKLIK = 0
        DEP_GENİSLİK = 0

        Dim i As Integer = 0
        '-----------------------------------------------
        '-----------------------------------------------
        If PB_SAYI_ARTIS = 0 Then Exit Sub
        ILK_SAYI = PB_BASLANGIC + PB_SAYI_ARTIS
        For i = ILK_SAYI To PB_SON Step PB_SAYI_ARTIS
            SAYI_SAYISI = SAYI_SAYISI + 1
        Next
        DEP_YUKSEKLIK = PB_ARALIK_YUKSEKLIK + PB_ARALIK_KALINLIK + PB_ENE_ARTIS
        ' With DG2_DEĞER_ADD's defaults this is 10 × 40 + 20 = 420 wide and 15 + 11 + 10 = 36
        ' tall, the same as the first ruler.
        DEP_GENİSLİK = SAYI_SAYISI * PB_ARALIK + PB_BOYA_eKLE
        TB02_BOY.Text = SAYI_SAYISI * PB_ARALIK
        Dim Bmp As New Bitmap(DEP_GENİSLİK, DEP_YUKSEKLIK)
        Dim resimCizgi As Bitmap = Bmp
        Dim g As Graphics = Graphics.FromImage(resimCizgi)
        g.Clear(System.Drawing.Color.White)
        ' Only x is shifted; all y positions below are measured from Bmp.Height, so the bottom
        ' edge is the reference.
        g.TranslateTransform(PB_BOYA_eKLE \ 2, 0)

        'FONT HİZALAMA  --------------
        Dim sf As New StringFormat()
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center

        If PB_SAYI_HIZALA = "SOL" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Far
        End If

        If PB_SAYI_HIZALA = "ORTA" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Center
        End If

        If PB_SAYI_HIZALA = "SAĞ" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Near
        End If
        '--------------------------
        Dim CIZGI_POS As Integer = 0
        CIZGI_POS = 0

        If PB_SAYI_ARTIS = 0 Then Exit Sub
        ' As in the first ruler, CIZGI_POS ends one spacing past the last tick, which the edge
        ' line below relies on.
        For i = PB_BASLANGIC To PB_SON Step PB_SAYI_ARTIS
            '--kesintili çizgi--
            Dim kalem As New Pen(PB_CİZGİ_RENGİ2, PB_KALINLIK)
            Dim firca As New SolidBrush(PB_CİZGİ_RENGİ3)
            ' Each tick runs from the bottom edge, y 36 with the defaults, up row 4's length to y
            ' 21.
            g.DrawLine(kalem, CIZGI_POS, Bmp.Height, CIZGI_POS, Bmp.Height - PB_ARALIK_YUKSEKLIK)
            ' The number's centre sits at 36 − 15 − 11 = 10, so on this ruler row 13 is what keeps
            ' the top half of the text inside the bitmap.
            g.DrawString(i.ToString, PB_FONT, firca, CIZGI_POS, Bmp.Height - PB_ARALIK_YUKSEKLIK - PB_ARALIK_KALINLIK, sf)
            kalem.Dispose()
            firca.Dispose()
            CIZGI_POS = CIZGI_POS + PB_ARALIK
            '--------------------
        Next
        Dim cizgiKalem As New Pen(PB_CİZGİ_RENGİ, PB_SAYI_MESAFE)
        ' The line is centred half its width up from the bottom: a width 2 pen is drawn on y 35
        ' and covers 34 to 36. It spans 0 to the last tick, 400 with the defaults.
        g.DrawLine(cizgiKalem, 0, Bmp.Height - (PB_SAYI_MESAFE \ 2), CIZGI_POS - PB_ARALIK, Bmp.Height - (PB_SAYI_MESAFE \ 2))
        cizgiKalem.Dispose()
        g.Dispose()
        Clipboard.SetImage(resimCizgi)
        PB02_YATAY.Width = resimCizgi.Width
        PB02_YATAY.Height = resimCizgi.Height
        Dim eskiResim As Image = PB02_YATAY.Image
        PB02_YATAY.Image = resimCizgi
        If eskiResim IsNot Nothing AndAlso resimCizgi IsNot Nothing Then eskiResim.Dispose()
    End Sub

    ''' <summary>
    ''' All four grids are filled before any drawing, because each draw reads nothing but its grid's
    ''' cells; if the draws ran first, they would find empty grids and return.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DG1_DEĞER_ADD()
        DG2_DEĞER_ADD()
        DG3_DEGER_ADD()
        DG4_DEGER_ADD()
        PB1_RESIM_HAZIRLA()
        PB2_RESIM_HAZIRLA()
        PB3_RESIM_HAZIRLA()
        PB4_RESIM_HAZIRLA()

        ' The tab control is stretched to the form's size at load time, leaving a 50 pixel margin
        ' on the right and bottom.
        TabControl1.Height = Me.Height - TabControl1.Top - 50
        TabControl1.Width = Me.Width - TabControl1.Left - 50
    End Sub

    ''' <summary>
    ''' Rebuilds grid DG02_DEGER from a default table. The first pair becomes the two column headers
    ''' and each later pair becomes one row, so grid row k comes from table item k + 2 of the
    ''' one-based Collection. The numbers in the pairs are turned into text by the String arrays, so
    ''' cell values are strings such as "40" that the draw methods convert back to Integer.
    ''' </summary>
    Public Sub DG2_DEĞER_ADD()
        Dim ts As New Collection
        ts.Add(New String() {"AÇIKLAMA", "DEĞER"})
        ts.Add(New String() {"BAŞLANGIÇ", 0})
        ts.Add(New String() {"SON", 10})
        '-------------------------------------
        ts.Add(New String() {"ARALIK", 40})
        '-------------------------------------
        ts.Add(New String() {"ÖLÇÜ_KALINLIĞI", 2})
        '-------------------------------------
        ts.Add(New String() {"ÖLÇÜ UZUNLUĞU", 15})
        ts.Add(New String() {"SAYILARIN UZAKLIĞI", 11})
        ts.Add(New String() {"FONT HİZALAMA", "ORTA"})
        ts.Add(New String() {"YATAY ÇİZGİ KALINLIĞI", 2})
        ' Rows 8 to 10 start with empty text because their setting lives in the cell back colour,
        ' which is set near the end of this method.
        ts.Add(New String() {"YATAY ÇİZGİ RENGİ", ""})
        ts.Add(New String() {"ÖLÇÜ RENGİ", ""})
        ts.Add(New String() {"SAYILARIN RENGİ", ""})
        ' Row 11's text is only a sample shown in the style font that is set near the end.
        ts.Add(New String() {"SAYILARIN FONTU", "Font"})
        ts.Add(New String() {"SAYI ARTIMI", 1})
        ts.Add(New String() {"ENE EKLE", 10})
        ts.Add(New String() {"BOYA EKLE", 20})

        '----------------------------------------------------------
        DG02_DEGER.Columns.Clear()
        Dim a1 As New ArrayList
        ' Table item 1 holds the header pair; AddRange spreads its two strings into a1, one per
        ' column.
        a1.AddRange(ts.Item(1))
        For k As Integer = 0 To a1.Count - 1
            DG02_DEGER.Columns.Add(a1.Item(k), a1.Item(k))
        Next
        DG02_DEGER.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        ' Sorting is turned off because every reader of this grid picks rows by position. A sort
        ' on either column would move, for instance, the step out of row 12.
        DG02_DEGER.Columns.Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DG02_DEGER.Columns.Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
        ' Only the value column can be edited; the label column stays read-only.
        DG02_DEGER.Columns(0).ReadOnly = True
        '-----------------------------------------

        '------------------------------------------
        DG02_DEGER.Rows.Clear()
        Dim a2 As ArrayList
        ' The loop starts at 2 to skip the header pair and runs to ts.Count, since Collection
        ' indices are one-based.
        For s As Integer = 2 To ts.Count
            a2 = New ArrayList
            a2.AddRange(ts.Item(s))
            ' ToArray gives an Object array that Rows.Add takes as cell values in column order:
            ' label, then value.
            DG02_DEGER.Rows.Add(a2.ToArray)
        Next
        For i As Integer = 0 To DG02_DEGER.Rows.Count - 1
            ' Row headers show 1 to 15, one more than the indices the draw and menu code use.
            Me.DG02_DEGER.Rows.Item(i).HeaderCell.Value = ((i + 1).ToString)
        Next
        DG02_DEGER.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Copying from the grid always includes the header text.
        DG02_DEGER.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DG02_DEGER.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Without the trailing new-row line, Rows.Count is exactly the fifteen setting rows, which
        ' the CurrentCell line below relies on to reach the last setting.
        DG02_DEGER.AllowUserToAddRows = False

        DG02_DEGER.AutoResizeColumns()
        DG02_DEGER.AutoResizeRows()
        DG02_DEGER.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
        ' The size follows the form at call time, leaving 50 pixel margins; DG03_DEGER and
        ' DG04_DEGER get only the height.
        DG02_DEGER.Height = Me.Height - DG02_DEGER.Top - 50
        DG02_DEGER.Width = Me.Width - DG02_DEGER.Left - 50
        ' Setting CurrentCell can raise SelectionChanged, and that handler redraws the ruler while
        ' this method is still running. At that point the colour and font rows below are not set
        ' yet, so that draw can differ from the next one.
        DG02_DEGER.CurrentCell = DG02_DEGER.Item(0, DG02_DEGER.Rows.Count - 1)


        ' The draw methods read rows 8 to 10 from Style.BackColor and row 11 from Style.Font.
        ' These lines, not the table values, therefore give the starting colours and number font.
        DG02_DEGER.Item(1, 8).Style.BackColor = Color.Black
        DG02_DEGER.Item(1, 9).Style.BackColor = Color.Black
        DG02_DEGER.Item(1, 10).Style.BackColor = Color.Black
        DG02_DEGER.Item(1, 11).Value = "Font"
        DG02_DEGER.Item(1, 11).Style.Font = New Font("Arial", 12)
        '-------------------------------------
    End Sub

    ''' <summary>
    ''' Same rebuild for grid DG04_DEGER. Apart from the target grid and its sizing, the four
    ''' default tables differ only in rows 5, 6 and 13: grids 3 and 4 use a number distance of 5 and
    ''' an extra cross size of 25, and each of them has its own alignment word.
    ''' </summary>
    Public Sub DG4_DEGER_ADD()
        Dim ts As New Collection
        ts.Add(New String() {"AÇIKLAMA", "DEĞER"})
        ts.Add(New String() {"BAŞLANGIÇ", 0})
        ts.Add(New String() {"SON", 10})
        '-------------------------------------
        ts.Add(New String() {"ARALIK", 40})
        '-------------------------------------
        ts.Add(New String() {"ÖLÇÜ_KALINLIĞI", 2})
        '-------------------------------------
        ts.Add(New String() {"ÖLÇÜ UZUNLUĞU", 15})
        ts.Add(New String() {"SAYILARIN UZAKLIĞI", 5})
        ' SOL is mapped to Near by PB4_RESIM_HAZIRLA, so by default the numbers start just right
        ' of this ruler's ticks.
        ts.Add(New String() {"FONT HİZALAMA", "SOL"})
        ts.Add(New String() {"YATAY ÇİZGİ KALINLIĞI", 2})
        ts.Add(New String() {"YATAY ÇİZGİ RENGİ", ""})
        ts.Add(New String() {"ÖLÇÜ RENGİ", ""})
        ts.Add(New String() {"SAYILARIN RENGİ", ""})
        ts.Add(New String() {"SAYILARIN FONTU", "Font"})
        ts.Add(New String() {"SAYI ARTIMI", 1})
        ts.Add(New String() {"ENE EKLE", 25})
        ts.Add(New String() {"BOYA EKLE", 20})

        '----------------------------------------------------------
        DG04_DEGER.Columns.Clear()
        Dim a1 As New ArrayList
        a1.AddRange(ts.Item(1))
        For k As Integer = 0 To a1.Count - 1
            DG04_DEGER.Columns.Add(a1.Item(k), a1.Item(k))
        Next
        DG04_DEGER.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        DG04_DEGER.Columns.Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DG04_DEGER.Columns.Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DG04_DEGER.Columns(0).ReadOnly = True
        '-----------------------------------------
        '------------------------------------------
        DG04_DEGER.Rows.Clear()
        Dim a2 As ArrayList
        For s As Integer = 2 To ts.Count
            a2 = New ArrayList
            a2.AddRange(ts.Item(s))
            DG04_DEGER.Rows.Add(a2.ToArray)
        Next
        For i As Integer = 0 To DG04_DEGER.Rows.Count - 1
            Me.DG04_DEGER.Rows.Item(i).HeaderCell.Value = ((i + 1).ToString)
        Next
        DG04_DEGER.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DG04_DEGER.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DG04_DEGER.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG04_DEGER.AllowUserToAddRows = False
        DG04_DEGER.AutoResizeColumns()
        DG04_DEGER.AutoResizeRows()
        DG04_DEGER.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
        ' Only the height is fitted to the form here; the width is left unchanged.
        DG04_DEGER.Height = Me.Height - DG04_DEGER.Top - 50
        DG04_DEGER.CurrentCell = DG04_DEGER.Item(0, DG04_DEGER.Rows.Count - 1)
        DG04_DEGER.Item(1, 8).Style.BackColor = Color.Black
        DG04_DEGER.Item(1, 9).Style.BackColor = Color.Black
        DG04_DEGER.Item(1, 10).Style.BackColor = Color.Black
        DG04_DEGER.Item(1, 11).Value = "Font"
        DG04_DEGER.Item(1, 11).Style.Font = New Font("Arial", 12)
        ' Rows are sized again after row 11 receives its 12 point font, so that row grows to fit
        ' the sample text.
        DG04_DEGER.AutoResizeRows()
        '-------------------------------------
        DG04_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same rebuild for grid DG03_DEGER. Its default alignment word SAĞ is mapped to Far by
    ''' PB3_RESIM_HAZIRLA, so the numbers end just left of the ticks.
    ''' </summary>
    Public Sub DG3_DEGER_ADD()
        Dim ts As New Collection
        ts.Add(New String() {"AÇIKLAMA", "DEĞER"})
        ts.Add(New String() {"BAŞLANGIÇ", 0})
        ts.Add(New String() {"SON", 10})
        ts.Add(New String() {"ARALIK", 40})
        ts.Add(New String() {"ÖLÇÜ_KALINLIĞI", 2})
        ts.Add(New String() {"ÖLÇÜ UZUNLUĞU", 15})
        ts.Add(New String() {"SAYILARIN UZAKLIĞI", 5})
        ts.Add(New String() {"FONT HİZALAMA", "SAĞ"})
        ts.Add(New String() {"YATAY ÇİZGİ KALINLIĞI", 2})
        ts.Add(New String() {"YATAY ÇİZGİ RENGİ", ""})
        ts.Add(New String() {"ÖLÇÜ RENGİ", ""})
        ts.Add(New String() {"SAYILARIN RENGİ", ""})
        ts.Add(New String() {"SAYILARIN FONTU", "Font"})
        ts.Add(New String() {"SAYI ARTIMI", 1})
        ts.Add(New String() {"ENE EKLE", 25})
        ts.Add(New String() {"BOYA EKLE", 20})
        DG03_DEGER.Columns.Clear()
        Dim a1 As New ArrayList
        a1.AddRange(ts.Item(1))
        For k As Integer = 0 To a1.Count - 1
            DG03_DEGER.Columns.Add(a1.Item(k), a1.Item(k))
        Next
        DG03_DEGER.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        DG03_DEGER.Columns.Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DG03_DEGER.Columns.Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DG03_DEGER.Columns(0).ReadOnly = True
        '-----------------------------------------
        '------------------------------------------
        DG03_DEGER.Rows.Clear()
        Dim a2 As ArrayList
        For s As Integer = 2 To ts.Count
            a2 = New ArrayList
            a2.AddRange(ts.Item(s))
            DG03_DEGER.Rows.Add(a2.ToArray)
        Next
        For i As Integer = 0 To DG03_DEGER.Rows.Count - 1
            Me.DG03_DEGER.Rows.Item(i).HeaderCell.Value = ((i + 1).ToString)
        Next
        DG03_DEGER.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DG03_DEGER.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DG03_DEGER.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG03_DEGER.AllowUserToAddRows = False
        DG03_DEGER.AutoResizeColumns()
        DG03_DEGER.AutoResizeRows()
        DG03_DEGER.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
        ' Only the height is fitted to the form here, as with DG04_DEGER.
        DG03_DEGER.Height = Me.Height - DG03_DEGER.Top - 50
        DG03_DEGER.CurrentCell = DG03_DEGER.Item(0, DG03_DEGER.Rows.Count - 1)
        DG03_DEGER.Item(1, 8).Style.BackColor = Color.Black
        DG03_DEGER.Item(1, 9).Style.BackColor = Color.Black
        DG03_DEGER.Item(1, 10).Style.BackColor = Color.Black
        DG03_DEGER.Item(1, 8).Style.BackColor = Color.Black
        DG03_DEGER.Item(1, 9).Style.BackColor = Color.Black
        DG03_DEGER.Item(1, 10).Style.BackColor = Color.Black
        ' As in the other fill methods, the colours and font are applied to the cell styles after
        ' the rows exist, because Rows.Clear above discards any earlier styles.
        DG03_DEGER.Item(1, 11).Value = "Font"
        DG03_DEGER.Item(1, 11).Style.Font = New Font("Arial", 12)
        '-------------------------------------
        DG03_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same rebuild for grid DG01_DEGER; its defaults match DG2_DEĞER_ADD's row for row.
    ''' </summary>
    Public Sub DG1_DEĞER_ADD()
        Dim ts As New Collection
        ts.Add(New String() {"AÇIKLAMA", "DEĞER"})
        ts.Add(New String() {"BAŞLANGIÇ", 0})
        ts.Add(New String() {"SON", 10})
        '-------------------------------------
        ts.Add(New String() {"ARALIK", 40})
        '-------------------------------------
        ts.Add(New String() {"ÖLÇÜ_KALINLIĞI", 2})
        '-------------------------------------
        ts.Add(New String() {"ÖLÇÜ UZUNLUĞU", 15})
        ts.Add(New String() {"SAYILARIN UZAKLIĞI", 11})
        ts.Add(New String() {"FONT HİZALAMA", "ORTA"})
        ts.Add(New String() {"YATAY ÇİZGİ KALINLIĞI", 2})
        ts.Add(New String() {"YATAY ÇİZGİ RENGİ", ""})
        ts.Add(New String() {"ÖLÇÜ RENGİ", ""})
        ts.Add(New String() {"SAYILARIN RENGİ", ""})
        ts.Add(New String() {"SAYILARIN FONTU", "Font"})
        ts.Add(New String() {"SAYI ARTIMI", 1})
        ts.Add(New String() {"ENE EKLE", 10})
        ts.Add(New String() {"BOYA EKLE", 20})

        '----------------------------------------------------------
        DG01_DEGER.Columns.Clear()
        Dim a1 As New ArrayList
        a1.AddRange(ts.Item(1))
        For k As Integer = 0 To a1.Count - 1
            DG01_DEGER.Columns.Add(a1.Item(k), a1.Item(k))
        Next
        DG01_DEGER.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        DG01_DEGER.Columns.Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DG01_DEGER.Columns.Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DG01_DEGER.Columns(0).ReadOnly = True
        '-----------------------------------------

        '------------------------------------------
        DG01_DEGER.Rows.Clear()
        Dim a2 As ArrayList
        For s As Integer = 2 To ts.Count
            a2 = New ArrayList
            a2.AddRange(ts.Item(s))
            DG01_DEGER.Rows.Add(a2.ToArray)
        Next
        For i As Integer = 0 To DG01_DEGER.Rows.Count - 1
            Me.DG01_DEGER.Rows.Item(i).HeaderCell.Value = ((i + 1).ToString)
        Next
        DG01_DEGER.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DG01_DEGER.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DG01_DEGER.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG01_DEGER.AllowUserToAddRows = False

        DG01_DEGER.AutoResizeColumns()
        DG01_DEGER.AutoResizeRows()
        DG01_DEGER.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
        DG01_DEGER.Height = Me.Height - DG01_DEGER.Top - 50
        DG01_DEGER.Width = Me.Width - DG01_DEGER.Left - 50
        DG01_DEGER.CurrentCell = DG01_DEGER.Item(0, DG01_DEGER.Rows.Count - 1)
        DG01_DEGER.Item(1, 8).Style.BackColor = Color.Black
        DG01_DEGER.Item(1, 9).Style.BackColor = Color.Black
        DG01_DEGER.Item(1, 10).Style.BackColor = Color.Black
        DG01_DEGER.Item(1, 11).Value = "Font"
        DG01_DEGER.Item(1, 11).Style.Font = New Font("Arial", 12)
        '-------------------------------------
        DG01_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' Redraws the first ruler on demand, which picks up value edits that have not yet caused a
    ''' selection change.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B01_YATAY.Click
        PB1_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Builds a one-off context menu for this grid, choosing its items from the current cell: rows
    ''' 8 to 11 of the value column get a colour or font picker, row 6 gets the three alignment
    ''' words, and any cell of the label column gets RESET. A right click does not move CurrentCell,
    ''' so the menu matches the cell last made current, which may differ from the cell under the
    ''' pointer.
    ''' </summary>
    Private Sub DG1_DEĞER_MouseDown(sender As Object, e As MouseEventArgs) Handles DG01_DEGER.MouseDown
        '----------------------RENKLER -----------------------------
        If e.Button = Windows.Forms.MouseButtons.Right And DG01_DEGER.CurrentCell.RowIndex = 8 And DG01_DEGER.CurrentCell.ColumnIndex = 1 Then
            ' Clearing first drops the previous menu's items together with the handlers attached
            ' to them, so only the handlers added in this call can fire.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("YATAY ÇİZGİ RENGİ")
            ' The handler is attached to the item just added, which is the last one in the strip.
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_YATAY_ÇİZGİ_RENGİ
            ' The menu opens at the pointer's screen position, not relative to the grid.
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG01_DEGER.CurrentCell.RowIndex = 9 And DG01_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ÖLÇÜ ÇİZGİSİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_ÖLÇÜ_ÇİZGİSİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG01_DEGER.CurrentCell.RowIndex = 10 And DG01_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_SAYILARIN_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG01_DEGER.CurrentCell.RowIndex = 11 And DG01_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN FONTU")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_SAYILARIN_FONTU
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        '----------------------FONT HİZALAMA-----------------------
        If e.Button = Windows.Forms.MouseButtons.Right And DG01_DEGER.CurrentCell.RowIndex = 6 And DG01_DEGER.CurrentCell.ColumnIndex = 1 Then

            ' The three items write SOL, ORTA and SAĞ into row 6, the exact words the draw method
            ' compares against.
            ContextMenuStrip1.Items.Clear()
            '-----
            ContextMenuStrip1.Items.Add("SOL")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_SAYILAR_SOLA_YASLI
            '-----
            ContextMenuStrip1.Items.Add("ORTA")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_SAYILAR_ORTALI
            '-----
            ContextMenuStrip1.Items.Add("SAĞ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_SAYILAR_SAĞA_YASLI
            '-----
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        '----------------------RESET DEĞERLERİ -----------------------------
        If e.Button = Windows.Forms.MouseButtons.Right And DG01_DEGER.CurrentCell.ColumnIndex = 0 Then
            ' This test ignores the row, so every label cell offers the reset. It cannot overlap
            ' the value-column tests above because the column differs.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RESET")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG1_RESET
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG01_DEGER.CellContentClick

    End Sub

    ''' <summary>
    ''' Refills the grid with defaults and then redraws, so the picture matches the restored values
    ''' even if no selection change followed.
    ''' </summary>
    Public Sub DG1_RESET()
        DG1_DEĞER_ADD()
        PB1_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Sets the alignment word for the first ruler. ClearSelection then leads to a redraw through
    ''' the grid's SelectionChanged handler when a cell was selected.
    ''' </summary>
    Public Sub DG1_SAYILAR_SOLA_YASLI()
        DG01_DEGER.Item(1, 6).Value = "SOL"
        DG01_DEGER.ClearSelection()
    End Sub

    Public Sub DG1_SAYILAR_ORTALI()
        DG01_DEGER.Item(1, 6).Value = "ORTA"
        DG01_DEGER.ClearSelection()
    End Sub

    Public Sub DG1_SAYILAR_SAĞA_YASLI()
        DG01_DEGER.Item(1, 6).Value = "SAĞ"
        DG01_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' On Cancel the cell keeps its colour. ColorDialog1.Color holds the last colour picked on any
    ''' tab, since all four grids share one dialog.
    ''' </summary>
    Public Sub DG1_YATAY_ÇİZGİ_RENGİ()
        ' Row 8's colour is stored as the cell's back colour, so the picked colour is shown in the
        ' grid and is also the value the draw reads.
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG01_DEGER.Item(1, 8).Style.BackColor = ColorDialog1.Color  '_________________8
        DG01_DEGER.ClearSelection()
    End Sub

    Public Sub DG1_ÖLÇÜ_ÇİZGİSİ_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG01_DEGER.Item(1, 9).Style.BackColor = ColorDialog1.Color  '_________________9
        DG01_DEGER.ClearSelection()
    End Sub

    Public Sub DG1_SAYILARIN_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG01_DEGER.Item(1, 10).Style.BackColor = ColorDialog1.Color  '_________________10
        DG01_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' The dialog starts from the cell's own font, and its result is not checked. After Cancel the
    ''' dialog still holds that font, so the cell gets the same font back.
    ''' </summary>
    Public Sub DG1_SAYILARIN_FONTU()
        FontDialog1.Font = DG01_DEGER.Item(1, 11).Style.Font
        FontDialog1.ShowDialog()
        ' The text is rewritten so the cell shows a sample in the new font.
        DG01_DEGER.Item(1, 11).Value = "Font"
        DG01_DEGER.Item(1, 11).Style.Font = FontDialog1.Font  '_________________11
        DG01_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' Any selection change, including the ClearSelection calls in the menu actions, redraws the
    ''' first ruler from the current cells.
    ''' </summary>
    Private Sub DG01_DEĞER_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG01_DEGER.SelectionChanged
        PB1_RESIM_HAZIRLA()


    End Sub

    ''' <summary>
    ''' Redraws the third ruler on demand.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B02_DIKEY.Click
        PB3_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Builds the third ruler along the y axis. The bitmap's width is the cross size and its height
    ''' the length, ticks grow leftward from the right edge, and the solid line runs down the right
    ''' side. Reading and the interval count follow PB1_RESIM_HAZIRLA, using grid DG03_DEGER and
    ''' text box TB03_BOY.
    ''' </summary>
    Private Sub PB3_RESIM_HAZIRLA()
        On Error Resume Next
        If DG03_DEGER.Rows.Count <= 0 Then Exit Sub
        Dim PB_BASLANGIC As Integer = DG03_DEGER.Item(1, 0).Value
        Dim PB_SON As Integer = DG03_DEGER.Item(1, 1).Value
        Dim PB_ARALIK As Integer = DG03_DEGER.Item(1, 2).Value
        Dim PB_KALINLIK As Integer = DG03_DEGER.Item(1, 3).Value
        Dim PB_ARALIK_YUKSEKLIK As Integer = DG03_DEGER.Item(1, 4).Value
        Dim PB_ARALIK_KALINLIK As Integer = DG03_DEGER.Item(1, 5).Value
        Dim PB_SAYI_HIZALA As String = DG03_DEGER.Item(1, 6).Value
        Dim PB_SAYI_MESAFE As Integer = DG03_DEGER.Item(1, 7).Value
        Dim PB_CİZGİ_RENGİ As Color = DG03_DEGER.Item(1, 8).Style.BackColor
        Dim PB_CİZGİ_RENGİ2 As Color = DG03_DEGER.Item(1, 9).Style.BackColor
        Dim PB_CİZGİ_RENGİ3 As Color = DG03_DEGER.Item(1, 10).Style.BackColor
        Dim PB_FONT As Font = DG03_DEGER.Item(1, 11).Style.Font
        Dim PB_SAYI_ARTIS As Integer = DG03_DEGER.Item(1, 12).Value
        Dim PB_ENE_ARTIS As Integer = DG03_DEGER.Item(1, 13).Value
        Dim PB_BOYA_eKLE As Integer = DG03_DEGER.Item(1, 14).Value
        '-------------------------------------

        '--------------------
        Dim SAYI_SAYISI As Short = 0
        Dim ILK_SAYI As Integer = 0
        Dim DEP_YUKSEKLIK As Integer = 0
        Dim DEP_GENİSLİK As Integer = 0
        DEP_YUKSEKLIK = 0
        DEP_GENİSLİK = 0

        Dim i As Integer = 0
        '-----------------------------------------------
        '-----------------------------------------------
        If PB_SAYI_ARTIS = 0 Then Exit Sub
        ILK_SAYI = PB_BASLANGIC + PB_SAYI_ARTIS
        For i = ILK_SAYI To PB_SON Step PB_SAYI_ARTIS
            SAYI_SAYISI = SAYI_SAYISI + 1
        Next
        DEP_YUKSEKLIK = PB_ARALIK_YUKSEKLIK + PB_ARALIK_KALINLIK + PB_ENE_ARTIS
        DEP_GENİSLİK = SAYI_SAYISI * PB_ARALIK + PB_BOYA_eKLE
        TB03_BOY.Text = SAYI_SAYISI * PB_ARALIK
        ' Width and height are swapped compared with the horizontal rulers. With DG3_DEGER_ADD's
        ' defaults the bitmap is 15 + 5 + 25 = 45 wide and 10 × 40 + 20 = 420 tall.
        Dim Bmp As New Bitmap(DEP_YUKSEKLIK, DEP_GENİSLİK)
        Dim resimCizgi As Bitmap = Bmp
        Dim g As Graphics = Graphics.FromImage(resimCizgi)
        g.Clear(System.Drawing.Color.White)
        ' The padding now shifts y by half of row 14, 10 with the defaults.
        g.TranslateTransform(0, PB_BOYA_eKLE \ 2)

        'FONT HİZALAMA  --------------
        Dim sf As New StringFormat()
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center

        ' Here SOL and SAĞ map the other way round from the horizontal rulers: SOL is Near, so the
        ' text starts at the anchor, and SAĞ is Far, so the text ends there.
        If PB_SAYI_HIZALA = "SOL" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Near
        End If

        If PB_SAYI_HIZALA = "ORTA" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Center
        End If

        If PB_SAYI_HIZALA = "SAĞ" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Far
        End If
        '--------------------------
        Dim CIZGI_POS As Integer = 0
        ' The first number goes at the bottom, 420 − 20 = 400 before the 10 pixel shift, and each
        ' later number one spacing higher. Numbers therefore rise upward, and with the defaults
        ' the last one lands at 0.
        CIZGI_POS = Bmp.Height - PB_BOYA_eKLE

        If PB_SAYI_ARTIS = 0 Then Exit Sub
        For i = PB_BASLANGIC To PB_SON Step PB_SAYI_ARTIS
            '--kesintili çizgi--
            Dim kalem As New Pen(PB_CİZGİ_RENGİ2, PB_KALINLIK)
            Dim firca As New SolidBrush(PB_CİZGİ_RENGİ3)
            ' Each tick runs from the right edge, x 45 with the defaults, leftward row 4's length
            ' to x 30.
            g.DrawLine(kalem, Bmp.Width, CIZGI_POS, Bmp.Width - PB_ARALIK_YUKSEKLIK, CIZGI_POS)
            ' The anchor is 45 − 15 − 5 = 25 across and the tick's y down. LineAlignment centres
            ' the number on the tick, and with SAĞ the number ends at x 25.
            g.DrawString(i.ToString, PB_FONT, firca, Bmp.Width - PB_ARALIK_YUKSEKLIK - PB_ARALIK_KALINLIK, CIZGI_POS, sf)
            kalem.Dispose()
            firca.Dispose()
            ' After the loop CIZGI_POS is one spacing above the last tick, but the edge line below
            ' takes its span from the length instead.
            CIZGI_POS = CIZGI_POS - PB_ARALIK
        Next
        Dim cizgiKalem As New Pen(PB_CİZGİ_RENGİ, PB_SAYI_MESAFE)
        ' The solid line is centred half its width in from the right edge and spans 0 to the
        ' length minus row 14, which is 400. After the shift it covers the same stretch as the
        ' ticks, 10 to 410.
        g.DrawLine(cizgiKalem, Bmp.Width - (PB_SAYI_MESAFE \ 2), 0, Bmp.Width - (PB_SAYI_MESAFE \ 2), DEP_GENİSLİK - PB_BOYA_eKLE)
        cizgiKalem.Dispose()
        g.Dispose()
        '--------------------
        Clipboard.SetImage(resimCizgi)
        PB03_DIKEY.Width = resimCizgi.Width
        PB03_DIKEY.Height = resimCizgi.Height
        PB03_DIKEY.Top = Me.Height - PB03_DIKEY.Height - 200
        ' The box ends up 50 pixels from the top of its container; this later value replaces the
        ' one computed on the line above.
        PB03_DIKEY.Top = 50
        Dim eskiResim As Image = PB03_DIKEY.Image
        PB03_DIKEY.Image = resimCizgi
        If eskiResim IsNot Nothing AndAlso resimCizgi IsNot Nothing Then eskiResim.Dispose()
        ' Refresh repaints the box immediately instead of waiting for the next paint message.
        PB03_DIKEY.Refresh()
    End Sub

    Private Sub DG2_DEĞERLER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub DG2_DEĞERLER_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 8 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("YATAY ÇİZGİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_YATAY_ÇİZGİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 9 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ÖLÇÜ ÇİZGİSİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_ÖLÇÜ_ÇİZGİSİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 10 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILARIN_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 11 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN FONTU")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILARIN_FONTU
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 6 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SOL")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILAR_SOLA_YASLI
            ContextMenuStrip1.Items.Add("ORTA")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILAR_ORTALI
            ContextMenuStrip1.Items.Add("SAĞ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILAR_SAĞA_YASLI
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.ColumnIndex = 0 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RESET")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Reset
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Same menu logic as DG1_DEĞER_MouseDown, bound to grid DG03_DEGER and its DG3_ handlers.
    ''' </summary>
    Private Sub DG03_DEĞER_MouseDown(sender As Object, e As MouseEventArgs) Handles DG03_DEGER.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 8 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("YATAY ÇİZGİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_YATAY_ÇİZGİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 9 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ÖLÇÜ ÇİZGİSİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_ÖLÇÜ_ÇİZGİSİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 10 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_SAYILARIN_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 11 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN FONTU")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_SAYILARIN_FONTU
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.RowIndex = 6 And DG03_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SOL")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_SAYILAR_SOLA_YASLI
            ContextMenuStrip1.Items.Add("ORTA")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_SAYILAR_ORTALI
            ContextMenuStrip1.Items.Add("SAĞ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_SAYILAR_SAĞA_YASLI
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG03_DEGER.CurrentCell.ColumnIndex = 0 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RESET")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG3_RESET
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If
    End Sub

    Private Sub DG03_DEĞER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG03_DEGER.CellContentClick

    End Sub

    ''' <summary>
    ''' Refills grid DG03_DEGER with defaults and redraws the third ruler.
    ''' </summary>
    Public Sub DG3_RESET()
        DG3_DEGER_ADD()
        PB3_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Sets the alignment word for the third ruler, where SOL means Near; ClearSelection leads to
    ''' the redraw.
    ''' </summary>
    Public Sub DG3_SAYILAR_SOLA_YASLI()
        DG03_DEGER.Item(1, 6).Value = "SOL"
        DG03_DEGER.ClearSelection()
    End Sub

    Public Sub DG3_SAYILAR_ORTALI()
        DG03_DEGER.Item(1, 6).Value = "ORTA"
        DG03_DEGER.ClearSelection()
    End Sub

    Public Sub DG3_SAYILAR_SAĞA_YASLI()
        DG03_DEGER.Item(1, 6).Value = "SAĞ"
        DG03_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' The picked colour becomes row 8's back colour, which PB3_RESIM_HAZIRLA uses for the solid
    ''' line down the right side.
    ''' </summary>
    Public Sub DG3_YATAY_ÇİZGİ_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG03_DEGER.Item(1, 8).Style.BackColor = ColorDialog1.Color  '_________________8
        DG03_DEGER.ClearSelection()
    End Sub

    Public Sub DG3_ÖLÇÜ_ÇİZGİSİ_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG03_DEGER.Item(1, 9).Style.BackColor = ColorDialog1.Color  '_________________9
        DG03_DEGER.ClearSelection()
    End Sub

    Public Sub DG3_SAYILARIN_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG03_DEGER.Item(1, 10).Style.BackColor = ColorDialog1.Color  '_________________10
        DG03_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' As with the first grid, a cancelled dialog writes the cell's own font back.
    ''' </summary>
    Public Sub DG3_SAYILARIN_FONTU()
        FontDialog1.Font = DG03_DEGER.Item(1, 11).Style.Font
        FontDialog1.ShowDialog()
        DG03_DEGER.Item(1, 11).Value = "Font"
        DG03_DEGER.Item(1, 11).Style.Font = FontDialog1.Font  '_________________11
        DG03_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' Any selection change in the third grid redraws its ruler.
    ''' </summary>
    Private Sub DG03_DEĞER_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG03_DEGER.SelectionChanged
        PB3_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Clicking the third ruler saves its image as D1.PNG in the process's current directory,
    ''' overwriting any earlier file of that name. It then asks Explorer to open the file, which
    ''' passes it to the associated viewer; Shell does not wait for that program.
    ''' </summary>
    Private Sub PB02_DIKEY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB03_DIKEY.Click
        If PB03_DIKEY.Image Is Nothing Then Exit Sub
        PB03_DIKEY.Image.Save("D1.PNG", System.Drawing.Imaging.ImageFormat.Png)
        Shell("EXPLORER D1.PNG", AppWinStyle.MaximizedFocus, False)
    End Sub

    ''' <summary>
    ''' Same menu logic as DG1_DEĞER_MouseDown, bound to grid DG04_DEGER and its DG4_ handlers.
    ''' </summary>
    Private Sub DG04_DEGER_MouseDown(sender As Object, e As MouseEventArgs) Handles DG04_DEGER.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right And DG04_DEGER.CurrentCell.RowIndex = 8 And DG04_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("YATAY ÇİZGİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_YATAY_ÇİZGİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG04_DEGER.CurrentCell.RowIndex = 9 And DG04_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ÖLÇÜ ÇİZGİSİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_ÖLÇÜ_ÇİZGİSİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG04_DEGER.CurrentCell.RowIndex = 10 And DG04_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_SAYILARIN_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG04_DEGER.CurrentCell.RowIndex = 11 And DG04_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN FONTU")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_SAYILARIN_FONTU
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG04_DEGER.CurrentCell.RowIndex = 6 And DG04_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SOL")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_SAYILAR_SOLA_YASLI
            ContextMenuStrip1.Items.Add("ORTA")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_SAYILAR_ORTALI
            ContextMenuStrip1.Items.Add("SAĞ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_SAYILAR_SAĞA_YASLI
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG04_DEGER.CurrentCell.ColumnIndex = 0 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RESET")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG4_RESET
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If
    End Sub

    Private Sub DG04_DEGER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG04_DEGER.CellContentClick

    End Sub

    ''' <summary>
    ''' Refills grid DG04_DEGER with defaults and redraws the fourth ruler.
    ''' </summary>
    Public Sub DG4_RESET()
        DG4_DEGER_ADD()
        PB4_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Sets the alignment word for the fourth ruler, where SOL means Near, so the numbers start
    ''' right of the ticks.
    ''' </summary>
    Public Sub DG4_SAYILAR_SOLA_YASLI()
        DG04_DEGER.Item(1, 6).Value = "SOL"
        DG04_DEGER.ClearSelection()
    End Sub

    Public Sub DG4_SAYILAR_ORTALI()
        DG04_DEGER.Item(1, 6).Value = "ORTA"
        DG04_DEGER.ClearSelection()
    End Sub

    Public Sub DG4_SAYILAR_SAĞA_YASLI()
        DG04_DEGER.Item(1, 6).Value = "SAĞ"
        DG04_DEGER.ClearSelection()
    End Sub

    Public Sub DG4_YATAY_ÇİZGİ_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG04_DEGER.Item(1, 8).Style.BackColor = ColorDialog1.Color  '_________________8
        DG04_DEGER.ClearSelection()
    End Sub

    Public Sub DG4_ÖLÇÜ_ÇİZGİSİ_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG04_DEGER.Item(1, 9).Style.BackColor = ColorDialog1.Color  '_________________9
        DG04_DEGER.ClearSelection()
    End Sub

    Public Sub DG4_SAYILARIN_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG04_DEGER.Item(1, 10).Style.BackColor = ColorDialog1.Color  '_________________10
        DG04_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' As with the first grid, a cancelled dialog writes the cell's own font back.
    ''' </summary>
    Public Sub DG4_SAYILARIN_FONTU()
        FontDialog1.Font = DG04_DEGER.Item(1, 11).Style.Font
        FontDialog1.ShowDialog()
        DG04_DEGER.Item(1, 11).Value = "Font"
        DG04_DEGER.Item(1, 11).Style.Font = FontDialog1.Font  '_________________11
        DG04_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' Any selection change in the fourth grid redraws its ruler.
    ''' </summary>
    Private Sub DG04_DEGER_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG04_DEGER.SelectionChanged
        PB4_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Redraws the fourth ruler on demand.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        PB4_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Builds the fourth ruler, the third one mirrored across its width: ticks grow rightward from
    ''' the left edge, numbers sit to their right, and the solid line runs down the left side.
    ''' Reading, sizing and the upward placement of numbers follow PB3_RESIM_HAZIRLA, using grid
    ''' DG04_DEGER and text box TB04_BOY.
    ''' </summary>
    Private Sub PB4_RESIM_HAZIRLA()

        On Error Resume Next
        If DG04_DEGER.Rows.Count <= 0 Then Exit Sub
        Dim PB_BASLANGIC As Integer = DG04_DEGER.Item(1, 0).Value
        Dim PB_SON As Integer = DG04_DEGER.Item(1, 1).Value
        Dim PB_ARALIK As Integer = DG04_DEGER.Item(1, 2).Value
        Dim PB_KALINLIK As Integer = DG04_DEGER.Item(1, 3).Value
        Dim PB_ARALIK_YUKSEKLIK As Integer = DG04_DEGER.Item(1, 4).Value
        Dim PB_ARALIK_KALINLIK As Integer = DG04_DEGER.Item(1, 5).Value
        Dim PB_SAYI_HIZALA As String = DG04_DEGER.Item(1, 6).Value
        Dim PB_SAYI_MESAFE As Integer = DG04_DEGER.Item(1, 7).Value
        Dim PB_CİZGİ_RENGİ As Color = DG04_DEGER.Item(1, 8).Style.BackColor
        Dim PB_CİZGİ_RENGİ2 As Color = DG04_DEGER.Item(1, 9).Style.BackColor
        Dim PB_CİZGİ_RENGİ3 As Color = DG04_DEGER.Item(1, 10).Style.BackColor
        Dim PB_FONT As Font = DG04_DEGER.Item(1, 11).Style.Font
        Dim PB_SAYI_ARTIS As Integer = DG04_DEGER.Item(1, 12).Value
        Dim PB_ENE_ARTIS As Integer = DG04_DEGER.Item(1, 13).Value
        Dim PB_BOYA_eKLE As Integer = DG04_DEGER.Item(1, 14).Value
        '-------------------------------------

        '--------------------
        Dim SAYI_SAYISI As Short = 0
        Dim ILK_SAYI As Integer = 0
        Dim DEP_YUKSEKLIK As Integer = 0
        Dim DEP_GENİSLİK As Integer = 0
        DEP_YUKSEKLIK = 0
        DEP_GENİSLİK = 0

        Dim i As Integer = 0
        '-----------------------------------------------
        '-----------------------------------------------
        If PB_SAYI_ARTIS = 0 Then Exit Sub
        ILK_SAYI = PB_BASLANGIC + PB_SAYI_ARTIS
        For i = ILK_SAYI To PB_SON Step PB_SAYI_ARTIS
            SAYI_SAYISI = SAYI_SAYISI + 1
        Next
        DEP_YUKSEKLIK = PB_ARALIK_YUKSEKLIK + PB_ARALIK_KALINLIK + PB_ENE_ARTIS
        DEP_GENİSLİK = SAYI_SAYISI * PB_ARALIK + PB_BOYA_eKLE
        TB04_BOY.Text = SAYI_SAYISI * PB_ARALIK
        ' With DG4_DEGER_ADD's defaults the bitmap is 15 + 5 + 25 = 45 wide and 420 tall, the same
        ' as the third ruler.
        Dim Bmp As New Bitmap(DEP_YUKSEKLIK, DEP_GENİSLİK)
        Dim resimCizgi As Bitmap = Bmp
        Dim g As Graphics = Graphics.FromImage(resimCizgi)
        g.Clear(System.Drawing.Color.White)
        g.TranslateTransform(0, PB_BOYA_eKLE \ 2)

        'FONT HİZALAMA  --------------
        Dim sf As New StringFormat()
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center

        If PB_SAYI_HIZALA = "SOL" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Near
        End If

        If PB_SAYI_HIZALA = "ORTA" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Center
        End If

        If PB_SAYI_HIZALA = "SAĞ" Then
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Far
        End If
        '--------------------------
        Dim CIZGI_POS As Integer = 0
        ' As in the third ruler, the first number starts at 400 before the shift and each later
        ' one sits one spacing higher.
        CIZGI_POS = Bmp.Height - PB_BOYA_eKLE

        If PB_SAYI_ARTIS = 0 Then Exit Sub
        For i = PB_BASLANGIC To PB_SON Step PB_SAYI_ARTIS
            '--kesintili çizgi--
            Dim kalem As New Pen(PB_CİZGİ_RENGİ2, PB_KALINLIK)
            Dim firca As New SolidBrush(PB_CİZGİ_RENGİ3)
            ' Each tick runs from the left edge, x 0, to row 4's length, x 15 with the defaults.
            g.DrawLine(kalem, 0, CIZGI_POS, 0 + PB_ARALIK_YUKSEKLIK, CIZGI_POS)
            ' The anchor is 15 + 5 = 20 across. With the default SOL mapped to Near, each number
            ' starts there, centred vertically on its tick.
            g.DrawString(i.ToString, PB_FONT, firca, 0 + PB_ARALIK_YUKSEKLIK + PB_ARALIK_KALINLIK, CIZGI_POS, sf)
            kalem.Dispose()
            firca.Dispose()
            CIZGI_POS = CIZGI_POS - PB_ARALIK
        Next
        Dim cizgiKalem As New Pen(PB_CİZGİ_RENGİ, PB_SAYI_MESAFE)
        ' The solid line is centred half its width in from the left edge, x 1 for width 2, over
        ' the same 0 to 400 span as the ticks.
        g.DrawLine(cizgiKalem, 0 + PB_SAYI_MESAFE \ 2, 0, 0 + PB_SAYI_MESAFE \ 2, DEP_GENİSLİK - PB_BOYA_eKLE)
        cizgiKalem.Dispose()
        g.Dispose()
        '--------------------
        Clipboard.SetImage(resimCizgi)
        PG04_DIKEY.Width = resimCizgi.Width
        PG04_DIKEY.Height = resimCizgi.Height
        PG04_DIKEY.Top = Me.Height - PG04_DIKEY.Height - 200
        ' The box ends up 50 pixels from the top of its container, replacing the value computed
        ' just above.
        PG04_DIKEY.Top = 50
        Dim eskiResim As Image = PG04_DIKEY.Image
        PG04_DIKEY.Image = resimCizgi
        If eskiResim IsNot Nothing AndAlso resimCizgi IsNot Nothing Then eskiResim.Dispose()
        PG04_DIKEY.Refresh()
    End Sub

    ''' <summary>
    ''' Same menu logic as DG1_DEĞER_MouseDown, bound to grid DG02_DEGER and its DG2_ handlers.
    ''' </summary>
    Private Sub DG02_DEĞER_MouseDown(sender As Object, e As MouseEventArgs) Handles DG02_DEGER.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right And DG02_DEGER.CurrentCell.RowIndex = 8 And DG02_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("YATAY ÇİZGİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_YATAY_ÇİZGİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG02_DEGER.CurrentCell.RowIndex = 9 And DG02_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ÖLÇÜ ÇİZGİSİ RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_ÖLÇÜ_ÇİZGİSİ_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG02_DEGER.CurrentCell.RowIndex = 10 And DG02_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN RENGİ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILARIN_RENGİ
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG02_DEGER.CurrentCell.RowIndex = 11 And DG02_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SAYILARIN FONTU")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILARIN_FONTU
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG02_DEGER.CurrentCell.RowIndex = 6 And DG02_DEGER.CurrentCell.ColumnIndex = 1 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SOL")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILAR_SOLA_YASLI
            ContextMenuStrip1.Items.Add("ORTA")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILAR_ORTALI
            ContextMenuStrip1.Items.Add("SAĞ")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SAYILAR_SAĞA_YASLI
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DG02_DEGER.CurrentCell.ColumnIndex = 0 Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RESET")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_RESET
            ContextMenuStrip1.Show(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        End If
    End Sub

    Private Sub DG02_DEĞER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG02_DEGER.CellContentClick

    End Sub

    ''' <summary>
    ''' Refills grid DG02_DEGER with defaults and redraws the second ruler.
    ''' </summary>
    Public Sub DG2_RESET()
        DG2_DEĞER_ADD()
        PB2_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Sets the alignment word for the second ruler, where SOL means Far as on the first;
    ''' ClearSelection leads to the redraw.
    ''' </summary>
    Public Sub DG2_SAYILAR_SOLA_YASLI()
        DG02_DEGER.Item(1, 6).Value = "SOL"
        DG02_DEGER.ClearSelection()
    End Sub

    Public Sub DG2_SAYILAR_ORTALI()
        DG02_DEGER.Item(1, 6).Value = "ORTA"
        DG02_DEGER.ClearSelection()
    End Sub

    Public Sub DG2_SAYILAR_SAĞA_YASLI()
        DG02_DEGER.Item(1, 6).Value = "SAĞ"
        DG02_DEGER.ClearSelection()
    End Sub


    ''' <summary>
    ''' The picked colour becomes row 8's back colour, which PB2_RESIM_HAZIRLA uses for the solid
    ''' line along the bottom.
    ''' </summary>
    Public Sub DG2_YATAY_ÇİZGİ_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG02_DEGER.Item(1, 8).Style.BackColor = ColorDialog1.Color  '_________________8
        DG02_DEGER.ClearSelection()
    End Sub

    Public Sub DG2_ÖLÇÜ_ÇİZGİSİ_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG02_DEGER.Item(1, 9).Style.BackColor = ColorDialog1.Color  '_________________9
        DG02_DEGER.ClearSelection()
    End Sub

    Public Sub DG2_SAYILARIN_RENGİ()
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DG02_DEGER.Item(1, 10).Style.BackColor = ColorDialog1.Color  '_________________10
        DG02_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' As with the first grid, a cancelled dialog writes the cell's own font back.
    ''' </summary>
    Public Sub DG2_SAYILARIN_FONTU()
        FontDialog1.Font = DG02_DEGER.Item(1, 11).Style.Font
        FontDialog1.ShowDialog()
        DG02_DEGER.Item(1, 11).Value = "Font"
        DG02_DEGER.Item(1, 11).Style.Font = FontDialog1.Font  '_________________11
        DG02_DEGER.ClearSelection()
    End Sub

    ''' <summary>
    ''' Any selection change in the second grid redraws its ruler.
    ''' </summary>
    Private Sub DG02_DEĞER_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG02_DEGER.SelectionChanged
        PB2_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Redraws the second ruler on demand.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        PB2_RESIM_HAZIRLA()
    End Sub

    ''' <summary>
    ''' Applies one font to row 11 of all four grids. The dialog starts from grid 1's font and its
    ''' result is not checked, so after Cancel every grid receives grid 1's font.
    ''' </summary>
    Private Sub FONTAYARIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FONTAYARIToolStripMenuItem.Click

        FontDialog1.Font = DG01_DEGER.Item(1, 11).Style.Font
        FontDialog1.ShowDialog()

        DG01_DEGER.Item(1, 11).Value = "Font"
        ' All four cells are given the same Font object from the dialog, not separate copies made
        ' here.
        DG01_DEGER.Item(1, 11).Style.Font = FontDialog1.Font ' ____________11
        DG02_DEGER.Item(1, 11).Value = "Font"
        DG02_DEGER.Item(1, 11).Style.Font = FontDialog1.Font ' ____________11
        DG03_DEGER.Item(1, 11).Value = "Font"
        DG03_DEGER.Item(1, 11).Style.Font = FontDialog1.Font ' ____________11
        DG04_DEGER.Item(1, 11).Value = "Font"
        DG04_DEGER.Item(1, 11).Style.Font = FontDialog1.Font ' ____________11

        ' Clearing all four selections can raise each grid's SelectionChanged, and each handler
        ' redraws its own ruler.
        DG01_DEGER.ClearSelection()
        DG02_DEGER.ClearSelection()
        DG03_DEGER.ClearSelection()
        DG04_DEGER.ClearSelection()

        ' At most the tab in view is redrawn here; TabControl1_SelectedIndexChanged redraws each
        ' other ruler when its tab is shown.
        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Asks for a new row 13 value, offering grid 1's current value, and writes it to all four
    ''' grids. Cancel returns an empty string, which IsNumeric rejects, so nothing changes.
    ''' </summary>
    Private Sub ENLERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ENLERToolStripMenuItem.Click
        On Error Resume Next
        Dim GENISLIK_ESKI As Integer = DG01_DEGER.Item(1, 13).Value
        Dim GENISLIK As String = InputBox("ENLERE EKLENECEK DEĞER GİRİNİZ", "GENEİŞLİĞİ ARTTIRMA", GENISLIK_ESKI)

        If IsNumeric(GENISLIK) = False Then
            Exit Sub
        End If

        ' CInt rounds fractions to the nearest whole number, with halves going to the even one:
        ' 12.6 becomes 13 and 2.5 becomes 2. A value too large for Integer fails each of these
        ' lines, and Resume Next skips them.
        DG01_DEGER.Item(1, 13).Value = CInt(GENISLIK)
        DG02_DEGER.Item(1, 13).Value = CInt(GENISLIK)
        DG03_DEGER.Item(1, 13).Value = CInt(GENISLIK)
        DG04_DEGER.Item(1, 13).Value = CInt(GENISLIK)

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Same as the row 13 prompt, but for row 14, the length padding. A value such as 21 is split
    ''' 10 before the first tick and 11 after the last.
    ''' </summary>
    Private Sub BOYLARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BOYLARToolStripMenuItem.Click
        On Error Resume Next
        Dim BOY_ESKI As Integer = DG01_DEGER.Item(1, 14).Value
        Dim BOY As String = InputBox("BOYA EKLENECEK DEĞERİ GİRİNİZ", "BOYU ARTTIRMA", BOY_ESKI)

        If IsNumeric(BOY) = False Then
            Exit Sub
        End If

        DG01_DEGER.Item(1, 14).Value = CInt(BOY)
        DG02_DEGER.Item(1, 14).Value = CInt(BOY)
        DG03_DEGER.Item(1, 14).Value = CInt(BOY)
        DG04_DEGER.Item(1, 14).Value = CInt(BOY)

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Adds one to grid 1's row 13 and copies the result to all four grids, so grids that held
    ''' different values all end up at grid 1's value plus one. With the defaults 10 and 25, every
    ''' grid becomes 11. The cell holds text, and adding 1 converts it to a number; a non-numeric
    ''' cell raises an error that Resume Next skips, leaving Err.Number set.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        On Error Resume Next
        Dim GENISLIK As Integer = DG01_DEGER.Item(1, 13).Value + 1

        ' GENISLIK is already an Integer, so IsNumeric accepts it every time; the Err.Number test
        ' is what stops the update after a failed conversion.
        If IsNumeric(GENISLIK) = False OrElse Err.Number <> 0 Then
            Exit Sub
        End If

        DG01_DEGER.Item(1, 13).Value = GENISLIK
        DG02_DEGER.Item(1, 13).Value = GENISLIK
        DG03_DEGER.Item(1, 13).Value = GENISLIK
        DG04_DEGER.Item(1, 13).Value = GENISLIK

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Subtracts one from grid 1's row 13 and copies the result to all four grids. The same
    ''' conversion rule and Err.Number test apply as for the increment.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        Dim GENISLIK As Integer = DG01_DEGER.Item(1, 13).Value - 1

        If IsNumeric(GENISLIK) = False OrElse Err.Number <> 0 Then
            Exit Sub
        End If

        DG01_DEGER.Item(1, 13).Value = GENISLIK
        DG02_DEGER.Item(1, 13).Value = GENISLIK
        DG03_DEGER.Item(1, 13).Value = GENISLIK
        DG04_DEGER.Item(1, 13).Value = GENISLIK

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Subtracts one from grid 1's row 14, the length padding, and copies it to all four grids. At
    ''' 0 there is no padding, and below 0 the bitmap is shorter than the tick span.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        On Error Resume Next
        Dim BOY As Integer = DG01_DEGER.Item(1, 14).Value - 1

        If IsNumeric(BOY) = False OrElse Err.Number <> 0 Then
            Exit Sub
        End If

        DG01_DEGER.Item(1, 14).Value = BOY
        DG02_DEGER.Item(1, 14).Value = BOY
        DG03_DEGER.Item(1, 14).Value = BOY
        DG04_DEGER.Item(1, 14).Value = BOY

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Adds one to grid 1's row 14 and copies it to all four grids; with the defaults, 20 becomes
    ''' 21 and the first ruler grows from 420 to 421 pixels long.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        On Error Resume Next
        Dim BOY As Integer = DG01_DEGER.Item(1, 14).Value + 1

        If IsNumeric(BOY) = False OrElse Err.Number <> 0 Then
            Exit Sub
        End If

        DG01_DEGER.Item(1, 14).Value = BOY
        DG02_DEGER.Item(1, 14).Value = BOY
        DG03_DEGER.Item(1, 14).Value = BOY
        DG04_DEGER.Item(1, 14).Value = BOY

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Subtracts one from grid 1's row 2, the tick spacing, and copies it to all four grids. Going
    ''' from 1 to 0 stacks every tick on the same position and shrinks the ruler to row 14's
    ''' padding.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        On Error Resume Next
        Dim BOY As Integer = DG01_DEGER.Item(1, 2).Value - 1

        If IsNumeric(BOY) = False OrElse Err.Number <> 0 Then
            Exit Sub
        End If

        DG01_DEGER.Item(1, 2).Value = BOY
        DG02_DEGER.Item(1, 2).Value = BOY
        DG03_DEGER.Item(1, 2).Value = BOY
        DG04_DEGER.Item(1, 2).Value = BOY

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Adds one to grid 1's row 2, the tick spacing, and copies it to all four grids. Going from 40
    ''' to 41 grows the default ruler to 10 × 41 + 20 = 430 pixels long and its text box value to
    ''' 410.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        On Error Resume Next
        Dim BOY As Integer = DG01_DEGER.Item(1, 2).Value + 1

        If IsNumeric(BOY) = False OrElse Err.Number <> 0 Then
            Exit Sub
        End If

        DG01_DEGER.Item(1, 2).Value = BOY
        DG02_DEGER.Item(1, 2).Value = BOY
        DG03_DEGER.Item(1, 2).Value = BOY
        DG04_DEGER.Item(1, 2).Value = BOY

        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()

    End Sub

    ''' <summary>
    ''' Redraws the ruler of the tab just shown, so values that the shared handlers wrote into all
    ''' four grids while another tab was in view appear now.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then PB1_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 1 Then PB2_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 2 Then PB3_RESIM_HAZIRLA()
        If TabControl1.SelectedIndex = 3 Then PB4_RESIM_HAZIRLA()
    End Sub
End Class
