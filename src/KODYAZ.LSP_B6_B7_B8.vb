' Builds three AutoLISP command definitions as text and places each on the clipboard, replacing
' what it held, so they can be pasted into a CAD command line. LSP_B6 and LSP_B8 read the user's
' selection and print Visual Basic drawing statements for a Bitmap, a Graphics and PictureBox1 to
' the text screen. LSP_B6 also prints G02/G03 lines for polyline arcs. LSP_B7 changes the drawing
' itself, replacing arcs and circles with wide polylines. The methods share no state, but LSP_B6
' and LSP_B8 carry the same polyline vertex and arc-centre script text, so a change to that logic
' must be made in both.
Partial Public Class KODYAZ
    Inherits Form

    ''' <summary>
    ''' The generated command B6 walks the selection with SIRA as its index and acts only on
    ''' LWPOLYLINE entities. For each one it prints a new POL3 point list, adds the end points of
    ''' straight segments, and prints a G02 or G03 line for each arc segment. Here the script is
    ''' only built, not run.
    ''' </summary>
    Sub LSP_B6()


        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("(defun c:B6()")

        ' SSGET with no arguments prompts the user. If nothing is picked, L1 is nil and the
        ' SSLENGTH call below fails.
        SB.AppendLine("(setq L1 (ssget) )")
        ' These header lines print once per run, before any entity, so the pasted VB declares
        ' RESIM, CIZ and POL3 a single time while each polyline only reassigns POL3.
        SB.AppendLine("(PRINC (STRCAT ""\n\nDim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nDim CIZ As Graphics = Graphics.FromImage(RESIM)"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nDim POL3 As List(Of Point)\n"" ))")
        SB.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        SB.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        SB.AppendLine("(REPEAT (SSLENGTH L1)(PROGN")
        ' Group 0 holds the entity type name. Other types fall through the IF, and only SIRA
        ' advances.
        SB.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))")
        SB.AppendLine("")
        SB.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        SB.AppendLine("")

        '''''''''''''''''''''''''POLY LINE'''''''''''''''''''''''''''''''

        SB.AppendLine("(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))")
        SB.AppendLine("(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )")

        SB.AppendLine(";;;;;;N1")
        ' N1 gets one (x y bulge) list per vertex. Group 10 adds x and y to SAT1, and the group 42
        ' that follows completes the triple and resets SAT1, which relies on each vertex's 10
        ' coming before its 42. Example: (10 0.0 0.0) then (42 . 1.0) gives (0.0 0.0 1.0).
        SB.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        SB.AppendLine("(FOREACH O PLINE1")
        SB.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        SB.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        SB.AppendLine(");FOREACH")

        ' Bit 1 of the flag marks a closed polyline; the first vertex is repeated at the end so
        ' the closing segment is produced too.
        SB.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")

        SB.AppendLine(";;;;N1")

        SB.AppendLine("")

        SB.AppendLine(";;;;N2")

        ' N2 gets one entry per pair of consecutive vertices, so n vertices give n-1 segments, or
        ' n once a closed polyline's first vertex has been repeated. The bulge stored with P1
        ' belongs to the segment leaving P1.
        SB.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        SB.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        SB.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        SB.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        SB.AppendLine("(SETQ BUL(CADDR P1))")
        SB.AppendLine("")
        ' For an arc, h is the arc height, r the radius from the half included angle
        ' 2·atan|bulge|, and a the angle at P1 between chord and centre, turned to the side given
        ' by the bulge sign. Example: P1 (0,0), P2 (10,0), bulge 1 gives dist 10, h 5, r 5, a 0,
        ' so C is (5,0).
        SB.AppendLine("(if (/= BUL 0)(PROGN")
        SB.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        SB.AppendLine("h (* dist 0.5 (abs bul))")
        SB.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        SB.AppendLine("b (angle p1 p2)")
        SB.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        SB.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        SB.AppendLine("c (polar p1 a r)")
        SB.AppendLine(")")

        ' An arc entry has nine items: bulge, start x y, end x y, centre x y, and the centre's
        ' offset from P1. The last two equal C minus P1, so the example gives I 5 and J 0.
        SB.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        SB.AppendLine("BUL")

        SB.AppendLine("(CAR P1)(CADR P1)")
        SB.AppendLine("(CAR P2)(CADR P2)")
        SB.AppendLine("(CAR C)(CADR C)")

        SB.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        SB.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")

        SB.AppendLine("))))")
        SB.AppendLine("));(/= BUL 0)")


        SB.AppendLine("")
        SB.AppendLine("(if (= BUL 0)(PROGN")

        ' A straight entry has only five items, so NTH 7 and 8 are read only after the bulge sign
        ' has shown an arc.
        SB.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        SB.AppendLine("BUL")

        SB.AppendLine("(CAR P1)(CADR P1)")
        SB.AppendLine("(CAR P2)(CADR P2)")

        SB.AppendLine("))))")
        SB.AppendLine("))")
        SB.AppendLine("")

        SB.AppendLine("(SETQ R1(+ R1 1))")
        SB.AppendLine("));REPEAT N1")
        SB.AppendLine("")

        SB.AppendLine(";;;;NC")

        ' NN counts segments within the current polyline. The first (NN 0) starts a new POL3 and
        ' adds its start point; later ones add only end points.
        SB.AppendLine("(SETQ NN 0)")
        SB.AppendLine("(FOREACH O N2")

        SB.AppendLine("(setq o1 o)")
        SB.AppendLine("(IF (= NN 0)(PROGN")
        SB.AppendLine("(SETQ X1(NTH 1 O))(SETQ Y1(NTH 2 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nPOL3 = New List(Of Point)"" ))")
        ' RTOS mode 2 with 0 places rounds to whole numbers, so VB gets integer Point values.
        SB.AppendLine("(PRINC (STRCAT ""\nPOL3.Add(New Point("" (RTOS X1 2 0) "","" (RTOS Y1 2 0) ""))"" ))")
        SB.AppendLine("")
        SB.AppendLine(";;;;;;;;;CIZGILER;;;;;;")
        SB.AppendLine("(IF (= (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nPOL3.Add(New Point("" (RTOS X1 2 0) "","" (RTOS Y1 2 0) ""))"" ))")
        SB.AppendLine("))")
        SB.AppendLine(";;;;;;CIZGILER;;;;;;;;")
        SB.AppendLine("")

        SB.AppendLine("(IF (< (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        ' A negative bulge turns clockwise and prints G02, a positive one G03, with two decimals
        ' and feed F60. The example segment prints G03 X10.00 Y0.00 I5.00 J0.00 F60.
        SB.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))")
        SB.AppendLine("")
        SB.AppendLine("(IF (> (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))")
        SB.AppendLine("))")
        SB.AppendLine("")
        ' Segments after the first repeat the same three cases without restarting POL3.
        SB.AppendLine("(IF (> NN 0)(PROGN")
        SB.AppendLine("(IF (= (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nPOL3.Add(New Point("" (RTOS X1 2 0) "","" (RTOS Y1 2 0) ""))"" ))")
        SB.AppendLine("))))")
        SB.AppendLine("")
        SB.AppendLine("(IF(> NN 0)(PROGN")
        SB.AppendLine("(IF (< (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))))")
        SB.AppendLine("")
        SB.AppendLine("(IF(> NN 0)(PROGN")
        SB.AppendLine("(IF (> (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))))")
        SB.AppendLine("")

        SB.AppendLine("(SETQ NN(+ NN 1))")

        SB.AppendLine(");FOREACH")

        SB.AppendLine(";;;;;;;;;;;;;;;")

        SB.AppendLine("")
        SB.AppendLine(";;;;NC")

        SB.AppendLine("));IF")

        ' SIRA advances for every entity, matched or not, so SSNAME visits each member of the set
        ' once.
        SB.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT L1")
        SB.AppendLine(")")

        '''''''''''''''''''''''''POLY LINE'''''''''''''''''''''''''''''''
        SB.AppendLine("(PRINC (STRCAT ""\nPictureBox1.Image = RESIM"" ))")
        SB.AppendLine("")
        ' TEXTSCR shows the printed VB so it can be copied. The explorer call then opens the path
        ' joined from DIZIN and DOSYA, which this script never sets, so both must already hold
        ' strings in the drawing session.
        SB.AppendLine("(TEXTSCR)")
        SB.AppendLine("(startapp (strcat ""explorer "" (chr 34) DIZIN DOSYA (chr 34)))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' The bare command name after the defun means that pasting the text both defines B6 and
        ' then runs it.
        SB.AppendLine("B6")

        ' SetText replaces whatever the clipboard held; nothing is sent to the CAD program from
        ' here.
        Clipboard.SetText(SB.ToString)


    End Sub


    ''' <summary>
    ''' The generated command B7 asks for a division count. It then replaces each selected ARC or
    ''' CIRCLE with a polyline of width 0.5 through points 2π/BOLUM apart around the same centre,
    ''' ending at the exact end point, and deletes the original entity.
    ''' </summary>
    Sub LSP_B7()


        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("(defun c:B7()")

        ' Command echo and object snaps are off while points are fed to PLINE, so running snaps
        ' cannot move them. OSMODE is set to 63 at the end, not back to its earlier value.
        SB.AppendLine("(setvar ""cmdecho"" 0)")
        SB.AppendLine("(SETVAR ""OSMODE"" 0)")

        ' BOLUM must be a non-zero integer; it divides 2π below, and the nil from an empty reply
        ' cannot be divided.
        SB.AppendLine("(setq BOLUM(GETINT""\nCEVREDE BOLME SAYISI:""))")

        ' EN is only printed here. As a global, it keeps any value from an earlier run and takes
        ' 0.5 only when it equals NILL.
        SB.AppendLine("(IF (= EN NILL)( SETQ EN 0.5))")
        SB.AppendLine("(PRINC ""\nSU ANDA EN="")(PRINC EN)(PRINC ""\n"")")

        SB.AppendLine("(SETQ DA(SSGET))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ SIRA 0)")
        SB.AppendLine("(REPEAT (SSLENGTH DA)")
        SB.AppendLine("")
        SB.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME DA SIRA))) ))")
        SB.AppendLine("(setq ent(ENTGET(SSNAME DA SIRA)) )")
        SB.AppendLine("(setq ent1(SSNAME DA SIRA))")
        SB.AppendLine("")
        SB.AppendLine("(if (= AD ""ARC"")(PROGN")
        SB.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        SB.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        SB.AppendLine("(SETQ ACI1(CDR(ASSOC 50 ENT)) )")
        SB.AppendLine("(SETQ ACI2(CDR(ASSOC 51 ENT)) )")
        SB.AppendLine("(SETQ P1 (POLAR MERKEZ ACI1 RADYUS) )")
        SB.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        ' The step is 2π/BOLUM, so one full turn gets BOLUM steps: BOLUM 8 gives steps of π/4
        ' and eight points around a circle.
        SB.AppendLine("(SETQ ACIARTIM(/ (* 2 PI)BOLUM) )")
        SB.AppendLine("(SETQ ACI ACI1)")
        SB.AppendLine("(COMMAND ""PLINE"" P1 ""W"" ""0.5"" ""0.5"")")
        ' If the arc crosses angle 0, its end angle is smaller than its start; adding 2π keeps the
        ' WHILE walking counterclockwise. Example: start 5.5 and end 0.5 become start 5.5 and end
        ' 6.78.
        SB.AppendLine("(IF (> ACI1 ACI2)(SETQ ACI2(+ ACI2 (* 2 PI))) )")
        SB.AppendLine("")
        SB.AppendLine("(WHILE (< ACI ACI2)(PROGN")
        ' REM brings angles past 2π back into the 0 to 2π range. POLAR gives the same point either
        ' way.
        SB.AppendLine("(SETQ ACIREM(REM ACI (* 2 PI)) )")
        SB.AppendLine("(SETQ PN (POLAR MERKEZ ACIREM RADYUS) )")
        SB.AppendLine("(COMMAND PN)")
        SB.AppendLine("(SETQ ACI(+ ACI ACIARTIM) )")
        SB.AppendLine("))")
        ' The exact end point is added after the stepped points, since the last step usually stops
        ' short of it. The empty COMMAND ends PLINE.
        SB.AppendLine("(COMMAND P2)(COMMAND """")")
        SB.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        ' The original is deleted only after its replacement polyline is finished.
        SB.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        SB.AppendLine("));ARC")

        SB.AppendLine("")
        SB.AppendLine("(if (= AD ""CIRCLE"")(PROGN")
        SB.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        SB.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        ' For a circle the walk runs a full turn from angle 0 and P2 equals P1, so the polyline
        ' returns to its start. The wrap test two lines below never fires here.
        SB.AppendLine("(SETQ ACI1 0 )")
        SB.AppendLine("(SETQ ACI2 (* 2 PI))")
        SB.AppendLine("(SETQ P1 (POLAR MERKEZ ACI1 RADYUS) )")
        SB.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        SB.AppendLine("(SETQ ACIARTIM(/ (* 2 PI)BOLUM) )")
        SB.AppendLine("(SETQ ACI ACI1)")
        SB.AppendLine("(COMMAND ""PLINE"" P1 ""W"" ""0.5"" ""0.5"")")
        SB.AppendLine("(IF (> ACI1 ACI2)(SETQ ACI2(+ ACI2 (* 2 PI))) )")
        SB.AppendLine("")
        SB.AppendLine("(WHILE (< ACI ACI2)(PROGN")
        SB.AppendLine("(SETQ ACIREM(REM ACI (* 2 PI)) )")
        SB.AppendLine("(SETQ PN (POLAR MERKEZ ACIREM RADYUS) )")
        SB.AppendLine("(COMMAND PN)")
        SB.AppendLine("(SETQ ACI(+ ACI ACIARTIM) )")
        SB.AppendLine("))")
        SB.AppendLine("(COMMAND P2)(COMMAND """")")
        SB.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        SB.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        SB.AppendLine("));ARC")
        SB.AppendLine("")
        ' DA was collected before any polyline was drawn, so the new polylines are not visited by
        ' this loop.
        SB.AppendLine("(SETQ SIRA(+ SIRA 1))")
        SB.AppendLine(");REPEAT")
        SB.AppendLine("")
        SB.AppendLine("(SETVAR ""OSMODE"" 63)")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")
        SB.AppendLine("B7")

        Clipboard.SetText(SB.ToString)


    End Sub

    ''' <summary>
    ''' The generated command B8 prints Visual Basic that draws the selected TEXT, ARC, CIRCLE, LINE
    ''' and LWPOLYLINE entities onto RESIM with GDI+. It uses drawing coordinates directly as pixel
    ''' coordinates, rounded to whole numbers.
    ''' </summary>
    Sub LSP_B8()


        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("(defun c:B8()")

        SB.AppendLine("(setq L1 (ssget) )")
        SB.AppendLine("(PRINC (STRCAT ""\n\nDim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nDim CIZ As Graphics = Graphics.FromImage(RESIM)"" ))")

        ' ML, MC and MR give left, centre and right alignment, each centred vertically. The text
        ' case below uses MC.
        SB.AppendLine("(PRINC (STRCAT ""\n\nDim ML As New StringFormat"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nML.LineAlignment = StringAlignment.Center"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nML.Alignment = StringAlignment.Near"" ))")

        SB.AppendLine("")

        SB.AppendLine("(PRINC (STRCAT ""\nDim MC As New StringFormat"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nMC.LineAlignment = StringAlignment.Center"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nMC.Alignment = StringAlignment.Center"" ))")

        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\nDim MR As New StringFormat"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nMR.LineAlignment = StringAlignment.Center"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nMR.Alignment = StringAlignment.Far\n"" ))")

        SB.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        SB.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        SB.AppendLine("(REPEAT (SSLENGTH L1)(PROGN")
        SB.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))")

        '''''''''''''''''TEXT'''''''''''''''''''''

        SB.AppendLine(";;;;;;;;;;;;;;;;;;;")

        SB.AppendLine("(IF (= AD ""TEXT"")(PROGN")
        SB.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        ' The position comes from group 11, the alignment point, or from group 10 for
        ' left-justified text, whose group 11 is unset; MC centres the string on it.
        SB.AppendLine("(setq PT (if (and (= 0 (cdr (assoc 72 E1))) (member (cdr (assoc 73 E1)) '(nil 0))) (cdr (assoc 10 E1)) (cdr (assoc 11 E1))))")
        SB.AppendLine("(setq x1(car PT))")
        SB.AppendLine("(setq y1(cadr PT))")
        SB.AppendLine("(setq YAZI(cdr (assoc 1 E1)))")
        ' Each quote found is replaced by two, and the search restarts two characters on so the
        ' inserted pair is not found again. Without that step the loop would not end. Example: 5"
        ' becomes 5"".
        SB.AppendLine("(setq YER 0)(while (setq YER (vl-string-search (CHR 34) YAZI YER))(setq YAZI (vl-string-subst (STRCAT (CHR 34) (CHR 34)) (CHR 34) YAZI YER) YER (+ YER 2)))")
        SB.AppendLine("(setq X1S(rtos x1 2 0))")
        SB.AppendLine("(setq Y1S(rtos y1 2 0))")
        ' \"" in the LISP string gives a literal quote, so the text sits inside a VB string
        ' literal; a quote in the text itself is doubled above.
        SB.AppendLine("(princ (STRCAT ""\nCIZ.DrawString("" ""\"""" YAZI ""\"""",New Font(\""ARIAL\"", 10),Brushes."" ""black"" "","" X1S "","" Y1S "","" ""MC"" "")""))")
        SB.AppendLine("));TEXT")

        '''''''''''''''''TEXT'''''''''''''''''''''


        SB.AppendLine("")

        '''''''''''''''''ARC'''''''''''''''''''''

        SB.AppendLine(";;;;;;;;;;;;;;;;")

        SB.AppendLine("(IF (= AD ""ARC"")(PROGN")
        SB.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        SB.AppendLine("")
        SB.AppendLine("(setq OX(car(cdr (assoc 10 E1))))")
        SB.AppendLine("(setq OY(cadr(cdr (assoc 10 E1))))")
        SB.AppendLine("(setq R(cdr (assoc 40 E1)))")
        SB.AppendLine("(setq A1(cdr (assoc 50 E1)))")
        SB.AppendLine("(setq A1DEG(/(* A1 180)PI))")

        SB.AppendLine("")

        SB.AppendLine("(setq A2(cdr (assoc 51 E1)))")
        SB.AppendLine("(setq A2DEG(/(* A2 180)PI))")
        ' The sweep is the counterclockwise span. When the end angle is smaller, the arc crosses 0
        ' and 360 is added. Example: 350° to 10° gives a sweep of 20.
        SB.AppendLine("(if (< A2DEG A1DEG) (setq FARKDEG(rtos (- (+ 360 A2DEG) A1DEG) 2 0)) )")
        SB.AppendLine("(if (>= A2DEG A1DEG) (setq FARKDEG(rtos (- A2DEG A1DEG) 2 0)) )")
        SB.AppendLine("(setq A1DEG (rtos A1DEG 2 0))")
        SB.AppendLine("(setq A2DEG (rtos (- 360 A2DEG) 2 0))")

        SB.AppendLine("")
        ' DrawArc takes the bounding square of the full circle, with its corner at the centre
        ' minus R and a side of 2R, then a start angle and a sweep in degrees.
        SB.AppendLine("(setq EN(rtos(* R 2)2 0))")
        SB.AppendLine("(setq TOPX(rtos(- OX R)2 0))")
        SB.AppendLine("(setq TOPY(rtos (- OY R) 2 0))")
        ' Because y is printed unflipped, the picture is the drawing mirrored top to bottom. In
        ' that frame GDI+'s clockwise angles match the CAD program's counterclockwise ones, so the
        ' start angle and sweep pass through unchanged.
        SB.AppendLine("(princ (STRCAT ""\nCIZ.DrawArc(New Pen(Color."" ""black"" "", 2),"" TOPX"","" TOPY "","" EN "","" EN "","" A1DEG "","" FARKDEG "")""))")
        SB.AppendLine("));ARC")

        '''''''''''''''''ARC'''''''''''''''''''''

        SB.AppendLine(";;;;;;;;;;;;;;;;;;;;;;")

        '''''''''''''''''CIRCLE'''''''''''''''''''''
        SB.AppendLine("(IF (= AD ""CIRCLE"")(PROGN")
        SB.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        SB.AppendLine("(setq x1(car(cdr (assoc 10 E1))))")
        SB.AppendLine("(setq y1(cadr(cdr (assoc 10 E1))))")
        SB.AppendLine("(setq r1(cdr (assoc 40 E1)))")
        ' Example: centre (50,40) and radius 10 print DrawEllipse with corner 40,30 and size
        ' 20,20.
        SB.AppendLine("(setq EN(rtos(* r1 2.0)2 0))")
        SB.AppendLine("(setq X1S(rtos(- x1 r1)2 0))")
        SB.AppendLine("(setq Y1S(rtos(- y1 r1)2 0))")
        SB.AppendLine("(princ (STRCAT ""\nCIZ.DrawEllipse(New Pen(Color.BLACK "" "", 2),"" X1S "","" Y1S "","" EN "","" EN "")""))")

        SB.AppendLine("));CIRCLE")
        '''''''''''''''''CIRCLE'''''''''''''''''''''


        SB.AppendLine("")

        '''''''''''''''''LINE'''''''''''''''''''''
        SB.AppendLine("(IF (= AD ""LINE"")(PROGN")
        SB.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        SB.AppendLine("(setq x1(rtos(car(cdr (assoc 10 E1)))2 0))")
        SB.AppendLine("(setq y1(rtos(cadr(cdr (assoc 10 E1)))2 0))")
        SB.AppendLine("(setq x2(rtos(car(cdr (assoc 11 E1)))2 0))")
        SB.AppendLine("(setq y2(rtos(cadr(cdr (assoc 11 E1)))2 0))")
        ' AutoLISP symbols ignore case, so X1 here reads the x1 string set above.
        SB.AppendLine("(princ (strcat ""\nCIZ.DrawLine(New Pen(Color."" ""black"" "", 2),"" X1 "","" Y1 "","" X2 "","" Y2 "")"" ))")

        SB.AppendLine("));LINE")
        '''''''''''''''''LINE'''''''''''''''''''''

        '''''''''''''''''POLY LINE'''''''''''''''''''''

        SB.AppendLine("")
        SB.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        SB.AppendLine("")

        SB.AppendLine("(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))")
        SB.AppendLine("(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )")

        SB.AppendLine(";;;;;;N1")
        ' N1 and N2 are built exactly as in LSP_B6, including the repeated first vertex for closed
        ' polylines and the arc centre and offset.
        SB.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        SB.AppendLine("(FOREACH O PLINE1")
        SB.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        SB.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        SB.AppendLine(");FOREACH")

        SB.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")

        SB.AppendLine(";;;;N1")

        SB.AppendLine("")

        SB.AppendLine(";;;;N2")

        SB.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        SB.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        SB.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        SB.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        SB.AppendLine("(SETQ BUL(CADDR P1))")
        SB.AppendLine("")
        SB.AppendLine("(if (/= BUL 0)(PROGN")
        SB.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        SB.AppendLine("h (* dist 0.5 (abs bul))")
        SB.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        SB.AppendLine("b (angle p1 p2)")
        SB.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        SB.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        SB.AppendLine("c (polar p1 a r)")
        SB.AppendLine(")")

        SB.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        SB.AppendLine("BUL")

        SB.AppendLine("(CAR P1)(CADR P1)")
        SB.AppendLine("(CAR P2)(CADR P2)")
        SB.AppendLine("(CAR C)(CADR C)")

        SB.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        SB.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")

        SB.AppendLine("))))")
        SB.AppendLine("));(/= BUL 0)")


        SB.AppendLine("")
        SB.AppendLine("(if (= BUL 0)(PROGN")

        SB.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        SB.AppendLine("BUL")

        SB.AppendLine("(CAR P1)(CADR P1)")
        SB.AppendLine("(CAR P2)(CADR P2)")

        SB.AppendLine("))))")
        SB.AppendLine("))")
        SB.AppendLine("")

        SB.AppendLine("(SETQ R1(+ R1 1))")
        SB.AppendLine("));REPEAT N1")
        SB.AppendLine("")

        SB.AppendLine(";;;;NC")

        SB.AppendLine("")
        SB.AppendLine("(SETQ NN 0)")
        SB.AppendLine("(FOREACH O N2")

        SB.AppendLine("(setq o1 o)")
        SB.AppendLine("")
        ' Every segment, arc or straight, is printed as a DrawLine between its end points, so a
        ' bulged segment appears as its chord. The branches below only set variables, because
        ' their print lines are LISP comments.
        SB.AppendLine("(IF (= NN 0)(PRINC ""\n""))")
        SB.AppendLine("(SETQ X1(NTH 1 O))(SETQ Y1(NTH 2 O))")
        SB.AppendLine("(SETQ X2(NTH 3 O))(SETQ Y2(NTH 4 O))")

        SB.AppendLine("(PRINC (STRCAT ""\nCIZ.DrawLine(New Pen(Color.Black, 2),""")
        SB.AppendLine("(RTOS X1 2 0) "","" (RTOS Y1 2 0) "",""")
        SB.AppendLine("(RTOS X2 2 0) "","" (RTOS Y2 2 0) "")"" ))")

        SB.AppendLine("")

        SB.AppendLine("(IF (= NN 0)(PROGN")
        SB.AppendLine("(SETQ X1(NTH 1 O))(SETQ Y1(NTH 2 O))")
        SB.AppendLine(";(PRINC (STRCAT ""\n\nPOL3 = New List(Of Point)"" ))")
        SB.AppendLine(";(PRINC (STRCAT ""\nPOL3.Add(New Point("" (RTOS X1 2 0) "","" (RTOS Y1 2 0) ""))"" ))")
        SB.AppendLine("")
        SB.AppendLine(";;;;;;;;;CIZGILER;;;;;;")
        SB.AppendLine("(IF (= (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine(";(PRINC (STRCAT ""\nPOL3.Add(New Point("" (RTOS X1 2 0) "","" (RTOS Y1 2 0) ""))"" ))")
        SB.AppendLine("))")
        SB.AppendLine(";;;;;;CIZGILER;;;;;;;;")
        SB.AppendLine("")

        SB.AppendLine("(IF (< (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        SB.AppendLine(";(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))")
        SB.AppendLine("")
        SB.AppendLine("(IF (> (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        SB.AppendLine(";(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))")
        SB.AppendLine("))")
        SB.AppendLine("")
        SB.AppendLine("(IF (> NN 0)(PROGN")
        SB.AppendLine("(IF (= (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine(";(PRINC (STRCAT ""\nPOL3.Add(New Point("" (RTOS X1 2 0) "","" (RTOS Y1 2 0) ""))"" ))")
        SB.AppendLine("))))")
        SB.AppendLine("")
        SB.AppendLine("(IF(> NN 0)(PROGN")
        SB.AppendLine("(IF (< (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        SB.AppendLine(";(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))))")
        SB.AppendLine("")
        SB.AppendLine("(IF(> NN 0)(PROGN")
        SB.AppendLine("(IF (> (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        SB.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        SB.AppendLine(";(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        SB.AppendLine("))))")
        SB.AppendLine("")

        SB.AppendLine("(SETQ NN(+ NN 1))")

        SB.AppendLine(");FOREACH N2")

        SB.AppendLine(";;;;;;;;;;;;;;;")
        SB.AppendLine(";(PRINC (STRCAT ""\nCIZ.DrawPolygon(New Pen(Brushes.Red, 2),POL3.ToArray)\n"" ))")
        SB.AppendLine(";;;;NC")

        SB.AppendLine("")
        SB.AppendLine("));REPEAT L1")
        SB.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT")

        '''''''''''''''''POLY LINE'''''''''''''''''''''

        SB.AppendLine(")")

        SB.AppendLine("")


        ' This prints once after all entities, so the pasted VB assigns RESIM after every drawing
        ' statement.
        SB.AppendLine("(PRINC (STRCAT ""\nPictureBox1.image=RESIM"" ))")
        SB.AppendLine("(TEXTSCR)")
        SB.AppendLine("(startapp (strcat ""explorer "" (chr 34) DIZIN DOSYA (chr 34)))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("B8")


        ' Pasting this text defines B8 and then runs it through the trailing command name, just as
        ' for B6.
        Clipboard.SetText(SB.ToString)

    End Sub

End Class
