Imports System.Math
Imports System.Text
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    Public Sub PL_G90_TORNA()
        Dim PROGRAM As New System.Text.StringBuilder()
        ' The c: prefix makes the function callable as a command.
        PROGRAM.AppendLine("(defun c:PL_G90_TORNA()")
        ' Both output files sit beside the drawing and take its name. Opening with "w" overwrites
        ' any earlier .TAB or .NC.
        PROGRAM.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".TAB""))")
        PROGRAM.AppendLine("(setq F1(open (STRCAT DOSYA1) ""w""))")
        PROGRAM.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".NC""))")
        PROGRAM.AppendLine("(setq F2(open (STRCAT DOSYA2) ""w""))")
        ' ssget prompts the user, and at least one object must be selected for SSLENGTH below.
        PROGRAM.AppendLine("(setq L1 (ssget) )")
        ' VB does not process backslash escapes, so "\n" reaches the LISP source as two characters
        ' and AutoLISP's reader turns it into a newline. A doubled quote in the VB literal emits a
        ' single quote.
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG90" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG71" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM03 S1000 T1" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM08" & """ ))")
        PROGRAM.AppendLine("")
        ' Unlike the command-line echo, this line has no leading newline, so the NC file starts
        ' with G90 on its first line.
        PROGRAM.AppendLine("(PRINC (STRCAT ""G90"")F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG71" & """)F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM03 S1000 T1" & """)F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM08" & """)F2)")
        PROGRAM.AppendLine("")

        '''''''''''''''''''''''''''''''''''''
        PROGRAM.AppendLine("(PRINC (STRCAT """" """ & "\t90" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"" ) F1)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t71" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"" ) F1)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t30" & """ """ & "\t5" & """ """ & "\t1" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"" ) F1)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t" & """ """ & "\t03" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t1000"") F1)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t" & """ """ & "\t08" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"" ) F1)")
        '''''''''''''''''''''''''''''''''''''
        PROGRAM.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;")
        PROGRAM.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        PROGRAM.AppendLine("(REPEAT (SSLENGTH L1)(PROGN")
        PROGRAM.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(IF (= AD """ & "LWPOLYLINE" & """)(PROGN")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))")
        PROGRAM.AppendLine("(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )")
        PROGRAM.AppendLine(";;;;;;N1")
        PROGRAM.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        PROGRAM.AppendLine("(FOREACH O PLINE1")
        ' Each vertex's group 10 starts SAT1 with X and Y. The following group 42 adds the bulge
        ' and pushes the triple onto N1. This relies on every 10 being followed by a 42, as
        ' LWPOLYLINE entity data lists them per vertex.
        PROGRAM.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        PROGRAM.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        PROGRAM.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        PROGRAM.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        PROGRAM.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        PROGRAM.AppendLine(");FOREACH")
        ' Only a group 70 value of exactly 1 counts as closed, and then the first vertex is
        ' appended again so the closing segment is produced. A value such as 129 leaves the
        ' outline open.
        PROGRAM.AppendLine("(IF (= KAPALI 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")
        PROGRAM.AppendLine(";;;;N1")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine(";;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2")
        PROGRAM.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        PROGRAM.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        PROGRAM.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        PROGRAM.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        ' The bulge stored with a vertex belongs to the segment that starts there, so the arc
        ' comes from P1's bulge, not P2's.
        PROGRAM.AppendLine("(SETQ BUL(CADDR P1))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(if (/= BUL 0)(PROGN")
        PROGRAM.AppendLine("(setq dist (distance p1 p2)")
        PROGRAM.AppendLine("h (* dist 0.5 (abs bul))")
        ' The radius comes from bulge = tan(quarter of the included angle). With dist 10 and bulge
        ' 1: atan 1 = π/4 and sin(π/2) = 1, so r = 5 and h = 5. Then a = atan(0) = 0, and the
        ' center lies 5 along the P1→P2 direction.
        PROGRAM.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        PROGRAM.AppendLine("b (angle p1 p2)")
        PROGRAM.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        ' A positive bulge puts the center to the left of P1→P2, a negative one to the right.
        PROGRAM.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        PROGRAM.AppendLine("c (polar p1 a r)")
        PROGRAM.AppendLine(")")
        ' Arc entries hold nine values: bulge, start X Y, end X Y, center X Y, then center minus
        ' start as X and Y offsets. Line entries stop after the end point, so only the arc
        ' branches may read indices 7 and 8.
        PROGRAM.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        PROGRAM.AppendLine("BUL")
        PROGRAM.AppendLine("(CAR P1)(CADR P1)")
        PROGRAM.AppendLine("(CAR P2)(CADR P2)")
        PROGRAM.AppendLine("(CAR C)(CADR C)")
        PROGRAM.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        PROGRAM.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")
        PROGRAM.AppendLine("))))")
        PROGRAM.AppendLine("));(/= BUL 0)")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(if (= BUL 0)(PROGN")
        PROGRAM.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        PROGRAM.AppendLine("BUL")
        PROGRAM.AppendLine("(CAR P1)(CADR P1)")
        PROGRAM.AppendLine("(CAR P2)(CADR P2)")
        PROGRAM.AppendLine("))))")
        PROGRAM.AppendLine("))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(SETQ R1(+ R1 1))")
        PROGRAM.AppendLine("));REPEAT N1;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2;;;;N2")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine(";;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC")
        PROGRAM.AppendLine("")

        ' NN resets for every polyline, so each selected outline begins with its own rapid
        ' approach.
        PROGRAM.AppendLine("(SETQ NN 0)")
        PROGRAM.AppendLine("(FOREACH O N2")
        PROGRAM.AppendLine("(setq o1 o)")
        ' The first segment of each polyline gets a rapid move to its start point before its own
        ' feed move. Later segments emit only the move, since each starts where the previous one
        ' ended.
        PROGRAM.AppendLine("(IF (= NN 0)(PROGN")
        PROGRAM.AppendLine("(SETQ X1(NTH 2 O))(SETQ Z1(NTH 1 O))")
        ' Drawing Y is treated as a radius and doubled for diameter programming, and drawing X
        ' becomes Z. For example, Y 12.5 gives X25.00. RTOS mode 2 with precision 2 gives two
        ' decimals.
        PROGRAM.AppendLine("(SETQ X1(* X1 2))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n\nG00 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2) ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n\nG00 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2) )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t00" & """ """ & "\t" & """ """ & "\t" & """(RTOS X1 2 2) """ & "\t" & """(RTOS Z1 2 2) """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine(";(PRINC (STRCAT """ & "\nG01 Z-3 F60" & """))")
        PROGRAM.AppendLine(";(PRINC (STRCAT """ & "\nG01 Z-3 F60" & """)F2)")
        PROGRAM.AppendLine(";(PRINC (STRCAT """ & "\n" & """ """ & "\t01" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t-3" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t60" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(IF (= (CAR O)0) (PROGN")
        PROGRAM.AppendLine("(SETQ X1(NTH 4 O))(SETQ Z1(NTH 3 O))")
        PROGRAM.AppendLine("(SETQ X1(* X1 2))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG01 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ F60" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG01 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ F60" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t01" & """ """ & "\t" & """ """ & "\t" & """(RTOS X1 2 2) """ & "\t" & """(RTOS Z1 2 2) """ & "\t" & """ """ & "\t" & """ """ & "\t60" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(IF (< (CAR O)0) (PROGN")
        PROGRAM.AppendLine("(SETQ X1(NTH 4 O))(SETQ Z1(NTH 3 O))")
        PROGRAM.AppendLine("(SETQ X1(* X1 2))")
        PROGRAM.AppendLine("(SETQ I1(NTH 8 O))(SETQ J1(NTH 7 O))")
        ' A negative bulge (clockwise in the drawing) gives G02, a positive one G03.
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG02 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG02 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t02" & """ """ & "\t" & """ """ & "\t" & """(RTOS X1 2 2) """ & "\t" & """(RTOS Z1 2 2) """ & "\t" & """ """ & "\t" & """(RTOS I1 2 2) """ & "\t" & """(RTOS J1 2 2) """ & "\t60" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(IF (> (CAR O)0) (PROGN")
        PROGRAM.AppendLine("(SETQ X1(NTH 4 O))(SETQ Z1(NTH 3 O))")
        PROGRAM.AppendLine("(SETQ X1(* X1 2))")
        PROGRAM.AppendLine("(SETQ I1(NTH 8 O))(SETQ J1(NTH 7 O))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG03 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG03 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t03" & """ """ & "\t" & """ """ & "\t" & """(RTOS X1 2 2) """ & "\t" & """(RTOS Z1 2 2) """ & "\t" & """(RTOS I1 2 2) """ & "\t" & """(RTOS J1 2 2) """ & "\t60" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("))")
        PROGRAM.AppendLine("))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(IF (> NN 0)(PROGN")
        PROGRAM.AppendLine("(IF (= (CAR O)0) (PROGN")
        PROGRAM.AppendLine("(SETQ X1(NTH 4 O))(SETQ Z1(NTH 3 O))")
        PROGRAM.AppendLine("(SETQ X1(* X1 2))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG01 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ F60" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG01 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ F60" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t01" & """ """ & "\t" & """ """ & "\t" & """(RTOS X1 2 2) """ & "\t" & """(RTOS Z1 2 2) """ & "\t" & """ """ & "\t" & """ """ & "\t60" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("))))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(IF(> NN 0)(PROGN")
        PROGRAM.AppendLine("(IF (< (CAR O)0) (PROGN")
        PROGRAM.AppendLine("(SETQ X1(NTH 4 O))(SETQ Z1(NTH 3 O))")
        PROGRAM.AppendLine("(SETQ X1(* X1 2))")
        PROGRAM.AppendLine("(SETQ I1(NTH 8 O))(SETQ J1(NTH 7 O))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG02 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG02 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t02" & """ """ & "\t" & """ """ & "\t" & """(RTOS X1 2 2) """ & "\t" & """(RTOS Z1 2 2) """ & "\t" & """(RTOS I1 2 2) """ & "\t" & """(RTOS J1 2 2) """ & "\t60" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("))))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(IF(> NN 0)(PROGN")
        PROGRAM.AppendLine("(IF (> (CAR O)0) (PROGN")
        PROGRAM.AppendLine("(SETQ X1(NTH 4 O))(SETQ Z1(NTH 3 O))")
        PROGRAM.AppendLine("(SETQ X1(* X1 2))")
        PROGRAM.AppendLine("(SETQ I1(NTH 8 O))(SETQ J1(NTH 7 O))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG03 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG03 X" & """ (RTOS X1 2 2) """ & " Z" & """(RTOS Z1 2 2)" & """ I" & """(RTOS I1 2 2)" & """ K" & """(RTOS J1 2 2) " & """ F60" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t03" & """ """ & "\t" & """ """ & "\t" & """(RTOS X1 2 2) """ & "\t" & """(RTOS Z1 2 2) """ & "\t" & """(RTOS I1 2 2) """ & "\t" & """(RTOS J1 2 2) """ & "\t60" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("))))")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(SETQ NN(+ NN 1))")
        PROGRAM.AppendLine(");FOREACH")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("")
        ' This runs once per polyline, after its segments, retracting in X first and then in Z
        ' before the next outline.
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG00 X40" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG00 Z5" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG00 X40" & """)F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nG00 Z5" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t00" & """ """ & "\t" & """ """ & "\t40" & """ """ & "\t" & """ """ & "\t1" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ ) F1)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t00" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t5" & """ """ & "\t1" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ ) F1)")

        PROGRAM.AppendLine(";;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC;;;;NC")
        PROGRAM.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT")
        PROGRAM.AppendLine("));REPEAT L1")
        PROGRAM.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;L1;;;;;;;")
        PROGRAM.AppendLine(")")
        PROGRAM.AppendLine("")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n\nM09" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n\nM09" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t" & """ """ & "\t09" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM05" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM05" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t" & """ """ & "\t05" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM30" & """ ))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\nM30" & """ )F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ """ & "\t" & """ """ & "\t30" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t" & """ """ & "\t"") F1)")
        PROGRAM.AppendLine("")
        ' Both files are closed after the M30 lines, before Explorer is asked to open the .NC
        ' below.
        PROGRAM.AppendLine("(CLOSE F1)(CLOSE F2)")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ DOSYA1))")
        PROGRAM.AppendLine("(PRINC (STRCAT """ & "\n" & """ DOSYA2))")
        PROGRAM.AppendLine("(TEXTSCR)")
        ' startapp hands the .NC path to explorer, which opens it with its associated application.
        PROGRAM.AppendLine("(startapp (strcat ""explorer "" DOSYA2 ))")
        PROGRAM.AppendLine("(PRINC)")
        PROGRAM.AppendLine(")")
        ' The bare command name after the defun runs it as soon as the pasted text reaches the
        ' command line.
        PROGRAM.AppendLine("PL_G90_TORNA")
        ' Clipboard.SetText needs an STA thread, which the Windows Forms UI thread is.
        Clipboard.SetText(PROGRAM.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub

End Class
