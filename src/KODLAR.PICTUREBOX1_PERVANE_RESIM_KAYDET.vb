' Holds three functions that each return a Visual Basic Collection of source-code text rather than
' running that code. In each Collection the first item is a one-element array holding a key name,
' and every later item is a one-element string array holding one line of Visual Basic source, in
' order. The snippets cover a rotatable three-blade drawing on a bitmap, writing a DataGridView to
' an HTML table file, and saving a simple drawing as PNG. No function reads or shares any state,
' so they can be called in any order.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the text of a function that returns a 202x202 Bitmap with a blue hub, three brown
    ''' red-edged blades and a black rim, all rotated by the optional angle ACI.
    ''' </summary>
    Public Function PICTUREBOX1_PERVANE() As Object
        ' Collection is 1-based and Add appends, so the item order is the line order of the
        ' emitted code; item 1 is the key.
        Dim e As New Collection
        e.Add({"PICTUREBOX1_PERVANE"})
        e.Add({"Function PICTUREBOX1_PERVANE(Optional ACI = 0) As Bitmap"})
        e.Add({"Dim RESIM As New Bitmap(202, 202)"})
        e.Add({"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        e.Add({"Dim POL3 As List(Of Point)"})
        ' This entry is itself a commented-out line inside the emitted code, so the scaling never
        ' runs unless that text is edited.
        e.Add({"'CIZ.ScaleTransform(0.5, 0.5)"})
        ' Moving the origin to (100,100) centres the drawing on the bitmap, so the rim ellipse at
        ' -100..100 lands on pixels 0..200.
        e.Add({"CIZ.TranslateTransform(100, 100)"})
        ' The rotation is applied after the translation, so ACI (in degrees) turns every later
        ' shape about the bitmap centre rather than its corner.
        e.Add({"CIZ.RotateTransform(ACI)"})
        e.Add({"CIZ.FillEllipse(Brushes.Blue, -10, -10, 20, 20)"})
        e.Add({"POL3 = New List(Of Point)"})
        ' The first blade's tip sits near (85,-52), about 100 units from the centre, so it reaches
        ' the rim; its base narrows to around (-2,-10) at the hub edge.
        e.Add({"POL3.Add(New Point(82, -48))"})
        ' Repeated consecutive points add nothing to the outline; they only make the polygon
        ' longer.
        e.Add({"POL3.Add(New Point(82, -48))"})
        e.Add({"POL3.Add(New Point(83, -48))"})
        e.Add({"POL3.Add(New Point(83, -48))"})
        e.Add({"POL3.Add(New Point(84, -49))"})
        e.Add({"POL3.Add(New Point(84, -49))"})
        e.Add({"POL3.Add(New Point(84, -50))"})
        e.Add({"POL3.Add(New Point(85, -50))"})
        e.Add({"POL3.Add(New Point(85, -51))"})
        e.Add({"POL3.Add(New Point(85, -52))"})
        e.Add({"POL3.Add(New Point(85, -52))"})
        e.Add({"POL3.Add(New Point(85, -53))"})
        e.Add({"POL3.Add(New Point(84, -53))"})
        e.Add({"POL3.Add(New Point(84, -54))"})
        e.Add({"POL3.Add(New Point(84, -55))"})
        e.Add({"POL3.Add(New Point(84, -55))"})
        e.Add({"POL3.Add(New Point(83, -56))"})
        e.Add({"POL3.Add(New Point(83, -56))"})
        e.Add({"POL3.Add(New Point(82, -56))"})
        e.Add({"POL3.Add(New Point(81, -57))"})
        e.Add({"POL3.Add(New Point(81, -57))"})
        e.Add({"POL3.Add(New Point(80, -57))"})
        e.Add({"POL3.Add(New Point(80, -57))"})
        e.Add({"POL3.Add(New Point(79, -57))"})
        e.Add({"POL3.Add(New Point(78, -57))"})
        e.Add({"POL3.Add(New Point(78, -56))"})
        e.Add({"POL3.Add(New Point(78, -56))"})
        ' The point jumps from the tip region straight back toward the hub, so these long edges
        ' form the blade's sides.
        e.Add({"POL3.Add(New Point(10, -27))"})
        e.Add({"POL3.Add(New Point(9, -27))"})
        e.Add({"POL3.Add(New Point(7, -26))"})
        e.Add({"POL3.Add(New Point(5, -25))"})
        e.Add({"POL3.Add(New Point(3, -23))"})
        e.Add({"POL3.Add(New Point(2, -21))"})
        e.Add({"POL3.Add(New Point(1, -19))"})
        e.Add({"POL3.Add(New Point(0, -17))"})
        e.Add({"POL3.Add(New Point(-1, -15))"})
        e.Add({"POL3.Add(New Point(-2, -12))"})
        e.Add({"POL3.Add(New Point(-2, -10))"})
        e.Add({"POL3.Add(New Point(-2, -10))"})
        e.Add({"POL3.Add(New Point(-2, -10))"})
        e.Add({"POL3.Add(New Point(0, -10))"})
        e.Add({"POL3.Add(New Point(1, -10))"})
        e.Add({"POL3.Add(New Point(2, -10))"})
        e.Add({"POL3.Add(New Point(3, -9))"})
        e.Add({"POL3.Add(New Point(4, -9))"})
        e.Add({"POL3.Add(New Point(6, -8))"})
        e.Add({"POL3.Add(New Point(7, -8))"})
        e.Add({"POL3.Add(New Point(7, -7))"})
        e.Add({"POL3.Add(New Point(8, -6))"})
        e.Add({"POL3.Add(New Point(9, -5))"})
        ' The first point is repeated at the end; FillPolygon and DrawPolygon already close the
        ' shape, so this only adds a zero-length edge.
        e.Add({"POL3.Add(New Point(82, -48))"})
        ' The fill comes before the outline so the 2-pixel red border is drawn on top of the brown
        ' fill.
        e.Add({"CIZ.FillPolygon(Brushes.Brown, POL3.ToArray)"})
        e.Add({"CIZ.DrawPolygon(New Pen(Brushes.Red, 2), POL3.ToArray)"})
        e.Add({""})
        e.Add({"POL3 = New List(Of Point)"})
        ' The second blade points toward about (-89,-43), roughly 154 degrees round from the first
        ' blade's direction of about -32 degrees, giving a spacing near 120 degrees.
        e.Add({"POL3.Add(New Point(-82, -47))"})
        e.Add({"POL3.Add(New Point(-82, -48))"})
        e.Add({"POL3.Add(New Point(-83, -48))"})
        e.Add({"POL3.Add(New Point(-83, -48))"})
        e.Add({"POL3.Add(New Point(-84, -48))"})
        e.Add({"POL3.Add(New Point(-85, -48))"})
        e.Add({"POL3.Add(New Point(-85, -48))"})
        e.Add({"POL3.Add(New Point(-86, -48))"})
        e.Add({"POL3.Add(New Point(-87, -48))"})
        e.Add({"POL3.Add(New Point(-87, -48))"})
        e.Add({"POL3.Add(New Point(-88, -47))"})
        e.Add({"POL3.Add(New Point(-88, -47))"})
        e.Add({"POL3.Add(New Point(-89, -46))"})
        e.Add({"POL3.Add(New Point(-89, -46))"})
        e.Add({"POL3.Add(New Point(-89, -45))"})
        e.Add({"POL3.Add(New Point(-90, -45))"})
        e.Add({"POL3.Add(New Point(-90, -44))"})
        e.Add({"POL3.Add(New Point(-90, -44))"})
        e.Add({"POL3.Add(New Point(-90, -43))"})
        e.Add({"POL3.Add(New Point(-90, -42))"})
        e.Add({"POL3.Add(New Point(-90, -42))"})
        e.Add({"POL3.Add(New Point(-89, -41))"})
        e.Add({"POL3.Add(New Point(-89, -41))"})
        e.Add({"POL3.Add(New Point(-89, -40))"})
        e.Add({"POL3.Add(New Point(-88, -40))"})
        e.Add({"POL3.Add(New Point(-88, -39))"})
        e.Add({"POL3.Add(New Point(-88, -39))"})
        e.Add({"POL3.Add(New Point(-29, 5))"})
        e.Add({"POL3.Add(New Point(-28, 6))"})
        e.Add({"POL3.Add(New Point(-26, 7))"})
        e.Add({"POL3.Add(New Point(-24, 8))"})
        e.Add({"POL3.Add(New Point(-22, 9))"})
        e.Add({"POL3.Add(New Point(-19, 9))"})
        e.Add({"POL3.Add(New Point(-17, 9))"})
        e.Add({"POL3.Add(New Point(-14, 9))"})
        e.Add({"POL3.Add(New Point(-12, 8))"})
        e.Add({"POL3.Add(New Point(-10, 7))"})
        e.Add({"POL3.Add(New Point(-8, 6))"})
        e.Add({"POL3.Add(New Point(-8, 6))"})
        e.Add({"POL3.Add(New Point(-8, 6))"})
        e.Add({"POL3.Add(New Point(-8, 5))"})
        e.Add({"POL3.Add(New Point(-9, 4))"})
        e.Add({"POL3.Add(New Point(-10, 3))"})
        e.Add({"POL3.Add(New Point(-10, 2))"})
        e.Add({"POL3.Add(New Point(-10, 1))"})
        e.Add({"POL3.Add(New Point(-10, -1))"})
        e.Add({"POL3.Add(New Point(-10, -2))"})
        e.Add({"POL3.Add(New Point(-10, -3))"})
        e.Add({"POL3.Add(New Point(-9, -4))"})
        e.Add({"POL3.Add(New Point(-9, -5))"})
        e.Add({"POL3.Add(New Point(-82, -47))"})
        e.Add({"CIZ.FillPolygon(Brushes.Brown, POL3.ToArray)"})
        e.Add({"CIZ.DrawPolygon(New Pen(Brushes.Red, 2), POL3.ToArray)"})
        e.Add({""})
        e.Add({"POL3 = New List(Of Point)"})
        ' The third blade's tip reaches y = 100, at about 87 degrees, the remaining roughly
        ' 120-degree slot, and touches the rim circle.
        e.Add({"POL3.Add(New Point(0, 95))"})
        e.Add({"POL3.Add(New Point(0, 95))"})
        e.Add({"POL3.Add(New Point(0, 96))"})
        e.Add({"POL3.Add(New Point(0, 96))"})
        e.Add({"POL3.Add(New Point(0, 97))"})
        e.Add({"POL3.Add(New Point(1, 97))"})
        e.Add({"POL3.Add(New Point(1, 98))"})
        e.Add({"POL3.Add(New Point(1, 98))"})
        e.Add({"POL3.Add(New Point(2, 99))"})
        e.Add({"POL3.Add(New Point(2, 99))"})
        e.Add({"POL3.Add(New Point(3, 100))"})
        e.Add({"POL3.Add(New Point(3, 100))"})
        e.Add({"POL3.Add(New Point(4, 100))"})
        e.Add({"POL3.Add(New Point(5, 100))"})
        e.Add({"POL3.Add(New Point(5, 100))"})
        e.Add({"POL3.Add(New Point(6, 100))"})
        e.Add({"POL3.Add(New Point(7, 100))"})
        e.Add({"POL3.Add(New Point(7, 100))"})
        e.Add({"POL3.Add(New Point(8, 99))"})
        e.Add({"POL3.Add(New Point(8, 99))"})
        e.Add({"POL3.Add(New Point(9, 98))"})
        e.Add({"POL3.Add(New Point(9, 98))"})
        e.Add({"POL3.Add(New Point(9, 97))"})
        e.Add({"POL3.Add(New Point(10, 97))"})
        e.Add({"POL3.Add(New Point(10, 96))"})
        e.Add({"POL3.Add(New Point(10, 96))"})
        e.Add({"POL3.Add(New Point(10, 96))"})
        e.Add({"POL3.Add(New Point(19, 22))"})
        e.Add({"POL3.Add(New Point(19, 21))"})
        e.Add({"POL3.Add(New Point(19, 19))"})
        e.Add({"POL3.Add(New Point(19, 17))"})
        e.Add({"POL3.Add(New Point(18, 14))"})
        e.Add({"POL3.Add(New Point(17, 12))"})
        e.Add({"POL3.Add(New Point(16, 10))"})
        e.Add({"POL3.Add(New Point(15, 8))"})
        e.Add({"POL3.Add(New Point(13, 6))"})
        e.Add({"POL3.Add(New Point(11, 5))"})
        e.Add({"POL3.Add(New Point(9, 3))"})
        e.Add({"POL3.Add(New Point(9, 3))"})
        e.Add({"POL3.Add(New Point(9, 3))"})
        e.Add({"POL3.Add(New Point(9, 5))"})
        e.Add({"POL3.Add(New Point(8, 6))"})
        e.Add({"POL3.Add(New Point(7, 7))"})
        e.Add({"POL3.Add(New Point(7, 8))"})
        e.Add({"POL3.Add(New Point(6, 8))"})
        e.Add({"POL3.Add(New Point(4, 9))"})
        e.Add({"POL3.Add(New Point(3, 9))"})
        e.Add({"POL3.Add(New Point(2, 10))"})
        e.Add({"POL3.Add(New Point(1, 10))"})
        e.Add({"POL3.Add(New Point(0, 10))"})
        e.Add({"POL3.Add(New Point(0, 95))"})
        e.Add({"CIZ.FillPolygon(Brushes.Brown, POL3.ToArray)"})
        e.Add({"CIZ.DrawPolygon(New Pen(Brushes.Red, 2), POL3.ToArray)"})
        e.Add({""})
        ' The rim circle of radius 100 is drawn last, so it sits above any blade pixels that reach
        ' it.
        e.Add({"CIZ.DrawEllipse(New Pen(Color.Black, 2), -100, -100, 200, 200)"})
        e.Add({"Return RESIM"})
        e.Add({"End Function"})
        e.Add({""})
        e.Add({""})
        Return e
    End Function

    ''' <summary>
    ''' Builds the text of a Sub that asks for a file name, writes the grid as an HTML table, and
    ''' opens the result.
    ''' </summary>
    Public Function DATAGRIDVIEW1_KAYDET_HTM() As Object
        Dim e As New Collection
        e.Add({"DATAGRIDVIEW1_KAYDET_HTM"})
        e.Add({"Private Sub DATAGRIDVIEW_KAYDET_HTM()"})
        e.Add({"SaveFileDialog1.InitialDirectory = Application.StartupPath"})
        ' Doubled quotes inside the literal emit single quote characters, so the emitted filter
        ' has two entries, DOC files and all files.
        e.Add({"SaveFileDialog1.Filter = ""DOC|*.DOC|*.*|*.*"""})
        e.Add({"SaveFileDialog1.FileName = ""GÖREVLENDİRME"""})
        ' A cancelled dialog leaves the Sub before any file is opened, so nothing has to be
        ' closed.
        e.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        e.Add({""})
        ' File number 1 is the handle that every later Print and PrintLine writes to;
        ' OpenMode.Output replaces any existing file.
        e.Add({"FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)"})
        e.Add({""})
        e.Add({"PrintLine(1, ""<HTML>"")"})
        e.Add({"PrintLine(1, ""<meta http-equiv='Content-Language' content='tr'>"")"})
        e.Add({"PrintLine(1, ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"")"})
        e.Add({"PrintLine(1, ""<CENTER>"")"})
        e.Add({"PrintLine(1, ""<P>Örnek Kurum</P>"")"})
        e.Add({""})
        e.Add({"PrintLine(1, ""</CENTER>"")"})
        e.Add({""})
        e.Add({"PrintLine(1, ""<table border='2' width='100%' cellspacing='0'bordercolor='0'>"")"})
        e.Add({""})
        ' Print writes no line break, so the header row and every data row end up on one physical
        ' line until the table's closing PrintLine.
        e.Add({"Print(1, ""<tr>"")"})
        e.Add({"For C = 0 To DataGridView1.ColumnCount - 1"})
        e.Add({"Print(1, ""<td>"")"})
        ' Header texts are written as they stand, while cell values below go through HtmlEncode so
        ' characters such as < and & do not break the markup.
        e.Add({"Print(1, DataGridView1.Columns(C).HeaderText)"})
        e.Add({"Print(1, ""<BR><BR>"")"})
        e.Add({"Print(1, ""</td>"")"})
        e.Add({"Next C"})
        e.Add({"Print(1, ""</tr>"")"})
        e.Add({""})
        ' Rows.Count includes the blank new-row line when the grid allows adding rows; its cells
        ' have no value and Convert.ToString turns that into an empty string.
        e.Add({"For R = 0 To DataGridView1.Rows.Count - 1"})
        e.Add({"Print(1, ""<tr>"")"})
        e.Add({"For C = 0 To DataGridView1.ColumnCount - 1"})
        e.Add({"Print(1, ""<td>"")"})
        ' The indexer takes column first, then row, so C and R appear in that order.
        e.Add({"Print(1, System.Net.WebUtility.HtmlEncode(Convert.ToString(DataGridView1(C, R).Value)))"})
        e.Add({"Print(1, ""<BR><BR>"")"})
        e.Add({"Print(1, ""</td>"")"})
        e.Add({"Next C"})
        e.Add({"Print(1, ""</tr>"")"})
        e.Add({"Next"})
        e.Add({"PrintLine(1, ""</table>"")"})
        e.Add({"PrintLine(1, ""<CENTER>"")"})
        e.Add({"PrintLine(1, ""Bilgilerinize arz ederim."")"})
        e.Add({"PrintLine(1, ""</CENTER>"")"})
        ' FileClose with no argument closes every file opened with FileOpen, and it must run
        ' before Shell so the written content is complete on disk.
        e.Add({"FileClose()"})
        e.Add({""})
        ' Passing the file name to Explorer opens it with whatever program is associated with its
        ' extension; 1 selects a normal focused window.
        e.Add({"Shell(""EXPLORER "" & SaveFileDialog1.FileName, 1)"})
        e.Add({""})
        e.Add({"End Sub"})
        e.Add({""})
        Return e
    End Function

    ''' <summary>
    ''' Builds the text of a Sub that draws on an 800x400 bitmap and saves it as a PNG.
    ''' </summary>
    Public Function RESIM_KAYDET() As Object
        Dim e As New Collection
        e.Add({"RESIM_KAYDET"})
        e.Add({"Private Sub RESIM_KAYDET()"})
        e.Add({"Dim RESIM As New Bitmap(800, 400)"})
        e.Add({"Dim ÇİZ As Graphics = Graphics.FromImage(RESIM)"})
        ' A new Bitmap starts transparent, so clearing to white gives the PNG an opaque
        ' background.
        e.Add({"ÇİZ.Clear(Color.White)"})
        ' The line runs from the top-left corner to (400,200), the bitmap's centre point.
        e.Add({"ÇİZ.DrawLine(Pens.Black, 0, 0, 400, 200)"})
        ' The relative name saves into the process's current working directory, replacing any file
        ' of that name there.
        e.Add({"RESIM.Save(""DENEME.png"", System.Drawing.Imaging.ImageFormat.Png)"})
        e.Add({"End Sub"})
        Return e
    End Function
End Class
