' Builds, as one string, an AutoLISP program that defines the AutoCAD command VBC, puts that text
' on the clipboard and returns it. When it runs, the program walks a user selection of drawing
' entities and, for each supported kind (arcs, solids, text, multiline text, circles, lines,
' lightweight polylines and three kinds of dimension), passes lines of Visual Basic source to its
' helper CC1, which collects them in order. Together the collected lines form one VB function,
' named after the drawing, that paints the entities onto a Bitmap with GDI+ calls. The list is
' then written to a text file beside the drawing. Geometry reaches the VB text only as
' rtos-formatted numbers and quoted strings, so every appended line must be valid in both
' languages at once.
Partial Public Class KODYAZ
    Inherits Form

    ''' <summary>
    ''' Each AppendLine adds one LISP line, and the blocks depend on order because they share LISP
    ''' globals such as E1, RENK, PEN and RENKSON that earlier lines set. A doubled quote in this
    ''' file becomes one quote in the LISP, so ("(SETVAR ""CMDECHO"" 0)") yields (SETVAR "CMDECHO"
    ''' 0). A quote meant for the VB output is built with (CHR 34) inside the LISP.
    ''' </summary>
    Public Function VB_MC() As String
        Dim B As New System.Text.StringBuilder
        ' CC1 is the only place where generated VB lines are collected. It appends TEXT1 to the
        ' end of the global list C1 and creates the list first when C1 is nil, so lines appear in
        ' the file in the order CC1 is called.
        B.AppendLine("(DEFUN CC1(TEXT1)")
        B.AppendLine("(IF (= C1 NIL)(SETQ C1(LIST)))")
        B.AppendLine("(SETQ C1(APPEND C1(LIST TEXT1)))")
        B.AppendLine(")")
        ' defun C: makes VBC a command typed at the prompt. Everything up to the matching close
        ' near the end of the string is its body, so each block below must balance its own
        ' parentheses or it would swallow the blocks after it.
        B.AppendLine("(defun C:VBC()")
        ' CMDECHO 0 keeps the CONVERT call below from echoing to the command line.
        B.AppendLine("(SETVAR ""CMDECHO"" 0)")
        B.AppendLine("(SETVAR ""PELLIPSE"" 1)")
        B.AppendLine("(SETVAR ""PLINETYPE"" 2)")
        ' Among polylines the entity loop only has a branch for LWPOLYLINE. CONVERT with P and ALL
        ' turns older-format 2D polylines into lightweight ones before the selection is taken, so
        ' they reach that branch.
        B.AppendLine("(COMMAND ""CONVERT"" ""P"" ""ALL"")")
        ' The output path is the drawing's folder plus its base name with _VBC.TXT added. For
        ' PART.dwg the file is PART_VBC.TXT in the same folder.
        B.AppendLine("(setq DIZIN(getvar ""dwgprefix""))")
        B.AppendLine("(setq DOSYA (strcat(vl-filename-base (getvar ""dwgname"")) ""_VBC.TXT""))")
        ' C1 is global, so it is emptied here. Without this, a second run in the same session
        ' would write the previous run's lines again ahead of the new ones.
        B.AppendLine("(SETQ C1(LIST))")
        B.AppendLine("(SETQ RENKSON nil)")
        B.AppendLine("(SETQ PEN ""PEN1"")")
        ' ssget with no arguments prompts for objects. SECIM is nil when nothing is picked, and
        ' the REPEAT below needs a non-empty selection set to get its count.
        B.AppendLine("(setq SECIM (ssget) )")
        ' The generated function takes the drawing's base name as its VB name, so the exported
        ' code compiles only when that name is a valid VB identifier. For example, PART gives
        ' Function PART( _.
        B.AppendLine("(setq RESIM1 (strcat(vl-filename-base (getvar ""dwgname""))))")
        B.AppendLine("(CC1(STRCAT ""Function "" RESIM1 ""( _""))")
        ' The trailing _ on each line is VB line continuation, so the four optional parameters
        ' form one signature. ANGLE, DX and DY default to 0, which leaves the picture centred and
        ' unrotated.
        B.AppendLine("(CC1(STRCAT ""Optional PB As PictureBox = Nothing, _""))")
        B.AppendLine("(CC1(STRCAT ""Optional ANGLE As Integer = 0, _""))")
        B.AppendLine("(CC1(STRCAT ""Optional DX As Integer = 0, _""))")
        B.AppendLine("(CC1(STRCAT ""Optional DY As Integer = 0) As Bitmap""))")
        ' When no box is passed, the generated code falls back to a member named PictureBox1,
        ' which must exist in the class the output is pasted into.
        B.AppendLine("(CC1(STRCAT ""If PB Is Nothing Then PB = PictureBox1""))")
        ' An empty string adds a blank line to the output.
        B.AppendLine("(CC1(STRCAT """"))")
        ' P1, RESIM and CIZ are the names every later generated line refers to, so these
        ' declarations must come before any shape output.
        B.AppendLine("(CC1(STRCAT ""Dim P1 As New List(Of Point)""))")
        ' The bitmap has the target box's size, so one drawing unit maps to one pixel. With zero
        ' offsets, anything more than half the width or height from the drawing origin falls
        ' outside the image.
        B.AppendLine("(CC1(STRCAT ""Dim RESIM As New Bitmap(PB.Width, PB.Height)""))")
        B.AppendLine("(CC1(STRCAT ""Dim CIZ As Graphics = Graphics.FromImage(RESIM)""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.Clear(Color.White)""))")
        ' The doubled backslash is a LISP escape, so the file gets PB.Width\2, which is VB integer
        ' division. GDI+ applies the later transforms to each point first: flip y, then rotate,
        ' then move. With a 200 by 100 box and zero ANGLE, DX and DY, drawing point (10,20)
        ' becomes (10,-20) and then pixel (110,30), so drawing y grows upward on screen.
        B.AppendLine("(CC1(STRCAT ""CIZ.TranslateTransform(PB.Width\\2 + DX, PB.Height\\2 - DY)""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.RotateTransform(ANGLE)""))")
        ' Because y is flipped, DrawArc start and sweep angles run counterclockwise on screen, the
        ' same sense as the radian angles read from the entities.
        B.AppendLine("(CC1(STRCAT ""CIZ.ScaleTransform(1, -1)""))")
        ' PEN1 to PEN4 are the names the LISP writes into drawing calls, chosen by layer. Their
        ' colors are replaced by the PENn.COLOR lines emitted per entity, while the widths and
        ' dash patterns stay as set here.
        B.AppendLine("(CC1(STRCAT ""Dim PEN0 As Pen = New Pen(Color.Black, 2)"" ))")
        B.AppendLine("(CC1(STRCAT ""Dim PEN1 As Pen = New Pen(Color.Black, 3)"" ))")
        B.AppendLine("(CC1(STRCAT ""Dim PEN2 As Pen = New Pen(Color.Blue, 2)"" ))")
        B.AppendLine("(CC1(STRCAT ""PEN2.LineJoin = Drawing2D.LineJoin.Bevel"" ))")
        B.AppendLine("(CC1(STRCAT ""Dim PEN3 As Pen = New Pen(Color.Red, 2.5)"" ))")
        ' GDI+ dash entries are multiples of the pen width, so {6, 2} on a 2.5 wide pen gives
        ' dashes of 15 and gaps of 5.
        B.AppendLine("(CC1(STRCAT ""PEN3.DashPattern = {6, 2}"" ))")
        B.AppendLine("(CC1(STRCAT ""Dim PEN4 As Pen = New Pen(Color.Magenta, 2)"" ))")
        B.AppendLine("(CC1(STRCAT ""PEN4.DashPattern = {20, 3, 3, 3, 3}"" ))")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        ' SIRA is the index of the current entity in the selection set. It advances only at the
        ' very end of the REPEAT body, so every block inside reads the same entity through SSNAME
        ' SECIM SIRA.
        B.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        B.AppendLine("(REPEAT (SSLENGTH SECIM)(PROGN")
        ' AD is the entity type from group 0. The blocks that follow are separate IFs rather than
        ' one cond, so one entity can enter several blocks, and each DIMENSION block filters
        ' further on subclass markers.
        B.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME SECIM SIRA))) ))")
        B.AppendLine(";;;;;;;;;;;;;;;;;;;")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        ' RENK is decided once per entity, before any block runs. It starts as Black, a layer
        ' named İNCE, KESİK or EKSEN sets a layer color, and an explicit color in group 62
        ' overrides that. The value is pasted after Brushes. and COLOR. in the output, so every
        ' value must be a member name in both.
        B.AppendLine("(SETQ RENK ""Black"")")
        B.AppendLine("(IF (= LAYER ""İNCE"")(SETQ RENK ""Blue""))")
        B.AppendLine("(IF (= LAYER ""KESİK"")(SETQ RENK ""Red""))")
        B.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ RENK ""Magenta""))")
        ' When group 62 is absent, cdr of nil is nil and none of these tests match. Numbers
        ' outside 1 to 6 also keep the layer-based color. For example, an entity on KESİK with
        ' group 62 of 3 ends as Green.
        B.AppendLine("(if (= (cdr (assoc 62 E1))1)(SETQ RENK ""Red""))")
        B.AppendLine("(if (= (cdr (assoc 62 E1))2)(SETQ RENK ""Yellow""))")
        B.AppendLine("(if (= (cdr (assoc 62 E1))3)(SETQ RENK ""Green""))")
        B.AppendLine("(if (= (cdr (assoc 62 E1))4)(SETQ RENK ""Cyan""))")
        B.AppendLine("(if (= (cdr (assoc 62 E1))5)(SETQ RENK ""Blue""))")
        B.AppendLine("(if (= (cdr (assoc 62 E1))6)(SETQ RENK ""Magenta""))")
        B.AppendLine("")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;;;;;<ARC>;;;;;;")
        ' The arc's radius P40 gives a bounding square CAP wide, with P10E as its lower-left
        ' corner. DrawArc takes that square instead of a centre and radius.
        B.AppendLine("(IF (= AD ""ARC"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(setq P10(cdr (assoc 10 E1)))")
        B.AppendLine("(setq P40(cdr (assoc 40 E1)))")
        B.AppendLine("(setq CAP(* P40 2))")
        B.AppendLine("(setq A1(cdr (assoc 50 E1)))")
        B.AppendLine("(setq A2(cdr (assoc 51 E1)))")
        ' Groups 50 and 51 hold radians, and DrawArc takes degrees.
        B.AppendLine("(setq A1DEG(/(* A1 180)PI))")
        B.AppendLine("(setq A2DEG(/(* A2 180)PI))")
        ' ACIBOYU is the counterclockwise sweep from start to end, kept within 0 to 360 by adding
        ' 360 and taking the remainder. Start 30 and end 120 give |30 - 480| = 450, remainder 90.
        ' Start 350 and end 10 give |350 - 370| = 20, crossing zero.
        B.AppendLine("(SETQ ACIBOYU (ABS(- A1DEG (+ A2DEG 360))))")
        B.AppendLine("(SETQ ACIBOYU(REM ACIBOYU 360))")
        B.AppendLine("(setq P10E(LIST (-(CAR P10)P40) (-(CADR P10)P40) ))")
        B.AppendLine("")
        B.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        ' The pen follows the layer only, not group 62. The entity color reaches the pen through
        ' the PENn.COLOR line emitted below.
        B.AppendLine("(SETQ PEN ""PEN1"")")
        B.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        B.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        B.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        B.AppendLine("")
        B.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        B.AppendLine("(SETQ PEN ""PEN1"")")
        B.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        B.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        B.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        ' RENKSON is the last pen and color written, and a color assignment is emitted only when
        ' PEN or RENK differs from it. It starts nil, so the first entity reaching here always
        ' emits one. VB is case-insensitive, so ".COLOR=COLOR." compiles as Color.
        B.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        B.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        B.AppendLine("")
        ' With centre (50,50), radius 10, start 30 and sweep 90, this emits
        ' CIZ.DrawArc(PEN1,40,40,20,20,30,90). rtos with mode 2 and 0 decimals rounds every value
        ' to a whole number.
        B.AppendLine("(CC1(strcat ""CIZ.DrawArc("" PEN "",""")
        B.AppendLine("(rtos (CAR P10E) 2 0) "","" (rtos (CADR P10E) 2 0) "",""")
        B.AppendLine("(rtos CAP 2 0) "","" (rtos CAP 2 0) "",""")
        B.AppendLine("(rtos A1DEG 2 0) "","" (rtos ACIBOYU 2 0) "")""")
        B.AppendLine("))")

        ' The first parenthesis closes the PROGN and the second closes the IF. Text after the
        ' semicolon is a LISP comment that only labels the block.
        B.AppendLine("));ARC")
        B.AppendLine(";;;;;;;;;;;;;</ARC>;;;;;;")

        B.AppendLine(";;;;;;;;;;;<SOLID>;;;;;;;;;;;;;;;")
        ' A SOLID is filled with a named brush, so it uses RENK but no pen, and it never emits a
        ' PENn.COLOR line or changes RENKSON.
        B.AppendLine("(IF (= AD ""SOLID"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' The fill is the quadrilateral through corners 10, 11, 13 and 12, in that order, with a
        ' brush of the entity's color.
        B.AppendLine("(SETQ P1 (cdr (assoc 10 E1)))")
        B.AppendLine("(SETQ P2 (cdr (assoc 11 E1)))")
        B.AppendLine("(SETQ P3 (cdr (assoc 12 E1)))")
        B.AppendLine("(SETQ P4 (cdr (assoc 13 E1)))")
        B.AppendLine("")
        ' Each shape reassigns P1 to a fresh list, so points from an earlier entity never carry
        ' into this polygon.
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P1)2 0) "","" (RTOS (CADR P1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P2)2 0) "","" (RTOS (CADR P2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P4)2 0) "","" (RTOS (CADR P4) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P3)2 0) "","" (RTOS (CADR P3) 2 0) ""))""))")
        B.AppendLine("")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes."" RENK "", P1.ToArray)""))")
        B.AppendLine("));SOLID")
        B.AppendLine(";;;;;;;;;;;;</SOLID>;;;;;;;;;;;;;;;;;;;;")

        B.AppendLine(";;;;;;;;;;;;;;;;;<TEXT>;;;;;;;;;;;;;;;;")
        B.AppendLine("(IF (= AD ""TEXT"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(setq fontname(cdr(assoc 7 E1) ))")
        B.AppendLine("(setq fontsize (cdr(assoc 40 E1) ))")
        ' The text height is written with no decimals, so the size argument is a whole number.
        B.AppendLine("(setq fontsizes(rtos fontsize 2 0))")
        B.AppendLine("")
        ' Group 72 values 0, 1 and 2 map to ML, MC and MR. Any other value gives ML.
        B.AppendLine("(SETQ ALIGMENT ""ML"")")
        B.AppendLine("(IF (=(cdr(assoc 72 E1) )0)(SETQ ALIGMENT ""ML""))")
        B.AppendLine("(IF (=(cdr(assoc 72 E1) )1)(SETQ ALIGMENT ""MC""))")
        B.AppendLine("(IF (=(cdr(assoc 72 E1) )2)(SETQ ALIGMENT ""MR""))")
        B.AppendLine("")
        ' Group 10 is used only when both justification codes 72 and 73 are 0 or missing. Any
        ' other justification takes the alignment point from group 11. PT keeps the whole group
        ' pair, so its coordinates are read with cdr before car and cadr.
        B.AppendLine("(setq PT(if (and (member (cdr(assoc 72 E1)) '(0 nil))(member (cdr(assoc 73 E1)) '(0 nil)))(assoc 10 E1)(assoc 11 E1)))")
        B.AppendLine("(setq x1(car(cdr PT)))")
        B.AppendLine("(setq y1(cadr(cdr PT)))")
        B.AppendLine("(setq ACI(cdr (assoc 50 E1)))")
        ' Converts the rotation from radians to degrees, so 1.5708 radians gives 90.
        B.AppendLine("(setq ACI(* (/ 180 PI)ACI) )")
        B.AppendLine("")
        B.AppendLine("(setq YAZI(cdr (assoc 1 E1)))")
        ' Doubles each double quote so the text can sit inside a VB string literal, turning a"b
        ' into a""b. vl-string-subst replaces only the first quote at or after QN, and QN then
        ' steps 2 past it so the inserted pair is not found again. The loop ends when
        ' vl-string-search returns nil.
        B.AppendLine("(SETQ QN 0)(WHILE (SETQ QN (vl-string-search (CHR 34) YAZI QN))(SETQ YAZI (vl-string-subst (STRCAT (CHR 34)(CHR 34)) (CHR 34) YAZI QN) QN (+ QN 2)))")
        B.AppendLine("(setq X1S(rtos x1 2 0))")
        B.AppendLine("(setq Y1S(rtos y1 2 0))")
        B.AppendLine("(setq ACIS(rtos ACI 2 0))")
        B.AppendLine(";;;;;;;;;;;WW")
        ' Emits one TEXT_ROTATED_MC call, such as TEXT_ROTATED_MC(CIZ,
        ' PB,"NOTE",90,100,50,"ML","ARIAL",3,Brushes.Black, , ANGLE, DX, DY). The empty position
        ' after the brush compiles in VB only if that parameter is Optional. The font is always
        ' ARIAL, whatever style the entity has.
        B.AppendLine("(CC1(STRCAT")
        B.AppendLine("")
        B.AppendLine("""TEXT_ROTATED_MC(CIZ, PB"" "",""")
        B.AppendLine("(CHR 34) YAZI (CHR 34) "",""")
        B.AppendLine("ACIS "","" X1S "","" Y1S "",""")
        B.AppendLine("(CHR 34) ALIGMENT (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "",""")
        B.AppendLine("fontsizes "","" ""Brushes."" RENK "", , ANGLE, DX, DY)""")
        B.AppendLine("))")
        B.AppendLine("))")
        B.AppendLine(";;;;;;;;;;;;;;;;;</TEXT>;;;;;;;;;;;;;;;;")

        B.AppendLine(";;;;;;;;;;;<DIMENSION Angular>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        ' Each DIMENSION block reopens the same entity and tests for a subclass marker with
        ' member, which compares the dotted pair by value. Only two-line angular dimensions pass
        ' this one.
        B.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(IF (/=(member '(100 . ""AcDb2LineAngularDimension"") E1)NIL) (PROGN")
        ' Arrow size, text height, extension overshoot and gap come from the drawing's current
        ' system variables through getvar, not from the dimension's own style.
        B.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        B.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        B.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        B.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        ' As used here, groups 13 and 14 lie on one defining line and 10 and 15 on the other.
        ' Group 16 lies on the dimension arc, 11 is the text point and 42 is the measured angle in
        ' radians.
        B.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        B.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        B.AppendLine("(SETQ P13 (cdr (assoc 13 E1)))")
        B.AppendLine("(SETQ P14 (cdr (assoc 14 E1)))")
        B.AppendLine("(SETQ P15 (cdr (assoc 15 E1)))")
        B.AppendLine("(SETQ P16 (cdr (assoc 16 E1)))")
        B.AppendLine("(SETQ A42 (cdr (assoc 42 E1)))")
        B.AppendLine("")
        ' Each defining line is lengthened by 444 units at both ends, and inters is given nil as
        ' its fifth argument, so lines that meet only when extended still give their crossing.
        B.AppendLine("(SETQ P10 (POLAR P10 (ANGLE P15 P10)444))")
        B.AppendLine("(SETQ P15 (POLAR P15 (ANGLE P10 P15)444))")
        B.AppendLine("(SETQ P13 (POLAR P13 (ANGLE P14 P13)444))")
        B.AppendLine("(SETQ P14 (POLAR P14 (ANGLE P13 P14)444))")
        B.AppendLine(vbTab & ";;;;;;;;,AÇILAR;;;;;;;;;;;;;")
        B.AppendLine("")
        ' P0 is where the two extended lines cross, which is the vertex of the angle. inters
        ' returns nil for parallel lines, and every point computed below depends on P0.
        B.AppendLine("(SETQ P0(inters P10 P15 P13 P14 nil))")
        B.AppendLine("(SETQ ACI16(*(/ 180 PI)(ANGLE P0 P16)))")
        B.AppendLine("(SETQ ACI1510(*(/ 180 PI)(ANGLE P15 P10)))")
        B.AppendLine("(SETQ FARK1510(ABS(- ACI16 ACI1510)))")
        B.AppendLine("(IF (<(ABS(- 360 FARK1510))FARK1510)(SETQ FARK1510(ABS(- 360 FARK1510))))")
        B.AppendLine("(SETQ ACI1015(*(/ 180 PI)(ANGLE P10 P15)))")
        B.AppendLine("(SETQ FARK1015(ABS(- ACI16 ACI1015)))")
        B.AppendLine("(IF (<(ABS(- 360 FARK1015))FARK1015)(SETQ FARK1015(ABS(- 360 FARK1015))))")
        B.AppendLine("(IF(<= FARK1510 FARK1015)(SETQ ACI1 ACI1510)(SETQ ACI1 ACI1015))")
        ' When P0 lies within 0.01 of an end, the nearest-direction pick is replaced by the
        ' direction from that end toward the other.
        B.AppendLine("(IF(<(DISTANCE P0 P10)0.01)(SETQ ACI1(*(/ 180 PI)(ANGLE P10 P15))))")
        B.AppendLine("(IF(<(DISTANCE P0 P15)0.01)(SETQ ACI1(*(/ 180 PI)(ANGLE P15 P10))))")
        ' PN1 is where the dimension arc meets the first leg: along ACI1 from P0, at the distance
        ' from P0 to P16. PN2 below is built the same way on the other line, so both points lie on
        ' one circle about P0.
        B.AppendLine("(SETQ PN1(POLAR P0 (*(/ PI 180)ACI1) (DISTANCE P0 P16)))")
        B.AppendLine("")
        B.AppendLine("(SETQ ACI16(*(/ 180 PI)(ANGLE P0 P16)))")
        B.AppendLine("(SETQ ACI1413(*(/ 180 PI)(ANGLE P14 P13)))")
        B.AppendLine("(SETQ FARK1413(ABS(- ACI16 ACI1413)))")
        B.AppendLine("(IF (<(ABS(- 360 FARK1413))FARK1413)(SETQ FARK1413(ABS(- 360 FARK1413))))")
        B.AppendLine("(SETQ ACI1314(*(/ 180 PI)(ANGLE P13 P14)))")
        B.AppendLine("(SETQ FARK1314(ABS(- ACI16 ACI1314)))")
        B.AppendLine("(IF (<(ABS(- 360 FARK1314))FARK1314)(SETQ FARK1314(ABS(- 360 FARK1314))))")
        B.AppendLine("(IF(<= FARK1413 FARK1314)(SETQ ACI2 ACI1413)(SETQ ACI2 ACI1314))")
        B.AppendLine("(IF(<(DISTANCE P0 P13)0.01)(SETQ ACI2(*(/ 180 PI)(ANGLE P13 P14))))")
        B.AppendLine("(IF(<(DISTANCE P0 P14)0.01)(SETQ ACI2(*(/ 180 PI)(ANGLE P14 P13))))")
        B.AppendLine("(SETQ PN2(POLAR P0 (*(/ PI 180)ACI2) (DISTANCE P0 P16)))")
        B.AppendLine(vbTab & ";;;;;;;;,</AÇILAR>;;;;;;;;;;;;;")
        B.AppendLine("")
        ' Draws both legs as one stroke, PN1 to P0 to PN2, with a new blue pen of width 2 whatever
        ' the entity color.
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P0)2 0) "","" (RTOS (CADR P0) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        B.AppendLine("")

        B.AppendLine(";;;;;;;;;,<OKLAR>;;;;;;;;;")
        B.AppendLine("")
        ' AN11 is the angle one arrow length covers at the arc's radius. Rotating PN1 or PN2 by it
        ' about P0 gives a point about one arrow length away along the arc. With DIMASZ 2 and
        ' radius 20, AN11 is atan 0.1, about 0.0997 radians.
        B.AppendLine("(SETQ AN11(ATAN (/ DIMASZ (DISTANCE P0 PN1))))")
        B.AppendLine("(SETQ OKSOL(POLAR P0(+(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        B.AppendLine("(SETQ OKSAG(POLAR P0(-(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        B.AppendLine("")
        ' When the arc ends are closer than three arrow lengths, the arrow bases must lie outside
        ' the span. The first test swaps the rotation sides if OKSOL and OKSAG are no farther
        ' apart than PN1 and PN2. The second test swaps again if they still are, leaving the bases
        ' farther apart than the tips.
        B.AppendLine("(IF(<(DISTANCE PN1 PN2)(* DIMASZ 3))(PROGN")
        B.AppendLine("(IF (>=(DISTANCE PN1 PN2)(DISTANCE OKSOL OKSAG))(PROGN")
        B.AppendLine("(SETQ OKSOL(POLAR P0(-(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        B.AppendLine("(SETQ OKSAG(POLAR P0(+(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        B.AppendLine("))")
        B.AppendLine("(IF (>=(DISTANCE PN1 PN2)(DISTANCE OKSOL OKSAG))(PROGN")
        B.AppendLine("(SETQ OKSOL(POLAR P0(+(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        B.AppendLine("(SETQ OKSAG(POLAR P0(-(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        B.AppendLine("))))")
        B.AppendLine("")
        ' At three arrow lengths or more, the same two tests run in reverse and leave the bases
        ' between PN1 and PN2, so the arrows point outward from inside the arc.
        B.AppendLine("(IF(>=(DISTANCE PN1 PN2)(* DIMASZ 3))(PROGN")
        B.AppendLine("(IF (>=(DISTANCE OKSOL OKSAG)(DISTANCE PN1 PN2))(PROGN")
        B.AppendLine("(SETQ OKSOL(POLAR P0(-(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        B.AppendLine("(SETQ OKSAG(POLAR P0(+(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        B.AppendLine("))")
        B.AppendLine("(IF (>=(DISTANCE OKSOL OKSAG)(DISTANCE PN1 PN2))(PROGN")
        B.AppendLine("(SETQ OKSOL(POLAR P0(+(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        B.AppendLine("(SETQ OKSAG(POLAR P0(-(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        B.AppendLine("))))")
        B.AppendLine("")
        ' Each base is widened radially by a quarter arrow length to each side. The filled
        ' triangle PN1, OKSOLUST, OKSOLALT therefore has a base half an arrow long, so DIMASZ 4
        ' gives a base of 2.
        B.AppendLine("(SETQ OKSOLUST(POLAR OKSOL(ANGLE P0 OKSOL)(/ DIMASZ 4)))")
        B.AppendLine("(SETQ OKSOLALT(POLAR OKSOL(ANGLE P0 OKSOL)(/ DIMASZ -4)))")
        B.AppendLine("(SETQ OKSAGUST(POLAR OKSAG(ANGLE P0 OKSAG)(/ DIMASZ 4)))")
        B.AppendLine("(SETQ OKSAGALT(POLAR OKSAG(ANGLE P0 OKSAG)(/ DIMASZ -4)))")
        B.AppendLine("")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSOLUST)2 0) "","" (RTOS (CADR OKSOLUST) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSOLALT)2 0) "","" (RTOS (CADR OKSOLALT) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSAGUST)2 0) "","" (RTOS (CADR OKSAGUST) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSAGALT)2 0) "","" (RTOS (CADR OKSAGALT) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;,</OKLAR>;;;;;;;;;")

        ' UZ1 is nonzero only when the arrows sit outside. The arc is then drawn 1.5 AN11 past
        ' each end, so it runs under the outside arrows.
        B.AppendLine("(IF (>=(DISTANCE OKSOL OKSAG)(DISTANCE PN1 PN2))(SETQ UZ1 (* 1.5 AN11))(SETQ UZ1 0))")
        ' The emitted arc sweeps counterclockwise, so it must start at the end that reaches the
        ' other after turning by the measured angle A42. If PN1 turned by A42 about P0 lands
        ' within 0.01 of PN2, the arc starts at PN1, and the next test covers starting at PN2.
        ' Both tests take the square's size from the P0 to PN1 distance, which by construction
        ' equals the P0 to PN2 distance.
        B.AppendLine("(IF(<=(distance(POLAR P0(+ A42(ANGLE P0 PN1))(DISTANCE P0 PN1))PN2)0.01)(PROGN")
        B.AppendLine("(CC1(strcat ""CIZ.Drawarc("" ""PEN2"" "",""")
        B.AppendLine("(rtos (-(CAR P0)(DISTANCE P0 PN1)) 2 0) "","" (rtos (-(CADR P0)(DISTANCE P0 PN1)) 2 0) "",""")
        B.AppendLine("(rtos (* 2(DISTANCE P0 PN1)) 2 0) "","" (rtos (* 2(DISTANCE P0 PN1)) 2 0) "",""")
        B.AppendLine("(rtos (*(/ 180 PI)(-(ANGLE P0 PN1)UZ1)) 2 0) "",""")
        B.AppendLine("(rtos (*(/ 180 PI)(+ A42 UZ1 UZ1)) 2 0) "")""")
        B.AppendLine("))")
        B.AppendLine("));PROGN")
        B.AppendLine("(IF(<=(distance(POLAR P0(+ A42(ANGLE P0 PN2))(DISTANCE P0 PN2))PN1)0.01)(PROGN")
        B.AppendLine("(CC1(strcat ""CIZ.Drawarc("" ""PEN2"" "",""")
        B.AppendLine("(rtos (-(CAR P0)(DISTANCE P0 PN1)) 2 0) "","" (rtos (-(CADR P0)(DISTANCE P0 PN1)) 2 0) "",""")
        B.AppendLine("(rtos (* 2(DISTANCE P0 PN1)) 2 0) "","" (rtos (* 2(DISTANCE P0 PN1)) 2 0) "",""")
        B.AppendLine("(rtos(*(/ 180 PI)(-(ANGLE P0 PN2)UZ1))2 0) "",""")
        B.AppendLine("(rtos (*(/ 180 PI)(+ A42 UZ1 UZ1)) 2 0) "")""")
        B.AppendLine("))")
        B.AppendLine("));PROGN")
        B.AppendLine("")
        ' The text follows the chord from PN1 to PN2. Angles from 91 to 270 inclusive get 180
        ' added so the text does not appear upside down: 120 becomes 300, while 90 stays 90.
        B.AppendLine("(SETQ TEXT_ACI (* (/ 180 PI) (ANGLE PN1 PN2) ))")
        B.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        ' The alignment code passed on is TC when the text point P11 lies within 0.2 of the arc's
        ' radius, and MC otherwise.
        B.AppendLine("(IF(< (ABS(-(DISTANCE P0 P11)(DISTANCE P0 P16))) 0.2) (SETQ MC ""TC"")(SETQ MC ""MC""))")
        ' The default text is the measured angle in whole degrees, so 0.7854 radians gives 45. A
        ' non-empty group 1 replaces it as written.
        B.AppendLine("(SETQ METIN1 (RTOS(*(/ 180 PI)(cdr(assoc 42 E1))) 2 0) )")
        B.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        B.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        B.AppendLine("(CC1(STRCAT")
        B.AppendLine("""TEXT_ROTATED_MC(CIZ, PB"" "", """)
        B.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        ' The text angle and height keep two decimals, while the position is rounded to whole
        ' units.
        B.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        B.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "","" (RTOS DIMTXT 2 2) "", Brushes."" RENK")
        B.AppendLine(""", , ANGLE, DX, DY)""")
        B.AppendLine("))")
        B.AppendLine("")
        ' Closes the subclass test, its PROGN, the DIMENSION test and its PROGN.
        B.AppendLine("))))")
        B.AppendLine(";;;;;;;;;;;</DIMENSION Angular>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")

        B.AppendLine(";;;;;;;;;;;<DIMENSION RADYUS>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        B.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(IF (/=(member '(100 . ""AcDbRadialDimension"") E1)NIL) (PROGN")
        B.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        B.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        B.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        B.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        ' As used here, group 10 is the circle centre, 15 is the point on the circle that the
        ' leader passes through, 11 is the text point and 42 is the radius.
        B.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        B.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        B.AppendLine("(SETQ P15 (cdr (assoc 15 E1)))")
        B.AppendLine("(SETQ P16 (POLAR P10 (ANGLE P10 P15)(DISTANCE P10 P11)))")
        B.AppendLine("(SETQ R42 (cdr (assoc 42 E1)))")
        B.AppendLine("")
        B.AppendLine("")
        B.AppendLine(vbTab & ";;;;;DIŞ NOKTA;;;")
        ' P17 is the far end of the leader, DIMASZ past the text distance from P15. It goes toward
        ' the centre when the angles from P15 to P10 and to P11 differ by at most π/2, and
        ' away from it otherwise.
        B.AppendLine("(IF(>=(COS (-(ANGLE P15 P10)(ANGLE P15 P11)))0)")
        B.AppendLine("(SETQ P17(POLAR P15(ANGLE P15 P10)(+ DIMASZ(DISTANCE P15 P11))))")
        B.AppendLine("(SETQ P17(POLAR P15(ANGLE P10 P15)(+ DIMASZ(DISTANCE P15 P11))))")
        B.AppendLine(")")
        B.AppendLine(";(SETQ P18 (POLAR P15(ANGLE P15 P17)DIMASZ))")
        B.AppendLine(";(SETQ P19 (POLAR P18(ANGLE P15 P17)(/(DISTANCE P18 P17)2)))")
        B.AppendLine(";;;;;DIŞ NOKTA;;;")
        B.AppendLine("")
        ' The text runs along the leader from P17 back to P15, flipped by 180 between 91 and 270
        ' degrees, as in the angular case.
        B.AppendLine("(SETQ TEXT_ACI (* (/ 180 PI) (ANGLE P17 P15) ))")
        B.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        ' TC is chosen when the text point lies on the line through P15 and P10 in either
        ' direction, with the angle difference at P15 within 0.001 radians.
        B.AppendLine("(IF(<=(MIN(abs(-(ANGLE P15 P11)(ANGLE P15 P10)))(abs(-(ANGLE P15 P11)(ANGLE P10 P15))))0.001)")
        B.AppendLine("(SETQ MC ""TC"")(SETQ MC ""MC"")")
        B.AppendLine(")")
        ' The default text is R followed by the radius to two decimals, so a radius of 7.25 gives
        ' R7.25. A non-empty group 1 replaces it.
        B.AppendLine("(SETQ METIN1 (STRCAT ""R""(RTOS(cdr(assoc 42 E1)) 2 2)) )")
        B.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        B.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        B.AppendLine("(CC1(STRCAT")
        B.AppendLine("""TEXT_ROTATED_MC(CIZ, PB"" "", """)
        B.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        B.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        B.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "","" (RTOS DIMTXT 2 2) "", Brushes."" RENK")
        B.AppendLine(""", , ANGLE, DX, DY)""")
        B.AppendLine("))")
        B.AppendLine("")
        ' The leader is one polyline from the centre, through the circle point, to P17. Pen2
        ' resolves to the PEN2 declared in the generated function because VB ignores case.
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P17)2 0) "","" (RTOS (CADR P17) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(Pen2, P1.ToArray)""))")
        B.AppendLine("")
        ' When the text point is nearer to P15 than to the centre, the arrow base P15A is placed
        ' one arrow length beyond the circle, outward along the centre-to-P15 direction. Otherwise
        ' the next block places it one arrow length inward. In both cases the tip is P15.
        B.AppendLine("(IF(<(DISTANCE P15 P11)(DISTANCE P10 P11))(PROGN")
        B.AppendLine("(SETQ P15A(POLAR P15 (ANGLE P10 P15) DIMASZ ))")
        ' P15B and P15C lie a quarter arrow length to each side of P15A, across the direction from
        ' the centre to the text point, giving a base half an arrow long.
        B.AppendLine("(SETQ P15B(POLAR P15A (-(ANGLE P10 P11)(/ pi 2)) (/ DIMASZ 4.0) ))")
        B.AppendLine("(SETQ P15C(POLAR P15B (+(ANGLE P10 P11)(/ pi 2)) (* 2(/ DIMASZ 4.0)) ))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15B)2 0) "","" (RTOS (CADR P15B) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15C)2 0) "","" (RTOS (CADR P15C) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("))")
        B.AppendLine("")

        B.AppendLine("(IF(>=(DISTANCE P15 P11)(DISTANCE P10 P11))(PROGN")
        B.AppendLine("(SETQ P15A(POLAR P15 (ANGLE P15 P10) DIMASZ ))")
        B.AppendLine("(SETQ P15B(POLAR P15A (-(ANGLE P10 P11)(/ pi 2)) (/ DIMASZ 4.0) ))")
        B.AppendLine("(SETQ P15C(POLAR P15B (+(ANGLE P10 P11)(/ pi 2)) (* 2(/ DIMASZ 4.0)) ))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15B)2 0) "","" (RTOS (CADR P15B) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15C)2 0) "","" (RTOS (CADR P15C) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("))")
        B.AppendLine("")

        B.AppendLine("));PROGN")
        B.AppendLine("));DIMENSION")
        B.AppendLine(";;;;;;;;;;;</DIMENSION RADYUS>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")

        B.AppendLine("")
        B.AppendLine(";;;;;;;;;;;<DIMENSION HORIZANTAL>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        B.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' A rotated dimension's entity list carries both the aligned and the rotated subclass
        ' markers, so requiring both selects rotated dimensions, including horizontal and vertical
        ' ones. The aligned block further down requires the first marker and rejects the second.
        B.AppendLine("(IF (and")
        B.AppendLine("(/=(member '(100 . ""AcDbAlignedDimension"") E1)NIL)")
        B.AppendLine("(/=(member '(100 . ""AcDbRotatedDimension"") E1)NIL)")
        B.AppendLine(")")
        B.AppendLine("(PROGN")
        B.AppendLine("")
        B.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        B.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        B.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        B.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        B.AppendLine("")
        ' As used here, group 10 is the dimension line's end on the P14 side, 13 and 14 are the
        ' measured points, 42 is the measured length and 50 is the dimension line's rotation in
        ' radians.
        B.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        B.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        B.AppendLine("(SETQ P13 (cdr (assoc 13 E1)))")
        B.AppendLine("(SETQ P14 (cdr (assoc 14 E1)))")
        B.AppendLine("(SETQ P42 (cdr (assoc 42 E1)))")
        B.AppendLine("(SETQ A50 (cdr (assoc 50 E1)))")
        B.AppendLine("")
        ' PN1 and PN2 are the dimension line's end points. PN2 lies one measured length from P10,
        ' at a right angle to the direction from P10 to P14. Of the two candidates, the one whose
        ' direction to P13 matches P10 to P14 within 0.001 radians is kept.
        B.AppendLine("(SETQ PN1 P10)")
        B.AppendLine("(SETQ PN2A(POLAR P10(-(ANGLE P10 P14)(/ PI 2))P42 ))")
        B.AppendLine("(SETQ PN2B(POLAR P10(+(ANGLE P10 P14)(/ PI 2))P42 ))")
        B.AppendLine("(IF(<=(ABS(-(ANGLE P10 P14)(ANGLE PN2A P13)))0.001)(SETQ PN2 PN2A))")
        B.AppendLine("(IF(<=(ABS(-(ANGLE P10 P14)(ANGLE PN2B P13)))0.001)(SETQ PN2 PN2B))")
        ' For rotations of exactly 0 and π/2, PN2 is built from coordinates instead. With rotation
        ' 0, P10 (0,20) and P13 (50,0), PN2 is (50,20). These tests use = on reals, so they match
        ' only when group 50 holds exactly those values.
        B.AppendLine("(IF(= A50 (/ PI 2))(SETQ PN2(LIST (CAR P10)(CADR P13))))")
        B.AppendLine("(IF(= A50 0)(SETQ PN2(LIST (CAR P13)(CADR P10))))")
        B.AppendLine("")
        B.AppendLine("")
        ' The extension lines run from the measured points past the dimension line by DIMEXE, both
        ' in the direction from P14 to PN1. When P14 is within 0.1 of PN1 that direction is
        ' undefined, so the overshoot is dropped.
        B.AppendLine("(SETQ PN1EXE(POLAR PN1 (ANGLE P14 PN1)DIMEXE))")
        B.AppendLine("(SETQ PN2EXE(POLAR PN2 (ANGLE P14 PN1)DIMEXE))")
        B.AppendLine("(IF (<(DISTANCE PN1 P14)0.1)(SETQ PN1EXE PN1))")
        B.AppendLine("(IF (<(DISTANCE PN1 P14)0.1)(SETQ PN2EXE PN2))")
        B.AppendLine("")
        ' These are the arrow points along the dimension line. ASZ0 lies one arrow length inside
        ' each end, ASZ1 one length outside and ASZ2 two lengths outside, while EN1 and EN2 sit a
        ' quarter length to either side across A50. With PN1 (0,0), PN2 (10,0), DIMASZ 2 and A50
        ' 0, PN1ASZ0 is (2,0) with corners (2,0.5) and (2,-0.5), PN1ASZ1 is (-2,0) and PN1ASZ2 is
        ' (-4,0).
        B.AppendLine("(SETQ PN1ASZ0(POLAR PN1 (ANGLE PN2 PN1) (* -1 DIMASZ) ))")
        B.AppendLine("(SETQ PN1ASZ0EN1(POLAR PN1ASZ0 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("(SETQ PN1ASZ0EN2(POLAR PN1ASZ0 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("(SETQ PN2ASZ0(POLAR PN2 (ANGLE PN1 PN2) (* -1 DIMASZ) ))")
        B.AppendLine("(SETQ PN2ASZ0EN1(POLAR PN2ASZ0 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("(SETQ PN2ASZ0EN2(POLAR PN2ASZ0 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("")
        B.AppendLine("(SETQ PN1ASZ1(POLAR PN1 (ANGLE PN2 PN1) (* 1 DIMASZ) ))")
        B.AppendLine("(SETQ PN1ASZ1EN1(POLAR PN1ASZ1 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("(SETQ PN1ASZ1EN2(POLAR PN1ASZ1 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("(SETQ PN2ASZ1(POLAR PN2 (ANGLE PN1 PN2) (* 1 DIMASZ) ))")
        B.AppendLine("(SETQ PN2ASZ1EN1(POLAR PN2ASZ1 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("(SETQ PN2ASZ1EN2(POLAR PN2ASZ1 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        B.AppendLine("")
        B.AppendLine("(SETQ PN1ASZ2(POLAR PN1 (ANGLE PN2 PN1) (* 2 DIMASZ) ))")
        B.AppendLine("(SETQ PN2ASZ2(POLAR PN2 (ANGLE PN1 PN2) (* 2 DIMASZ) ))")
        B.AppendLine("")
        ' The text angle is the dimension's rotation, not the direction between the measured
        ' points, flipped by 180 between 91 and 270 degrees.
        B.AppendLine("(SETQ TEXT_ACI (* (/ 180 PI) (cdr (assoc 50 E1)) ))")
        B.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        B.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        ' The default text is the measured length to two decimals. A non-empty group 1 replaces
        ' it.
        B.AppendLine("(SETQ METIN1 (RTOS(cdr (assoc 42 E1)) 2 2) )")
        B.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        B.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        ' TC is chosen when the text point lies on the dimension line in the PN1 to PN2 direction,
        ' within 0.001 radians.
        B.AppendLine("(IF(<(abs(-(ANGLE PN1 P11)(ANGLE PN1 PN2)))0.001) (SETQ MC ""TC"")(SETQ MC ""MC""))")
        B.AppendLine("(CC1(STRCAT")
        B.AppendLine("""TEXT_ROTATED_MC(CIZ, PB"" "", """)
        B.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        B.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        B.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "","" (RTOS DIMTXT 2 2) "", Brushes."" RENK")
        B.AppendLine(""", , ANGLE, DX, DY)""")
        B.AppendLine("))")
        B.AppendLine("")
        ' One stroke draws both extension lines and the dimension line: from P14 to its overshoot,
        ' back to PN1, across to PN2, out to the other overshoot, and back to P13.
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P14)2 0) "","" (RTOS (CADR P14) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1EXE)2 0) "","" (RTOS (CADR PN1EXE) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2EXE)2 0) "","" (RTOS (CADR PN2EXE) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P13)2 0) "","" (RTOS (CADR P13) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        B.AppendLine("")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;;;;<İÇ OKLAR OK1-OK2>;;;;;;;;;;;;,")
        ' When the ends are three or more arrow lengths apart, the arrows stay inside, with tips
        ' at the ends and bases on ASZ0. Shorter spans use the block below.
        B.AppendLine("(IF(>=(DISTANCE PN1 PN2)(* 3 DIMASZ))(PROGN")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ0EN1)2 0) "","" (RTOS (CADR PN1ASZ0EN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ0EN2)2 0) "","" (RTOS (CADR PN1ASZ0EN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ0EN1)2 0) "","" (RTOS (CADR PN2ASZ0EN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ0EN2)2 0) "","" (RTOS (CADR PN2ASZ0EN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("))")
        B.AppendLine(";;;;;;;;;;;;</İÇ OKLAR OK1-OK2>;;;;;;;;;;;;,")

        B.AppendLine(";;;;;;;;;;;;<DIŞ OKLAR OK1-OK2>;;;;;;;;;;;;,")
        ' For a short span, the arrow bases go outside on ASZ1. A line also extends the dimension
        ' line from two arrow lengths outside one end to two outside the other, and then on to
        ' PTEXTUZN.
        B.AppendLine("(IF(<(DISTANCE PN1 PN2)(* 3 DIMASZ))(PROGN")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ1EN1)2 0) "","" (RTOS (CADR PN1ASZ1EN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ1EN2)2 0) "","" (RTOS (CADR PN1ASZ1EN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ1EN1)2 0) "","" (RTOS (CADR PN2ASZ1EN1) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ1EN2)2 0) "","" (RTOS (CADR PN2ASZ1EN2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine(";;;;;;;DIŞ OK ÇİZGİ ÇIKINTILARI;;;;")
        ' PTEXTUZN reaches toward the text from whichever end's direction to P11 is closer to the
        ' dimension line's direction, stopping one arrow length past the text distance. With PN1
        ' (0,0), PN2 (5,0), P11 (12,0) and DIMASZ 2, FARK1 is 0 and FARK2 is π. PTEXTUZN is then
        ' (14,0), and the line runs through (-4,0), (7,0) and (14,0).
        B.AppendLine("(SETQ FARK1(ABS(-(ANGLE PN1 PN2)(ANGLE PN1 P11))))")
        B.AppendLine("(SETQ FARK2(ABS(-(ANGLE PN2 PN1)(ANGLE PN2 P11))))")
        B.AppendLine("(IF (<= FARK1 FARK2)")
        B.AppendLine("(SETQ PTEXTUZN(POLAR PN1(ANGLE PN1 PN2)(+ DIMASZ(DISTANCE" & vbTab & "PN1 P11))))")
        B.AppendLine("(SETQ PTEXTUZN(POLAR PN2(ANGLE PN2 PN1)(+ DIMASZ(DISTANCE" & vbTab & "PN2 P11))))")
        B.AppendLine(")")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ2)2 0) "","" (RTOS (CADR PN1ASZ2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ2)2 0) "","" (RTOS (CADR PN2ASZ2) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PTEXTUZN)2 0) "","" (RTOS (CADR PTEXTUZN) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")

        B.AppendLine("))")
        B.AppendLine(";;;;;;;;;;;;</DIŞ OKLAR OK1-OK2>;;;;;;;;;;;;,")
        B.AppendLine("")
        B.AppendLine("));PROGN")
        B.AppendLine("));DIMENSION")
        B.AppendLine(";;;;;;;;</DIMENSION HORIZANTAL>;;;;;;;;;;;;;;;;,,")

        B.AppendLine(";;;;;;;;;;;<DIMENSION ALIGNED>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        B.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )))")
        ' Only dimensions with the aligned marker and without the rotated one reach this block.
        B.AppendLine("(IF (and")
        B.AppendLine("(/=(member '(100 . ""AcDbAlignedDimension"") E1)NIL)")
        B.AppendLine("( =(member '(100 . ""AcDbRotatedDimension"") E1)NIL)")
        B.AppendLine(")")
        B.AppendLine("(PROGN")
        B.AppendLine("")
        B.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        B.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        B.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        B.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        B.AppendLine("")
        B.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        B.AppendLine("(SETQ P13 (cdr (assoc 13 E1)))")
        B.AppendLine("(SETQ P14 (cdr (assoc 14 E1)))")
        ' P15 is P10 moved by the vector from P14 to P13, so P10 to P15 is the dimension line,
        ' parallel to and as long as the span of the measured points. With P14 (0,0), P13 (10,0)
        ' and P10 (0,5), P15 is (10,5).
        B.AppendLine("(SETQ P15 (POLAR P10 (ANGLE P14 P13) (DISTANCE P14 P13) ))")
        B.AppendLine("")
        ' The text follows the direction from P13 to P14. In the example above that is 180, which
        ' the flip turns into 360.
        B.AppendLine("(setq TEXT_ACI (* (/ 180 PI) (angle P13 P14) ))")
        B.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        B.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        B.AppendLine("(SETQ METIN1 (RTOS(cdr (assoc 42 E1)) 2 2) )")
        B.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        B.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        B.AppendLine("")
        ' TC is chosen when the text point lies on the dimension line from P10 toward P15, within
        ' 0.001 radians.
        B.AppendLine("(IF(<(ABS(-(ANGLE P10 P11)(ANGLE P10 P15)))0.001) (SETQ MC ""TC"")(SETQ MC ""MC""))")
        B.AppendLine("(CC1(STRCAT")
        B.AppendLine("""TEXT_ROTATED_MC(CIZ, PB"" "", """)
        B.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        B.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        B.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "",""")
        B.AppendLine("(RTOS DIMTXT 2 2) "", Brushes."" RENK "", , ANGLE, DX, DY)""")
        B.AppendLine("))")
        B.AppendLine("")
        ' P15 is rebuilt with the same formula. The overshoot points sit DIMEXE beyond the
        ' dimension line, on the side away from the measured points, along the P14 to P10
        ' direction.
        B.AppendLine("(SETQ P15 (POLAR P10 (ANGLE P14 P13) (DISTANCE P14 P13) ))")
        B.AppendLine("(SETQ P15A (POLAR P15 (ANGLE P14 P10) DIMEXE ))")
        B.AppendLine("(SETQ P10A(POLAR P10 (ANGLE P14 P10) DIMEXE ))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P14)2 0) "","" (RTOS (CADR P14) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10A)2 0) "","" (RTOS (CADR P10A) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15A)2 0) "","" (RTOS (CADR P15A) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P13)2 0) "","" (RTOS (CADR P13) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        B.AppendLine("")
        ' Each arrow's base starts one arrow length inside its end. When the measured span is
        ' under four arrow lengths, the base moves outside, and a line is drawn from two arrow
        ' lengths beyond P10 to two beyond P15.
        B.AppendLine("(SETQ P10B(POLAR P10 (ANGLE P14 P13) DIMASZ ))")
        B.AppendLine("(IF(<(DISTANCE P13 P14)(* 4 DIMASZ))(PROGN")
        B.AppendLine("(SETQ P10B(POLAR P10 (ANGLE P15 P10) DIMASZ ))")
        B.AppendLine("(SETQ P10E(POLAR P10 (ANGLE P13 P14) (* 2 DIMASZ) ))")
        B.AppendLine("(SETQ P15E(POLAR P15 (ANGLE P14 P13) (* 2 DIMASZ) ))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10E)2 0) "","" (RTOS (CADR P10E) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15E)2 0) "","" (RTOS (CADR P15E) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        B.AppendLine("))")
        ' P10C and P10D lie a fifth of an arrow length to either side of the base, along the P10
        ' to P14 direction, so the base is two fifths of an arrow long and DIMASZ 5 gives 2.
        B.AppendLine("(SETQ P10C(POLAR P10B (ANGLE P10 P14) (/ DIMASZ 5.0) ))")
        B.AppendLine("(SETQ P10D(POLAR P10C (ANGLE P14 P10) (* 2(/ DIMASZ 5.0)) ))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10C)2 0) "","" (RTOS (CADR P10C) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10D)2 0) "","" (RTOS (CADR P10D) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine("")
        ' The arrow at P15 is placed the same way, under the same four-length rule.
        B.AppendLine("(SETQ P15B(POLAR P15 (ANGLE P13 P14) DIMASZ ))")
        B.AppendLine("(IF(<(DISTANCE P13 P14)(* 4 DIMASZ))(PROGN")
        B.AppendLine("(SETQ P15B(POLAR P15 (ANGLE P10 P15) DIMASZ ))")
        B.AppendLine("))")
        B.AppendLine("(SETQ P15C(POLAR P15B (ANGLE P10 P14) (/ DIMASZ 5.0) ))")
        B.AppendLine("(SETQ P15D(POLAR P15C (ANGLE P14 P10) (* 2(/ DIMASZ 5.0)) ))")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15C)2 0) "","" (RTOS (CADR P15C) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15D)2 0) "","" (RTOS (CADR P15D) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        B.AppendLine(";;;;;;;<DIŞ OK ÇİZGİ ÇIKINTILARI>;;;;")
        ' PTEXTUZN is chosen as in the rotated case. Here the line always starts at P10, and it is
        ' drawn whatever the span, since it lies outside the short-span test.
        B.AppendLine("(SETQ FARK1(ABS(-(ANGLE P10 P15)(ANGLE P10 P11))))")
        B.AppendLine("(SETQ FARK2(ABS(-(ANGLE P15 P10)(ANGLE P15 P11))))")
        B.AppendLine("(IF (<= FARK1 FARK2)")
        B.AppendLine("(SETQ PTEXTUZN(POLAR P10(ANGLE P10 P15)(+ DIMASZ(DISTANCE" & vbTab & "P10 P11))))")
        B.AppendLine("(SETQ PTEXTUZN(POLAR P15(ANGLE P15 P10)(+ DIMASZ(DISTANCE" & vbTab & "P15 P11))))")
        B.AppendLine(")")
        B.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PTEXTUZN)2 0) "","" (RTOS (CADR PTEXTUZN) 2 0) ""))""))")
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        B.AppendLine(";;;;;;;</DIŞ OK ÇİZGİ ÇIKINTILARI>;;;;")
        B.AppendLine("));PROGN")
        B.AppendLine("));DIMENSION")
        B.AppendLine(";;;;;;;;</DIMENSION ALIGNED>;;;;;;;;;;;;;;;;")

        B.AppendLine(";;;;;;;;;;;;;;;<MTEXT>;;;;;;;;;;;;;;;;;;;;;;;;")
        ' MTEXT is exported like TEXT, except for how the alignment and position are read.
        B.AppendLine("(IF (= AD ""MTEXT"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(setq fontname(cdr(assoc 7 E1) ))")
        B.AppendLine("(setq fontsize (cdr(assoc 40 E1) ))")
        B.AppendLine("(setq fontsizes(rtos fontsize 2 0))")
        B.AppendLine("")
        ' Attachment codes in group 71 map by column: 1, 4 and 7 give ML; 2, 5 and 8 give MC; 3, 6
        ' and 9 give MR. The vertical part of the attachment is not passed on.
        B.AppendLine("(IF (member (cdr(assoc 71 E1)) '(1 4 7))(SETQ ALIGMENT ""ML""))")
        B.AppendLine("(IF (member (cdr(assoc 71 E1)) '(2 5 8))(SETQ ALIGMENT ""MC""))")
        B.AppendLine("(IF (member (cdr(assoc 71 E1)) '(3 6 9))(SETQ ALIGMENT ""MR""))")
        B.AppendLine("")
        ' The MTEXT position is read from group 10, where TEXT uses group 11 unless left justified.
        B.AppendLine("(setq x1(car(cdr (assoc 10 E1))))")
        B.AppendLine("(setq y1(cadr(cdr (assoc 10 E1))))")
        B.AppendLine("(setq ACI(cdr (assoc 50 E1)))")
        B.AppendLine("(setq ACI(* (/ 180 PI)ACI) )")
        B.AppendLine("")
        B.AppendLine("(setq YAZI(cdr (assoc 1 E1)))")
        ' Quotes are doubled as in the TEXT block, and the content of group 1 goes out as stored
        ' in the entity.
        B.AppendLine("(SETQ QN 0)(WHILE (SETQ QN (vl-string-search (CHR 34) YAZI QN))(SETQ YAZI (vl-string-subst (STRCAT (CHR 34)(CHR 34)) (CHR 34) YAZI QN) QN (+ QN 2)))")
        B.AppendLine("(setq X1S(rtos x1 2 0))")
        B.AppendLine("(setq Y1S(rtos y1 2 0))")
        B.AppendLine("(setq ACIS(rtos ACI 2 0))")
        B.AppendLine(";;;;;;;;;;;WW")
        B.AppendLine("(CC1(STRCAT")
        B.AppendLine("")
        B.AppendLine("""TEXT_ROTATED_MC(CIZ, PB"" "",""")
        B.AppendLine("(CHR 34) YAZI (CHR 34) "",""")
        B.AppendLine("ACIS "","" X1S "","" Y1S "",""")
        B.AppendLine("(CHR 34) ALIGMENT (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "",""")
        B.AppendLine("fontsizes "","" ""Brushes."" RENK "", , ANGLE, DX, DY)""")
        B.AppendLine("))")
        ' Clearing AD ends matching for this entity, since no later block tests for an empty type.
        B.AppendLine("(setq AD """")")
        B.AppendLine("));MTEXT")
        B.AppendLine(";;;;;;;;;;;;;;;</MTEXT>;;;;;;;;;;;;;;;;;;;;;;;;")

        B.AppendLine(";;;;;;;;;;;;;<CIRCLE>;;;;;;;;;")
        B.AppendLine("(IF (= AD ""CIRCLE"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(setq P10(cdr (assoc 10 E1)))")
        B.AppendLine("(setq P40(cdr (assoc 40 E1)))")
        ' A circle is drawn as an ellipse in its bounding square. Centre (30,40) and radius 5 give
        ' CIZ.DrawEllipse(PEN1,25,35,10,10).
        B.AppendLine("(setq CAP (* P40 2.0))")
        B.AppendLine("(setq P10E(LIST (-(CAR P10)(/ CAP 2)) (-(CADR P10)(/ CAP 2)) ))")
        B.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        B.AppendLine("(SETQ PEN ""PEN1"")")
        B.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        B.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        B.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        B.AppendLine("")
        B.AppendLine("")
        B.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        B.AppendLine("(SETQ PEN ""PEN1"")")
        B.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        B.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        B.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        B.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        B.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        B.AppendLine("")
        B.AppendLine("(CC1(strcat ""CIZ.DrawEllipse("" PEN "",""")
        B.AppendLine(vbTab & vbTab & "(RTOS(CAR P10E)2 0) "","" (RTOS(CADR P10E)2 0) "",""")
        B.AppendLine(vbTab & vbTab & "(RTOS CAP 2 0) "","" (RTOS CAP 2 0) "")""")
        B.AppendLine(vbTab & "))")
        B.AppendLine("));CIRCLE")
        B.AppendLine(";;;;;;;;;;;;</CIRCLE>;;;;;;;;,")

        B.AppendLine(";;;;;;;;;;;;;<LINE>;;;;;;;;;;;;;;;;;;;;")
        B.AppendLine("(IF (= AD ""LINE"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        B.AppendLine("(setq P10 (CDR(assoc 10 E1)))")
        B.AppendLine("(setq P11 (CDR(assoc 11 E1)))")
        B.AppendLine("")
        B.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        B.AppendLine("(SETQ PEN ""PEN1"")")
        B.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        B.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        B.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        B.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        B.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        ' A line goes out as CIZ.DrawLine with its two end points rounded to whole units, so (0,0)
        ' to (10.6,5) gives 0,0,11,5.
        B.AppendLine("(CC1(strcat ""CIZ.DrawLine("" PEN "",""")
        B.AppendLine(vbTab & vbTab & "(RTOS(CAR P10)2 0) "","" (RTOS(CADR P10)2 0) "",""")
        B.AppendLine(vbTab & vbTab & "(RTOS(CAR P11)2 0) "","" (RTOS(CADR P11)2 0) "")""")
        B.AppendLine("))")
        B.AppendLine("));LINE")
        B.AppendLine(";;;;;;;;;;;;</LINE>;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;;;;<LWPOLYLINE>;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        B.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        B.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' Group 70 closes the outline when its bit 1 is set, and the first vertex is then
        ' appended at the end.
        B.AppendLine("(SETQ KAPALI(cdr(assoc 70 E1 )))")
        B.AppendLine("")
        B.AppendLine(";;;;;;N1")
        ' N1 collects one list (x y bulge) per vertex. It relies on each vertex's group 10 coming
        ' before its group 42 in the entity list: 10 adds x and y to SAT1, and 42 adds the bulge,
        ' pushes SAT1 onto N1 and empties it. A square with one bulge of 1 gives N1 such as ((0 0
        ' 0) (10 0 1) (10 10 0) (0 10 0)).
        B.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        B.AppendLine("(FOREACH O E1")
        B.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        B.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        B.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        B.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        B.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        B.AppendLine(");FOREACH")
        B.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")
        B.AppendLine(";;;;N1")
        B.AppendLine("")
        B.AppendLine(";;;;N2")
        ' N2 holds one item per segment between consecutive N1 entries, one fewer than the length
        ' of N1. For the closed square above that makes four segments, with the copied first
        ' vertex supplying the last end. A straight segment is (0 x1 y1 x2 y2). An arc segment
        ' also carries the centre's x and y and the offset from start to centre.
        B.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        B.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        B.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        B.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        B.AppendLine("(SETQ BUL(CADDR P1))")
        B.AppendLine("")
        B.AppendLine("(if (/= BUL 0)(PROGN")
        ' This finds the centre from the bulge. h is the arc height, and r is the radius: half the
        ' chord over the sine of half the included angle 4 atan bulge. a is the angle at P1
        ' between the chord and the centre, added for a positive bulge and subtracted for a
        ' negative one. From (10,0) to (10,10) with bulge 1: dist 10, h 5, r 5, b π/2, a 0, giving
        ' centre (10,5).
        B.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        B.AppendLine("h (* dist 0.5 (abs bul))")
        B.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        B.AppendLine("b (angle p1 p2)")
        B.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        B.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        B.AppendLine("c (polar p1 a r)")
        B.AppendLine(")")
        B.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        B.AppendLine("BUL")
        B.AppendLine("(CAR P1)(CADR P1)")
        B.AppendLine("(CAR P2)(CADR P2)")
        B.AppendLine("(CAR C)(CADR C)")
        B.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        B.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")
        B.AppendLine("))))")
        B.AppendLine("));(/= BUL 0)")
        B.AppendLine("")
        B.AppendLine("(if (= BUL 0)(PROGN")
        B.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        B.AppendLine("BUL")
        B.AppendLine("(CAR P1)(CADR P1)")
        B.AppendLine("(CAR P2)(CADR P2)")
        B.AppendLine("))))")
        B.AppendLine("));(= BUL 0)")
        B.AppendLine("")
        B.AppendLine("(SETQ R1(+ R1 1))")
        B.AppendLine("));REPEAT N1")
        B.AppendLine("")
        B.AppendLine(";;;;N2;;;;;;;;;;;;;;")
        B.AppendLine("")
        ' NN counts segments so that only the first one starts a new P1 list with its start point.
        ' Later segments add only their arc points and end point, so shared vertices are not
        ' repeated.
        B.AppendLine("(SETQ NN 0)")
        B.AppendLine("(FOREACH O N2")
        B.AppendLine("(setq o1 o)")
        B.AppendLine("(IF (= NN 0)(PROGN")
        B.AppendLine("(SETQ X1(NTH 1 O))(SETQ Y1(NTH 2 O))")
        B.AppendLine(";(setq y1(* Y1 -1))")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;;;;;;")
        B.AppendLine("")
        ' VB leaves the \n as written, and LISP reads it as a newline, so the file gets a blank
        ' line before each polyline's list.
        B.AppendLine("(CC1(STRCAT ""\nP1 = New List(Of Point)"" ))")
        ' Polyline points keep two decimals, unlike the other entities, which are rounded to whole
        ' units.
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;CIZGILER;;;;;;")
        ' An arc segment (bulge not 0) first adds 15 points along its arc, around the centre in
        ' items 5 and 6, a sixteenth of its included angle 4 atan(bulge) apart; its end point
        ' follows, so the arc is drawn as an arc and not as its chord.
        Dim YAY As String = "(IF (/= (CAR O)0)(PROGN (SETQ YMRK(LIST (NTH 5 O)(NTH 6 O)) YACI(ANGLE YMRK(LIST (NTH 1 O)(NTH 2 O))) YYAR(DISTANCE YMRK(LIST (NTH 1 O)(NTH 2 O))) YSAY 1)(REPEAT 15 (SETQ YNOK(POLAR YMRK(+ YACI(* YSAY(ATAN (CAR O))0.25))YYAR) YSAY(+ YSAY 1))(CC1(STRCAT ""P1.Add(New Point("" (RTOS (CAR YNOK) 2 2) "","" (RTOS (CADR YNOK) 2 2) ""))"" )))))"
        B.AppendLine(YAY)
        ' T is always true, so the first segment's end point is always added after any arc points.
        B.AppendLine("(IF T (PROGN")
        B.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        B.AppendLine(";(setq y1(* Y1 -1))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        B.AppendLine("))")
        B.AppendLine(";;;;;;CIZGILER;;;;;;;;")
        B.AppendLine("")
        B.AppendLine("))")
        B.AppendLine("")
        B.AppendLine("(IF (> NN 0)(PROGN")
        B.AppendLine("(IF (= (CAR O)0) (PROGN")
        B.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        B.AppendLine(";(setq y1(* Y1 -1))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        B.AppendLine("))")
        B.AppendLine("(IF (/= (CAR O)0) (PROGN")
        B.AppendLine(YAY)
        B.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        B.AppendLine(";(setq y1(* Y1 -1))")
        B.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        B.AppendLine("))")
        B.AppendLine("));(> NN 0)")
        B.AppendLine("")
        B.AppendLine("(SETQ NN(+ NN 1))")
        B.AppendLine(");FOREACH N2")
        B.AppendLine(";;;;;;;;")
        B.AppendLine("")
        B.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        B.AppendLine("(SETQ PEN ""PEN1"")")
        B.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        B.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        B.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        B.AppendLine("")
        B.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        B.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        B.AppendLine("")
        ' The whole outline is one DrawLines call with the layer pen, after the color switch
        ' above.
        B.AppendLine("(CC1(STRCAT ""CIZ.DrawLines("" PEN "", P1.ToArray)"" ))")
        B.AppendLine("));LWPOLYLINE")
        B.AppendLine(vbTab & ";;;;;;;;;;;;</LWPOLYLINE>;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        ' Advances SIRA and closes the REPEAT body. It must stay after every block so that all of
        ' them see the same entity.
        B.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT")
        B.AppendLine(")")
        B.AppendLine("")
        B.AppendLine(";;;;;;;;;;;<END>;;;;;;;;;;;;;;;;;;;;;;;;")
        ' After the loop, the generated function shows the bitmap in the target box and returns
        ' it.
        B.AppendLine("(CC1(STRCAT ""PB.Image = RESIM"" ))")
        B.AppendLine("(CC1(STRCAT ""RETURN RESIM"" ))")
        B.AppendLine("(CC1(STRCAT ""END FUNCTION"" ))")
        B.AppendLine("")
        ' Writes C1 to the output file one line at a time. Opening with "w" replaces any earlier
        ' export of the same drawing.
        B.AppendLine("(setq F1(open (STRCAT DIZIN DOSYA) ""w""))")
        B.AppendLine("(FOREACH O C1")
        B.AppendLine(";(PRINC(STRCAT O ""\n""))")
        B.AppendLine("(PRINC(STRCAT O ""\n"")F1)")
        B.AppendLine(");FOREACH")
        B.AppendLine("(CLOSE F1)")
        B.AppendLine("")
        ' PRINC with no argument ends without echoing a value. startapp then passes the quoted
        ' path to explorer, and the quotes keep a path with spaces together as one argument.
        B.AppendLine("(PRINC (STRCAT DIZIN DOSYA))(PRINC)")
        B.AppendLine("(startapp (strcat ""explorer "" (chr 34) DIZIN DOSYA (chr 34)))")
        B.AppendLine("(PRINC)")
        B.AppendLine(";;;;;;;;;;;</END>;;;;;;;;;;;;;;;;;;;;;;;;")
        B.AppendLine(")")
        ' The lines after the defun are command input. VBC names the command defined above, and
        ' ALL answers the ssget prompt, so feeding the text line by line to the command line loads
        ' the command, runs it and selects every object.
        B.AppendLine("VBC")
        B.AppendLine("ALL")
        B.AppendLine("")
        ' The same text goes to the Windows Forms clipboard and back to the caller.
        ' Clipboard.SetText must run on an STA thread.
        Clipboard.SetText(B.ToString)
        Return B.ToString
    End Function
End Class
