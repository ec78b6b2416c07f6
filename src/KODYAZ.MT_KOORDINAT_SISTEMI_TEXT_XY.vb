' Each method builds the source of one Lisp command for a CAD host, line by line in a
' StringBuilder, and puts it on the Windows clipboard, replacing whatever was there; MTRC, MTR and
' MTC also return the same text. The methods share no state, and the only coupling between them is
' the clipboard, so whichever runs last decides what gets pasted. Each script ends with a bare
' line naming its command, so pasting the whole text at the host's command line defines the
' command and runs it at once. The commands edit existing circles or texts, draw numbered shapes
' at picked points, report picked points in absolute or relative Cartesian or polar form, or label
' points with coordinates or running numbers.
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    Public Sub Circle_Diameter_UPDATE()

        Dim s As New Text.StringBuilder

        ' The Lisp `and` only enters the repeat loop when a distance was given and a selection was
        ' made; cancelling either prompt skips the loop.
        s.AppendLine("(defun c:Circle_Diameter_UPDATE ( / ss d ed )")

        s.AppendLine("")
        s.AppendLine(" (if (and (setq d (getdist ""\nNew diameter: ""))")
        ' The distance is halved because the value written back under DXF group 40 is the circle's
        ' radius, so typing 20 stores 10.
        s.AppendLine("	 (setq d (/ d 2.))")
        ' The filter keeps circles only, and the `_:L` mode leaves out entities on locked layers.
        s.AppendLine("	 (setq ss (ssget ""_:L"" '((0 . ""CIRCLE""))))")
        s.AppendLine("	 )")
        ' The loop counts the index down from the selection length to 0, swaps the old group 40
        ' pair for the new radius, and writes each circle back with entmod.
        s.AppendLine(" (repeat (setq i (sslength ss))")
        s.AppendLine(" (setq ed (entget (ssname ss (setq i (1- i)))))")
        s.AppendLine(" (entmod (subst (cons 40 d)")
        s.AppendLine("		 (assoc 40 ed)")
        s.AppendLine("		 ed))))")
        s.AppendLine(" (princ)")
        s.AppendLine(")")
        s.AppendLine("Circle_Diameter_UPDATE")
        Clipboard.SetText(s.ToString)

    End Sub

    Public Sub txt2mtxt()

        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:-txt2mtxt (/ ss cnt)")

        ' Each selected single-line text is passed on its own to the host's txt2mtxt command, and
        ' the empty string ends that command's selection prompt.
        s.AppendLine(" (setq ss (ssget '((0 . ""TEXT""))))")
        s.AppendLine(" (if ss")
        s.AppendLine(" (repeat (setq cnt (sslength ss))")
        s.AppendLine(" (command ""txt2mtxt"" (ssname ss (setq cnt (1- cnt))) """")")
        s.AppendLine(" )")
        s.AppendLine(" )")
        s.AppendLine(")")
        s.AppendLine("-txt2mtxt")

        Clipboard.SetText(s.ToString)


    End Sub
    Function MTRC() As String
        Dim s As New Text.StringBuilder
        ' CAP, SAYI, ARTIM and YAZIBOYUTU come from real-number prompts, and pressing Enter leaves
        ' one nil, so the IF lines below put in the defaults shown in the prompts.
        s.AppendLine("(DEFUN C:MTRC()")
        s.AppendLine("(SETQ CAP(GETREAL""\nCAP(10):""))")
        s.AppendLine("(SETQ SAYI(GETREAL""\nBASLANGIC SAYISI(1):""))")
        s.AppendLine("(SETQ ARTIM(GETREAL""\nARTIM SAYISI(1):""))")
        s.AppendLine("(SETQ YAZIBOYUTU(GETREAL""\nYAZI BOYUTU(10):""))")
        s.AppendLine("")
        s.AppendLine("(IF (= CAP NIL)(SETQ CAP 10))")
        s.AppendLine("(IF (= SAYI NIL)(SETQ SAYI 1))")
        s.AppendLine("(IF (= ARTIM NIL)(SETQ ARTIM 1))")
        s.AppendLine("(IF (= YAZIBOYUTU NIL)(SETQ YAZIBOYUTU 10))")
        s.AppendLine("")
        ' `(= 1 1)` is always true, so the loop has no exit test and keeps asking for centre
        ' points until the user cancels.
        s.AppendLine("(WHILE(= 1 1)(PROGN")
        s.AppendLine("(SETQ P1(GETPOINT""\nMERKEZ: ""))")
        ' Corners lie CAP away from the picked centre on both axes. For centre (100,50) and CAP
        ' 10, P2 is (90,60) top-left, P3 (110,40) bottom-right, P4 (110,60) and P5 (90,40).
        s.AppendLine("(SETQ P2(LIST (-(CAR P1)CAP) (+(CADR P1)CAP)))")
        s.AppendLine("(SETQ P3(LIST (+(CAR P1)CAP) (-(CADR P1)CAP)))")
        s.AppendLine("(SETQ P4(LIST (+(CAR P1)CAP) (+(CADR P1)CAP)))")
        s.AppendLine("(SETQ P5(LIST (-(CAR P1)CAP) (-(CADR P1)CAP)))")
        s.AppendLine("")
        ' Object snaps are turned off while the computed points are passed to commands, so the
        ' points are not pulled onto nearby geometry. They are set back to 63 at the end of each
        ' pass.
        s.AppendLine("(SETVAR ""OSMODE"" 0)")
        ' The mtext box spans P2 to P3 with middle-centre justification. RTOS with mode 2 and 0
        ' decimals prints SAYI as a whole number, so 3.0 shows as "3".
        s.AppendLine("(command ""mtext"" P2 ""H"" YAZIBOYUTU ""j"" ""mc"" P3 (RTOS SAYI 2 0) """")")
        s.AppendLine("(command ""CIRCLE"" P1 CAP)")
        ' Visiting P2, P4, P3, P5 and closing with C goes round the corners in order, giving a
        ' square of side 2*CAP around the circle of radius CAP.
        s.AppendLine("(command ""PLINE"" P2 P4 P3 P5 ""C"")")
        ' SAYI advances by ARTIM after each shape. With the defaults, the labels run 1, 2, 3, and
        ' so on.
        s.AppendLine("(SETQ SAYI(+ SAYI ARTIM))")
        s.AppendLine("(SETVAR ""OSMODE"" 63)")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("MTRC")
        Clipboard.SetText(s.ToString)
        Return s.ToString
    End Function

    Function MTR() As String
        Dim s As New Text.StringBuilder
        ' This is the same script as MTRC without the CIRCLE command, so each pass draws only the
        ' numbered square.
        s.AppendLine("(DEFUN C:MTR()")
        s.AppendLine("(SETQ CAP(GETREAL""\nCAP(10):""))")
        s.AppendLine("(SETQ SAYI(GETREAL""\nBASLANGIC SAYISI(1):""))")
        s.AppendLine("(SETQ ARTIM(GETREAL""\nARTIM SAYISI(1):""))")
        s.AppendLine("(SETQ YAZIBOYUTU(GETREAL""\nYAZI BOYUTU(10):""))")
        s.AppendLine("")
        s.AppendLine("(IF (= CAP NIL)(SETQ CAP 10))")
        s.AppendLine("(IF (= SAYI NIL)(SETQ SAYI 1))")
        s.AppendLine("(IF (= ARTIM NIL)(SETQ ARTIM 1))")
        s.AppendLine("(IF (= YAZIBOYUTU NIL)(SETQ YAZIBOYUTU 10))")
        s.AppendLine("")
        s.AppendLine("(WHILE(= 1 1)(PROGN")
        s.AppendLine("(SETQ P1(GETPOINT""\nMERKEZ: ""))")
        s.AppendLine("(SETQ P2(LIST (-(CAR P1)CAP) (+(CADR P1)CAP)))")
        s.AppendLine("(SETQ P3(LIST (+(CAR P1)CAP) (-(CADR P1)CAP)))")
        s.AppendLine("(SETQ P4(LIST (+(CAR P1)CAP) (+(CADR P1)CAP)))")
        s.AppendLine("(SETQ P5(LIST (-(CAR P1)CAP) (-(CADR P1)CAP)))")
        s.AppendLine("")
        s.AppendLine("(SETVAR ""OSMODE"" 0)")
        s.AppendLine("(command ""mtext"" P2 ""H"" YAZIBOYUTU ""j"" ""mc"" P3 (RTOS SAYI 2 0) """")")
        s.AppendLine("(command ""PLINE"" P2 P4 P3 P5 ""C"")")
        s.AppendLine("(SETQ SAYI(+ SAYI ARTIM))")
        s.AppendLine("(SETVAR ""OSMODE"" 63)")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("MTR")
        Clipboard.SetText(s.ToString)
        Return s.ToString
    End Function


    Function MTC() As String
        Dim s As New Text.StringBuilder
        s.AppendLine("(DEFUN C:MTC()")
        s.AppendLine("(SETQ CAP(GETREAL""\nCAP(10):""))")
        s.AppendLine("(SETQ SAYI(GETREAL""\nBASLANGIC SAYISI(1):""))")
        s.AppendLine("(SETQ ARTIM(GETREAL""\nARTIM SAYISI(1):""))")
        s.AppendLine("(SETQ YAZIBOYUTU(GETREAL""\nYAZI BOYUTU(10):""))")
        s.AppendLine("")
        s.AppendLine("(IF (= CAP NIL)(SETQ CAP 10))")
        s.AppendLine("(IF (= SAYI NIL)(SETQ SAYI 1))")
        s.AppendLine("(IF (= ARTIM NIL)(SETQ ARTIM 1))")
        s.AppendLine("(IF (= YAZIBOYUTU NIL)(SETQ YAZIBOYUTU 10))")
        s.AppendLine("")
        s.AppendLine("(WHILE(= 1 1)(PROGN")
        s.AppendLine("(SETQ P1(GETPOINT""\nMERKEZ: ""))")
        ' Corners here use CAP/2, so the text box has side CAP and fits inside the circle of
        ' radius CAP. For centre (0,0) and CAP 10, P2 is (-5,5) and P3 is (5,-5).
        s.AppendLine("(SETQ P2(LIST (-(CAR P1)(/ CAP 2)) (+(CADR P1)(/ CAP 2)) ))")
        s.AppendLine("(SETQ P3(LIST (+(CAR P1)(/ CAP 2)) (-(CADR P1)(/ CAP 2)) ))")
        s.AppendLine("")
        s.AppendLine("(SETVAR ""OSMODE"" 0)")
        s.AppendLine("(command ""mtext"" P2 ""H"" YAZIBOYUTU ""j"" ""mc"" P3 (RTOS SAYI 2 0) """")")
        s.AppendLine("(command ""CIRCLE"" P1 CAP)")

        s.AppendLine("(SETQ SAYI(+ SAYI ARTIM))")
        s.AppendLine("(SETVAR ""OSMODE"" 63)")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("MTC")
        Clipboard.SetText(s.ToString)
        Return s.ToString
    End Function

    Sub MT2_RECT()
        Dim s As New Text.StringBuilder
        s.AppendLine("(DEFUN C:MT2()")
        s.AppendLine("(SETVAR ""OSMODE"" 63)")
        s.AppendLine("(SETQ P1(GETPOINT""\nSOL ORTA""))")
        s.AppendLine("")
        ' NILL is an unbound symbol and evaluates to nil, so this sets LX only when it has no
        ' value yet. LX, LY and DY are not local to the function, so values typed in one run
        ' become the defaults shown in the next.
        s.AppendLine("(IF (= LX NILL)(SETQ LX 50))")
        ' The prompt shows the current value. Enter returns nil, and the following IF then keeps
        ' the old value.
        s.AppendLine("(SETQ LX1(GETREAL(STRCAT""\n"" ""GENISLIK("" (RTOS LX 2 0) ""):"" ))) ")
        s.AppendLine("(IF (/= LX1 NILL)(SETQ LX LX1))")
        s.AppendLine("")
        s.AppendLine("(IF (= LY NILL)(SETQ LY 20))")
        s.AppendLine("(SETQ LY1(GETREAL(STRCAT""\n"" ""YUKSEKLIK("" (RTOS LY 2 0)""):"" ))) ")
        s.AppendLine("(IF (/= LY1 NILL)(SETQ LY LY1))")
        s.AppendLine("")
        s.AppendLine("(IF (= DY NILL)(SETQ DY 8))")
        s.AppendLine("(SETQ DY1(GETREAL(STRCAT""\n"" ""ARALIK("" (RTOS DY 2 0)""):"" ))) ")
        s.AppendLine("(IF (/= DY1 NILL)(SETQ DY DY1))")
        s.AppendLine("")
        s.AppendLine("(SETQ P1(LIST (CAR P1) (-(CADR P1) 0) ))")
        ' The rectangle hangs right and down from the picked point. With P1 (0,0), LX 50 and LY
        ' 20, P2 is (50,-20) and PMID is (25,-10).
        s.AppendLine("(SETQ P2(LIST (+(CAR P1)LX)(-(CADR P1)LY) ))")
        ' Going half the corner-to-corner distance along its angle lands on the midpoint of the
        ' diagonal, which is where the "*" text is centred.
        s.AppendLine("(SETQ PMID(POLAR P1 (ANGLE P1 P2)(*(DISTANCE P1 P2)0.5) ))")
        s.AppendLine("(SETVAR ""OSMODE"" 0)")
        s.AppendLine("(command ""mtext"" PMID ""H"" 5 ""j"" ""mc"" PMID ""*"" """")")
        s.AppendLine("(command ""RECTANG"" P1 P2)")
        s.AppendLine("(SETVAR ""OSMODE"" 63)")
        s.AppendLine("(WHILE(= 1 1)(PROGN ")
        s.AppendLine("(SETVAR ""OSMODE"" 63)")
        s.AppendLine(" (SETQ P1(GETPOINT""\nSOL ORTA""))")
        ' Inside the loop each picked point is first moved down by DY. With DY 8, a pick at
        ' (0,-20) starts the next rectangle at (0,-28), leaving a gap under the previous one.
        s.AppendLine("(SETQ P1(LIST (CAR P1) (-(CADR P1) DY) ))")
        s.AppendLine("(SETQ P2(LIST (+(CAR P1)LX)(-(CADR P1)LY) ))")
        s.AppendLine("(SETQ PMID(POLAR P1 (ANGLE P1 P2)(*(DISTANCE P1 P2)0.5) ))")

        s.AppendLine("(SETVAR ""OSMODE"" 0)")
        s.AppendLine("(command ""mtext"" PMID ""H"" 5 ""j"" ""mc"" PMID ""*"" """")")
        s.AppendLine("(command ""RECTANG"" P1 P2)")

        s.AppendLine("")
        s.AppendLine("(SETVAR ""OSMODE"" 63)")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine("")
        s.AppendLine(")")
        s.AppendLine("MT2")
        Clipboard.SetText(s.ToString)

    End Sub
    Function MT1_RECT()
        Dim s As New Text.StringBuilder
        s.AppendLine("(DEFUN C:MT1()")

        s.AppendLine("(WHILE(= 1 1)(PROGN ")
        s.AppendLine("(SETQ P1(GETPOINT""\nKÖŞE1""))")
        ' GETCORNER rubber-bands a rectangle from P1, so the second pick is the opposite corner.
        ' Unlike MT2, this command leaves the snap setting unchanged.
        s.AppendLine("(SETQ P2(GETCORNER P1))")
        s.AppendLine("(SETQ PMID(POLAR P1 (ANGLE P1 P2)(*(DISTANCE P1 P2)0.5) ))")

        s.AppendLine("(command ""mtext"" PMID ""H"" 5 ""j"" ""mc"" PMID ""*"" """")")
        s.AppendLine("(command ""RECTANG"" P1 P2)")

        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("MT1")
        Clipboard.SetText(s.ToString)

    End Function
    Sub Absolute_Polar_Koordinat_Sistemi()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:POLAXY()")
        ' P1 stays fixed at the origin, so every later pick is reported as a distance and angle
        ' from (0,0).
        s.AppendLine("(SETQ P1(LIST 0 0))")
        s.AppendLine("(PRINC ""\nAbsolute Polar Koordinat Sistemi (BOY<AÇI)"")")
        s.AppendLine("(PRINC ""\nLINE"")")
        s.AppendLine("(SETQ P2(GETPOINT""""))")
        ' The first pick is printed as plain x,y to two decimals, giving the start point for the
        ' host's LINE command.
        s.AppendLine("(PRINC (strcat ""\n"" (rtos(car p2)2 2) "","" (rtos(cadr p2)2 2) ))")
        ' P2 is seeded with a non-nil list so the while loop is entered. The loop ends when
        ' GETPOINT returns nil, for example when Enter is pressed.
        s.AppendLine("(SETQ P2(LIST 0 0))")
        s.AppendLine("(WHILE (/= P2 NILL)(PROGN ")
        s.AppendLine("(SETQ P2(GETPOINT""""))")
        s.AppendLine("(IF (/= P2 NILL)(PROGN")
        ' ANGLE returns radians, and multiplying by 180 and dividing by PI gives degrees. A pick
        ' at (3,4) prints "5.00<53.13".
        s.AppendLine("(PRINC (strcat ""\n"" (RTOS(DISTANCE P1 P2)2 2) ""<"" (rtos(/(* 180(ANGLE P1 P2))PI)2 2) ))")
        s.AppendLine("))")
        s.AppendLine("(PRINC "" "")(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("POLAXY")
        Clipboard.SetText(s.ToString)

    End Sub

    Sub Absolute_Kartezyen_Koordinat_Sistemi()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:ABSXY()")
        s.AppendLine("(SETQ P1(GETPOINT""""))")
        s.AppendLine("(PRINC ""\nAbsolute Kartezyen Koordinat Sistemi (X , Y)"")")
        s.AppendLine("(PRINC ""\nLINE"")")
        ' Lisp symbols ignore case, so p1 here is the same variable as P1.
        s.AppendLine("(PRINC (strcat ""\n"" (rtos(car p1)2 2) "","" (rtos(cadr p1)2 2) ))")
        s.AppendLine("(SETQ P2(LIST 0 0))")
        s.AppendLine("(WHILE (/= P2 NILL)(PROGN ")
        s.AppendLine("(SETQ P2(GETPOINT""""))")
        s.AppendLine("(IF (/= P2 NILL)(PROGN")
        ' Each pick is printed in absolute form, so (12.5,6) shows as "12.50,6.00".
        s.AppendLine("(PRINC (strcat ""\n"" (RTOS (CAR P2)2 2) "","" (RTOS (CADR P2)2 2) ))")
        s.AppendLine("))")
        s.AppendLine("(PRINC "" "")(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("ABSXY")
        Clipboard.SetText(s.ToString)

    End Sub
    Sub Relative_Kartezyen_Koordinat_Sistemi()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:RELXY()")
        s.AppendLine("(SETQ P1(GETPOINT""""))")
        s.AppendLine("(PRINC ""\nRelative Kartezyen Koordinat Sistemi  (@X , Y)"")")
        s.AppendLine("(PRINC ""\nLINE"")")
        s.AppendLine("(PRINC (strcat ""\n"" (rtos(car p1)2 2) "","" (rtos(cadr p1)2 2) ))")
        s.AppendLine("(SETQ P2(LIST 0 0))")
        s.AppendLine("(WHILE (/= P2 NILL)(PROGN ")
        s.AppendLine("(SETQ P2(GETPOINT""""))")
        s.AppendLine("(IF (/= P2 NILL)(PROGN")
        ' Each pick is printed as an offset from the previous point, after which P1 moves to the
        ' new point. From (10,10) to (13,14) the output is "@3.00,4.00".
        s.AppendLine("(PRINC (strcat ""\n@"" (RTOS (-(CAR P2)(CAR P1))2 2) "","" (RTOS (-(CADR P2)(CADR P1))2 2) ))")
        s.AppendLine("(SETQ P1 P2)")
        s.AppendLine("))")
        s.AppendLine("(PRINC "" "")(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("RELXY")
        Clipboard.SetText(s.ToString)

    End Sub

    Sub Relative_Polar_Koordinat_Sistemi()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:POLXY()")
        s.AppendLine("(SETQ P1(GETPOINT""""))")
        s.AppendLine("(PRINC ""\nRelative Polar Koordinat Sistemi  (@BOY<AÇI)"")")
        s.AppendLine("(PRINC ""\nLINE"")")
        s.AppendLine("(PRINC (strcat ""\n"" (rtos(car p1)2 2) "","" (rtos(cadr p1)2 2) ))")
        s.AppendLine("(SETQ P2(LIST 0 0))")
        s.AppendLine("(WHILE (/= P2 NILL)(PROGN ")
        s.AppendLine("(SETQ P2(GETPOINT""""))")
        s.AppendLine("(IF (/= P2 NILL)(PROGN")
        ' Distance and angle are measured from the previous point rather than the origin, so
        ' (10,10) to (13,14) prints "@5.00<53.13".
        s.AppendLine("(PRINC (strcat ""\n@"" (RTOS(DISTANCE P1 P2)2 2) ""<"" (rtos(/(* 180(ANGLE P1 P2))PI)2 2) ))")
        s.AppendLine("(SETQ P1 P2)")
        s.AppendLine("))")
        s.AppendLine("(PRINC "" "")(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("POLXY")
        Clipboard.SetText(s.ToString)

    End Sub
    Sub TEXT_XY()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:TEXT_XY()")
        s.AppendLine("(WHILE(= 1 1)(PROGN ")
        ' The current entity colour is set to 1 only while the label is created, then back to
        ' BYLAYER, so other objects keep the layer colour.
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        s.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        s.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        s.AppendLine("(COMMAND ""COLOR"" ""1"")")
        ' The TEXT command takes middle-centre justification, the point, height 4 and rotation 0.
        ' A pick at (12.5,6) produces "12.50, 6.00".
        s.AppendLine("(COMMAND ""TEXT"" ""J"" ""MC"" P1 ""4"" ""0"" (STRCAT X1 "", "" Y1 ))")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("TEXT_XY")
        Clipboard.SetText(s.ToString)
    End Sub
    Sub TEXT_XNYN()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:TEXT_XNYN()")
        s.AppendLine("(WHILE(= 1 1)(PROGN ")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        s.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        s.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        s.AppendLine("(COMMAND ""COLOR"" ""1"")")
        ' The same label with axis letters, so (12.5,6) produces "X12.50 Y6.00".
        s.AppendLine("(COMMAND ""TEXT"" ""J"" ""MC"" P1 ""4"" ""0"" (STRCAT ""X"" X1 "" Y"" Y1 ))")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("TEXT_XNYN")
        Clipboard.SetText(s.ToString)
    End Sub
    Sub TEXT_PXY()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:TEXT_PXY()")
        s.AppendLine("(IF (= NO NILL)(SETQ NO 1))")

        s.AppendLine("(WHILE(= 1 1)(PROGN ")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        s.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        s.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        s.AppendLine("(COMMAND ""COLOR"" ""1"")")
        ' The label sits with its bottom centre on the point at height 3, so (12.5,6) gives
        ' "P(12.50, 6.00)".
        s.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P1 ""3"" ""0"" (STRCAT ""P"" ""("" X1 "", "" Y1 "")""))")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ NO(+ NO 1))")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("TEXT_PXY")
        Clipboard.SetText(s.ToString)

    End Sub
    Sub TEXT_PNXY()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:TEXT_PNXY()")
        ' GETINT returns nil on Enter, and the next line then starts the numbering at 1.
        s.AppendLine("(SETQ NO(GETINT""\nNO_BASLANGIC (1):""))")
        s.AppendLine("(IF (= NO NILL)(SETQ NO 1))")
        s.AppendLine("(WHILE(= 1 1)(PROGN ")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        s.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        s.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        s.AppendLine("(COMMAND ""COLOR"" ""1"")")
        ' The running number goes between P and the coordinates. With NO at 1 and a pick at
        ' (12.5,6), the label is "P1(12.50, 6.00)", and the next pick gets P2.
        s.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P1 ""3"" ""0"" (STRCAT ""P""(RTOS NO 2 0) ""("" X1 "", "" Y1 "")""))")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ NO(+ NO 1))")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("TEXT_PNXY")
        Clipboard.SetText(s.ToString)

    End Sub
    Sub TEXT_NO()
        Dim s As New Text.StringBuilder
        s.AppendLine("(defun c:TEXT_NO()")
        s.AppendLine("(SETQ NO(GETINT""\nNO_BASLANGIC (1):""))")
        s.AppendLine("(IF (= NO NILL)(SETQ NO 1))")
        s.AppendLine("(WHILE(= 1 1)(PROGN ")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        s.AppendLine("(COMMAND ""COLOR"" ""1"")")
        ' Only the number is placed at the point, centred, at height 4. RTOS with 0 decimals
        ' prints 7 as "7".
        s.AppendLine("(COMMAND ""TEXT"" ""J"" ""MC"" P1 ""4"" ""0"" (RTOS NO 2 0))")
        s.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        s.AppendLine("(SETQ NO(+ NO 1))")
        s.AppendLine("(PRINC)")
        s.AppendLine("))")
        s.AppendLine(")")
        s.AppendLine("TEXT_NO")
        Clipboard.SetText(s.ToString)

    End Sub
End Class
