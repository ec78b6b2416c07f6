''' <summary>
''' Teaches solving a quadratic equation in two forms: a numbered list of steps in DataGridView1,
''' and a flowchart drawn by SEMA into a bitmap that PictureBox1 shows. The load handler fills the
''' grid, numbers the row headers and then calls SEMA, so the chart exists once the form appears.
''' Button1 copies that bitmap to the clipboard, so it needs SEMA to have run first. Button2 builds
''' a hand-coloured RTF listing of the class and passes it to the shared KOD_GÖSTER_RTF form for
''' display and saving. The RowHeightChanged handler keeps grid rows from shrinking below the height
''' of one line of text.
''' </summary>
Public Class ALGO_AKIS
    'İKİ ŞEY VAR ALGORİTMA
    'VE AKIŞ ŞEMASI
    Private Sub SEMA()
        ' Every shape below uses fixed pixel coordinates, reaching about x 619 and y 1030, while
        ' the bitmap takes the box's current size, so a smaller PictureBox silently crops the
        ' lower or right part of the chart; a zero width or height makes the Bitmap constructor
        ' throw.
        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        ' Drawing goes into the off-screen bitmap only; nothing is visible until the bitmap is
        ' assigned to PictureBox1 at the end.
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        ' A new Bitmap starts fully transparent, so it is filled white here; the image copied to
        ' the clipboard then also has a white background.
        CIZ.Clear(Color.White)

        ' The main flow runs down the column x = 190; this is the connector from the bottom of the
        ' start shape (y 105) to the top of the input shape (y 185), and its arrowhead is drawn
        ' further down.
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 185, 190, 105)
        CIZ.DrawString("?", New Font("ARIAL", 20), Brushes.Red, 181, 623)
        ' Together with the line drawn next and the two lines from (190,545), this closes the
        ' decision diamond with corners (190,545), (261,616), (190,686) and (120,616), 141 px wide
        ' and tall.
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 686, 261, 616)
        CIZ.DrawLine(New Pen(Color.Black, 2), 120, 616, 190, 686)
        ' The left edge of the output shape on the right branch, whose box spans x 419 to 619 and
        ' y 574 to 658, with a wavy bottom made of two lines and two arcs.
        CIZ.DrawLine(New Pen(Color.Black, 2), 419, 574, 419, 658)
        ' One stroke of the arrowhead on the right branch, ending at the shape's left edge
        ' (419,616); its partner stroke is drawn later. Each arrowhead in this chart is a pair of
        ' short lines running back from the tip.
        CIZ.DrawLine(New Pen(Color.Black, 2), 419, 616, 402, 626)
        CIZ.DrawLine(New Pen(Color.Black, 2), 619, 631, 619, 574)
        ' Text positions are the top-left corner of the string, so these two formulas sit inside
        ' the rectangle spanning x 10 to 366 and y 766 to 866.
        CIZ.DrawString("X2 = (-b + D ^ 0.5) / ( 2 * a )", New Font("ARIAL", 20), Brushes.Red, 16, 825)
        CIZ.DrawString("X1 = (-b -  D ^ 0.5) / ( 2 * a )", New Font("ARIAL", 20), Brushes.Red, 16, 783)
        CIZ.DrawLine(New Pen(Color.Black, 2), 10, 866, 366, 866)
        CIZ.DrawLine(New Pen(Color.Black, 2), 366, 766, 10, 766)
        ' This connector leads from the right side of the lower output shape to the left edge of
        ' the stop terminal at (419,975).
        CIZ.DrawLine(New Pen(Color.Black, 2), 290, 975, 419, 975)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 946, 190, 866)
        CIZ.DrawLine(New Pen(Color.Black, 2), 290, 1004, 290, 946)

        ' The lower output shape spans x 90 to 290 from y 946; its bottom is a wave built from a
        ' line, an arc, a slanted line, a second arc and a line back up at x 290.
        CIZ.DrawLine(New Pen(Color.Black, 2), 90, 946, 90, 1030)
        CIZ.DrawLine(New Pen(Color.Black, 2), 161, 1026, 201, 1008)
        CIZ.DrawLine(New Pen(Color.Black, 2), 90, 1030, 139, 1030)
        ' The arc's 111 x 111 box gives centre (138.5, 974.5) and radius 55.5; at 67 degrees it
        ' starts near (160,1026), where the slanted line meets it, and at 90 degrees it ends at
        ' (139,1030), joining the bottom line.
        CIZ.DrawArc(New Pen(Color.Black, 2), 83, 919, 111, 111, 67, 23)

        CIZ.DrawLine(New Pen(Color.Black, 2), 223, 1004, 290, 1004)
        ' Traced the same way, centre (222.5, 1059.5) at 247 degrees gives about (201,1008), and
        ' 270 degrees gives (223,1004), where the short line to x 290 starts.
        CIZ.DrawArc(New Pen(Color.Black, 2), 167, 1004, 111, 111, 247, 23)
        CIZ.DrawString("X1, X2", New Font("ARIAL", 20), Brushes.Red, 151, 966)
        CIZ.DrawLine(New Pen(Color.Black, 2), 290, 946, 90, 946)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 946, 180, 929)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 946, 200, 929)
        CIZ.DrawLine(New Pen(Color.Black, 2), 10, 766, 10, 866)
        ' Connector from the diamond's bottom tip (190,686) down to the formula rectangle. This is
        ' the D >= 0 path, labelled HAYIR just below.
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 766, 190, 686)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 766, 200, 749)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 766, 180, 749)

        CIZ.DrawString("HAYIR", New Font("ARIAL", 20), Brushes.Red, 87, 684)
        ' Connector from the bottom of the right-hand output shape down to the top of the stop
        ' terminal, which spans x 469 to 569 and y 925 to 1025.
        CIZ.DrawLine(New Pen(Color.Black, 2), 519, 925, 519, 640)
        CIZ.DrawLine(New Pen(Color.Black, 2), 569, 1025, 469, 1025)

        CIZ.DrawLine(New Pen(Color.Black, 2), 469, 925, 569, 925)
        ' GDI+ measures angles clockwise from the positive x axis, so starting at 90 degrees
        ' (bottom) and sweeping 180 degrees draws the left half-circle; the arc started at 270
        ' degrees further down draws the right half.
        CIZ.DrawArc(New Pen(Color.Black, 2), 419, 925, 100, 100, 90, 180)
        CIZ.DrawLine(New Pen(Color.Black, 2), 419, 975, 402, 985)
        CIZ.DrawLine(New Pen(Color.Black, 2), 419, 975, 402, 965)
        CIZ.DrawString("DUR", New Font("ARIAL", 20), Brushes.Red, 468, 966)
        CIZ.DrawLine(New Pen(Color.Black, 2), 519, 925, 529, 908)
        CIZ.DrawLine(New Pen(Color.Black, 2), 519, 925, 509, 908)
        CIZ.DrawArc(New Pen(Color.Black, 2), 519, 925, 100, 100, 270, 180)

        ' Mirror of the wave arcs in the lower output shape: centre (551.5, 686.5) at 247 degrees
        ' gives about (530,636), and 270 degrees gives (551,631), meeting the lines on either
        ' side.
        CIZ.DrawArc(New Pen(Color.Black, 2), 496, 631, 111, 111, 247, 23)
        CIZ.DrawLine(New Pen(Color.Black, 2), 366, 866, 366, 766)
        CIZ.DrawArc(New Pen(Color.Black, 2), 412, 546, 111, 111, 67, 23)

        CIZ.DrawLine(New Pen(Color.Black, 2), 419, 658, 467, 658)
        CIZ.DrawLine(New Pen(Color.Black, 2), 489, 653, 529, 636)
        CIZ.DrawLine(New Pen(Color.Black, 2), 551, 631, 619, 631)
        ' The yes label sits just right of the diamond's right tip (261,616), from which the
        ' horizontal connector runs to the output shape at x 419.
        CIZ.DrawString("EVET", New Font("ARIAL", 20), Brushes.Red, 262, 581)
        CIZ.DrawLine(New Pen(Color.Black, 2), 10, 465, 366, 465)
        CIZ.DrawLine(New Pen(Color.Black, 2), 366, 365, 10, 365)
        ' Drawn from right to left, but it ends at the diamond's right tip, so the arrowhead
        ' strokes at (419,616) point into the output shape.
        CIZ.DrawLine(New Pen(Color.Black, 2), 419, 616, 261, 616)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 365, 200, 348)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 365, 180, 348)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 365, 190, 285)
        CIZ.DrawLine(New Pen(Color.Black, 2), 10, 365, 10, 465)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 545, 190, 465)
        CIZ.DrawString("D < 0", New Font("ARIAL", 20), Brushes.Red, 167, 591)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 545, 120, 616)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 545, 261, 616)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 545, 200, 528)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 545, 180, 528)
        CIZ.DrawString("D = b x b - 4 x a x c", New Font("ARIAL", 20), Brushes.Red, 95, 404)
        ' Slanted sides running from y 185 down to y 285 make the input shape a parallelogram: the
        ' top edge spans x 130 to 290 and the bottom edge x 90 to 250.
        CIZ.DrawLine(New Pen(Color.Black, 2), 290, 185, 250, 285)
        CIZ.DrawLine(New Pen(Color.Black, 2), 130, 185, 90, 285)
        CIZ.DrawLine(New Pen(Color.Black, 2), 90, 285, 250, 285)
        CIZ.DrawString("a, b, c", New Font("ARIAL", 20), Brushes.Red, 147, 224)
        CIZ.DrawLine(New Pen(Color.Black, 2), 290, 185, 130, 185)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 185, 180, 168)
        CIZ.DrawLine(New Pen(Color.Black, 2), 190, 185, 200, 168)
        ' Uses a 16 pt font instead of 20 pt so the longer label fits between x 419 and 619.
        CIZ.DrawString("KÖKLER SANAL", New Font("ARIAL", 16), Brushes.Red, 435, 597)
        CIZ.DrawLine(New Pen(Color.Black, 2), 619, 574, 419, 574)
        CIZ.DrawLine(New Pen(Color.Black, 2), 419, 616, 402, 606)
        CIZ.DrawLine(New Pen(Color.Black, 2), 366, 465, 366, 365)
        CIZ.DrawString("BAŞLA", New Font("ARIAL", 20), Brushes.Red, 139, 46)
        ' The start terminal uses the same layout as the stop terminal: straight top and bottom
        ' edges from x 140 to 240, with half-circles of radius 50 centred at (140,55) and
        ' (240,55).
        CIZ.DrawLine(New Pen(Color.Black, 2), 240, 105, 140, 105)
        CIZ.DrawLine(New Pen(Color.Black, 2), 140, 5, 240, 5)
        CIZ.DrawArc(New Pen(Color.Black, 2), 90, 5, 100, 100, 90, 180)
        CIZ.DrawArc(New Pen(Color.Black, 2), 190, 5, 100, 100, 270, 180)

        ' Button1 reads the image back from PictureBox1.Image, so this assignment is also what
        ' makes copying possible.
        PictureBox1.Image = RESIM
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing first keeps a repeated load from adding the steps twice. Rows.Add with one
        ' value fills the first column, so the grid needs at least one column defined.
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("Başla")
        DataGridView1.Rows.Add("Denklemin katsayılarını oku a,b,c")
        DataGridView1.Rows.Add("Diskriminant = b x b – 4 x a x c")
        ' "Git 9" refers to the ninth step, "Dur", which gets header 9 from the numbering loop
        ' below.
        DataGridView1.Rows.Add("Eğer Diskriminant < 0 ise Yaz ""kökler sanal"" Git 9")
        DataGridView1.Rows.Add("K = Karekök(Diskriminant)")
        DataGridView1.Rows.Add("X1 = (-b + K) /(2 x a)")
        DataGridView1.Rows.Add("X2 = (-b - K) / (2 x a)")
        DataGridView1.Rows.Add("Yaz X1,  X2")
        DataGridView1.Rows.Add("Dur")
        ' Sizing happens after all rows exist so columns and rows fit the longest text; row
        ' resizing raises RowHeightChanged for the handler below.
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()

        ' Headers count from 1 to match the step numbers the text refers to. If the grid shows its
        ' new-row line, Rows.Count includes it, so that line gets the next number too.
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString
        Next
        ' SEMA runs while the form loads, so the bitmap takes the PictureBox size set at design
        ' time; later resizing does not redraw the chart.
        SEMA()
    End Sub

    ' Mono's AutoResizeRows and AutoSizeRowsMode make a row lower than the 20.25 pt font, and Mono draws no
    ' text in such a row; the font's line plus 4 px is what .NET's auto-size gives, so there this changes nothing.
    Private Sub DataGridView1_RowHeightChanged(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView1.RowHeightChanged
        ' "Ag" includes a letter that rises and one that descends, so the measured height covers a
        ' full line. Math.Max only ever raises a row: for example, height 18 with a measured text
        ' height of 31 becomes 35, while a row already 40 tall stays 40. When the height is set
        ' here, the next call sees a value that already passes the check.
        e.Row.Height = Math.Max(e.Row.Height, TextRenderer.MeasureText("Ag", DataGridView1.DefaultCellStyle.Font).Height + 4)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' If SEMA has not run, PictureBox1.Image is Nothing and SetImage throws
        ' ArgumentNullException.
        Clipboard.Clear()
        Clipboard.SetImage(PictureBox1.Image)
    End Sub

    ''' <summary>
    ''' Builds an RTF document line by line: a font table and colour table, then one paragraph per
    ''' source line ending in \par, and finally the closing brace. The listing is fixed text, so any
    ''' change to SEMA or the load handler must be copied here by hand to keep the shown code in
    ''' step.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim sb As New System.Text.StringBuilder
        ' The opening brace starts the document group that the final "}" closes. Fonts are
        ' numbered f0 to f3 in the order listed, and later lines switch between them with \f.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The leading semicolon leaves colour entry 0 as the default. Entries 1 to 4 follow in
        ' order, so \cf1 marks keywords, \cf2 plain code, \cf3 the class name and \cf4 string
        ' literals.
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' \fs counts half-points, so \fs19 sets 9.5 pt text. Leading spaces inside each string
        ' give the indentation of the listing.
        sb.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 ALGO_AKIS\cf2\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  SEMA()\par")
        sb.AppendLine("  \cf1 Dim\cf2  RESIM \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        sb.AppendLine("  \cf1 Dim\cf2  CIZ \cf1 As\cf2  Graphics = Graphics.FromImage(RESIM)\par")
        sb.AppendLine("  CIZ.Clear(Color.White)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 185, 190, 105)\par")
        ' Inside a VB string, a doubled quote yields one quote character, so each literal in the
        ' listing appears with its own quote marks.
        sb.AppendLine("  CIZ.DrawString(\cf4 ""?""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 181, 623)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 686, 261, 616)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 120, 616, 190, 686)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 419, 574, 419, 658)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 419, 616, 402, 626)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 619, 631, 619, 574)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""X2 = (-b + D ^ 0.5) / ( 2 * a )""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 16, 825)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""X1 = (-b -  D ^ 0.5) / ( 2 * a )""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 16, 783)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 10, 866, 366, 866)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 366, 766, 10, 766)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 290, 975, 419, 975)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 946, 190, 866)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 290, 1004, 290, 946)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 90, 946, 90, 1030)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 161, 1026, 201, 1008)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 90, 1030, 139, 1030)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 83, 919, 111, 111, 67, 23)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 223, 1004, 290, 1004)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 167, 1004, 111, 111, 247, 23)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""X1, X2""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 151, 966)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 290, 946, 90, 946)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 946, 180, 929)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 946, 200, 929)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 10, 766, 10, 866)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 766, 190, 686)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 766, 200, 749)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 766, 180, 749)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""HAYIR""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 87, 684)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 519, 925, 519, 640)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 569, 1025, 469, 1025)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 469, 925, 569, 925)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 419, 925, 100, 100, 90, 180)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 419, 975, 402, 985)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 419, 975, 402, 965)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""DUR""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 468, 966)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 519, 925, 529, 908)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 519, 925, 509, 908)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 519, 925, 100, 100, 270, 180)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 496, 631, 111, 111, 247, 23)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 366, 866, 366, 766)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 412, 546, 111, 111, 67, 23)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 419, 658, 467, 658)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 489, 653, 529, 636)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 551, 631, 619, 631)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""EVET""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 262, 581)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 10, 465, 366, 465)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 366, 365, 10, 365)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 419, 616, 261, 616)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 365, 200, 348)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 365, 180, 348)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 365, 190, 285)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 10, 365, 10, 465)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 545, 190, 465)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""D < 0""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 167, 591)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 545, 120, 616)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 545, 261, 616)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 545, 200, 528)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 545, 180, 528)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""D = b x b - 4 x a x c""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 95, 404)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 290, 185, 250, 285)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 130, 185, 90, 285)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 90, 285, 250, 285)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""a, b, c""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 147, 224)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 290, 185, 130, 185)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 185, 180, 168)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 190, 185, 200, 168)\par")
        ' Letters outside ASCII are written as RTF escape sequences, with a brief switch to
        ' another font entry around them, and then \f0 returns to the normal code font.
        sb.AppendLine("  CIZ.DrawString(\cf4 ""K\f1\'d6\f0 KLER SANAL""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 16), Brushes.Red, 435, 597)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 619, 574, 419, 574)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 419, 616, 402, 606)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 366, 465, 366, 365)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""BA\f2\'aa\f0 LA""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 139, 46)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 240, 105, 140, 105)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 2), 140, 5, 240, 5)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 90, 5, 100, 100, 90, 180)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 2), 190, 5, 100, 100, 270, 180)\par")
        sb.AppendLine("  PictureBox1.Image = RESIM\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Ba\f2\'ba\f0 la""\cf2 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Denklemin katsay\f2\u305?\f0 lar\f2\u305?\f0 n\f2\u305?\f0  oku a,b,c""\cf2 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Diskriminant = b x b \endash  4 x a x c""\cf2 )\par")
        ' Four quotes in the VB source become two in the RTF, so the listing shows the doubled
        ' quotes of the original literal.
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""E\f2\u287?\f0 er Diskriminant < 0 ise Yaz """"k\f1\'f6\f0 kler sanal"""" Git 9""\cf2 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""K = Karek\f1\'f6\f0 k(Diskriminant)""\cf2 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""X1 = (-b + K) /(2 x a)""\cf2 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""X2 = (-b - K) / (2 x a)""\cf2 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Yaz X1,  X2""\cf2 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf4 ""Dur""\cf2 )\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf2  r = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString\par")
        sb.AppendLine("  \cf1 Next\cf2\par")
        sb.AppendLine("  SEMA()\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        sb.AppendLine("  Clipboard.Clear()\par")
        sb.AppendLine("  Clipboard.SetImage(PictureBox1.Image)\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        ' A final empty paragraph that resets to default colour and font f3 at \fs29, which is
        ' 14.5 pt, so text typed after the listing does not continue in the code style.
        sb.AppendLine("\pard\cf0\f3\fs29\par")
        ' This brace closes the group opened in the header; without it, the text is not valid RTF
        ' and setting RichTextBox1.Rtf throws ArgumentException.
        sb.AppendLine("}")
        sb.AppendLine("")
        ' KOD_GÖSTER_RTF is used as a form's default instance, so every caller shares one window,
        ' and setting Rtf replaces its whole content.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString()
        ' Zoom 1.7 enlarges the 9.5 pt listing to about 16 pt on screen without changing the
        ' stored RTF.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        ' Sets only the name offered when the dialog opens; nothing is saved here.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Records the name of the form that opened the viewer on the shared instance; each caller
        ' overwrites the previous value.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show does not block, so this form stays usable while the listing is open.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
