' Builds the source text of an AutoLISP command line by line and places the whole script on the
' clipboard. When run, the script walks a drawing selection and prints Visual Basic source for a
' function that returns a Collection of Collections. Each inner collection describes one arc,
' circle, line, lightweight polyline or text as string arrays. Color and rounded coordinates come
' from the entity's group codes. The LISP lines are emitted in exactly the order they are added,
' so the order of the Add calls is the program order of the generated script.
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Management
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form


    Public Sub LISP_DWG()

        ' Each element is a one-element string array holding one LISP source line, and the
        ' clipboard loop reads index 0 of each.
        Dim KOD As New Collection
        KOD.Add(New String() {"(defun c:DWG()"})
        KOD.Add(New String() {"(setq L1 (ssget) )"})
        ' These PRINC calls write the Visual Basic function header and declarations before any
        ' entity is processed, so the printed VB text opens with the function and its collection
        ' variables.
        KOD.Add(New String() {"(PRINC ""\nFUNCTION DWG2COL()"")"})
        KOD.Add(New String() {"(PRINC ""\nDim DWG as new Collection"")"})
        KOD.Add(New String() {"(PRINC ""\nDim P1 as Collection"")"})
        KOD.Add(New String() {";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;"})

        ' SIRA is the zero-based index into the selection set and is advanced once at the bottom
        ' of the REPEAT body.
        KOD.Add(New String() {"(setq SIRA 0)(SETQ KONT1 NILL)"})
        KOD.Add(New String() {"(REPEAT (SSLENGTH L1)(PROGN"})
        ' AD holds the entity type from group 0, and each IF block below matches exactly one type
        ' name, so entities of other types print nothing.
        KOD.Add(New String() {"(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))"})
        KOD.Add(New String() {"(setq E1(ENTGET(SSNAME L1 SIRA )) )"})
        ' RENK defaults to Black and changes only for color numbers 1 to 6 in group 62; any other
        ' value or a missing group 62 keeps Black.
        KOD.Add(New String() {"(SETQ RENK ""Black"")"})
        KOD.Add(New String() {"(if (= (cdr (assoc 62 E1))1)(SETQ RENK ""Red""))"})
        KOD.Add(New String() {"(if (= (cdr (assoc 62 E1))2)(SETQ RENK ""Yellow""))"})
        KOD.Add(New String() {"(if (= (cdr (assoc 62 E1))3)(SETQ RENK ""Green""))"})
        KOD.Add(New String() {"(if (= (cdr (assoc 62 E1))4)(SETQ RENK ""Cyan""))"})
        KOD.Add(New String() {"(if (= (cdr (assoc 62 E1))5)(SETQ RENK ""Blue""))"})
        KOD.Add(New String() {"(if (= (cdr (assoc 62 E1))6)(SETQ RENK ""Magenta""))"})
        KOD.Add(New String() {";;;;;;;;;;;;;;;;"})
        KOD.Add(New String() {"(IF (= AD ""ARC"")(PROGN"})
        KOD.Add(New String() {"(PRINC ""\nP1 =new Collection"")"})
        KOD.Add(New String() {"(setq E1(ENTGET(SSNAME L1 SIRA )) )"})
        KOD.Add(New String() {""})
        ' Center X and Y come from group 10, the radius from group 40, and the start and end
        ' angles from groups 50 and 51 in radians.
        KOD.Add(New String() {"(setq OX(car(cdr (assoc 10 E1))))"})
        KOD.Add(New String() {"(setq OY(cadr(cdr (assoc 10 E1))))"})
        KOD.Add(New String() {"(setq R(cdr (assoc 40 E1)))"})
        KOD.Add(New String() {"(setq A1(cdr (assoc 50 E1)))"})
        KOD.Add(New String() {"(setq A1DEG(/(* A1 180)PI))"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"(setq A2(cdr (assoc 51 E1)))"})
        KOD.Add(New String() {"(setq A2DEG(/(* A2 180)PI))"})
        ' Sweep wraps past 360 when the end angle is smaller: a start of 350 and an end of 10 give
        ' 360+10-350 = 20 degrees.
        KOD.Add(New String() {"(if (< A2DEG A1DEG) (setq FARKDEG(rtos (- (+ 360 A2DEG) A1DEG) 2 0)) )"})
        KOD.Add(New String() {"(if (>= A2DEG A1DEG) (setq FARKDEG(rtos (- A2DEG A1DEG) 2 0)) )"})
        ' Rounding to whole degrees happens only after the sweep is computed, so the sweep uses
        ' unrounded angles.
        KOD.Add(New String() {"(setq A1DEG (rtos A1DEG 2 0))"})
        KOD.Add(New String() {"(setq A2DEG (rtos (- 360 A2DEG) 2 0))"})
        KOD.Add(New String() {""})
        ' EN and TOPX/TOPY give the bounding square of the full circle: center (10,20) and radius
        ' 5 give corner (5,15) and size 10.
        KOD.Add(New String() {"(setq EN(rtos(* R 2)2 0))"})
        KOD.Add(New String() {"(setq TOPX(rtos(- OX R)2 0))"})
        KOD.Add(New String() {"(setq TOPY(rtos (- OY R) 2 0))"})

        KOD.Add(New String() {""})
        KOD.Add(New String() {"(princ (STRCAT"})
        ' The STRCAT builds one VB line, P1.Add({"ARC","color",x,y,w,h,start,sweep}), with CHR 34
        ' supplying the quotes around string fields.
        KOD.Add(New String() {"""\nP1.Add({"""})
        KOD.Add(New String() {"(chr 34) ""ARC"" (chr 34) "","""})
        KOD.Add(New String() {"(chr 34) RENK (chr 34) "","""})
        KOD.Add(New String() {"TOPX "","""})
        KOD.Add(New String() {"TOPY "","""})
        KOD.Add(New String() {"EN "","""})
        KOD.Add(New String() {"EN "","""})
        KOD.Add(New String() {"A1DEG "","""})
        KOD.Add(New String() {"FARKDEG"})
        KOD.Add(New String() {"""})"""})
        KOD.Add(New String() {"))"})
        KOD.Add(New String() {"(PRINC ""\nDWG.ADD(P1)"")"})
        KOD.Add(New String() {"));ARC"})
        KOD.Add(New String() {";;;;;;;;;;;;;;;;;;;;;;"})
        KOD.Add(New String() {"(IF (= AD ""CIRCLE"")(PROGN"})
        KOD.Add(New String() {"(PRINC ""\nP1 =new Collection"")"})
        KOD.Add(New String() {"(setq E1(ENTGET(SSNAME L1 SIRA )) )"})
        KOD.Add(New String() {"(setq x1(car(cdr (assoc 10 E1))))"})
        KOD.Add(New String() {"(setq y1(cadr(cdr (assoc 10 E1))))"})
        KOD.Add(New String() {"(setq r1(cdr (assoc 40 E1)))"})
        ' The circle uses the same corner-and-diameter form as the arc, with width and height both
        ' equal to the diameter.
        KOD.Add(New String() {"(setq EN(rtos(* r1 2.0)2 0))"})
        KOD.Add(New String() {"(setq X1S(rtos(- x1 r1)2 0))"})
        KOD.Add(New String() {"(setq Y1S(rtos(- y1 r1)2 0))"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"(princ (STRCAT"})
        KOD.Add(New String() {"""\nP1.Add({"""})
        KOD.Add(New String() {"(chr 34) ""CIRCLE"" (chr 34) "","""})
        KOD.Add(New String() {"(chr 34) RENK (chr 34) "","""})
        KOD.Add(New String() {"X1S "","""})
        KOD.Add(New String() {"Y1S "","""})
        KOD.Add(New String() {"EN "","""})
        KOD.Add(New String() {"EN"})
        KOD.Add(New String() {"""})"""})
        KOD.Add(New String() {"))"})
        KOD.Add(New String() {"(PRINC ""\nDWG.ADD(P1)"")"})
        KOD.Add(New String() {"));CIRCLE"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"(IF (= AD ""LINE"")(PROGN"})
        KOD.Add(New String() {"(PRINC ""\nP1 =new Collection"")"})
        KOD.Add(New String() {"(setq E1(ENTGET(SSNAME L1 SIRA )) )"})
        ' Line endpoints from groups 10 and 11 are rounded to integers by rtos mode 2, precision
        ' 0, while they are read.
        KOD.Add(New String() {"(setq x1(rtos(car(cdr (assoc 10 E1)))2 0))"})
        KOD.Add(New String() {"(setq y1(rtos(cadr(cdr (assoc 10 E1)))2 0))"})
        KOD.Add(New String() {"(setq x2(rtos(car(cdr (assoc 11 E1)))2 0))"})
        KOD.Add(New String() {"(setq y2(rtos(cadr(cdr (assoc 11 E1)))2 0))"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"(princ (STRCAT"})
        KOD.Add(New String() {"""\nP1.Add({"""})
        KOD.Add(New String() {"(chr 34) ""LINE"" (chr 34) "","""})
        KOD.Add(New String() {"(chr 34) RENK (chr 34) "","""})
        KOD.Add(New String() {"X1 "","""})
        KOD.Add(New String() {"Y1 "","""})
        KOD.Add(New String() {"X2 "","""})
        KOD.Add(New String() {"Y2"})
        KOD.Add(New String() {"""})"""})
        KOD.Add(New String() {"))"})
        KOD.Add(New String() {"(PRINC ""\nDWG.ADD(P1)"")"})
        KOD.Add(New String() {"));LINE"})
        KOD.Add(New String() {""})
        '========================BAŞ
        KOD.Add(New String() {"(IF (= AD ""LWPOLYLINE"")(PROGN"})
        KOD.Add(New String() {"(PRINC ""\nP1 =new Collection"")"})
        ' Bit 1 of group 70 is tested below; only then is the first vertex repeated at the end.
        KOD.Add(New String() {"(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))"})
        ' The whole entity list is scanned so that the vertex data can be grouped per vertex.
        KOD.Add(New String() {"(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )"})
        KOD.Add(New String() {";;;;;;N1"})
        KOD.Add(New String() {"(SETQ N1 (LIST))(SETQ SAT1(LIST))"})
        KOD.Add(New String() {"(FOREACH O PLINE1"})
        ' Each group 10 adds X and Y to SAT1, and the following group 42 adds the bulge and closes
        ' SAT1 as one (x y bulge) item in N1. This relies on a 42 following each 10.
        KOD.Add(New String() {"(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )"})
        KOD.Add(New String() {"(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))"})
        KOD.Add(New String() {"(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))"})
        KOD.Add(New String() {"(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )"})
        KOD.Add(New String() {"(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )"})
        KOD.Add(New String() {");FOREACH"})
        KOD.Add(New String() {"(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )"})
        '=================N1
        KOD.Add(New String() {";;;;N1"})

        KOD.Add(New String() {";;;;N2"})
        ' N2 pairs each vertex with the next, giving LENGTH N1 minus 1 segments; R1 is one-based,
        ' so P1 is item R1-1 and P2 is item R1.
        KOD.Add(New String() {"(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)"})
        KOD.Add(New String() {"(REPEAT (-(LENGTH N1)1)(PROGN"})
        KOD.Add(New String() {"(SETQ P1(NTH (- R1 1) N1))"})
        KOD.Add(New String() {"(SETQ P2(NTH (- R1 0) N1))"})
        KOD.Add(New String() {"(SETQ BUL(CADDR P1))"})
        KOD.Add(New String() {"(if (/= BUL 0)(PROGN"})
        ' A nonzero bulge gives the arc center. With chord 10 and bulge 1, h=5, r=5/sin(90°)=5,
        ' a=atan(0)=0, so c lies 5 along the chord from p1, at its midpoint.
        KOD.Add(New String() {"(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))"})
        KOD.Add(New String() {"h (* dist 0.5 (abs bul))"})
        KOD.Add(New String() {"r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))"})
        KOD.Add(New String() {"b (angle p1 p2)"})
        KOD.Add(New String() {"a (atan (/ (- r h)(* 0.5 dist)))"})
        ' The sign of the bulge picks the side of the chord for the center: positive adds the
        ' offset angle to the chord direction, and negative subtracts it.
        KOD.Add(New String() {"a (if (> bul 0)(+ a b)(- b a))"})
        KOD.Add(New String() {"c (polar p1 a r)"})
        KOD.Add(New String() {")"})
        KOD.Add(New String() {"(SETQ N2(APPEND N2(LIST(LIST"})
        KOD.Add(New String() {"BUL"})
        KOD.Add(New String() {"(CAR P1)(CADR P1)"})
        KOD.Add(New String() {"(CAR P2)(CADR P2)"})
        KOD.Add(New String() {"(CAR C)(CADR C)"})
        KOD.Add(New String() {"(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )"})
        KOD.Add(New String() {"(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )"})
        KOD.Add(New String() {"))))"})
        KOD.Add(New String() {"));(/= BUL 0)"})
        KOD.Add(New String() {"(if (= BUL 0)(PROGN"})
        KOD.Add(New String() {"(SETQ N2(APPEND N2(LIST(LIST"})
        KOD.Add(New String() {"BUL"})
        KOD.Add(New String() {"(CAR P1)(CADR P1)"})
        KOD.Add(New String() {"(CAR P2)(CADR P2)"})
        KOD.Add(New String() {"))))"})
        KOD.Add(New String() {"))"})
        KOD.Add(New String() {"(SETQ R1(+ R1 1))"})
        KOD.Add(New String() {"));REPEAT N1"})
        '=================N2
        KOD.Add(New String() {";;;;NC"})
        KOD.Add(New String() {";;;;;;;;;;"})
        KOD.Add(New String() {"(SETQ NN 0)"})
        ' A polyline's first Add holds only the type and color; each later Add holds one rounded
        ' X,Y vertex taken from N1, including the repeated first vertex of a closed polyline.
        KOD.Add(New String() {"(PRINC (STRCAT ""\nP1.add ({"" (CHR 34) ""PLINE"" (CHR 34) "",""" & " (CHR 34) RENK (CHR 34)""})"" ))"})
        KOD.Add(New String() {"(REPEAT (LENGTH N1)(PROGN"})
        KOD.Add(New String() {"(SETQ X1(RTOS(CAR(NTH NN N1))2 0 )) (SETQ Y1(RTOS(CADR(NTH NN N1))2 0 ))"})
        KOD.Add(New String() {"(PRINC (STRCAT ""\nP1.Add({"" X1 "","" Y1 ""})"" ))"})
        KOD.Add(New String() {"(SETQ NN(+ NN 1))"})
        KOD.Add(New String() {"));REPEAT N1"})
        KOD.Add(New String() {"(PRINC ""\nDWG.ADD(P1)"")"})
        ' This closes the LWPOLYLINE IF and PROGN, not the outer REPEAT.
        KOD.Add(New String() {"));REPEAT L1;;;;;;;;;PLINE"})
        KOD.Add(New String() {";;;;;;;;;;;;;;;;;;;"})
        KOD.Add(New String() {"(IF (= AD ""TEXT"")(PROGN"})
        KOD.Add(New String() {"(PRINC ""\nP1 =new Collection"")"})
        KOD.Add(New String() {"(setq E1(ENTGET(SSNAME L1 SIRA )) )"})
        ' The font comes from group 3 of the STYLE table entry named by the text's group 7, with
        ' ".ttf" removed.
        KOD.Add(New String() {"(setq fontname(cdr (assoc 3 (tblsearch ""style"" (cdr (assoc 7 E1)) ))) )"})
        KOD.Add(New String() {"(setq fontname(vl-string-subst """" "".ttf"" fontname) )"})
        KOD.Add(New String() {"(setq fontsize (cdr(assoc 40 E1) ))"})
        KOD.Add(New String() {"(setq fontsizes(rtos fontsize 2 0))"})
        ' Only the horizontal justifications 0, 1 and 2 set MM. Any other value leaves MM as it
        ' was from an earlier text, or Near for the first text.
        KOD.Add(New String() {"(IF (NOT MM)(SETQ MM ""StringAlignment.Near""))"})
        KOD.Add(New String() {"(IF (=(cdr(assoc 72 E1) )0)(SETQ MM ""StringAlignment.Near""))"})
        KOD.Add(New String() {"(IF (=(cdr(assoc 72 E1) )1)(SETQ MM ""StringAlignment.Center""))"})
        KOD.Add(New String() {"(IF (=(cdr(assoc 72 E1) )2)(SETQ MM ""StringAlignment.Far""))"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {""})
        ' Group 10 is used when groups 72 and 73 are both 0 or absent (left baseline); any other
        ' justification uses the alignment point in group 11.
        KOD.Add(New String() {"(setq PT(if (and (member (cdr(assoc 72 E1)) '(nil 0)) (member (cdr(assoc 73 E1)) '(nil 0))) (assoc 10 E1) (assoc 11 E1)))"})
        KOD.Add(New String() {"(setq x1(car(cdr PT)))"})
        KOD.Add(New String() {"(setq y1(cadr(cdr PT)))"})
        KOD.Add(New String() {"(setq ACI(cdr (assoc 50 E1)))"})
        ' Rotation in group 50 is converted from radians to whole degrees.
        KOD.Add(New String() {"(setq ACI(* (/ 180 PI)ACI) )"})
        KOD.Add(New String() {"(setq ACIS(rtos ACI 2 0))"})
        KOD.Add(New String() {"(setq YAZI(cdr (assoc 1 E1)))"})
        ' Each double quote in the text is doubled so the printed VB literal stays valid, and QN
        ' skips past the inserted pair. For example, say "hi" becomes say ""hi"".
        KOD.Add(New String() {"(SETQ QN 0)(WHILE (SETQ QN (vl-string-search (CHR 34) YAZI QN))(SETQ YAZI (vl-string-subst (STRCAT (CHR 34)(CHR 34)) (CHR 34) YAZI QN) QN (+ QN 2)))"})
        KOD.Add(New String() {"(setq X1S(rtos x1 2 0))"})
        KOD.Add(New String() {"(setq Y1S(rtos y1 2 0))"})

        KOD.Add(New String() {"(princ (STRCAT"})
        KOD.Add(New String() {"""\nP1.Add({"""})
        KOD.Add(New String() {"(chr 34) ""TEXT"" (chr 34) "","""})
        KOD.Add(New String() {"(chr 34) RENK (chr 34) "","""})

        KOD.Add(New String() {"(chr 34) YAZI (chr 34) "","""})
        KOD.Add(New String() {"(chr 34) fontname (chr 34) "","""})
        KOD.Add(New String() {"fontsizes "","""})
        KOD.Add(New String() {"(chr 34) MM (chr 34) "","""})

        KOD.Add(New String() {"X1S "","""})

        KOD.Add(New String() {"Y1S "","""})

        KOD.Add(New String() {"ACIS"})
        KOD.Add(New String() {"""})"""})
        KOD.Add(New String() {"))"})
        KOD.Add(New String() {"(PRINC ""\nDWG.ADD(P1)"")"})
        KOD.Add(New String() {"));TEXT"})

        ' Advancing SIRA and closing the REPEAT ends the per-entity loop; the next line closes the
        ' PROGN that wrapped the REPEAT.
        KOD.Add(New String() {"(SETQ SIRA(+ SIRA 1)));REPEAT"})
        KOD.Add(New String() {")"})
        ' The printed VB function ends by returning the DWG collection.
        KOD.Add(New String() {"(PRINC ""\nRETURN DWG"")"})
        KOD.Add(New String() {"(PRINC ""\nEND FUNCTION"")"})

        ' TEXTSCR switches to the text window so the printed VB lines are visible, and the bare
        ' PRINC ends the command without echoing a return value.
        KOD.Add(New String() {"(TEXTSCR)"})
        KOD.Add(New String() {"(PRINC)"})
        KOD.Add(New String() {")"})
        ' When the clipboard text is pasted at the command line, this trailing name runs the new
        ' command right after it is defined.
        KOD.Add(New String() {"DWG"})

        ' The clipboard is cleared first because each iteration appends one line to its current
        ' text. Collection indexes start at 1, so the loop runs from 1 to Count.
        Clipboard.Clear()
        For a As Integer = 1 To KOD.Count
            Clipboard.SetText(Clipboard.GetText & KOD.Item(a)(0) & vbCrLf)
        Next

        '(cdr (assoc 72 E1) ),0-1-2 StringAlignment.Near, StringAlignment.Center,StringAlignment.Far
    End Sub

End Class
