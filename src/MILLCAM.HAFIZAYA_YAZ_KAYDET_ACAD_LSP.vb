' Generates an AutoLISP program that defines drawing and CNC helper commands for AutoCAD, puts it
' on the Windows clipboard, and can also write it to a .LSP file. HAFIZAYA_YAZ_ACAD_LSP_YEDEK
' builds the whole program line by line in one StringBuilder and then calls Clipboard.SetText.
' KAYDET_ACAD_LSP calls that method first and then reads the text back from the clipboard to save
' it. The clipboard is the only state the two methods share, so saving depends on the build
' running first. The generated commands read points from the user and either draw geometry or
' print G-code lines in the AutoCAD command window.
Imports System.IO.Ports
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emits the DEFUN blocks one after another, each closed by its own ")" line, so the clipboard
    ''' text can be pasted or loaded as one program. An unbalanced parenthesis in any block would
    ''' change how every later block is read.
    ''' </summary>
    Public Sub HAFIZAYA_YAZ_ACAD_LSP_YEDEK()

        ' Each AppendLine adds one LISP line and a line break. Doubled quotes in the VB literals
        ' become single quotes in the LISP text, so ""OSMODE"" is emitted as "OSMODE".
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("(Defun C:CI()")
        SB.AppendLine("(graphscr)")
        ' C:CI turns object snap off (OSMODE 0) so the computed points given to ARC, LINE and
        ' DIMLINEAR are used exactly. It is set back to 63 at the end, but a cancel partway
        ' through leaves it at 0.
        SB.AppendLine("(SETVAR ""OSMODE"" 0 )")
        ' B1 is the centre of the head's left side and D1 the diameter. The code later makes L1
        ' the distance from the head's right face to the tip, and L2 the distance from the
        ' thread-end line to the tip.
        SB.AppendLine("(Setq B1 (getpoint ""\ncivatanin bas orta noktasi:""))")
        SB.AppendLine("(setq D1 (getreal ""\ncivatayi metrik olarak yaziniz:""))")
        SB.AppendLine("(setq L1 (getreal ""\ncivatanin boyunu giriniz:""))")
        SB.AppendLine("(setq L2 (getreal ""\ncivatanin dis boyunu giriniz:""))")
        SB.AppendLine("")
        ' Head points are offsets from B1. With D1=10 the X offset 0.7*D1*0.273 is 1.911, so B2 =
        ' B1+(1.911, 5), B3 = B1+(0, 7.5) and B4 = B1+(1.911, 10). B1X and B1Y are re-read before
        ' each point but do not change.
        SB.AppendLine("(SETQ B1X (CAR B1))")
        SB.AppendLine("(SETQ B1Y (CADR B1))")
        SB.AppendLine("(SETQ B2X1 (+ B1X (* 0.7 D1 0.273)))")
        SB.AppendLine("(SETQ B2Y1 (+ B1Y (/ D1 2)))")
        SB.AppendLine("(SETQ B2 (LIST B2X1 B2Y1))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ B1X (CAR B1))")
        SB.AppendLine("(SETQ B1Y (CADR B1))")
        SB.AppendLine("(SETQ B3X1 (+ B1X 0))")
        SB.AppendLine("(SETQ B3Y1(+ B1Y (* D1 0.75)))")
        SB.AppendLine("(SETQ B3 (LIST B3X1 B3Y1))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ B1X (CAR B1))")
        SB.AppendLine("(SETQ B1Y (CADR B1))")
        SB.AppendLine("(SETQ B4X1 (+ B1X (* 0.7 D1 0.273)))")
        SB.AppendLine("(SETQ B4Y1(+ B1Y D1))")
        SB.AppendLine("(SETQ B4 (LIST B4X1 B4Y1))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ B1X (CAR B1))")
        SB.AppendLine("(SETQ B1Y (CADR B1))")
        ' B9, B10 and B11 mirror B4, B3 and B2 below B1. For D1=10, B9 = B1+(1.911, -10) and B11
        ' uses D1/-2 = -5.
        SB.AppendLine("(SETQ B9X1 (+ B1X (* 0.7 D1 0.273)))")
        SB.AppendLine("(SETQ B9Y1(- B1Y D1))")
        SB.AppendLine("(SETQ B9 (LIST B9X1 B9Y1))")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("(SETQ B1X (CAR B1))")
        SB.AppendLine("(SETQ B1Y (CADR B1))")
        SB.AppendLine("(SETQ B10X1 (+ B1X 0))")
        SB.AppendLine("(SETQ B10Y1(- B1Y (* D1 0.75)))")
        SB.AppendLine("(SETQ B10 (LIST B10X1 B10Y1))")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("(SETQ B1X (CAR B1))")
        SB.AppendLine("(SETQ B1Y (CADR B1))")
        SB.AppendLine("(SETQ B11X1 (+ B1X (* 0.7 D1 0.273)))")
        SB.AppendLine("(SETQ B11Y1 (+ B1Y (/ D1 -2)))")
        SB.AppendLine("(SETQ B11 (LIST B11X1 B11Y1))")
        SB.AppendLine("")
        SB.AppendLine("")
        ' B5..B8 shift B4, B2, B11 and B9 to the right (angle 0) by 0.73*D1, which is 7.3 for
        ' D1=10. These points give the head's right face.
        SB.AppendLine("(SETQ B5 (POLAR B4 0 (* 0.73 D1)))")
        SB.AppendLine("(SETQ B6 (POLAR B2 0 (* 0.73 D1)))")
        SB.AppendLine("(SETQ B7 (POLAR B11 0 (* 0.73 D1)))")
        SB.AppendLine("(SETQ B8 (POLAR B9 0 (* 0.73 D1)))")
        SB.AppendLine("")
        ' C1 and C4 lie L1-2 beyond the head face, on the top and bottom edges. C2 and C3 step 2
        ' inward vertically (±1.57079 is about ±90 degrees) and 2 further right, forming 2-by-2
        ' chamfers at the tip. These 2-unit offsets do not scale with D1.
        SB.AppendLine("(SETQ C1 (POLAR B6 0 (- L1 2)))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ C2Y (POLAR C1 -1.57079 2))")
        SB.AppendLine("(SETQ C2 (POLAR C2Y 0 2))")
        SB.AppendLine("(SETQ C4 (POLAR B7 0 (- L1 2)))")
        SB.AppendLine("(SETQ C3Y (POLAR C4 1.57079 2))")
        SB.AppendLine("(SETQ C3 (POLAR C3Y 0 2))")
        SB.AppendLine("")
        ' C7 and C6 move L2 left (-3.14159 is about 180 degrees) from the chamfered tip points C2
        ' and C3. C8 and C5 return 2 units to the outer edges, and C9 and C10 go another 2 units
        ' left.
        SB.AppendLine("(SETQ C6 (POLAR C3 -3.14159 L2))")
        SB.AppendLine("(SETQ C7 (POLAR C2 -3.14159 L2))")
        SB.AppendLine("(SETQ C8 (POLAR C7 1.57079 2))")
        SB.AppendLine("(SETQ C5 (POLAR C6 -1.57079 2))")
        SB.AppendLine("(SETQ C9 (POLAR C8 -3.14159 2))")
        SB.AppendLine("(SETQ C10 (POLAR C5 -3.14159 2))")
        SB.AppendLine("")
        SB.AppendLine("")
        ' Three three-point arcs, B4-B3-B2, B2-B1-B11 and B11-B10-B9, form the head's curved left
        ' side. Each arc bulges through a point at X offset 0, between end points that sit
        ' 0.7*D1*0.273 further right.
        SB.AppendLine("(COMMAND ""ARC"" B4 B3 B2 )")
        SB.AppendLine("(COMMAND ""ARC"" B2 B1 B11 )")
        SB.AppendLine("(COMMAND ""ARC"" B11 B10 B9 )")
        SB.AppendLine("")
        ' The trailing "" ends each LINE command after its last segment. B4-B5-B8-B9 draws the
        ' top, right face and bottom of the head, and B2-C1-C2-C3-C4-B11 traces the shank with its
        ' chamfered tip.
        SB.AppendLine("(COMMAND ""LINE"" B4 B5 B8 B9 """")")
        SB.AppendLine("(COMMAND ""LINE"" B3 B10 """")")
        SB.AppendLine("(COMMAND ""LINE"" B2 C1 C2 C3 C4 B11 """")")
        SB.AppendLine("(COMMAND ""LINE"" C1 C4 """")")
        SB.AppendLine("(COMMAND ""LINE"" C8 C5 """")")
        SB.AppendLine("(COMMAND ""LINE"" C9 C7 C2 """")")
        SB.AppendLine("(COMMAND ""LINE"" C10 C6 C3 """")")
        SB.AppendLine("")
        SB.AppendLine("(SETQ D1 (POLAR C8 1.57079 10))")
        SB.AppendLine("(SETQ D2 (POLAR B8 -1.57079 10))")
        SB.AppendLine("(SETQ D3 (POLAR D2 -1.57079 7))")
        SB.AppendLine("(SETQ D4 (POLAR C2 0 10))")
        ' With D1=10 and L1=40 the dimensions read as follows. C8-C2 equals L2, and B8-C3 equals
        ' 40. B10-C3 equals 1.911+7.3+40 = 49.211. C1-C4 equals 10, measured vertically because D4
        ' lies to the right.
        SB.AppendLine("(COMMAND ""DIMLINEAR"" C8 C2 D1)")
        SB.AppendLine("(COMMAND ""DIMLINEAR"" B8 C3 D2)")
        SB.AppendLine("(COMMAND ""DIMLINEAR"" B10 C3 D3 )")
        SB.AppendLine("(COMMAND ""DIMLINEAR"" C1 C4 D4 )")
        SB.AppendLine("(SETVAR ""OSMODE"" 63)")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' G01_G90 prints a linear move to P2 in absolute coordinates. RTOS in mode 2 with
        ' precision 2 gives decimal text rounded to two places, so 12.3456 becomes 12.35.
        SB.AppendLine("(defun c:G01_G90()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01"" "" X"" X2 "" Y"" Y2 "" F60 ""))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' G01_G91 prints the incremental move P2-P1. For example, P1 = (10,5) and P2 = (4,8) give
        ' X values of -6 and Y values of 3.
        SB.AppendLine("(defun c:G01_G91()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ DX1(RTOS (- (CAR P2)(CAR P1))2 2))")
        SB.AppendLine("(SETQ DY1(RTOS (- (CADR P2)(CADR P1))2 2))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01"" "" X"" DX1 "" Y"" DY1 "" F60 ""))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(defun c:G02_G90()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G00"" "" X"" X1 "" Y"" Y1 "" Z2 ""))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z-3 F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G02"" "" X"" X2 "" Y"" Y2 "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z3 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(defun c:G02_G91()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(SETQ DX(RTOS (-(CAR P2)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ DY(RTOS (-(CADR P2)(CADR P1) ) 2 2))")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G00"" "" X"" X1 "" Y"" Y1 "" Z2 ""))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z-3 F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G02"" "" X"" DX"" Y"" DY "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z3 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(defun c:G03_G90()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G00"" "" X"" X1 "" Y"" Y1 "" Z2 ""))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z-3 F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G03"" "" X"" X2 "" Y"" Y2 "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z3 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' G03_G91 plunges to Z-2 and retracts to Z2, where the other arc commands use Z-3 and Z3.
        SB.AppendLine("(defun c:G03_G91()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(SETQ DX(RTOS (-(CAR P2)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ DY(RTOS (-(CADR P2)(CADR P1) ) 2 2))")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G00"" "" X"" X1 "" Y"" Y1 "" Z2""))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z-2 F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G03"" "" X"" DX "" Y"" DY "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z2 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' C:XY repeats because (= 1 1) is always true, so it ends only when the command is
        ' cancelled or an error stops it. Each pick draws a radius-1 circle in colour 1 and a
        ' height-3 coordinate label in colour 5, then restores BYLAYER.
        SB.AppendLine("(defun c:XY()")
        SB.AppendLine("(WHILE(= 1 1)(PROGN ")
        SB.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(COMMAND ""COLOR"" ""1"")")
        SB.AppendLine("(COMMAND ""CIRCLE"" P1 ""1"")")
        SB.AppendLine("(COMMAND ""COLOR"" ""5"")")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P1 ""3"" ""0"" (STRCAT X1 "", "" Y1 ))")
        SB.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        SB.AppendLine("(PRINC)")
        SB.AppendLine("))")
        SB.AppendLine(")")

        ' P1 starts as (0 0) only so the WHILE runs its first pass. Pressing Enter without picking
        ' makes GETPOINT return nil, which skips the print and ends the loop. The prompt string is
        ' empty.
        SB.AppendLine("(defun c:G01F()")
        SB.AppendLine("(SETQ P1(LIST 0 0))")
        SB.AppendLine("(WHILE(/= P1 NIL)(PROGN ")
        SB.AppendLine("(SETQ P1(GETPOINT""""))")
        SB.AppendLine("(IF (/= P1 NIL) (PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" F60"")) )")
        SB.AppendLine("(princ)")
        SB.AppendLine("))")
        SB.AppendLine(")")

        '>>>>>>>>>>>>>>>>>> T <<<<<<<<<<<<<<<<<

        SB.AppendLine("(defun c:T_G90()")
        ' The T_ commands write G-code as TEXT entities in the drawing. T_G90 places "G90(x,y)"
        ' bottom-centred on the picked point, with height 3, rotation 0 and colour 1.
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(COMMAND ""COLOR"" ""1"")")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P1 ""3"" ""0"" ")
        SB.AppendLine("(STRCAT ""G90("" X1 "","" Y1 "") "") )")
        SB.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(defun c:T_G91()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ DX1(RTOS (- (CAR P2)(CAR P1))2 2))")
        SB.AppendLine("(SETQ DY1(RTOS (- (CADR P2)(CADR P1))2 2))")
        SB.AppendLine("(COMMAND ""COLOR"" ""3"")")
        ' The rotation is the P1-to-P2 direction converted to degrees. P1 = (0,0) and P2 = (10,10)
        ' give ANGLE π/4, and (180/π)·π/4 = 45, so the label runs along the segment,
        ' right-justified at P2.
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BR"" P2 ""3"" (*(/ 180 PI)(ANGLE P1 P2))")
        SB.AppendLine("(STRCAT ""G91("" DX1 "","" DY1 "") ""))")
        SB.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")


        ' T_G01_G90 and T_G01_G91 use the same rotated, right-justified label at P2. They issue no
        ' COLOR command, so the text takes the current colour.
        SB.AppendLine("(defun c:T_G01_G90()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BR"" P2 ""3"" (*(/ 180 PI)(ANGLE P1 P2))")
        SB.AppendLine("(STRCAT "" "" ""G01"" "" X"" X2 "" Y"" Y2 "" F60 ""))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(defun c:T_G01_G91()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ DX1(RTOS (- (CAR P2)(CAR P1))2 2))")
        SB.AppendLine("(SETQ DY1(RTOS (- (CADR P2)(CADR P1))2 2))")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BR"" P2 ""3"" (*(/ 180 PI)(ANGLE P1 P2))")
        SB.AppendLine("(STRCAT "" "" ""G01"" "" X"" DX1 "" Y"" DY1 "" F60 ""))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' The T_ arc commands place the G02 or G03 line as horizontal text, since (180/π)·0 = 0,
        ' centred at P2. The G01 retract line is only printed to the command window, not drawn.
        SB.AppendLine("(defun c:T_G02_G90()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P2 ""3"" (*(/ 180 PI)0)")
        SB.AppendLine("(STRCAT ""\n"" ""G02"" "" X"" X2 "" Y"" Y2 "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z3 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(defun c:T_G02_G91()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ DX(RTOS (-(CAR P2)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ DY(RTOS (-(CADR P2)(CADR P1) ) 2 2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P2 ""3"" (*(/ 180 PI)0)")
        SB.AppendLine("(STRCAT ""\n"" ""G02"" "" X"" DX"" Y"" DY "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z3 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' T_G03_G90 both prints the rapid, plunge and arc lines, as G03_G90 does, and draws the
        ' arc line as text at P2.
        SB.AppendLine("(defun c:T_G03_G90()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G00"" "" X"" X1 "" Y"" Y1 "" Z2 ""))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z-3 F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G03"" "" X"" X2 "" Y"" Y2 "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P2 ""3"" (*(/ 180 PI)0)")
        SB.AppendLine("(STRCAT ""\n"" ""G03"" "" X"" X2 "" Y"" Y2 "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z3 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(defun c:T_G03_G91()")
        SB.AppendLine("(SETQ P1(GETPOINT""\nP1 (BIRINCI NOKTA): ""))")
        SB.AppendLine("(SETQ P2(GETPOINT""\nP2 (IKINCI NOKTA): ""))")
        SB.AppendLine("(SETQ M1(GETPOINT""\nMERKEZ NOKTASI: ""))")
        SB.AppendLine("(SETQ R( DISTANCE P1 P2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        SB.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        SB.AppendLine("(SETQ X2(RTOS (CAR P2)2 2))")
        SB.AppendLine("(SETQ Y2(RTOS (CADR P2)2 2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ DX(RTOS (-(CAR P2)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ DY(RTOS (-(CADR P2)(CADR P1) ) 2 2))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ I1(RTOS (-(CAR M1)(CAR P1) )2 2))")
        SB.AppendLine("(SETQ J1(RTOS (-(CADR M1)(CADR P1) ) 2 2))")
        SB.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P2 ""3"" (*(/ 180 PI)0)")
        SB.AppendLine("(STRCAT ""\n"" ""G03"" "" X"" DX "" Y"" DY "" I"" I1 "" J"" J1 "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""G01 Z2 F60"" ))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' PG90 and PG91 print a program frame in this order. First come absolute (G90) or
        ' incremental (G91) mode, millimetres (G21), spindle on at S1000 with tool 1, and coolant
        ' on (M8). An empty line leaves room for the moves, then coolant off, spindle stop and
        ' program end (M9, M5, M30).
        SB.AppendLine("(DEFUN C:PG90()")
        SB.AppendLine("(PRINC ""\nCNC KOMUTLARI"")")
        SB.AppendLine("(PRINC ""\nG90"")")
        SB.AppendLine("(PRINC ""\nG21"")")
        SB.AppendLine("(PRINC ""\nM3 S1000 T1"")")
        SB.AppendLine("(PRINC ""\nM8"")")
        SB.AppendLine("(PRINC ""\n"")")
        SB.AppendLine("(PRINC ""\nM9"")")
        SB.AppendLine("(PRINC ""\nM5"")")
        SB.AppendLine("(PRINC ""\nM30"")")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("(DEFUN C:PG91()")
        SB.AppendLine("(PRINC ""\nCNC KOMUTLARI"")")
        SB.AppendLine("(PRINC ""\nG91"")")
        SB.AppendLine("(PRINC ""\nG21"")")
        SB.AppendLine("(PRINC ""\nM3 S1000 T1"")")
        SB.AppendLine("(PRINC ""\nM8"")")
        SB.AppendLine("(PRINC ""\n"")")
        SB.AppendLine("(PRINC ""\nM9"")")
        SB.AppendLine("(PRINC ""\nM5"")")
        SB.AppendLine("(PRINC ""\nM30"")")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' CMDECHO 0 hides the echoed prompts of the UNITS command, which is answered with fixed
        ' values before the command list is printed.
        SB.AppendLine("(DEFUN C:CNC()")
        SB.AppendLine("(SETVAR ""CMDECHO"" 0)")
        SB.AppendLine("(COMMAND ""UNITS"" ""2"" ""2"" ""1"" ""2"" ""0"" """")")
        SB.AppendLine("(PRINC ""\n***CNC KOMUTLARI***"")")
        SB.AppendLine("(PRINC ""\nT_G01_G90 T_G01_G91"")")
        SB.AppendLine("(PRINC ""\nT_G02_G90 T_G02_G91"")")
        SB.AppendLine("(PRINC ""\nT_G03_G90 T_G03_G91"")")
        SB.AppendLine("(PRINC ""\nT_G90 T_G91 PG90 PG91"")")
        SB.AppendLine("(PRINC ""\nG01_G90 G01_G91"")")
        SB.AppendLine("(PRINC ""\nG02_G90 G02_G91"")")
        SB.AppendLine("(PRINC ""\nG03_G90 G03_G91"")")
        SB.AppendLine("(PRINC ""\nCI ID DI G01F XY CNC"")")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        ' AutoCAD calls S::STARTUP automatically after a drawing loads, so this repeats the CNC
        ' setup and listing without typing CNC. The two bodies are identical and must be edited
        ' together to stay that way.
        SB.AppendLine("(defun s::startup ()")
        SB.AppendLine("(SETVAR ""CMDECHO"" 0)")
        SB.AppendLine("(COMMAND ""UNITS"" ""2"" ""2"" ""1"" ""2"" ""0"" """")")
        SB.AppendLine("(PRINC ""\n***CNC KOMUTLARI***"")")
        SB.AppendLine("(PRINC ""\nT_G01_G90 T_G01_G91"")")
        SB.AppendLine("(PRINC ""\nT_G02_G90 T_G02_G91"")")
        SB.AppendLine("(PRINC ""\nT_G03_G90 T_G03_G91"")")
        SB.AppendLine("(PRINC ""\nT_G90 T_G91 PG90 PG91"")")
        SB.AppendLine("(PRINC ""\nG01_G90 G01_G91"")")
        SB.AppendLine("(PRINC ""\nG02_G90 G02_G91"")")
        SB.AppendLine("(PRINC ""\nG03_G90 G03_G91"")")
        SB.AppendLine("(PRINC ""\nCI ID DI G01F XY CNC"")")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")

        SB.AppendLine("")

        ' SetText replaces whatever the clipboard held. KAYDET_ACAD_LSP relies on this text still
        ' being there when it reads the clipboard back.
        Clipboard.SetText(SB.ToString)

        ' The message box blocks until dismissed, so a save started from KAYDET_ACAD_LSP shows it
        ' before the file dialog.
        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub


    ''' <summary>
    ''' Saves to a .LSP file the AutoLISP text HAFIZAYA_YAZ_ACAD_LSP_YEDEK puts on the clipboard.
    ''' </summary>
    Sub KAYDET_ACAD_LSP()
        ' Rebuilds the program first so the clipboard holds the current LISP text before anything
        ' is saved.
        HAFIZAYA_YAZ_ACAD_LSP_YEDEK()
        ' The filter has two entries: .LSP files first, which is the default, then all files.
        SaveFileDialog1.Filter = "LSP|*.LSP|*.*|*.*"
        ' Cancelling writes no file, but the clipboard has already been replaced with the program.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' File number 1 is opened for output, which creates the file or overwrites an existing
        ' one.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        ' Print adds no line break of its own; the text already ends with the newline from its
        ' last AppendLine. The text is read from the clipboard, so any clipboard change between
        ' the build and this read changes what is saved.
        Print(1, Clipboard.GetText)
        ' FileClose with no arguments closes every file opened with FileOpen, including number 1.
        FileClose()
    End Sub

End Class
