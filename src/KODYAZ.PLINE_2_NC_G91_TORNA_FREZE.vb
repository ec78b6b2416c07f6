' Builds text programs in a StringBuilder, puts each on the Windows clipboard and confirms with a
' message box; no state is shared, and each method runs independently of the others. Four methods
' emit CAD Lisp source: each ends with a line that calls the command it has just defined, so
' pasting the text at the CAD command line both defines and starts it. The largest one turns
' selected lightweight polylines into a G91 incremental milling program, written both as an .NC
' text file and as a tab-separated .TAB table. The rest are interactive point pickers that print
' lathe or mill coordinates, and two fixed G-code skeletons.
Imports System.Text

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    Sub PLINE_2_NC_G91()

        Dim _PROSES As New StringBuilder
        _PROSES.AppendLine("(defun c:PL_G91()")
        ' Output paths are the drawing's folder plus its base name plus a suffix, so a drawing
        ' named part.dwg produces part_G91.TAB and part_G91.NC next to it. Opening with "w"
        ' creates or truncates each file.
        _PROSES.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname""))""_G91.TAB""))")
        _PROSES.AppendLine("(setq F1(open (STRCAT DOSYA1) ""w""))")
        _PROSES.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname""))""_G91.NC""))")
        _PROSES.AppendLine("(setq F2(open (STRCAT DOSYA2) ""w""))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(setq L1 (ssget) )")
        ' An empty selection still leaves both files created by the opens above; they are closed
        ' empty before the command exits.
        _PROSES.AppendLine("(IF (NOT L1) (PROGN (CLOSE F1)(CLOSE F2)(EXIT)))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG90"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG71"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nT1"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM03 S1000"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM08"" ))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(PRINC (STRCAT ""G90"")F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG71"")F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM03 S1000 T1"")F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM08"")F2)")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t71"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t"" ""\t0"" ""\t0"" ""\t10"" ""\t1"" ""\t3"" ""\t1"" ""\t"") F1)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t03"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t1000"") F1)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t08"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;")
        ' SIRA indexes the selection set from 0 and is advanced once per REPEAT pass, whether or
        ' not the entity is a polyline.
        _PROSES.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        _PROSES.AppendLine("(REPEAT (SSLENGTH L1)(PROGN")
        _PROSES.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))")
        _PROSES.AppendLine("(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )")
        _PROSES.AppendLine(";;;;;;N1")
        _PROSES.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        ' Builds N1 as one (x y bulge) list per vertex. Each group 10 adds x and y to SAT1, and
        ' the group 42 that follows it in the entity data adds the bulge and pushes SAT1. This
        ' depends on each vertex's 10 coming before its 42.
        _PROSES.AppendLine("(FOREACH O PLINE1")
        _PROSES.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        _PROSES.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        _PROSES.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        _PROSES.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        _PROSES.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        _PROSES.AppendLine(");FOREACH")
        ' For a closed polyline the first vertex is appended again, so the closing segment is
        ' produced too. For example, 3 vertices become 4 entries and yield 3 segments.
        _PROSES.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")
        _PROSES.AppendLine(";;;;N1")
        _PROSES.AppendLine("")
        _PROSES.AppendLine(";;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2")
        _PROSES.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        ' Walks consecutive vertex pairs, so N1 of length n gives n-1 segments. The bulge of the
        ' start vertex P1 decides whether the segment is an arc.
        _PROSES.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        _PROSES.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        _PROSES.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        _PROSES.AppendLine("(SETQ BUL(CADDR P1))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(if (/= BUL 0)(PROGN")
        ' Arc geometry from bulge: h is the sagitta, r = (dist/2)/sin(2·atan|bulge|), and the
        ' centre c lies at angle a from P1. Example: P1 (0,0), P2 (10,0), bulge 1 gives dist 10, h
        ' 5, r 5, b 0, a 0, so c = (5,0).
        _PROSES.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        _PROSES.AppendLine("h (* dist 0.5 (abs bul))")
        _PROSES.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        _PROSES.AppendLine("b (angle p1 p2)")
        _PROSES.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        _PROSES.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        _PROSES.AppendLine("c (polar p1 a r)")
        _PROSES.AppendLine(")")
        _PROSES.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        _PROSES.AppendLine("BUL")
        _PROSES.AppendLine("(CAR P1)(CADR P1)")
        _PROSES.AppendLine("(CAR P2)(CADR P2)")
        _PROSES.AppendLine("(CAR C)(CADR C)")
        _PROSES.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        _PROSES.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")
        _PROSES.AppendLine("))))")
        _PROSES.AppendLine("));(/= BUL 0)")
        _PROSES.AppendLine("")
        ' Straight segments store only (0 x1 y1 x2 y2); the motion code reads nothing beyond index
        ' 4 for them.
        _PROSES.AppendLine("(if (= BUL 0)(PROGN")
        _PROSES.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        _PROSES.AppendLine("BUL")
        _PROSES.AppendLine("(CAR P1)(CADR P1)")
        _PROSES.AppendLine("(CAR P2)(CADR P2)")
        _PROSES.AppendLine("))))")
        _PROSES.AppendLine("))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(SETQ R1(+ R1 1))")
        _PROSES.AppendLine("));REPEAT N1;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2")
        _PROSES.AppendLine("")
        _PROSES.AppendLine(";;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC")
        _PROSES.AppendLine("")
        ' NN counts the segments emitted for the current polyline and is reset for each polyline.
        ' The first segment (NN 0) also gets the approach moves.
        _PROSES.AppendLine("(SETQ NN 0)")
        _PROSES.AppendLine("(FOREACH O N2")
        _PROSES.AppendLine("(setq o1 o)")
        _PROSES.AppendLine("(IF (= NN 0)(PROGN")
        ' The first segment's start point is used as an absolute target while the machine is still
        ' in G90.
        _PROSES.AppendLine("(SETQ X1(NTH 1 O))(SETQ Y1(NTH 2 O))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG90"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG90"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("")
        ' RTOS mode 2 with precision 2 prints decimals to two places, so 12.345 becomes 12.35.
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG00 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" Z2"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG00 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) "" Z2"")F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""2"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("")
        ' After this switch, every X/Y move for this polyline is written as a delta from the
        ' previous end point.
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG91"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG91"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""91"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("")
        ' Plunge to cutting depth at feed 60 before the first cut.
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG01 Z-5 F60""))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG01 Z-5 F60"")F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t01"" ""\t"" ""\t"" ""\t"" ""\t-5"" ""\t"" ""\t"" ""\t60"" ""\t"") F1)")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(IF (= (CAR O)0) (PROGN")
        ' X1 and Y1 are reused as the segment delta end minus start. For example, (0,0) to (10,0)
        ' prints G01 X10.00 Y0.00.
        _PROSES.AppendLine("(SETQ X1(-(NTH 3 O)(NTH 1 O)) )")
        _PROSES.AppendLine("(SETQ Y1(-(NTH 4 O)(NTH 2 O)) )")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t01"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t"" ""\t"" ""\t60"" ""\t"") F1)")
        _PROSES.AppendLine("))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(IF (< (CAR O)0) (PROGN")
        _PROSES.AppendLine("(SETQ X1(-(NTH 3 O)(NTH 1 O)) )")
        _PROSES.AppendLine("(SETQ Y1(-(NTH 4 O)(NTH 2 O)) )")
        _PROSES.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t02"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")
        _PROSES.AppendLine("))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(IF (> (CAR O)0) (PROGN")
        _PROSES.AppendLine("(SETQ X1(-(NTH 3 O)(NTH 1 O)) )")
        _PROSES.AppendLine("(SETQ Y1(-(NTH 4 O)(NTH 2 O)) )")
        _PROSES.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t03"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")
        _PROSES.AppendLine("))")
        _PROSES.AppendLine("));NN=0")
        _PROSES.AppendLine("")
        ' The remaining segments repeat the same line and arc output without the approach moves.
        ' Each of the three blocks tests NN separately, so exactly one of them matches the bulge
        ' sign.
        _PROSES.AppendLine("(IF (> NN 0)(PROGN")
        _PROSES.AppendLine("(IF (= (CAR O)0) (PROGN")
        _PROSES.AppendLine("(SETQ X1(-(NTH 3 O)(NTH 1 O)) )")
        _PROSES.AppendLine("(SETQ Y1(-(NTH 4 O)(NTH 2 O)) )")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t01"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t"" ""\t"" ""\t60"" ""\t"") F1)")
        _PROSES.AppendLine("))))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(IF(> NN 0)(PROGN")
        _PROSES.AppendLine("(IF (< (CAR O)0) (PROGN")
        _PROSES.AppendLine("(SETQ X1(-(NTH 3 O)(NTH 1 O)) )")
        _PROSES.AppendLine("(SETQ Y1(-(NTH 4 O)(NTH 2 O)) )")
        _PROSES.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t02"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")
        _PROSES.AppendLine("))))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(IF(> NN 0)(PROGN")
        _PROSES.AppendLine("(IF (> (CAR O)0) (PROGN")
        _PROSES.AppendLine("(SETQ X1(-(NTH 3 O)(NTH 1 O)) )")
        _PROSES.AppendLine("(SETQ Y1(-(NTH 4 O)(NTH 2 O)) )")
        _PROSES.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t03"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")
        _PROSES.AppendLine("))))")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(SETQ NN(+ NN 1))")
        _PROSES.AppendLine(");FOREACH")
        _PROSES.AppendLine("")
        ' After the last segment the tool retracts and G90 is restored, so the next polyline's G00
        ' start point is read as absolute again.
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG00 Z3"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG00 Z3"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t"" ""\t"" ""\t3"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG90"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nG90"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("")
        _PROSES.AppendLine(";;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC")
        _PROSES.AppendLine("));IF LWPOLYLINE")
        ' The index advance sits outside the LWPOLYLINE test, so other entity types are skipped
        ' without stalling the loop.
        _PROSES.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT L1")
        _PROSES.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;")
        _PROSES.AppendLine(")")
        _PROSES.AppendLine("")
        ' The coolant, spindle and program-end codes are written once, after all selected
        ' polylines.
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM09"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM09"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t09"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM05"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM05"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t05"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM30"" ))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\nM30"" )F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t30"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("(CLOSE F1)(CLOSE F2)")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        _PROSES.AppendLine("(PRINC (STRCAT ""\n"" DOSYA2))")
        ' The text screen shows the echoed program and both file paths, and explorer is then asked
        ' to open the .NC file.
        _PROSES.AppendLine("(TEXTSCR)")
        _PROSES.AppendLine("(startapp (strcat ""explorer "" (chr 34) DOSYA2 (chr 34)))")
        _PROSES.AppendLine("(PRINC)")
        _PROSES.AppendLine(")")
        ' This bare command name runs PL_G91 as soon as the pasted definition has been loaded.
        _PROSES.AppendLine("PL_G91")
        ' Replaces whatever the clipboard held with the generated text.
        Clipboard.SetText(_PROSES.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

    Sub LSP_TEXT_XZ_TORNA()

        Dim _PROSES As New StringBuilder
        _PROSES.AppendLine("(DEFUN C:TEXT_XZ_TORNA()")
        ' The loop has no exit test of its own, so picks repeat until the command is interrupted.
        _PROSES.AppendLine("(WHILE(= 1 1)(PROGN ")
        _PROSES.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        _PROSES.AppendLine("(SETQ P1(GETPOINT""\nTORNA NOKTASINA TIKLAYINIZ...""))")
        ' The label is placed 0.1 drawing units above the picked point.
        _PROSES.AppendLine("(SETQ P2(list (CAR P1) (+(CADR P1)0.1) ))")
        ' Lathe convention: the drawing's Y is treated as a radius and doubled into a diameter X,
        ' and the drawing's X becomes Z. A pick at (-12.5, 10) gives the label " X20.00 Z-12.50".
        _PROSES.AppendLine("(SETQ CNCX(*(CADR P1)2))")
        _PROSES.AppendLine("(SETQ CNCY(CAR P1))")
        _PROSES.AppendLine("(PRINC CNCX)(PRINC CNCY)")
        _PROSES.AppendLine("(COMMAND ""COLOR"" ""1"")")
        ' Marks the pick with a 0.1-radius circle in colour 1, then writes the 0.5-high,
        ' 0-rotation label in colour 5.
        _PROSES.AppendLine("(COMMAND ""CIRCLE"" P1 "".1"")")
        _PROSES.AppendLine("(COMMAND ""COLOR"" ""5"")")
        _PROSES.AppendLine("(COMMAND ""TEXT"" P2 "".5"" ""0"" (STRCAT "" X"" (RTOS CNCX 2 2) "" Z""(RTOS CNCY 2 2)))")
        _PROSES.AppendLine("))")
        _PROSES.AppendLine(")")
        _PROSES.AppendLine("TEXT_XZ_TORNA")
        Clipboard.SetText(_PROSES.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

    ''' <summary>
    ''' Fixed lathe skeleton: metric absolute mode, a rapid to X25 Z2 with tool 1, then spindle M04.
    ''' A blank line on each side of T9 leaves room for inserted moves before the stop and X30
    ''' retract.
    ''' </summary>
    Sub LSP_G90_NC_TORNA_START()

        Dim _PROSES As New StringBuilder
        _PROSES.AppendLine("G90")
        _PROSES.AppendLine("G21")
        _PROSES.AppendLine("G00 X25 Z2 T1")
        _PROSES.AppendLine("M04 S1000")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("T9")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("M05")
        _PROSES.AppendLine("G00 X30")
        _PROSES.AppendLine("M30")
        Clipboard.SetText(_PROSES.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

    Function LSP_G90_NC_FREZE_START() As String

        Dim _PROSES As New StringBuilder

        ' Fixed milling skeleton: absolute metric, spindle and tool, a rapid to X20 Y30 Z2, then a
        ' single G01 plunge to Z-3. A blank line is left for cutting moves before the Z2 retract
        ' and the M9, M5 and M30 shutdown.
        _PROSES.AppendLine("G90")
        _PROSES.AppendLine("G21")
        _PROSES.AppendLine("M3 S1000 T1")
        _PROSES.AppendLine("M8") ' SOĞUTMA SUYU AÇMA
        _PROSES.AppendLine("G00 X20 Y30 Z2")
        _PROSES.AppendLine("G01 Z-3")
        _PROSES.AppendLine("")
        _PROSES.AppendLine("G00 Z2")
        _PROSES.AppendLine("M9")
        _PROSES.AppendLine("M5")
        _PROSES.AppendLine("M30")

        Clipboard.SetText(_PROSES.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Function

    Sub LSP_G01T()

        Dim _PROSES As New StringBuilder
        _PROSES.AppendLine("(defun c:G01T()")
        _PROSES.AppendLine("(WHILE(= 1 1)(PROGN ")
        ' The "\n" prompt starts a new console line, which is why the printed G01 text below has
        ' no leading newline.
        _PROSES.AppendLine("(SETQ P1(GETPOINT""\n""))")
        ' As in the lathe text command, drawing X becomes Z and drawing Y is doubled into the
        ' diameter X. A pick at (-5, 7.5) prints G01 X15.00 Z-5.00 F60.
        _PROSES.AppendLine("(SETQ Z(CAR P1))")
        _PROSES.AppendLine("(SETQ X (* 2 (CADR P1)))")
        _PROSES.AppendLine("(PRINC ""G01 "")")
        _PROSES.AppendLine("(PRINC (strcat ""X"" (RTOS X 2 2) ))")
        _PROSES.AppendLine("(PRINC (strcat "" Z"" (RTOS Z 2 2) ))")
        _PROSES.AppendLine("(PRINC "" F60"")")
        _PROSES.AppendLine("(princ)")
        _PROSES.AppendLine("))")
        _PROSES.AppendLine(")")
        _PROSES.AppendLine("G01T")
        Clipboard.SetText(_PROSES.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

    Sub LSP_G01F()

        Dim _PROSES As New StringBuilder
        _PROSES.AppendLine("(defun c:G01F()")
        _PROSES.AppendLine("(WHILE(= 1 1)(PROGN ")
        ' The prompt is empty here, so the printed line supplies its own leading newline. Drawing
        ' X and Y are printed unchanged as mill coordinates, with a fixed feed of 60.
        _PROSES.AppendLine("(SETQ P1(GETPOINT""""))")
        _PROSES.AppendLine("(PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" F60""))")
        _PROSES.AppendLine("(princ)")
        _PROSES.AppendLine("))")
        _PROSES.AppendLine(")")
        _PROSES.AppendLine("G01F")
        Clipboard.SetText(_PROSES.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

End Class
