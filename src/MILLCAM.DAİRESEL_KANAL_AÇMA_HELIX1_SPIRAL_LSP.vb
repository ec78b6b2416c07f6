' Generates drilling programs for a round channel and small AutoLISP drawing routines. The two
' grid builders read drill diameter, channel diameter, centre X and Y, depth and three sizes from
' DGV55 once the FRM55 dialog returns "ENTER". They place touching holes on one or more circles
' inside the channel and write ten-cell rows into DataGridView1; MERKEZ_NOKTA_HESAPLA applies the
' same ring rule to values typed into InputBox prompts and returns the points. The ring rule puts
' hole centres (channel − drill)/2 from the centre, spaced 2·asin(drill/2 ÷ radius) apart,
' starting at 3π/2. The remaining methods each assemble an AutoLISP program in a StringBuilder and
' put it on the clipboard, keeping no state of their own between calls.
Imports System.Data.OleDb
Imports System.Runtime.Remoting.Messaging
Imports MySql.Data.MySqlClient
Imports System.Text

Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills DataGridView1 with one ring of touching holes plus the centre. It writes four opening
    ''' rows, two rows per point, one "89" row and three closing rows. For example, 12 holes plus
    ''' the centre give 4 + 26 + 4 = 34 rows.
    ''' </summary>
    Private Sub DAİRESEL_KANAL_ÇEMBER_AÇMA()

        ' Nothing is read or changed unless the dialog returns "ENTER". The values below come from
        ' column 1 of DGV55, rows 0 to 7, in this fixed order.
        If FRM55_SHOW() <> "ENTER" Then Exit Sub

        Dim DELME_ÇAPI As Double = DGV55.Item(1, 0).Value
        Dim YUVARLAK_KANAL_ÇAPI As Double = DGV55.Item(1, 1).Value
        Dim X As Double = DGV55.Item(1, 2).Value
        Dim Y As Double = DGV55.Item(1, 3).Value
        Dim DERINLIK As Double = DGV55.Item(1, 4).Value

        ' The three text boxes are set before any of the zero checks, so they change even when the
        ' grid is left as it was.
        TB01_YATAY_BOY.Text = DGV55.Item(1, 5).Value
        TB02_DUSEY_BOY.Text = DGV55.Item(1, 6).Value
        TB03_KALINLIK.Text = DGV55.Item(1, 7).Value

        With DataGridView1

            ' CEVRE is the radius of the circle through the hole centres, so each hole's outer
            ' edge reaches the channel wall. A 40 channel with an 8 drill gives 16.
            Dim CEVRE = (YUVARLAK_KANAL_ÇAPI - DELME_ÇAPI) / 2
            If DELME_ÇAPI = 0 Then Exit Sub

            ' The chord between neighbouring centres, 2·CEVRE·sin(angle/2), equals the drill
            ' diameter, so adjacent holes just touch. With 8 and 16, asin(0.25) = 0.2527 and the
            ' angle is 0.5054 rad. A CEVRE of 0 makes the ratio infinite and the angle NaN.
            Dim acı_alanı = 2 * Math.Asin((DELME_ÇAPI / 2) / (CEVRE))
            ' The start angle puts the first hole straight below the centre at (X, Y − CEVRE).
            ' Later holes follow counter-clockwise as the angle grows.
            Dim acı_başlanğıc = 3 * Math.PI / 2


            Dim dilimacı As New ArrayList
            ' Int truncates, so the holes never go past one full turn. The small addition keeps an
            ' exact fit, which comes out as 5.999… (24 channel, 8 drill), at 6 holes.
            ' 2π/0.5054 ≈ 12.43 gives 12, and 12.6 also gives 12. A NaN angle makes this
            ' conversion throw.
            Dim YOLU_BUL As Integer = CInt(Int((2 * Math.PI) / (acı_alanı) + 0.000001))


            ' Angles step by acı_alanı from the start. With 12 holes, the last one sits at 3π/2 +
            ' 11·0.5054, leaving a gap of about 0.219 rad before the first.
            For i = 0 To YOLU_BUL - 1
                Dim dilim = acı_başlanğıc + acı_alanı * i
                dilimacı.Add(dilim)

            Next


            Dim ardışıkdelme_YERLERI As New ArrayList

            For Each dilim As Double In dilimacı
                ' Each point is the cosine and sine of the angle times CEVRE, offset by X and Y
                ' and rounded to two decimals; the rounding also clears the tiny cosine residue at
                ' 3π/2. With X = Y = 0 and CEVRE 16, the first point is (0, −16) and the second
                ' about (7.75, −14.00), which lie 8 apart, one drill diameter.
                Dim delmeye_başla = New ArrayList(New Double() {Math.Round(Math.Cos(dilim) * CEVRE + X, 2), Math.Round(Math.Sin(dilim) * CEVRE + Y, 2)})
                ardışıkdelme_YERLERI.Add(delmeye_başla)
            Next

            ' The centre is appended after the ring, so the last hole is drilled at (X, Y).
            ardışıkdelme_YERLERI.Add(New ArrayList(New Double() {Math.Round(X, 2), Math.Round(Y, 2)}))


            ''START

            Dim YAZMAK_İÇİN As New Collection


            Dim ÇAP As Double = DELME_ÇAPI

            ' The depth check runs after the points are built and leaves DataGridView1 as it was.
            If DERINLIK = 0 Then Exit Sub

            Dim DELK As Double = Math.Abs(DERINLIK / 0.5)

            ' The four opening rows come before any point. ÇAP sits in the eighth cell of the
            ' third row.
            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))

            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))

            YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "", "", "0", "0", "10", "1", ÇAP, "1", ""}))

            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))


            ' Each point yields two rows. The first is a "00" row with its X and Y in cells 3 and
            ' 4 (counting from 0) and 2 in cell 5. The second is an "81" row with DERINLIK in cell
            ' 5 and 60 in cell 8.
            For Each hedeflerr As ArrayList In ardışıkdelme_YERLERI

                YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "00", "", hedeflerr(0), hedeflerr(1), "2", "", "", "", ""}))


                YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "81", "", "", "", DERINLIK, "", "", "60", ""}))

            Next

            ' This row carries the channel diameter and the channel minus two drill diameters (40
            ' and 8 give 24), plus DERINLIK, "4" and "60".
            YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "89", "", YUVARLAK_KANAL_ÇAPI, Math.Round(YUVARLAK_KANAL_ÇAPI - DELME_ÇAPI - DELME_ÇAPI, 2), DERINLIK, "", "4", "60", ""}))


            ' The first closing row puts 10 in cell 5, the cell that held 2 and the depth above.
            ' The next two rows put "5" and "30" in cell 2, where "03" stood.
            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "", "5", "", "", "", "", "", "", ""}))
            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))


            ' The grid is cleared only here, after every early exit, so rejected input leaves the
            ' previous rows in place. Rows.Add takes each ten-item list as cell values in column
            ' order, so DataGridView1 needs at least ten columns.
            .Rows.Clear()
            For Each deger As ArrayList In YAZMAK_İÇİN
                .Rows.Add(deger.ToArray)
            Next

            For Each SATIR As DataGridViewRow In .Rows
                ' Cell 0 is left empty in every built row and is numbered here from 1, so the
                ' numbers always follow the final row order.
                SATIR.Cells(0).Value = SATIR.Index + 1
            Next

            'En son eklenen satırı göster
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1


        End With

    End Sub

    ''' <summary>
    ''' Takes the same inputs and writes the same kinds of rows as the single-ring version, but
    ''' clears the channel with concentric rings. Each inner pass moves in by one drill diameter.
    ''' With 40 and 8, the rings fall at 16 (12 holes) and 8 (6 holes, the exact fit), then 0 stops
    ''' the loop. That gives 20 points with the centre twice, and 48 rows.
    ''' </summary>
    Private Sub DAİRESEL_KANAL_AÇMA()

        If FRM55_SHOW() <> "ENTER" Then Exit Sub

        Dim DELME_ÇAPI As Double = DGV55.Item(1, 0).Value
        Dim YUVARLAK_KANAL_ÇAPI As Double = DGV55.Item(1, 1).Value
        Dim X As Double = DGV55.Item(1, 2).Value
        Dim Y As Double = DGV55.Item(1, 3).Value
        Dim DERINLIK As Double = DGV55.Item(1, 4).Value

        TB01_YATAY_BOY.Text = DGV55.Item(1, 5).Value
        TB02_DUSEY_BOY.Text = DGV55.Item(1, 6).Value
        TB03_KALINLIK.Text = DGV55.Item(1, 7).Value



        With DataGridView1

            Dim CEVRE As Double = (YUVARLAK_KANAL_ÇAPI - DELME_ÇAPI) / 2
            If DELME_ÇAPI = 0 Then Exit Sub

            Dim acı_alanı = 2 * Math.Asin((DELME_ÇAPI / 2) / (CEVRE))
            Dim acı_başlanğıc = 3 * Math.PI / 2


            Dim dilimacı As New ArrayList
            Dim YOLU_BUL As Integer = CInt(Int((2 * Math.PI) / (acı_alanı) + 0.000001))


            For i = 0 To YOLU_BUL - 1
                Dim dilim = acı_başlanğıc + acı_alanı * i
                dilimacı.Add(dilim)

            Next


            Dim ardışıkdelme_YERLERI As New ArrayList

            For Each dilim As Double In dilimacı
                Dim delmeye_başla = New ArrayList(New Double() {Math.Round(Math.Cos(dilim) * CEVRE + X, 2), Math.Round(Math.Sin(dilim) * CEVRE + Y, 2)})
                ardışıkdelme_YERLERI.Add(delmeye_başla)
            Next

            ' The centre is appended after the outer ring and again after each inner ring, so the
            ' list runs ring, centre, ring, centre.
            ardışıkdelme_YERLERI.Add(New ArrayList(New Double() {Math.Round(X, 2), Math.Round(Y, 2)}))


            ' The loop allows at most 100 inner rings and normally ends at the radius test. The
            ' test runs after the subtraction, so a radius exactly equal to the drill diameter is
            ' still built, while one between half a diameter and a full diameter is not.
            For sayısıı As Integer = 1 To 100

                CEVRE = CEVRE - DELME_ÇAPI

                If CEVRE < DELME_ÇAPI Then Exit For

                ' Each ring gets its own spacing: a smaller radius gives a wider angle and fewer
                ' holes. Every ring again starts straight below the centre.
                acı_alanı = 2 * Math.Asin((DELME_ÇAPI / 2) / (CEVRE))
                acı_başlanğıc = 3 * Math.PI / 2

                YOLU_BUL = CInt(Int((2 * Math.PI) / (acı_alanı) + 0.000001))
                ' dilimacı is replaced, so each ring's angles start from an empty list.
                dilimacı = New ArrayList


                For i = 0 To YOLU_BUL - 1
                    Dim dilim = acı_başlanğıc + acı_alanı * i
                    dilimacı.Add(dilim)

                Next


                For Each dilim As Double In dilimacı
                    Dim delmeye_başla = New ArrayList(New Double() {Math.Round(Math.Cos(dilim) * CEVRE + X, 2), Math.Round(Math.Sin(dilim) * CEVRE + Y, 2)})
                    ardışıkdelme_YERLERI.Add(delmeye_başla)
                Next

                ardışıkdelme_YERLERI.Add(New ArrayList(New Double() {Math.Round(X, 2), Math.Round(Y, 2)}))

            Next


            ''START

            Dim YAZMAK_İÇİN As New Collection


            Dim ÇAP As Double = DELME_ÇAPI

            If DERINLIK = 0 Then Exit Sub

            Dim DELK As Double = Math.Abs(DERINLIK / 0.5)

            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))

            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))

            YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "", "", "0", "0", "10", "1", ÇAP, "1", ""}))

            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))


            For Each hedeflerr As ArrayList In ardışıkdelme_YERLERI

                YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "00", "", hedeflerr(0), hedeflerr(1), "2", "", "", "", ""}))


                YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "81", "", "", "", DERINLIK, "", "", "60", ""}))

            Next

            ' Unlike the single-ring row, cell 4 here holds 0.
            YAZMAK_İÇİN.Add(New ArrayList(New Object() {"", "89", "", YUVARLAK_KANAL_ÇAPI, 0, DERINLIK, "", "4", "60", ""}))


            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "", "5", "", "", "", "", "", "", ""}))
            YAZMAK_İÇİN.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))

            .Rows.Clear()
            For Each deger As ArrayList In YAZMAK_İÇİN
                .Rows.Add(deger.ToArray)
            Next

            For Each SATIR As DataGridViewRow In .Rows
                SATIR.Cells(0).Value = SATIR.Index + 1
            Next

            'En son eklenen satırı göster
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1


        End With


    End Sub

    ''' <summary>
    ''' Asks five values through InputBox, with defaults 8, 40, 0, 0 and −4. It returns ring points
    ''' built by the same spacing rule, each an ArrayList of rounded X and Y. The result holds ring
    ''' points only, without the centre.
    ''' </summary>
    Public Function MERKEZ_NOKTA_HESAPLA() As ArrayList

        ' InputBox returns text. Cancel or a non-numeric entry asks no more and returns no points.
        Dim GIRIS As String = InputBox("DELME ÇAPI", "DEĞER GİRİŞİ", 8)
        If Not IsNumeric(GIRIS) Then Return New ArrayList
        ' IsNumeric and the implicit String-to-Double conversion both follow the current culture's
        ' number format.
        Dim DELME_ÇAPI As Double = GIRIS

        GIRIS = InputBox("YUVARLAK KANAL ÇAPI", "DEĞER GİRİŞİ", 40)
        If Not IsNumeric(GIRIS) Then Return New ArrayList
        Dim KANAL_ÇAPI As Double = GIRIS
        GIRIS = InputBox("X", "DEĞER GİRİŞİ", 0)
        If Not IsNumeric(GIRIS) Then Return New ArrayList
        Dim X As Double = GIRIS
        GIRIS = InputBox("Y", "DEĞER GİRİŞİ", 0)
        If Not IsNumeric(GIRIS) Then Return New ArrayList
        Dim Y As Double = GIRIS

        GIRIS = InputBox("DERİNLİK", "DEĞER GİRİŞİ", -4)
        If Not IsNumeric(GIRIS) Then Return New ArrayList
        Dim DERİNLİK As Double = GIRIS


        Dim CEVRE = KANAL_ÇAPI / 2 - DELME_ÇAPI / 2


        Dim acı_alanı = 2 * Math.Asin((DELME_ÇAPI / 2) / (CEVRE))
        Dim acı_başlanğıc = 3 * Math.PI / 2


        Dim dilimacı As New ArrayList
        ' A drill diameter of 0 gives a zero angle, so the quotient is infinite and the CInt
        ' conversion throws.
        Dim YOLU_BUL As Integer = CInt(Int((2 * Math.PI) / (acı_alanı) + 0.000001))

        For i = 0 To YOLU_BUL - 1
            Dim dilim = acı_başlanğıc + acı_alanı * i
            dilimacı.Add(dilim)

        Next


        Dim ardışıkdelme_YERLERI As New ArrayList

        For Each dilim As Double In dilimacı
            Dim delmeye_başla = New ArrayList(New Double() {Math.Round(Math.Cos(dilim) * CEVRE + X, 2), Math.Round(Math.Sin(dilim) * CEVRE + Y, 2)})
            ardışıkdelme_YERLERI.Add(delmeye_başla)
        Next

        Return ardışıkdelme_YERLERI


    End Function


    ''' <summary>
    ''' Writes an AutoLISP routine that defines the command BAYRAK, copies it to the clipboard and
    ''' reports that in a message box; nothing is drawn from here. The routine asks for a height G
    ''' and a left-middle point, with width L = 1.5·G. It draws a closed outline through K1 to K4,
    ''' two arcs centred on C1 and C2 from A1 to A2, and a closed ten-point line around C4.
    ''' </summary>
    Public Sub BAYRAK()

        Dim MyStr As New StringBuilder

        MyStr.AppendLine("(DEFUN C:BAYRAK()")
        ' OSMODE 0 switches object snap off so the computed points are used as given; it is set to
        ' 63 after drawing.
        MyStr.AppendLine("(SETVAR ""OSMODE"" 0)")
        MyStr.AppendLine(";; YAZAN KEMAL DEMIR 14/03/2011")
        MyStr.AppendLine("(SETQ G(GETDIST""\nBAYRAK YUKSEKLIGI:""))")
        MyStr.AppendLine("(SETQ L(* 1.5 G))")
        MyStr.AppendLine("(SETQ P1(GETPOINT""\nBAYRAK SOL ORTA NOKTASI:""))")
        MyStr.AppendLine("(SETQ C1(POLAR P1 0 (/ G 2.0)))")
        MyStr.AppendLine("(SETQ C2(POLAR C1 0 (* 0.0625 G)))")
        MyStr.AppendLine("(SETQ C3(POLAR C2 PI (* 0.2 G)))")
        MyStr.AppendLine("(SETQ C4(POLAR C3 0 (+(/ G 3.0)(/ G 8)) ))")
        MyStr.AppendLine("(SETQ A1(POLAR C1 0.56423116(/ G 4)))")
        MyStr.AppendLine("(SETQ A2(POLAR C1 5.71895415(/ G 4)))")
        MyStr.AppendLine("(SETQ K1(POLAR P1 1.57079633(/ G 2)))")
        MyStr.AppendLine("(SETQ K2(POLAR K1 0 L))")
        MyStr.AppendLine("(SETQ K3(POLAR K2 4.71238898 G))")
        MyStr.AppendLine("(SETQ K4(POLAR K3 3.14159265 L))")
        MyStr.AppendLine("")
        ' The Y angles step by π/5 and alternate between radius G/8 and 0.0477457514·G, so the
        ' closed LINE has five outer and five inner corners.
        MyStr.AppendLine("(SETQ Y1(POLAR C4 PI (/ G 8)))")
        MyStr.AppendLine("(SETQ Y2(POLAR C4 3.76991118 (* 0.0477457514 G)))")
        MyStr.AppendLine("(SETQ Y3(POLAR C4 4.39822972(/ G 8)))")
        MyStr.AppendLine("(SETQ Y4(POLAR C4 5.02654825 (* 0.0477457514 G)))")
        MyStr.AppendLine("(SETQ Y5(POLAR C4 5.65486678(/ G 8)))")
        MyStr.AppendLine("(SETQ Y6(POLAR C4 0 (* 0.0477457514 G)))")
        MyStr.AppendLine("(SETQ Y7(POLAR C4 0.62831853(/ G 8)))")
        MyStr.AppendLine("(SETQ Y8(POLAR C4 1.25663706 (* 0.0477457514 G)))")
        MyStr.AppendLine("(SETQ Y9(POLAR C4 1.88495559(/ G 8)))")
        MyStr.AppendLine("(SETQ Y10(POLAR C4 2.51327412 (* 0.0477457514 G)))")
        MyStr.AppendLine("")
        MyStr.AppendLine("(SETVAR ""OSMODE"" 0)")
        MyStr.AppendLine("(COMMAND ""LINE"" Y1 Y2 Y3 Y4 Y5 Y6 Y7 Y8 Y9 Y10 ""C"")")
        MyStr.AppendLine("(COMMAND ""ARC"" ""CE"" C1 A1 A2)")
        MyStr.AppendLine("(COMMAND ""ARC"" ""CE"" C2 A1 A2)")
        MyStr.AppendLine("(COMMAND ""LINE"" K1 K2 K3 K4 ""C"")")
        MyStr.AppendLine("(SETVAR ""OSMODE"" 63)")
        MyStr.AppendLine(")")
        ' When the text is pasted at the command line, the bare name after the DEFUN runs the new
        ' command at once; every routine here ends this way.
        MyStr.AppendLine("BAYRAK")

        Clipboard.SetText(MyStr.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

    ''' <summary>
    ''' Builds a routine that asks for a centre, pitch ADIM, turn count ADET and radius, then feeds
    ''' SPLINE 20 points per turn. Each point raises Z by ADIM/20 and the angle by 2π/20. With ADIM
    ''' 2 and ADET 3, 60 points follow the first, with Z rising in steps of 0.1 to 6.0.
    ''' </summary>
    Public Sub HELIX1()

        Dim MyStr As New StringBuilder

        MyStr.AppendLine("(defun c:HELIX1()")
        MyStr.AppendLine("(setq p1(getpoint""\nMERKEZ:""))")
        MyStr.AppendLine("(setq ADIM(getreal""\nADIM:""))")
        MyStr.AppendLine("(setq ADET(getint""\nDIS SAYISI:""))")
        MyStr.AppendLine("(setq RADYUS(getreal""\nRADYUS:""))")
        MyStr.AppendLine("(setq DISADIM(/ ADIM 20))")
        MyStr.AppendLine("(setq ACIADIM(/ (* 2 PI) 20))")
        MyStr.AppendLine("")
        MyStr.AppendLine("(SETQ ACIBAS 0.0)")
        MyStr.AppendLine("(SETQ Z 0.0)")
        MyStr.AppendLine("(SETQ P4 P1)")
        MyStr.AppendLine("")
        MyStr.AppendLine("")
        ' The angle is stepped once before the first point, so the spline starts at 2π/20 rather
        ' than 0.
        MyStr.AppendLine("(SETQ ACIBAS(+ ACIBAS ACIADIM))")
        MyStr.AppendLine("(SETQ P2(POLAR P1 ACIBAS RADYUS))")
        MyStr.AppendLine("(COMMAND ""SPLINE"" P2)")
        MyStr.AppendLine("")
        MyStr.AppendLine("(repeat (* ADET 20)")
        MyStr.AppendLine("(SETQ Z(+ Z DISADIM))")
        MyStr.AppendLine("(SETQ ACIBAS(+ ACIBAS ACIADIM))")
        MyStr.AppendLine("(SETQ P2(POLAR P1 ACIBAS RADYUS))")
        MyStr.AppendLine("(SETQ P3(LIST (CAR P2)(CADR P2) Z))")
        MyStr.AppendLine("(COMMAND P3)")
        MyStr.AppendLine(");;REPEAT")
        ' Three empty responses answer the SPLINE prompts that follow the last point.
        MyStr.AppendLine("(COMMAND """" """" """")")
        MyStr.AppendLine(")")
        MyStr.AppendLine("HELIX1")

        Clipboard.SetText(MyStr.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

    ''' <summary>
    ''' Builds a routine that draws a flat spiral as one PLINE. Starting at RADYUS on angle 0 from
    ''' M1, it adds TUR·BOLUM vertices, each turning 2π/BOLUM and growing by ADIM/BOLUM, so the
    ''' radius gains ADIM per turn. With TUR 3, ADIM 5, RADYUS 10 and BOLUM 36, 108 vertices follow
    ''' the start and the spiral ends at radius 25.
    ''' </summary>
    Public Sub SPIRAL()

        Dim MyStr As New StringBuilder

        MyStr.AppendLine("(defun c:SPIRAL()")
        ' Object snap is on while the centre is picked and off while vertices are placed, then set
        ' back to 63.
        MyStr.AppendLine("(setvar ""osmode"" 63)")
        MyStr.AppendLine("(setq M1(getpoint""\nMERKEZ:""))")
        MyStr.AppendLine("(setvar ""osmode"" 0)")
        MyStr.AppendLine("(setq TUR(getint""\nTUR SAYISI:""))")
        MyStr.AppendLine("(setq ADIM(getreal""\nADIM:""))")
        MyStr.AppendLine("(setq RADYUS(getreal""\nRADYUS BAŞLANGIC DEGERI (mm) :""))")
        MyStr.AppendLine("(setq BOLUM(getint""\nCEVREDEKI BOLUM SAYISI (adet) :""))")
        MyStr.AppendLine("")
        MyStr.AppendLine("(setq RADYUSADIM(/ ADIM BOLUM))")
        MyStr.AppendLine("(setq ACIADIM(/ (* 2 PI) BOLUM))")
        MyStr.AppendLine("")
        MyStr.AppendLine("(SETQ ACIBAS 0.0)")
        MyStr.AppendLine("(SETQ P1(POLAR M1 ACIBAS RADYUS))")
        MyStr.AppendLine("")
        MyStr.AppendLine("(COMMAND ""PLINE"" P1)")
        MyStr.AppendLine("")
        MyStr.AppendLine("(repeat (* TUR BOLUM)")
        MyStr.AppendLine("(SETQ ACIBAS(+ ACIBAS ACIADIM))")
        MyStr.AppendLine("(SETQ RADYUS(+ RADYUS RADYUSADIM))")
        MyStr.AppendLine("(SETQ P1(POLAR M1 ACIBAS RADYUS))")
        MyStr.AppendLine("(COMMAND P1)")
        MyStr.AppendLine(");REPEAT")
        MyStr.AppendLine("(COMMAND """")")
        MyStr.AppendLine("(setvar ""osmode"" 63)")
        MyStr.AppendLine(")")
        MyStr.AppendLine("SPIRAL")

        Clipboard.SetText(MyStr.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

    ''' <summary>
    ''' Builds a routine that checks only the first selected entity's type. For LWPOLYLINE, LINE or
    ''' ARC it sends the same PEDIT sequence, joining with ALL and setting width 0.5. Any other type
    ''' leaves the drawing unchanged, and (PRINC) ends without echoing a value.
    ''' </summary>
    Public Sub KONTUR()

        Dim MyStr As New StringBuilder

        MyStr.AppendLine("(DEFUN C:KONTUR()")
        MyStr.AppendLine("(SETQ DA(SSGET))")
        MyStr.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME DA 0))) ))")
        MyStr.AppendLine("(setq ent1(SSNAME DA 0))")
        MyStr.AppendLine("(if (= AD ""LWPOLYLINE"") (COMMAND ""PEDIT"" ent1 ""J"" ""ALL"" """" ""W"" ""0.5"" """"))")
        MyStr.AppendLine("(if (= AD ""LINE"") (COMMAND ""PEDIT"" ent1 ""J"" ""ALL"" """" ""W"" ""0.5"" """"))")
        MyStr.AppendLine("(if (= AD ""ARC"") (COMMAND ""PEDIT"" ent1 ""J"" ""ALL"" """" ""W"" ""0.5"" """"))")
        MyStr.AppendLine("(PRINC)")
        MyStr.AppendLine(")")
        MyStr.AppendLine("KONTUR")

        Clipboard.SetText(MyStr.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub


    ''' <summary>
    ''' Builds a routine that replaces each selected ARC or CIRCLE with a width-0.5 PLINE of
    ''' straight segments, BOLUM per full turn, and deletes the original. SIRA steps past other
    ''' entity types unchanged.
    ''' </summary>
    Public Sub A2L()

        Dim MyStr As New StringBuilder

        MyStr.AppendLine("(defun c:A2L()")
        MyStr.AppendLine("(setvar ""cmdecho"" 0)")
        MyStr.AppendLine("(SETVAR ""OSMODE"" 0)")
        MyStr.AppendLine("(setq BOLUM(GETINT""\nCEVREDE BOLME SAYISI:""))")
        ' EN gets 0.5 only while it has no value, so a value set earlier in the session is kept
        ' and printed.
        MyStr.AppendLine("(IF (= EN NILL)( SETQ EN 0.5))")
        MyStr.AppendLine("(PRINC ""\nSU ANDA EN="")(PRINC EN)(PRINC ""\n"")")
        MyStr.AppendLine("(SETQ DA(SSGET))")
        MyStr.AppendLine("")
        MyStr.AppendLine("(SETQ SIRA 0)")
        MyStr.AppendLine("(REPEAT (SSLENGTH DA)")
        MyStr.AppendLine("")
        MyStr.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME DA SIRA))) ))")
        MyStr.AppendLine("(setq ent(ENTGET(SSNAME DA SIRA)) )")
        MyStr.AppendLine("(setq ent1(SSNAME DA SIRA))")
        MyStr.AppendLine("")
        MyStr.AppendLine("(if (= AD ""ARC"")(PROGN")
        ' Only X and Y of group 10 are kept for the centre. Radius, start angle and end angle come
        ' from groups 40, 50 and 51.
        MyStr.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        MyStr.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        MyStr.AppendLine("(SETQ ACI1(CDR(ASSOC 50 ENT)) )")
        MyStr.AppendLine("(SETQ ACI2(CDR(ASSOC 51 ENT)) )")
        MyStr.AppendLine("(SETQ P1 (POLAR MERKEZ ACI1 RADYUS) )")
        MyStr.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        ' The step is 2π/BOLUM, so a full circle gets BOLUM segments. For
        ' example, BOLUM 36 gives 10° steps and 36 segments.
        MyStr.AppendLine("(SETQ ACIARTIM(/ (* 2 PI)BOLUM) )")
        MyStr.AppendLine("(SETQ ACI ACI1)")
        MyStr.AppendLine("(COMMAND ""PLINE"" P1 ""W"" ""0.5"" ""0.5"")")
        ' An arc crossing angle 0 has its end below its start, so adding 2π lets the walk move
        ' forward. For example, 350° to 10° becomes 350° to 370°, and REM maps each visited angle
        ' back below 2π for POLAR.
        MyStr.AppendLine("(IF (> ACI1 ACI2)(SETQ ACI2(+ ACI2 (* 2 PI))) )")
        MyStr.AppendLine("")
        MyStr.AppendLine("(WHILE (< ACI ACI2)(PROGN")
        MyStr.AppendLine("(SETQ ACIREM(REM ACI (* 2 PI)) )")
        MyStr.AppendLine("(SETQ PN (POLAR MERKEZ ACIREM RADYUS) )")
        MyStr.AppendLine("(COMMAND PN)")
        MyStr.AppendLine("(SETQ ACI(+ ACI ACIARTIM) )")
        MyStr.AppendLine("))")
        ' The walk stops before ACI2, so the exact end point P2 is added last, and an empty
        ' response ends PLINE before the source entity is deleted.
        MyStr.AppendLine("(COMMAND P2)(COMMAND """")")
        MyStr.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        MyStr.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        MyStr.AppendLine("));ARC")
        MyStr.AppendLine("")
        ' A circle follows the same path with start 0 and end 2π, so its polyline closes on its
        ' own start point.
        MyStr.AppendLine("(if (= AD ""CIRCLE"")(PROGN")
        MyStr.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        MyStr.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        MyStr.AppendLine("(SETQ ACI1 0 )")
        MyStr.AppendLine("(SETQ ACI2 (* 2 PI))")
        MyStr.AppendLine("(SETQ P1 (POLAR MERKEZ ACI1 RADYUS) )")
        MyStr.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        MyStr.AppendLine("(SETQ ACIARTIM(/ (* 2 PI)BOLUM) )")
        MyStr.AppendLine("(SETQ ACI ACI1)")
        MyStr.AppendLine("(COMMAND ""PLINE"" P1 ""W"" ""0.5"" ""0.5"")")
        MyStr.AppendLine("(IF (> ACI1 ACI2)(SETQ ACI2(+ ACI2 (* 2 PI))) )")
        MyStr.AppendLine("")
        MyStr.AppendLine("(WHILE (< ACI ACI2)(PROGN")
        MyStr.AppendLine("(SETQ ACIREM(REM ACI (* 2 PI)) )")
        MyStr.AppendLine("(SETQ PN (POLAR MERKEZ ACIREM RADYUS) )")
        MyStr.AppendLine("(COMMAND PN)")
        MyStr.AppendLine("(SETQ ACI(+ ACI ACIARTIM) )")
        MyStr.AppendLine("))")
        MyStr.AppendLine("(COMMAND P2)(COMMAND """")")
        MyStr.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        MyStr.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        MyStr.AppendLine("));ARC")
        MyStr.AppendLine("")
        MyStr.AppendLine("(SETQ SIRA(+ SIRA 1))")
        MyStr.AppendLine(");REPEAT")
        MyStr.AppendLine("")
        MyStr.AppendLine("(SETVAR ""OSMODE"" 63)")
        MyStr.AppendLine("(PRINC)")
        MyStr.AppendLine(")")
        MyStr.AppendLine("A2L")
        MyStr.AppendLine("")

        Clipboard.SetText(MyStr.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub


End Class
