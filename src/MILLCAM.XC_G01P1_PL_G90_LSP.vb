' Builds AutoLISP programs and a G-code frame as text and puts each one on the Windows clipboard,
' ready to paste into the AutoCAD command line or an editor. Each public method works on its own:
' it fills a local StringBuilder, calls Clipboard.SetText and shows a confirmation box, with no
' state shared between the methods. Each LISP text defines a command with defun c:NAME and ends
' with a bare line holding that name, so pasting it both loads and runs the command.
Imports System.Text
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The XC command replaces each selected ARC with pieces that end on multiples of 90 degrees,
    ''' and each CIRCLE with four quarter arcs. It deletes the original entity after drawing its
    ''' pieces.
    ''' </summary>
    Public Sub XC()
        Dim Neco As New StringBuilder
        Neco.AppendLine("(defun c:XC()")
        Neco.AppendLine("(setvar ""cmdecho"" 0)")
        ' Object snap is off while ARC receives computed points, so no point is pulled onto nearby
        ' geometry. The last step sets it to 63 and does not restore the earlier value.
        Neco.AppendLine("(SETVAR ""OSMODE"" 0)")
        Neco.AppendLine("(SETQ DA(SSGET))")
        Neco.AppendLine("")
        Neco.AppendLine("(SETQ SIRA 0)")
        Neco.AppendLine("(REPEAT (SSLENGTH DA)")
        ' AD holds the entity type from DXF group 0, and ENT holds the full entity list that the
        ' branches below read.
        Neco.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME DA SIRA))) ))")
        Neco.AppendLine("(SETQ ENT(ENTGET(SSNAME DA SIRA)))")
        Neco.AppendLine("")

        Neco.AppendLine("(if (= AD ""ARC"")(PROGN")
        ' Only X and Y of the group 10 center are kept, so the pieces are drawn from a 2D center.
        Neco.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        Neco.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        ' Groups 50 and 51 are the start and end angles in radians, and the arc runs
        ' counterclockwise from A1 to A2.
        Neco.AppendLine("(SETQ A1(CDR(ASSOC 50 ENT)) )")
        Neco.AppendLine("(SETQ A2(CDR(ASSOC 51 ENT)) )")
        Neco.AppendLine("")
        Neco.AppendLine("")

        ' When the arc crosses angle zero, the end angle is smaller than the start. Adding 2π
        ' gives one increasing interval: A1=5.5 and A2=0.5 become 5.5 to about 6.78.
        Neco.AppendLine("(IF (< A2 A1)(SETQ A2(+ A2 (* 2 PI)) ))")
        Neco.AppendLine(";(ALERT (STRCAT ""A1="" (RTOS A1 2 3) ""-------A2="" (RTOS A2 2 3) ) )")
        Neco.AppendLine("")
        Neco.AppendLine("(setq ACI1 0 )")
        ' ACI1..ACI2 is the current quarter-turn window, starting at 0 to π/2. Nine windows reach
        ' 4.5π, which is past an end angle that the wrap pushed beyond 2π.
        Neco.AppendLine("(setq ACI2(+ ACI1 (/ PI 2)) )")
        Neco.AppendLine("(REPEAT 9")
        Neco.AppendLine(";(ALERT (STRCAT(RTOS ACI1 2 3) ""-------"" (RTOS ACI2 2 3) ) )")
        Neco.AppendLine("")
        ' These tests take the part of A1..A2 that falls inside the window. For A1=1.0 and A2=2.0,
        ' window 0 gives 1.0 to π/2, window 1 gives π/2 to 2.0, and later windows match nothing.
        Neco.AppendLine("(IF (AND(>= A1 ACI1)(<= A1 ACI2)(>= A2 ACI1))(PROGN (SETQ S1 A1) (SETQ S2 ACI2) ))")
        Neco.AppendLine("(IF (AND(< A1 ACI1)(< A1 ACI2)(>= A2 ACI1)) (PROGN (SETQ S1 ACI1) (SETQ S2 ACI2) ) )")
        Neco.AppendLine("(IF (AND(>= A2 ACI1)(<= A2 ACI2))(PROGN (SETQ S2 A2) ))")
        Neco.AppendLine("")
        Neco.AppendLine("")
        ' A piece is drawn only when both bounds are set and differ. ARC is then given center,
        ' start point and end point, and draws counterclockwise between them.
        Neco.AppendLine("(IF (AND(/= S1 S2)(AND S1 S2) ) (PROGN")
        Neco.AppendLine("(SETQ P1(POLAR MERKEZ S1 RADYUS))")
        Neco.AppendLine("(SETQ P2(POLAR MERKEZ S2 RADYUS))")
        Neco.AppendLine(";(ALERT (STRCAT ""S1=""(RTOS S1 2 3) ""/////S2="" (RTOS S2 2 3) ) )")
        ' A piece whose end points are 0.001 or less apart is skipped.
        Neco.AppendLine("(IF (>(DISTANCE P1 P2)0.001) (COMMAND ""ARC"" ""C"" MERKEZ P1 P2))")
        ' Both bounds are cleared so that a window the arc does not reach cannot reuse the
        ' previous piece's values.
        Neco.AppendLine("(SETQ S1 NILL)")
        Neco.AppendLine("(SETQ S2 NILL)")
        Neco.AppendLine("))")
        Neco.AppendLine("")
        Neco.AppendLine("(SETQ ACI1(+ ACI1 (/ PI 2) ))")
        Neco.AppendLine("(SETQ ACI2(+ ACI2 (/ PI 2) ))")
        Neco.AppendLine("(PRINC)")
        Neco.AppendLine(");REPEAT")
        ' The original arc is deleted only after all nine windows have been processed.
        Neco.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        Neco.AppendLine("));ARC")
        Neco.AppendLine("")

        Neco.AppendLine("(if (= AD ""CIRCLE"")(PROGN")
        Neco.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        Neco.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        Neco.AppendLine("")
        ' The circle is split at 0, 90, 180 and 270 degrees into four counterclockwise arcs that
        ' share its center and radius.
        Neco.AppendLine("(SETQ P0(POLAR MERKEZ 0 RADYUS))")
        Neco.AppendLine("(SETQ P90(POLAR MERKEZ (/ PI 2) RADYUS))")
        Neco.AppendLine("(SETQ P180(POLAR MERKEZ PI RADYUS))")
        Neco.AppendLine("(SETQ P270(POLAR MERKEZ (*(/ PI 2)3) RADYUS))")
        Neco.AppendLine("")
        Neco.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P0 P90)")
        Neco.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P90 P180)")
        Neco.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P180 P270)")
        Neco.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P270 P0)")
        Neco.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        Neco.AppendLine("));CIRCLE")
        Neco.AppendLine("")
        ' SIRA advances for every entity, so types other than ARC and CIRCLE are passed over
        ' unchanged.
        Neco.AppendLine("(SETQ SIRA(+ SIRA 1))")
        Neco.AppendLine(");REPEAT")
        Neco.AppendLine("(SETVAR ""OSMODE""63)")
        Neco.AppendLine("(PRINC)")
        Neco.AppendLine(")")
        Neco.AppendLine("XC")

        Clipboard.SetText(Neco.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub

    ''' <summary>
    ''' Copies a fixed G-code frame: absolute mode, spindle on at 1000 with tool 1 and coolant on,
    ''' then coolant off, spindle stop and program end.
    ''' </summary>
    Public Sub G90()
        Dim Neco As New StringBuilder
        Neco.AppendLine("G90")
        Neco.AppendLine("G71")
        Neco.AppendLine("M3 S1000 T1")
        Neco.AppendLine("M8")
        ' The empty lines leave room between the start and end blocks for the cutting moves.
        Neco.AppendLine("")
        Neco.AppendLine("")
        Neco.AppendLine("")
        Neco.AppendLine("M9")
        Neco.AppendLine("M5")
        Neco.AppendLine("M30")
        Clipboard.SetText(Neco.ToString)
        MsgBox("CNC BAŞLANGIÇ VE BİTİŞ KODLARI HAFIZAYA ALINDI")
    End Sub

    ''' <summary>
    ''' The G01P1 command asks for points until Enter is pressed and prints one G-code line per
    ''' point to the command line only.
    ''' </summary>
    Public Sub G01P1()
        Dim Neco As New StringBuilder
        Neco.AppendLine("(defun c:G01P1()")
        Neco.AppendLine("(SETQ P1(GETPOINT""""))")
        ' The first point becomes a rapid move at Z2, followed by a plunge to Z-3 at feed 60. RTOS
        ' mode 2 with precision 2 prints decimals with two places.
        Neco.AppendLine("(PRINC (strcat ""\n"" ""G00"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" Z2""))")
        Neco.AppendLine("(PRINC (strcat ""\n"" ""G01 Z-3 F60""))")
        ' GETPOINT returns nil on Enter, which ends the loop, and the inner IF keeps that nil from
        ' being printed as a move.
        Neco.AppendLine("(WHILE(/= P1 NIL)(PROGN ")
        Neco.AppendLine("(SETQ P1(GETPOINT""""))")
        Neco.AppendLine("(IF (/= P1 NIL) (PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" F60"")) )")
        Neco.AppendLine("))")
        ' After the last point, the tool retracts to Z2 with a rapid move.
        Neco.AppendLine("(PRINC (strcat ""\n"" ""G00 Z2""))")
        Neco.AppendLine("(princ)")
        Neco.AppendLine(")")
        Neco.AppendLine("G01P1")
        Clipboard.SetText(Neco.ToString)
        MsgBox("KONTUR PROGRAMI AUTOCAD KOMUT SATIRINA YAPIŞTIRILABİLİR...")
    End Sub

    ''' <summary>
    ''' The PL_G90 command turns each selected LWPOLYLINE into G01, G02 and G03 moves. It echoes
    ''' every block to the command line, to the .NC file and to a tab-separated .TAB table.
    ''' </summary>
    Public Sub PL_G90()
        Dim Neco As New StringBuilder
        Neco.AppendLine("(defun c:PL_G90()")
        ' Both files use the drawing's folder and base name, so PART.dwg gives PART.TAB and
        ' PART.NC. Mode "w" overwrites them on every run.
        Neco.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".TAB""))")
        Neco.AppendLine("(setq F1(open (STRCAT DOSYA1) ""w""))")

        Neco.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".NC""))")
        Neco.AppendLine("(setq F2(open (STRCAT DOSYA2) ""w""))")

        Neco.AppendLine("(setq L1 (ssget) )")

        ' Every block goes to three outputs in turn: command line, F2 and F1. A change to one code
        ' must be made in all three lines.
        Neco.AppendLine("(PRINC (STRCAT ""\nG90"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG71"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nM03 S1000 T1"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nM08"" ))")
        Neco.AppendLine("")
        Neco.AppendLine("(PRINC (STRCAT ""\nG90"")F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\nG71"")F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\nM03 S1000 T1"")F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\nM08"")F2)")
        Neco.AppendLine("")

        ' Each .TAB row starts with an empty column, followed by G code, M code, X, Y, Z, I, J, F
        ' and S, as the later rows fill them.
        Neco.AppendLine("(PRINC (STRCAT ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t71"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t"" ""\t0"" ""\t0"" ""\t10"" ""\t1"" ""\t3"" ""\t1"" ""\t"") F1)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t03"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t1000"") F1)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t08"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")


        Neco.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;")

        Neco.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        ' If nothing is selected, L1 is nil and the loop runs zero times, but the header and
        ' footer are still written.
        Neco.AppendLine("(REPEAT (IF L1 (SSLENGTH L1) 0)(PROGN")
        Neco.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))")
        Neco.AppendLine("")
        Neco.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        Neco.AppendLine("")
        Neco.AppendLine("(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))")
        Neco.AppendLine("(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )")

        Neco.AppendLine(";;;;;;N1")
        Neco.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        ' N1 collects one (x y bulge) list per vertex. Group 10 adds x and y, and the following
        ' group 42 adds the bulge and closes that vertex.
        Neco.AppendLine("(FOREACH O PLINE1")
        Neco.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        Neco.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        Neco.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        Neco.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        Neco.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        Neco.AppendLine(");FOREACH")
        ' Bit 1 of the flag marks a closed polyline. The first vertex is then repeated at the end
        ' so the closing segment is cut too.
        Neco.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")
        Neco.AppendLine(";;;;N1")

        Neco.AppendLine("")
        Neco.AppendLine(";;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2")
        Neco.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        ' Consecutive vertex pairs give the segments: n vertices give n-1 segments, or n when the
        ' closing copy was appended.
        Neco.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        Neco.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        Neco.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        ' The bulge stored on the start vertex shapes the segment to the next vertex, and zero
        ' means a straight line.
        Neco.AppendLine("(SETQ BUL(CADDR P1))")
        Neco.AppendLine("")
        Neco.AppendLine("(if (/= BUL 0)(PROGN")
        ' Only x and y go to this DISTANCE call, so the bulge in the third slot is not read as Z.
        ' For p1=(0,0), p2=(10,0) and bulge 1: dist=10, h=5, r=5/sin(π/2)=5, b=0, a=0, giving
        ' c=(5,0).
        Neco.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        Neco.AppendLine("h (* dist 0.5 (abs bul))")
        ' The bulge is the tangent of a quarter of the included angle, so r is half the chord
        ' divided by the sine of half that angle.
        Neco.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        Neco.AppendLine("b (angle p1 p2)")
        Neco.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        ' The bulge sign decides which side of the chord holds the center: positive rotates the
        ' offset left of the chord direction, and negative rotates it right.
        Neco.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        Neco.AppendLine("c (polar p1 a r)")
        Neco.AppendLine(")")
        Neco.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        Neco.AppendLine("BUL")
        Neco.AppendLine("(CAR P1)(CADR P1)")
        Neco.AppendLine("(CAR P2)(CADR P2)")
        Neco.AppendLine("(CAR C)(CADR C)")
        Neco.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        Neco.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")
        Neco.AppendLine("))))")
        Neco.AppendLine("));(/= BUL 0)")
        Neco.AppendLine("")
        ' A straight record holds only the bulge and the start and end points, so items 5 to 8 do
        ' not exist for it.
        Neco.AppendLine("(if (= BUL 0)(PROGN")
        Neco.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        Neco.AppendLine("BUL")
        Neco.AppendLine("(CAR P1)(CADR P1)")
        Neco.AppendLine("(CAR P2)(CADR P2)")
        Neco.AppendLine("))))")
        Neco.AppendLine("))")
        Neco.AppendLine("")
        Neco.AppendLine("(SETQ R1(+ R1 1))")
        Neco.AppendLine("));REPEAT N1;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2")


        Neco.AppendLine("")
        Neco.AppendLine(";;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC")
        Neco.AppendLine("")
        ' NN is reset for each polyline. Its first record also emits the rapid to the start and
        ' the plunge, and later records emit only their move.
        Neco.AppendLine("(SETQ NN 0)")
        Neco.AppendLine("(FOREACH O N2")
        Neco.AppendLine("(setq o1 o)")
        Neco.AppendLine("(IF (= NN 0)(PROGN")
        Neco.AppendLine("(SETQ X1(NTH 1 O))(SETQ Y1(NTH 2 O))")
        Neco.AppendLine("")
        Neco.AppendLine("(PRINC (STRCAT ""\n\nG00 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) ))")

        Neco.AppendLine("(PRINC (STRCAT ""\n\nG00 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2) )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")

        Neco.AppendLine("")
        Neco.AppendLine("(PRINC (STRCAT ""\nG01 Z-3 F60""))")

        Neco.AppendLine("(PRINC (STRCAT ""\nG01 Z-3 F60"")F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t01"" ""\t"" ""\t"" ""\t"" ""\t-3"" ""\t"" ""\t"" ""\t60"" ""\t"") F1)")

        Neco.AppendLine("")
        Neco.AppendLine("")
        ' The bulge sign picks the move: zero gives G01, negative gives G02 clockwise, and
        ' positive gives G03 counterclockwise, each ending at items 3 and 4.
        Neco.AppendLine("(IF (= (CAR O)0) (PROGN")
        Neco.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")

        Neco.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t01"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t"" ""\t"" ""\t60"" ""\t"") F1)")

        Neco.AppendLine("))")
        Neco.AppendLine("")
        Neco.AppendLine("(IF (< (CAR O)0) (PROGN")
        Neco.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        Neco.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")

        Neco.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t02"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")


        Neco.AppendLine("))")
        Neco.AppendLine("")

        Neco.AppendLine("(IF (> (CAR O)0) (PROGN")
        Neco.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        Neco.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")

        Neco.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t03"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")
        Neco.AppendLine("")
        Neco.AppendLine("))")

        Neco.AppendLine("))")
        Neco.AppendLine("")
        ' These blocks repeat the same three move types for every later record, without the rapid
        ' and the plunge.
        Neco.AppendLine("(IF (> NN 0)(PROGN")

        Neco.AppendLine("(IF (= (CAR O)0) (PROGN")
        Neco.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")

        Neco.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG01 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" F60"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t01"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t"" ""\t"" ""\t60"" ""\t"") F1)")

        Neco.AppendLine("))))")
        Neco.AppendLine("")
        Neco.AppendLine("(IF(> NN 0)(PROGN")
        Neco.AppendLine("(IF (< (CAR O)0) (PROGN")
        Neco.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        Neco.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")


        Neco.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG02 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t02"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")

        Neco.AppendLine("))))")
        Neco.AppendLine("")
        Neco.AppendLine("(IF(> NN 0)(PROGN")
        Neco.AppendLine("(IF (> (CAR O)0) (PROGN")
        Neco.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        Neco.AppendLine("(SETQ I1(NTH 7 O))(SETQ J1(NTH 8 O))")

        Neco.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG03 X"" (RTOS X1 2 2) "" Y""(RTOS Y1 2 2)"" I""(RTOS I1 2 2)"" J""(RTOS J1 2 2) "" F60"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t03"" ""\t"" ""\t""(RTOS X1 2 2) ""\t""(RTOS Y1 2 2) ""\t"" ""\t""(RTOS I1 2 2) ""\t""(RTOS J1 2 2) ""\t60"" ""\t"") F1)")


        Neco.AppendLine("))))")
        Neco.AppendLine("")

        Neco.AppendLine("(SETQ NN(+ NN 1))")
        Neco.AppendLine(");FOREACH")

        ' After each polyline's last record, the tool retracts to Z3 before the next entity is
        ' handled.
        Neco.AppendLine("(PRINC (STRCAT ""\nG00 Z3"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nG00 Z3"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t"" ""\t"" ""\t3"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")

        Neco.AppendLine(";;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC")
        Neco.AppendLine("));IF")

        Neco.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT L1")
        Neco.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;")

        ' This closes the REPEAT over the selection, so the footer below runs once.
        Neco.AppendLine(")")
        Neco.AppendLine("")
        ' The footer (coolant off, spindle stop, program end) goes to the same three outputs.
        Neco.AppendLine("(PRINC (STRCAT ""\n\nM09"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\n\nM09"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t09"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")


        Neco.AppendLine("(PRINC (STRCAT ""\nM05"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nM05"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t05"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")


        Neco.AppendLine("(PRINC (STRCAT ""\nM30"" ))")
        Neco.AppendLine("(PRINC (STRCAT ""\nM30"" )F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t30"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")

        Neco.AppendLine("")
        ' Closing finishes both files. The paths are then printed and the text window is shown so
        ' that the echoed G-code can be read.
        Neco.AppendLine("(CLOSE F1)(CLOSE F2)")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        Neco.AppendLine("(PRINC (STRCAT ""\n"" DOSYA2))")
        Neco.AppendLine("(TEXTSCR)")
        ' (chr 34) wraps the .TAB path in double quotes, so a path with spaces reaches Explorer as
        ' one argument.
        Neco.AppendLine("(startapp (strcat ""explorer "" (chr 34) DOSYA1 (chr 34)))")
        Neco.AppendLine("(PRINC)")
        Neco.AppendLine(")")
        Neco.AppendLine("PL_G90")

        Clipboard.SetText(Neco.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub

End Class
