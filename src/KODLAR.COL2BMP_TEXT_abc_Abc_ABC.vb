Imports VB = Microsoft.VisualBasic
Imports MySql.Data.MySqlClient

Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the snippet as a Collection, so entries are read with 1-based indexes and entry 1 is
    ''' the title rather than code.
    ''' </summary>
    Public Function COL2BMP()

        Dim LS As New Collection

        LS.Add(New String() {"COL2BMP"})
        LS.Add(New String() {"Function COL2BMP(DWGC, x, y)"})
        LS.Add(New String() {"Dim POL3 As List(Of Point)"})
        LS.Add(New String() {"Dim PEN1 As Pen"})
        LS.Add(New String() {"Dim BRUSH1 As Brush"})
        ' In the generated routine, x and y give the bitmap size in pixels, and every shape is
        ' drawn through the single Graphics object made from it.
        LS.Add(New String() {"Dim RESIM As New Bitmap(CInt(x), CInt(y))"})
        LS.Add(New String() {"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        LS.Add(New String() {""})
        ' Each record r is 1-based, matching Collection indexing; its item 1 is a header whose
        ' field 0 is the shape kind and field 1 a color name, and later fields hold coordinates.
        LS.Add(New String() {"For r = 1 To DWGC.Count"})
        ' Color names are matched exactly, so "red" matches nothing; an unmatched name leaves the
        ' pen from the previous record in place.
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Black"" Then PEN1 = New Pen(Color.Black, 2)"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Red"" Then PEN1 = New Pen(Color.Red, 2)"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Yellow"" Then PEN1 = New Pen(Color.Yellow, 2)"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Green"" Then PEN1 = New Pen(Color.Green, 2)"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Cyan"" Then PEN1 = New Pen(Color.Cyan, 2)"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Blue"" Then PEN1 = New Pen(Color.Blue, 2)"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Magenta"" Then PEN1 = New Pen(Color.Magenta, 2)"})
        LS.Add(New String() {""})
        ' The brush is chosen from the same color field, so outline-only kinds set a brush they
        ' never use, while PLINEF and TEXT rely on it.
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Black"" Then BRUSH1 = Brushes.Black"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Red"" Then BRUSH1 = Brushes.Red"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Yellow"" Then BRUSH1 = Brushes.Yellow"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Green"" Then BRUSH1 = Brushes.Green"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Cyan"" Then BRUSH1 = Brushes.Cyan"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Blue"" Then BRUSH1 = Brushes.Blue"})
        LS.Add(New String() {"If DWGC(r)(1)(1) = ""Magenta"" Then BRUSH1 = Brushes.Magenta"})
        LS.Add(New String() {""})
        LS.Add(New String() {"If DWGC(r)(1)(0) = ""LINE"" Then"})
        LS.Add(New String() {"CIZ.DrawLine(PEN1, _"})
        LS.Add(New String() {"DWGC(r)(1)(2), DWGC(r)(1)(3), _"})
        LS.Add(New String() {"DWGC(r)(1)(4), DWGC(r)(1)(5))"})
        LS.Add(New String() {"End If"})
        LS.Add(New String() {""})
        LS.Add(New String() {"If DWGC(r)(1)(0) = ""CIRCLE"" Then"})
        ' Fields 2 to 5 are read as the bounding rectangle's left, top, width and height, so a
        ' circle needs equal width and height.
        LS.Add(New String() {"CIZ.DrawEllipse(PEN1, DWGC(r)(1)(2), DWGC(r)(1)(3), _"})
        LS.Add(New String() {"DWGC(r)(1)(4), DWGC(r)(1)(5))"})
        LS.Add(New String() {"End If"})
        LS.Add(New String() {""})
        ' DrawArc takes fields 6 and 7 as start and sweep angles in degrees after the same four
        ' rectangle fields.
        LS.Add(New String() {"If DWGC(r)(1)(0) = ""ARC"" Then"})
        LS.Add(New String() {"CIZ.DrawArc(PEN1, _"})
        LS.Add(New String() {"DWGC(r)(1)(2), DWGC(r)(1)(3), DWGC(r)(1)(4), _"})
        LS.Add(New String() {"DWGC(r)(1)(5), DWGC(r)(1)(6), DWGC(r)(1)(7))"})
        LS.Add(New String() {"End If"})
        LS.Add(New String() {""})
        ' Items 2 onward of the record each hold one vertex as (x, y); DrawPolygon closes the
        ' outline back to the first vertex.
        LS.Add(New String() {"If DWGC(r)(1)(0) = ""PLINE"" Then"})
        LS.Add(New String() {"POL3 = New List(Of Point)"})
        LS.Add(New String() {"For P = 2 To DWGC(r).Count"})
        LS.Add(New String() {"POL3.Add(New Point(DWGC(r)(P)(0), DWGC(r)(P)(1)))"})
        LS.Add(New String() {"Next P"})
        LS.Add(New String() {"CIZ.DrawPolygon(PEN1, POL3.ToArray)"})
        LS.Add(New String() {"End If"})
        ' Same vertex gathering as PLINE, but the shape is filled with the brush and no outline is
        ' drawn.
        LS.Add(New String() {"If DWGC(r)(1)(0) = ""PLINEF"" Then"})
        LS.Add(New String() {"POL3 = New List(Of Point)"})
        LS.Add(New String() {"For P = 2 To DWGC(r).Count"})
        LS.Add(New String() {"POL3.Add(New Point(DWGC(r)(P)(0), DWGC(r)(P)(1)))"})
        LS.Add(New String() {"Next P"})
        LS.Add(New String() {"CIZ.FillPolygon(BRUSH1, POL3.ToArray)"})
        LS.Add(New String() {"End If"})
        LS.Add(New String() {"If DWGC(r)(1)(0) = ""TEXT"" Then"})
        ' Center is the default, so a missing or unrecognised alignment string still yields
        ' centred text.
        LS.Add(New String() {"Dim M1 As StringAlignment = StringAlignment.Center"})
        LS.Add(New String() {"If DWGC(r)(1)(5) = ""StringAlignment.Center"" Then M1 = StringAlignment.Center"})
        LS.Add(New String() {"If DWGC(r)(1)(5) = ""StringAlignment.Far"" Then M1 = StringAlignment.Far"})
        LS.Add(New String() {"If DWGC(r)(1)(5) = ""StringAlignment.Near"" Then M1 = StringAlignment.Near"})
        LS.Add(New String() {""})
        ' Field 2 is the text, field 3 the font family and field 4 the size; fields 6 to 8 are
        ' passed on unchanged to CIZ_DRAWSTRING.
        LS.Add(New String() {"CIZ_DRAWSTRING(CIZ, DWGC(r)(1)(2), _"})
        LS.Add(New String() {"DWGC(r)(1)(6), DWGC(r)(1)(7), DWGC(r)(1)(8), _"})
        LS.Add(New String() {"BRUSH1, New Font(DWGC(r)(1)(3).ToString, DWGC(r)(1)(4)), _"})
        LS.Add(New String() {"M1)"})
        LS.Add(New String() {"End If"})
        LS.Add(New String() {"Next"})
        LS.Add(New String() {"Return RESIM"})
        LS.Add(New String() {"End Function"})

        Return LS

    End Function

    ''' <summary>
    ''' Builds the Turkish case-conversion snippet in the same title-then-lines layout as COL2BMP.
    ''' </summary>
    Public Function TEXT_abc_Abc_ABC()

        Dim LS As New Collection

        LS.Add(New String() {"TEXT_abc_Abc_ABC"})
        LS.Add(New String() {"Function TEXT_abc_1(AA)"})
        ' The capitals are swapped for their Turkish lowercase forms before LCase, because LCase
        ' alone would turn "I" into dotted "i"; for example "IŞIK" becomes "ışık".
        LS.Add(New String() {"AA = Replace(AA, ""Ğ"", ""ğ"")"})
        LS.Add(New String() {"AA = Replace(AA, ""Ü"", ""ü"")"})
        LS.Add(New String() {"AA = Replace(AA, ""Ş"", ""ş"")"})
        LS.Add(New String() {"AA = Replace(AA, ""İ"", ""i"")"})
        LS.Add(New String() {"AA = Replace(AA, ""Ö"", ""ö"")"})
        LS.Add(New String() {"AA = Replace(AA, ""Ç"", ""ç"")"})
        LS.Add(New String() {"AA = Replace(AA, ""I"", ""ı"")"})
        LS.Add(New String() {"Return LCase(AA)"})
        LS.Add(New String() {"End Function"})
        LS.Add(New String() {""})
        ' Capitalises only the first character and lowercases the rest, so "iSTANBUL" becomes
        ' "İstanbul".
        LS.Add(New String() {"Function TEXT_Abc_2(AA)"})
        LS.Add(New String() {"Dim AA1 = Mid(AA, 1, 1)"})
        LS.Add(New String() {"AA1 = Replace(AA1, ""ğ"", ""Ğ"")"})
        LS.Add(New String() {"AA1 = Replace(AA1, ""ü"", ""Ü"")"})
        LS.Add(New String() {"AA1 = Replace(AA1, ""ş"", ""Ş"")"})
        LS.Add(New String() {"AA1 = Replace(AA1, ""i"", ""İ"")"})
        LS.Add(New String() {"AA1 = Replace(AA1, ""ö"", ""Ö"")"})
        LS.Add(New String() {"AA1 = Replace(AA1, ""ç"", ""Ç"")"})
        LS.Add(New String() {"AA1 = Replace(AA1, ""ı"", ""I"")"})
        LS.Add(New String() {"AA1 = UCase(AA1)"})
        LS.Add(New String() {""})
        ' Mid from position 2 with length Len(AA) takes everything after the first character,
        ' because Mid stops at the end of the string.
        LS.Add(New String() {"Dim AA2 = Mid(AA, 2, Len(AA))"})
        LS.Add(New String() {"AA2 = Replace(AA2, ""Ğ"", ""ğ"")"})
        LS.Add(New String() {"AA2 = Replace(AA2, ""Ü"", ""ü"")"})
        LS.Add(New String() {"AA2 = Replace(AA2, ""Ş"", ""ş"")"})
        LS.Add(New String() {"AA2 = Replace(AA2, ""İ"", ""i"")"})
        LS.Add(New String() {"AA2 = Replace(AA2, ""Ö"", ""ö"")"})
        LS.Add(New String() {"AA2 = Replace(AA2, ""Ç"", ""ç"")"})
        LS.Add(New String() {"AA2 = Replace(AA2, ""I"", ""ı"")"})
        LS.Add(New String() {"AA2 = LCase(AA2)"})
        LS.Add(New String() {"Return AA1 & AA2"})
        LS.Add(New String() {"End Function"})
        LS.Add(New String() {""})
        LS.Add(New String() {"Function TEXT_ABC_3(AA)"})
        LS.Add(New String() {"AA = Replace(AA, ""ğ"", ""Ğ"")"})
        LS.Add(New String() {"AA = Replace(AA, ""ü"", ""Ü"")"})
        LS.Add(New String() {"AA = Replace(AA, ""ş"", ""Ş"")"})
        LS.Add(New String() {"AA = Replace(AA, ""i"", ""İ"")"})
        LS.Add(New String() {"AA = Replace(AA, ""ö"", ""Ö"")"})
        LS.Add(New String() {"AA = Replace(AA, ""ç"", ""Ç"")"})
        LS.Add(New String() {"AA = Replace(AA, ""ı"", ""I"")"})
        LS.Add(New String() {"Return UCase(AA)"})
        LS.Add(New String() {"End Function"})

        ' The returned Collection holds only text; none of the three routines in it is compiled or
        ' called here.
        Return LS

    End Function

End Class
