' Each method fills a StringBuilder line by line with the source of a small program and puts the
' finished text on the clipboard with Clipboard.SetText, replacing what was there; nothing
' generated is run here. Five methods emit AutoLISP, and one emits a Visual Basic Sub. The four
' that define a command end with the bare command name, so pasting the text at the command line
' both defines and starts it. The methods share no state and can be called in any order, but
' Clipboard.SetText needs an STA thread, as a Windows Forms app provides.
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds command B9. For each selected TEXT, ARC, CIRCLE, LINE and LWPOLYLINE, it prints to
    ''' the text window a Visual Basic line that adds a string array to collection P1: the kind, the
    ''' word BLACK, then coordinates. Other entity types print nothing. Numbers go through rtos with
    ''' mode 2 and precision 0, so 12.6 prints as 13.
    ''' </summary>
    Public Sub LSP_B9()
        Dim S1 As New System.Text.StringBuilder

        S1.AppendLine("(defun c:B9()")
        S1.AppendLine("(setq L1 (ssget) )")
        S1.AppendLine("(PRINC ""\nDim P1 as new Collection\n"")")
        S1.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        S1.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        S1.AppendLine("(REPEAT (SSLENGTH L1)(PROGN")
        ' AD takes group 0, the entity type name, which picks one of the IF branches below; SIRA
        ' indexes the selection set and rises once per pass.
        S1.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))")
        S1.AppendLine(";;;;;;;;;;;;;;;;;;;")
        S1.AppendLine("(IF (= AD ""TEXT"")(PROGN")
        S1.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        S1.AppendLine("(setq x1(car(cdr (assoc 10 E1))))")
        S1.AppendLine("(setq y1(cadr(cdr (assoc 10 E1))))")
        S1.AppendLine("(setq YAZI(cdr (assoc 1 E1)))")
        ' Doubles every double quote so the text stays valid inside a Visual Basic string literal.
        ' Each hit is replaced by two quotes and the search restarts two characters on, past the
        ' pair just made, so a"b becomes a""b without finding the same quote again.
        S1.AppendLine("(setq YER 0)(while (setq YER (vl-string-search (CHR 34) YAZI YER))(setq YAZI (vl-string-subst (STRCAT (CHR 34) (CHR 34)) (CHR 34) YAZI YER) YER (+ YER 2)))")
        S1.AppendLine("(setq X1S(rtos x1 2 0))")
        S1.AppendLine("(setq Y1S(rtos y1 2 0))")
        S1.AppendLine("(princ (STRCAT")
        ' Chr(34) opens a LISP string, so the printed line starts P1.Add({ and the quoted,
        ' comma-separated fields follow, giving P1.Add({"TEXT","BLACK","...","FONT","x","y"}).
        S1.AppendLine(Chr(34) & "P1.Add({""")
        S1.AppendLine("(chr 34) ""TEXT"" (chr 34) "",""")
        S1.AppendLine("(chr 34) ""BLACK"" (chr 34) "",""")
        S1.AppendLine("(chr 34) YAZI (chr 34) "",""")
        S1.AppendLine("(chr 34) ""FONT"" (chr 34) "",""")
        S1.AppendLine("(chr 34) X1S (chr 34) "",""")
        S1.AppendLine("(chr 34) Y1S (chr 34)")
        S1.AppendLine("""})\n""")
        S1.AppendLine("))")
        S1.AppendLine("));TEXT")
        S1.AppendLine(";;;;;;;;;;;;;;;;")
        S1.AppendLine("(IF (= AD ""ARC"")(PROGN")
        S1.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        S1.AppendLine("")
        S1.AppendLine("(setq OX(car(cdr (assoc 10 E1))))")
        S1.AppendLine("(setq OY(cadr(cdr (assoc 10 E1))))")
        S1.AppendLine("(setq R(cdr (assoc 40 E1)))")
        S1.AppendLine("(setq A1(cdr (assoc 50 E1)))")
        ' Groups 50 and 51 hold the start and end angles in radians; times 180 divided by PI gives
        ' degrees, so PI/2 becomes 90.
        S1.AppendLine("(setq A1DEG(/(* A1 180)PI))")
        S1.AppendLine("")
        S1.AppendLine("(setq A2(cdr (assoc 51 E1)))")
        S1.AppendLine("(setq A2DEG(/(* A2 180)PI))")
        ' The sweep FARKDEG runs from the start angle to the end angle. When the end is below the
        ' start, the arc crosses zero and 360 is added: start 350 and end 10 give 10 + 360 - 350 =
        ' 20.
        S1.AppendLine("(if (< A2DEG A1DEG) (setq FARKDEG(rtos (- (+ 360 A2DEG) A1DEG) 2 0)) )")
        S1.AppendLine("(if (>= A2DEG A1DEG) (setq FARKDEG(rtos (- A2DEG A1DEG) 2 0)) )")
        S1.AppendLine("(setq A1DEG (rtos A1DEG 2 0))")
        S1.AppendLine("(setq A2DEG (rtos (- 360 A2DEG) 2 0))")
        S1.AppendLine("")
        ' EN is the diameter, and TOPX, TOPY are the lower-left corner of the square bounding the
        ' full circle the arc lies on.
        S1.AppendLine("(setq EN(rtos(* R 2)2 0))")
        S1.AppendLine("(setq TOPX(rtos(- OX R)2 0))")
        S1.AppendLine("(setq TOPY(rtos (- OY R) 2 0))")
        S1.AppendLine("")
        S1.AppendLine("(princ (STRCAT")
        S1.AppendLine(Chr(34) & "P1.Add({""")
        S1.AppendLine("(chr 34) ""ARC"" (chr 34) "",""")
        S1.AppendLine("(chr 34) ""BLACK"" (chr 34) "",""")
        ' Unlike the TEXT branch, these numeric fields print without surrounding quotes.
        S1.AppendLine("TOPX "",""")
        S1.AppendLine("TOPY "",""")
        S1.AppendLine("EN "",""")
        S1.AppendLine("EN "",""")
        S1.AppendLine("A1DEG "",""")
        S1.AppendLine("FARKDEG")
        S1.AppendLine("""})\n""")
        S1.AppendLine("))")
        S1.AppendLine("")
        S1.AppendLine("));ARC")
        S1.AppendLine(";;;;;;;;;;;;;;;;;;;;;;")
        S1.AppendLine("(IF (= AD ""CIRCLE"")(PROGN")
        S1.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        S1.AppendLine("(setq x1(car(cdr (assoc 10 E1))))")
        S1.AppendLine("(setq y1(cadr(cdr (assoc 10 E1))))")
        S1.AppendLine("(setq r1(cdr (assoc 40 E1)))")
        ' Center (10,20) with radius 5 gives X1S "5", Y1S "15" and EN "10", the corner and size of
        ' the bounding square.
        S1.AppendLine("(setq EN(rtos(* r1 2.0)2 0))")
        S1.AppendLine("(setq X1S(rtos(- x1 r1)2 0))")
        S1.AppendLine("(setq Y1S(rtos(- y1 r1)2 0))")
        S1.AppendLine("")
        S1.AppendLine("(princ (STRCAT")
        S1.AppendLine(Chr(34) & "P1.Add({""")
        S1.AppendLine("(chr 34) ""CIRCLE"" (chr 34) "",""")
        S1.AppendLine("(chr 34) ""BLACK"" (chr 34) "",""")
        S1.AppendLine("X1S "",""")
        S1.AppendLine("Y1S "",""")
        S1.AppendLine("EN "",""")
        S1.AppendLine("EN")
        S1.AppendLine("""})\n""")
        S1.AppendLine("))")
        S1.AppendLine("));CIRCLE")
        S1.AppendLine("")
        S1.AppendLine("(IF (= AD ""LINE"")(PROGN")
        S1.AppendLine("(setq E1(ENTGET(SSNAME L1 SIRA )) )")
        ' The start point comes from group 10 and the end point from group 11, each rounded to a
        ' whole number; AutoLISP symbols ignore case, so X1 below is the same variable as x1.
        S1.AppendLine("(setq x1(rtos(car(cdr (assoc 10 E1)))2 0))")
        S1.AppendLine("(setq y1(rtos(cadr(cdr (assoc 10 E1)))2 0))")
        S1.AppendLine("(setq x2(rtos(car(cdr (assoc 11 E1)))2 0))")
        S1.AppendLine("(setq y2(rtos(cadr(cdr (assoc 11 E1)))2 0))")
        S1.AppendLine("")
        S1.AppendLine("(princ (STRCAT")
        S1.AppendLine(Chr(34) & "P1.Add({""")
        S1.AppendLine("(chr 34) ""LINE"" (chr 34) "",""")
        S1.AppendLine("(chr 34) ""BLACK"" (chr 34) "",""")
        S1.AppendLine("X1 "",""")
        S1.AppendLine("Y1 "",""")
        S1.AppendLine("X2 "",""")
        S1.AppendLine("Y2")
        S1.AppendLine("""})\n""")
        S1.AppendLine("))")
        S1.AppendLine("));LINE")
        S1.AppendLine("")
        ' Polylines take three stages: N1 collects the vertices, N2 describes each segment, and a
        ' final loop prints the vertices from N1.
        S1.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        S1.AppendLine("(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))")
        S1.AppendLine("(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )")
        S1.AppendLine(";;;;;;N1")
        S1.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        ' Vertices come from the order of the data. Each group 10 adds x and y to SAT1, and the
        ' next group 42 adds the bulge, after which SAT1 goes onto N1 as (x y bulge) and is reset.
        ' Vertices (0,0) and (10,0) with no bulge give N1 = ((0 0 0) (10 0 0)).
        S1.AppendLine("(FOREACH O PLINE1")
        S1.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        S1.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        S1.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        S1.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        S1.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        S1.AppendLine(");FOREACH")
        ' Bit 1 of the flag value marks a closed polyline. In that case the first vertex is
        ' appended again, so the last point repeats the start.
        S1.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")
        S1.AppendLine(";;;;N1")
        S1.AppendLine(";;;;N2")
        S1.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        ' Walks consecutive vertex pairs, one fewer than there are vertices; R1 counts from 1, so
        ' P1 is vertex R1-1 and P2 is vertex R1.
        S1.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        S1.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        S1.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        S1.AppendLine("(SETQ BUL(CADDR P1))")
        ' A nonzero bulge, the tangent of a quarter of the included angle, marks an arc segment.
        ' Chord length, sagitta h and radius r follow from it. For bulge 1 from (0,0) to (10,0):
        ' dist 10, h 5, r = 5 / sin(PI/2) = 5, a = atan(0) = 0, so the center C is (5,0).
        S1.AppendLine("(if (/= BUL 0)(PROGN")
        S1.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        S1.AppendLine("h (* dist 0.5 (abs bul))")
        S1.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        S1.AppendLine("b (angle p1 p2)")
        S1.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        ' The sign of the bulge decides which side of the chord holds the center: a is added to
        ' the chord angle b for a positive bulge and subtracted for a negative one.
        S1.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        S1.AppendLine("c (polar p1 a r)")
        S1.AppendLine(")")
        ' An arc segment stores the bulge, both end points, the center, and the center's offset
        ' from P1 split into x and y by the cosine and sine of the angle to C; in the example
        ' above that offset is (5,0).
        S1.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        S1.AppendLine("BUL")
        S1.AppendLine("(CAR P1)(CADR P1)")
        S1.AppendLine("(CAR P2)(CADR P2)")
        S1.AppendLine("(CAR C)(CADR C)")
        S1.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        S1.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")
        S1.AppendLine("))))")
        S1.AppendLine("));(/= BUL 0)")
        ' A straight segment keeps only the bulge and the two end points.
        S1.AppendLine("(if (= BUL 0)(PROGN")
        S1.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        S1.AppendLine("BUL")
        S1.AppendLine("(CAR P1)(CADR P1)")
        S1.AppendLine("(CAR P2)(CADR P2)")
        S1.AppendLine("))))")
        S1.AppendLine("))")
        S1.AppendLine("(SETQ R1(+ R1 1))")
        S1.AppendLine("));REPEAT N1")
        S1.AppendLine(";;;;NC")
        S1.AppendLine(";;;;;;;;;;")
        S1.AppendLine("(SETQ NN 0)")
        ' The first vertex prints as PLINE1, the middle ones as PLINE2 and the last one as
        ' PLINE3. A one-vertex list prints PLINE1 and PLINE3.
        S1.AppendLine("(REPEAT (LENGTH N1)(PROGN")
        S1.AppendLine("(SETQ X1(RTOS(CAR(NTH NN N1))2 0 ))")
        S1.AppendLine("(SETQ Y1(RTOS(CADR(NTH NN N1))2 0 ))")
        S1.AppendLine("(IF (= NN 0)(PROGN")
        S1.AppendLine("(PRINC (STRCAT ""P1.add ({"" (CHR 34) ""PLINE1"" (CHR 34) "","" (CHR 34) ""BLACK"" (CHR 34)"","" X1 "","" Y1 ""})\n"" ))")
        S1.AppendLine("))")
        ' The middle test needs both bounds, so a two-vertex list prints only PLINE1 and PLINE3.
        S1.AppendLine("(IF (AND (< NN (-(LENGTH N1)1)) (> NN 0)) (PROGN")
        S1.AppendLine("(PRINC (STRCAT ""P1.add ({"" (CHR 34) ""PLINE2"" (CHR 34) "","" (CHR 34) ""BLACK"" (CHR 34)"",""X1 "","" Y1 ""})\n"" ))")
        S1.AppendLine("))")
        S1.AppendLine("(IF (= NN (-(LENGTH N1)1)) (PROGN")
        S1.AppendLine("(PRINC (STRCAT ""P1.add ({"" (CHR 34) ""PLINE3"" (CHR 34) "","" (CHR 34) ""BLACK"" (CHR 34)"","" X1 "","" Y1 ""})\n"" ))")
        S1.AppendLine("))")
        S1.AppendLine("(SETQ NN(+ NN 1))")
        S1.AppendLine("));REPEAT N1")
        S1.AppendLine("));REPEAT L1")
        S1.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT")
        S1.AppendLine(")")
        ' TEXTSCR switches to the text window so the printed lines are shown, and the final PRINC
        ' ends the command without echoing a return value.
        S1.AppendLine("(TEXTSCR)")
        S1.AppendLine("(PRINC)")
        S1.AppendLine(")")
        S1.AppendLine("B9")

        Clipboard.SetText(S1.ToString)
    End Sub
    ''' <summary>
    ''' Builds helper DB, called as (DB list). It prints each element of the list on its own line,
    ''' such as each DXF pair of an entget result, then two blank lines; the final PRINC stops the
    ''' return value from echoing.
    ''' </summary>
    Sub LSP_DB()
        Dim S1 As New System.Text.StringBuilder

        S1.AppendLine("(DEFUN DB(D1)(FOREACH O D1(PRINT O)) (PRINC ""\n\n"")(PRINC))")

        Clipboard.SetText(S1.ToString)
    End Sub
    ''' <summary>
    ''' Builds the source of a Visual Basic Sub that draws text at a point, turned by an angle in
    ''' degrees. Its brush, font and alignments are optional and default to black, Arial 16 and
    ''' centered.
    ''' </summary>
    Sub CIZ_DRAWSTRING()
        Dim S1 As New System.Text.StringBuilder
        S1.AppendLine("Sub CIZ_DRAWSTRING(CIZ As Graphics, Optional METIN As String = ""DENEME"", _")
        S1.AppendLine("Optional X1 As Long = 0, Optional Y1 As Long = 0, _")
        S1.AppendLine("Optional ACI As Long = 0, _")
        S1.AppendLine("Optional RENK As Brush = Nothing, _")
        S1.AppendLine("Optional FONT1 As Font = Nothing, _")
        S1.AppendLine("Optional M1 As StringAlignment = StringAlignment.Center, _")
        S1.AppendLine("Optional SATIR As StringAlignment = StringAlignment.Center)")
        S1.AppendLine("")
        S1.AppendLine("REM CIZ_DRAWSTRING(CIZ, ""ORTALI"",0, 0, 90, Brushes.Red, New Font(""ARIAL"", 24), StringAlignment.Center)")
        ' A Brush or Font can't be the constant default of an Optional parameter in Visual Basic,
        ' so the generated Sub takes Nothing and fills the defaults in here.
        S1.AppendLine("If RENK Is Nothing Then RENK = Brushes.Black")
        S1.AppendLine("If FONT1 Is Nothing Then FONT1 = New Font(""ARIAL"", 16, FontStyle.Regular)")
        S1.AppendLine("")
        S1.AppendLine("Dim MJ As New StringFormat")
        S1.AppendLine("MJ.LineAlignment = SATIR")
        S1.AppendLine("MJ.Alignment = M1")
        S1.AppendLine("")
        ' The origin moves to (X1,Y1) before rotating, so a string drawn at (0,0) sits on the
        ' point and turns about it. The angle is negated because GDI+ rotates clockwise on a
        ' y-down surface, so a positive ACI turns the text counter-clockwise.
        S1.AppendLine("CIZ.TranslateTransform(X1, Y1)")
        S1.AppendLine("CIZ.RotateTransform(-ACI)")
        S1.AppendLine("")
        S1.AppendLine("CIZ.DrawString(METIN, FONT1, RENK, 0, 0, MJ)")
        S1.AppendLine("")
        ' Undoing in reverse order, rotation before translation, returns CIZ to its previous
        ' transform, so later drawing on it isn't shifted.
        S1.AppendLine("CIZ.RotateTransform(ACI)")
        S1.AppendLine("CIZ.TranslateTransform(-X1, -Y1)")
        S1.AppendLine("")
        S1.AppendLine("End Sub")

        Clipboard.SetText(S1.ToString)
    End Sub
    ''' <summary>
    ''' Builds command ELL2P, which replaces each picked ellipse with one drawn as a polyline on the
    ''' same layer, asking again until a pick selects nothing.
    ''' </summary>
    Public Sub LSP_ELL2P()
        Dim S1 As New System.Text.StringBuilder
        S1.AppendLine("(defun c:ELL2P ; ELLipse TO Polyline")
        S1.AppendLine("")
        ' Symbols after the slash are local to the command, so the saved settings and points don't
        ' outlive it.
        S1.AppendLine("( / old new ;existent and new-generated ellipse")

        S1.AppendLine(ChrW(&HFEFF) & "cen p1 ;center, deplasament of end point of axis")
        S1.AppendLine("p1n p2n ;end points of axis")
        S1.AppendLine("sc ;scale factor for other axis length")

        S1.AppendLine("old_LAYER")
        S1.AppendLine("old_PELLIPSE old_OSMODE) ;to save settings")

        S1.AppendLine("(setq old (car (entsel ""\n select ellipse to change "")))")
        S1.AppendLine("(while old")
        S1.AppendLine("(if (= (cdr (assoc 0 (entget old))) ""ELLIPSE"")")
        S1.AppendLine("(progn")

        ' Group 10 is the center and group 11 the major-axis end measured from the center, so the
        ' axis ends are the center plus and minus that vector, keeping the center's z. Center
        ' (0,0,0) with vector (10,0,0) gives (10,0,0) and (-10,0,0).
        S1.AppendLine("(setq cen (cdr (assoc 10 (entget old)))")
        S1.AppendLine("p1 (cdr (assoc 11 (entget old)))")

        S1.AppendLine("p1n (list (+ (car cen) (car p1))")
        S1.AppendLine("(+ (cadr cen) (cadr p1))")
        S1.AppendLine("(caddr cen))")
        S1.AppendLine("")
        S1.AppendLine("p2n (list (- (car cen) (car p1))")
        S1.AppendLine("(- (cadr cen) (cadr p1))")
        S1.AppendLine("(caddr cen))")
        S1.AppendLine("")
        ' Group 40 is the ratio of minor to major axis; the layer from group 8 is kept so the new
        ' entity can be moved onto it.
        S1.AppendLine("sc (cdr (assoc 40 (entget old)))")
        S1.AppendLine("old_LAYER (cdr (assoc 8 (entget old)))")

        S1.AppendLine("old_PELLIPSE (getvar ""PELLIPSE"")")
        S1.AppendLine("old_OSMODE (getvar ""OSMODE"")")
        S1.AppendLine(")")

        ' PELLIPSE 1 makes the ELLIPSE command create a polyline, and OSMODE 0 stops object snap
        ' from moving the points passed to it; both old values were saved above.
        S1.AppendLine("(setvar ""PELLIPSE"" 1)")
        S1.AppendLine("(setvar ""OSMODE"" 0)")

        S1.AppendLine("(entdel old)")
        ' The third point lies perpendicular to the major axis at ratio times half its length:
        ' with the example above and ratio 0.5, that is distance 5 at angle PI/2, the point (0,5).
        S1.AppendLine("(command ""ELLIPSE"" p1n p2n")
        S1.AppendLine("(polar cen")
        S1.AppendLine("(+ (angle cen p1n) (/ PI 2.0))")
        S1.AppendLine("(* sc (distance cen p1n))))")

        ' entlast returns the polyline just drawn; its group 8 pair is swapped for the saved layer
        ' before entmod writes it back.
        S1.AppendLine("(setq new (entget (entlast))")
        S1.AppendLine("new (subst (cons 8 old_LAYER) (assoc 8 new) new))")

        S1.AppendLine("(entmod new) ;changing the layer")
        S1.AppendLine("")
        S1.AppendLine("(setvar ""PELLIPSE"" old_PELLIPSE) ;restore old")
        S1.AppendLine("(setvar ""OSMODE"" old_OSMODE) ;settings")
        S1.AppendLine(")")
        S1.AppendLine("(alert ""This is not an ELLIPSE"")")
        S1.AppendLine(")")
        ' A pick that isn't an ellipse only shows the alert and the loop asks again; an empty pick
        ' makes entsel return nil, and the while ends.
        S1.AppendLine("(setq old (car (entsel ""\n select ellipse or none for exit "")))")
        S1.AppendLine(")")
        ' CONVERT runs with options P and ALL once the loop ends, whether or not any ellipse was
        ' changed.
        S1.AppendLine("(COMMAND ""CONVERT"" ""P"" ""ALL"")")

        S1.AppendLine("(princ)")
        S1.AppendLine(")")
        S1.AppendLine("ELL2P")
        Clipboard.SetText(S1.ToString)
    End Sub
    ''' <summary>
    ''' Builds command E1. It dumps every DXF pair of each selected entity to the text window and to
    ''' a .txt file, with a blank line between entities, then opens the file through Explorer.
    ''' </summary>
    Sub LSP_E1()
        Dim S1 As New System.Text.StringBuilder

        S1.AppendLine("(defun c:E1()")
        ' dwgprefix is the drawing's folder and vl-filename-base drops the extension, so plan.dwg
        ' yields plan.txt beside it; mode w creates or overwrites that file.
        S1.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".txt""))")
        S1.AppendLine("(setq F1(open (STRCAT DOSYA1) ""w""))")
        S1.AppendLine("")
        S1.AppendLine("(setq da (ssget))")
        S1.AppendLine("(SETQ SIRA 0)")
        ' When ssget returns nil the count is 0, so the body never runs and the file stays empty.
        S1.AppendLine("(REPEAT (IF DA (SSLENGTH DA) 0)")
        S1.AppendLine("(setq E1(ENTGET(SSNAME da SIRA)))")
        S1.AppendLine("(foreach o E1")
        S1.AppendLine("(print o)")
        ' print writes each pair in readable form, with strings quoted, first to the screen and
        ' then to the file.
        S1.AppendLine("(print o F1)")
        S1.AppendLine(");foreach")
        S1.AppendLine("(PRINC ""\n"")(PRINC ""\n"" F1)(SETQ SIRA(+ SIRA 1))")
        S1.AppendLine(");repeat")
        ' Closing flushes the written lines before Explorer opens the file.
        S1.AppendLine("(IF F1 (CLOSE F1))")
        S1.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        S1.AppendLine("(TEXTSCR)")
        S1.AppendLine("(startapp (strcat ""explorer "" (chr 34) DOSYA1 (chr 34)))")
        S1.AppendLine("(princ)")
        S1.AppendLine(")")
        S1.AppendLine("E1")

        Clipboard.SetText(S1.ToString)
    End Sub
    ''' <summary>
    ''' Builds command ENTMAKE. It writes, to the screen and to the same drawing-named .txt file as
    ''' E1, the source of a LISP command DWG holding one entmake call per selected entity, each made
    ''' of that entity's DXF pairs as (cons code value) forms.
    ''' </summary>
    Sub LSP_ENTMAKE()
        Dim S1 As New System.Text.StringBuilder

        S1.AppendLine(";;;;WRITTEN BY JOHN SAMPLE 1/1/2012")
        S1.AppendLine("(defun c:ENTMAKE()")
        S1.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".txt""))")
        S1.AppendLine("(setq F1(open (STRCAT DOSYA1) ""w""))")
        S1.AppendLine("(setq L1 (ssget) )")
        ' Nearly every PRINC appears twice, without and with F1, so screen and file get the same
        ' text; string values are the one case printed differently, as shown below.
        S1.AppendLine("(PRINC ""\n(DEFUN C:DWG()"")")
        S1.AppendLine("(PRINC ""(DEFUN C:DWG()""F1)")
        S1.AppendLine(";;;;;;;;;;;;;;;;;;;")
        S1.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        S1.AppendLine("(REPEAT (IF L1 (SSLENGTH L1) 0)(PROGN")
        S1.AppendLine("(SETQ AD (ENTGET(SSNAME L1 SIRA))) ")
        S1.AppendLine(";;;;;;;;;;(SETQ AD (ENTGET(SSNAME (ssget) 0))) ")
        S1.AppendLine("(PRINC ""\n(entmake(list\n"")")
        S1.AppendLine("(PRINC ""\n(entmake(list\n"" F1)")
        S1.AppendLine("")
        S1.AppendLine("(foreach o ad")
        ' Groups -1 and 330 hold entity names, the entity's own and its owner's, and are left out;
        ' for a DIMENSION, group 2, its block name, is left out too.
        S1.AppendLine("(if (and (/=(car o) -1) (/=(car o) 330)" & vbTab)
        S1.AppendLine("(not(and (= (cdr(assoc '0 ad)) ""DIMENSION"")(=(car o)2))) ) (progn")
        S1.AppendLine("(PRINC""(cons "")")
        S1.AppendLine("(PRINC""(cons "" F1)")
        S1.AppendLine("(PRINC(car o))")
        S1.AppendLine("(PRINC(car o)F1)")
        S1.AppendLine("(PRINC "" "")")
        S1.AppendLine("(PRINC "" ""F1)")
        ' String values get double quotes and list values a leading quote character, so the
        ' printed form evaluates as data: (cons 8 "0") for a layer, (cons 10 '(1.0 2.0 0.0)) for a
        ' point.
        S1.AppendLine("(if (=(type (cdr o)) 'STR) (PRINC (chr 34)) )")
        S1.AppendLine("(if (=(type (cdr o)) 'STR) (PRINC (chr 34)F1) )")
        S1.AppendLine("(if (=(type (cdr o)) 'LIST) (PRINC (chr 39)) )")
        S1.AppendLine("(if (=(type (cdr o)) 'LIST) (PRINC (chr 39)F1) )")
        S1.AppendLine("(PRINC (cdr o))")
        ' For the file, vl-prin1-to-string adds quotes and escapes, and substr drops the first and
        ' last character, keeping the escaped body: a"b becomes "a\"b" of 6 characters, and substr
        ' from 2 for 4 gives a\"b, which is quoted again. The screen copy prints the raw string.
        S1.AppendLine("(PRINC (if (=(type (cdr o)) 'STR) (substr (vl-prin1-to-string (cdr o)) 2 (- (strlen (vl-prin1-to-string (cdr o))) 2)) (cdr o))F1)")
        S1.AppendLine("(if (= (type (cdr o)) 'STR) (PRINC (chr 34)) )")
        S1.AppendLine("(if (= (type (cdr o)) 'STR) (PRINC (chr 34)F1) )")
        S1.AppendLine("(PRINC "")"")")
        S1.AppendLine("(PRINC "")""F1)")
        S1.AppendLine("(PRINC ""\n"")")
        S1.AppendLine("(PRINC ""\n""F1)")
        S1.AppendLine(")))")
        S1.AppendLine("")
        ' These two parens close the list and the entmake call for this entity.
        S1.AppendLine("(PRINC ""))"")")
        S1.AppendLine("(PRINC ""))""F1)")
        S1.AppendLine("")
        S1.AppendLine("(SETQ SIRA(+ SIRA 1)) ")
        S1.AppendLine("));;;PROGN")
        ' The closing paren ends DEFUN C:DWG, and the bare DWG after it runs the command once the
        ' text is pasted.
        S1.AppendLine("(PRINC ""\n)"")")
        S1.AppendLine("(PRINC ""\n)""F1)")
        S1.AppendLine("(PRINC ""\nDWG"")")
        S1.AppendLine("(PRINC ""\nDWG""F1)")
        S1.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;")
        S1.AppendLine("(CLOSE F1)")
        S1.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        S1.AppendLine("(TEXTSCR)")
        S1.AppendLine("(startapp (strcat ""explorer "" (chr 34) DOSYA1 (chr 34)))")
        S1.AppendLine("(PRINC)")
        S1.AppendLine(" ) ")
        S1.AppendLine("ENTMAKE")

        Clipboard.SetText(S1.ToString)
    End Sub


End Class
