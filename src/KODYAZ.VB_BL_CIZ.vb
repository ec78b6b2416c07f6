' Builds the source of an AutoLISP command, VBCIZ, puts it on the clipboard and returns it;
' ACAD_LSP_VB_VBCIZ joins it after the text of VB_BL. Run inside AutoCAD, the command takes a
' selection and reads each entity's DXF groups. Through CC1 it appends lines of Visual Basic GDI+
' code to the global list C1: a function header with transforms and pens, then drawing calls for
' each line, circle, arc, lightweight polyline, solid, text, multiline text or angular, radial,
' rotated or aligned dimension, then Restore and End Function. The lines go to a text file beside
' the drawing. PEN, RENK and RENKSON are globals shared by all entity branches.
Imports System.Text
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class KODYAZ
    Inherits Form

    ''' <summary>
    ''' Each AppendLine adds one line of AutoLISP source, so no geometry is worked out here; it all
    ''' happens later inside AutoCAD. Quotes of the LISP code are doubled inside these Visual Basic
    ''' literals, and LISP strings that carry Visual Basic text write their own quote marks as (CHR
    ''' 34). The finished text is both put on the clipboard and returned.
    ''' </summary>
    Function VB_BL_CIZ() As String
        '///////////////////////////////////////////////////////
        Dim CMDLST As New StringBuilder
        '///////////////////////////////////////////////////////
        CMDLST.AppendLine("(DEFUN CC1(TEXT1)")
        CMDLST.AppendLine("(IF (= C1 NIL)(SETQ C1(LIST)))")
        CMDLST.AppendLine("(SETQ C1(APPEND C1(LIST TEXT1)))")
        CMDLST.AppendLine(")")
        CMDLST.AppendLine("(defun C:VBCIZ()")
        ' CMDECHO 0 keeps the commands run below from echoing their prompts. CONVERT with P and
        ' ALL turns old-style two-dimensional polylines into lightweight ones, so the LWPOLYLINE
        ' branch further down can read their vertices. PLINETYPE 2 makes polylines drawn later
        ' lightweight as well.
        CMDLST.AppendLine("(SETVAR ""CMDECHO"" 0)")
        CMDLST.AppendLine("(SETVAR ""PELLIPSE"" 1)")
        CMDLST.AppendLine("(SETVAR ""PLINETYPE"" 2)")
        CMDLST.AppendLine("(COMMAND ""CONVERT"" ""P"" ""ALL"")")
        CMDLST.AppendLine("(setq DIZIN(getvar ""dwgprefix""))") ' < ÇALIŞMA KLASÖRÜ>;;
        ' The output file takes the drawing name without its extension plus _VB_CIZ.TXT and sits
        ' in the drawing's own folder, so a drawing PARCA.dwg gives PARCA_VB_CIZ.TXT in the same
        ' folder.
        CMDLST.AppendLine("(setq DOSYA (strcat(vl-filename-base (getvar ""dwgname"")) ""_VB_CIZ.TXT""))")
        ' Opening the file with w and closing it at once creates it, or empties it, before any
        ' object is selected. The lines are written only at the end of the command.
        CMDLST.AppendLine("(setq F1(open (STRCAT DIZIN DOSYA) ""w""))")
        CMDLST.AppendLine("(CLOSE F1)")
        '///////////////////////////////////////////////////////////
        CMDLST.AppendLine("(SETQ C1(LIST))")
        CMDLST.AppendLine("(SETQ RENKSON NIL)")
        CMDLST.AppendLine("(SETQ PEN ""PEN1"")")
        ' SSGET with no arguments asks the user to pick objects. When this text is pasted as
        ' command input, the ALL line written at its end answers that prompt. The REPEAT below
        ' reads SECIM by index, so it must hold a selection set.
        CMDLST.AppendLine("(setq SECIM (ssget) )")
        ' RESIM1 becomes the name of the generated function: the drawing name without extension
        ' plus _CIZ, e.g. PARCA_CIZ for PARCA.dwg. The output compiles only when that name is a
        ' valid Visual Basic identifier.
        CMDLST.AppendLine("(setq RESIM1 (strcat(vl-filename-base (getvar ""dwgname"")) ""_CIZ""))")
        CMDLST.AppendLine("(CC1(STRCAT ""Function "" RESIM1 ""( _""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ As Graphics, _""))")
        CMDLST.AppendLine("(CC1(STRCAT ""Optional PB As PictureBox = Nothing, _""))")
        CMDLST.AppendLine("(CC1(STRCAT ""Optional ANGLE As Integer = 0, _""))")
        CMDLST.AppendLine("(CC1(STRCAT ""Optional DX As Integer = 0, _""))")
        CMDLST.AppendLine("(CC1(STRCAT ""Optional DY As Integer = 0) As Bitmap""))")
        ' The generated function falls back on a PictureBox1 member, so it compiles only inside a
        ' class that has one. PB is needed for its Height in the shift below.
        CMDLST.AppendLine("(CC1(STRCAT ""If PB Is Nothing Then PB = PictureBox1""))")
        CMDLST.AppendLine("(CC1(STRCAT """"))")
        CMDLST.AppendLine("(CC1(STRCAT ""Dim P1 As New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""Dim GR = CIZ.Save""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.ResetTransform()""))")
        ' GDI+ prepends each of these transforms, so they act on a point in reverse order: the Y
        ' flip first, then the rotation, then the shift. With PB.Height 300, DX 10, DY 20 and
        ' ANGLE 0, the drawing point (5, 7) becomes (5, -7) and then (15, 273). The drawing origin
        ' therefore lands DX right of and DY above the bottom-left corner, and Y grows upward as
        ' in AutoCAD.
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.TranslateTransform(0 + DX, PB.Height - DY)""))")
        ' The rotation is applied after the flip, in screen orientation, so a positive ANGLE turns
        ' the whole picture clockwise on screen around the shifted origin.
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.RotateTransform(ANGLE)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.ScaleTransform(1, -1)""))")
        ' Five pens are declared. The branches below name PEN1 to PEN4 by string: PEN1 is the
        ' default, PEN2 the İNCE layer, PEN3 the dashed KESİK layer and PEN4 the EKSEN layer.
        ' Colour lines written later recolour these pen objects in place, and the new colour stays
        ' on that pen for all later calls.
        CMDLST.AppendLine("(CC1(STRCAT ""Dim PEN0 As Pen = New Pen(Color.Black, 2)"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""Dim PEN1 As Pen = New Pen(Color.Black, 3)"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""Dim PEN2 As Pen = New Pen(Color.Blue, 2)"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""PEN2.LineJoin = Drawing2D.LineJoin.Bevel"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""Dim PEN3 As Pen = New Pen(Color.Red, 2.5)"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""PEN3.DashPattern = {6, 2}"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""Dim PEN4 As Pen = New Pen(Color.Magenta, 2)"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""PEN4.DashPattern = {20, 3, 3, 3, 3}"" ))")
        CMDLST.AppendLine("")
        '///////////////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        ' SIRA is the zero-based index of the current entity in SECIM. It grows by one at the end
        ' of each pass, so the REPEAT visits each selected entity once, in selection order.
        CMDLST.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        CMDLST.AppendLine("(REPEAT (SSLENGTH SECIM)(PROGN")

        '-------------------ADI-------
        CMDLST.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME SECIM SIRA))) ))")
        '/////////////////////////////////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        CMDLST.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        ' RENK holds a colour name that is later written after COLOR. or Brushes., so each value
        ' must be a member name of both, such as Black or Blue. The layer sets it first, and a
        ' colour number in group 62 then overrides it, so an entity on KESİK with colour 3 ends up
        ' Green.
        CMDLST.AppendLine("(SETQ RENK ""Black"")")
        CMDLST.AppendLine("(IF (= LAYER ""İNCE"")(SETQ RENK ""Blue""))")
        CMDLST.AppendLine("(IF (= LAYER ""KESİK"")(SETQ RENK ""Red""))")
        CMDLST.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ RENK ""Magenta""))")
        ' When the entity's colour is by layer, entget returns no group 62; cdr of nil is nil,
        ' none of these tests pass, and the layer-based colour stays. Colour numbers other than 1
        ' to 6 also keep it.
        CMDLST.AppendLine("(if (= (cdr (assoc 62 E1))1)(SETQ RENK ""Red""))")
        CMDLST.AppendLine("(if (= (cdr (assoc 62 E1))2)(SETQ RENK ""Yellow""))")
        CMDLST.AppendLine("(if (= (cdr (assoc 62 E1))3)(SETQ RENK ""Green""))")
        CMDLST.AppendLine("(if (= (cdr (assoc 62 E1))4)(SETQ RENK ""Cyan""))")
        CMDLST.AppendLine("(if (= (cdr (assoc 62 E1))5)(SETQ RENK ""Blue""))")
        CMDLST.AppendLine("(if (= (cdr (assoc 62 E1))6)(SETQ RENK ""Magenta""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("")

        CMDLST.AppendLine(";;;;;;;;;;;;;<ARC>;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""ARC"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        CMDLST.AppendLine("(setq P10(cdr (assoc 10 E1)))")
        CMDLST.AppendLine("(setq P40(cdr (assoc 40 E1)))")
        ' Group 10 is the centre and group 40 the radius. Groups 50 and 51 are the start and end
        ' angles in radians, measured counterclockwise. CAP is the diameter, used as both width
        ' and height of the square around the arc.
        CMDLST.AppendLine("(setq CAP(* P40 2))")
        CMDLST.AppendLine("(setq A1(cdr (assoc 50 E1)))")
        CMDLST.AppendLine("(setq A2(cdr (assoc 51 E1)))")
        CMDLST.AppendLine("(setq A1DEG(/(* A1 180)PI))")
        CMDLST.AppendLine("(setq A2DEG(/(* A2 180)PI))")
        ' ACIBOYU is the counterclockwise sweep from start to end in degrees. Adding 360 to the
        ' end keeps the difference positive across zero, and REM brings it back under 360. A start
        ' of 30 and an end of 120 give |30 - 480| = 450 and then 90; a start of 300 and an end of
        ' 60 give |300 - 420| = 120.
        CMDLST.AppendLine("(SETQ ACIBOYU (ABS(- A1DEG (+ A2DEG 360))))")
        CMDLST.AppendLine("(SETQ ACIBOYU(REM ACIBOYU 360))")
        ' P10E is the corner of that square with the smallest X and Y, centre minus radius on both
        ' axes, which is the rectangle origin DrawArc takes.
        CMDLST.AppendLine("(setq P10E(LIST (-(CAR P10)P40) (-(CADR P10)P40) ))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        CMDLST.AppendLine("(SETQ PEN ""PEN1"")")
        CMDLST.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        CMDLST.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        CMDLST.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        CMDLST.AppendLine("(SETQ PEN ""PEN1"")")
        CMDLST.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        CMDLST.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        CMDLST.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        ' A colour assignment such as "PEN1.COLOR=COLOR.Red" is written only when PEN and RENK
        ' differ from the last pen and colour written. RENKSON carries this across entities.
        CMDLST.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        CMDLST.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        CMDLST.AppendLine("")
        ' rtos with mode 2 and zero decimals rounds coordinates and angles to whole numbers. The
        ' generated code flips Y, so the counterclockwise degree values can be passed to DrawArc
        ' as they are. A centre of (50, 40), radius 10, start 30 and sweep 90 with PEN1 give
        ' CIZ.DrawArc(PEN1,40,30,20,20,30,90).
        CMDLST.AppendLine("(CC1(strcat ""CIZ.DrawArc("" PEN "",""")
        CMDLST.AppendLine("(rtos (CAR P10E) 2 0) "","" (rtos (CADR P10E) 2 0) "",""")
        CMDLST.AppendLine("(rtos CAP 2 0) "","" (rtos CAP 2 0) "",""")
        CMDLST.AppendLine("(rtos A1DEG 2 0) "","" (rtos ACIBOYU 2 0) "")""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("));ARC")
        CMDLST.AppendLine(";;;;;;;;;;;;;</ARC>;;;;;;")

        CMDLST.AppendLine(";;;;;;;;;;;<SOLID>;;;;;;;;;;;;;;;")
        ' A SOLID is written as a polygon filled with the brush named by RENK. No pen is chosen,
        ' so RENKSON is left as it was.
        CMDLST.AppendLine("(IF (= AD ""SOLID"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' Corner groups 10, 11, 13 and 12, in that order, become the points of the filled polygon.
        CMDLST.AppendLine("(SETQ P1 (cdr (assoc 10 E1)))")
        CMDLST.AppendLine("(SETQ P2 (cdr (assoc 11 E1)))")
        CMDLST.AppendLine("(SETQ P3 (cdr (assoc 12 E1)))")
        CMDLST.AppendLine("(SETQ P4 (cdr (assoc 13 E1)))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P1)2 0) "","" (RTOS (CADR P1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P2)2 0) "","" (RTOS (CADR P2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P4)2 0) "","" (RTOS (CADR P4) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P3)2 0) "","" (RTOS (CADR P3) 2 0) ""))""))")
        CMDLST.AppendLine("")
        ' The colour reaches the output as a Brushes member name, e.g. Brushes.Green for colour
        ' number 3, and every corner is rounded to whole units.
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes."" RENK "", P1.ToArray)""))")
        CMDLST.AppendLine("));SOLID")
        CMDLST.AppendLine(";;;;;;;;;;;;</SOLID>;;;;;;;;;;;;;;;;;;;;")

        '/////////////////TEXT1/////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;;;;;;;<TEXT>;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""TEXT"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        CMDLST.AppendLine("(setq fontname(cdr(assoc 7 E1) ))")
        ' Group 40 is the text height in drawing units. It is rounded to a whole number, so 3.4
        ' becomes 3, and that string is passed as the size argument of TEXT_ROTATED_BL.
        CMDLST.AppendLine("(setq fontsize (cdr(assoc 40 E1) ))")
        CMDLST.AppendLine("(setq fontsizes(rtos fontsize 2 0))")
        CMDLST.AppendLine("")
        ' Group 72 values 0, 1 and 2 map to "ML", "MC" and "MR". Any other value uses "ML".
        CMDLST.AppendLine("(SETQ ALIGMENT ""ML"")")
        CMDLST.AppendLine("(IF (=(cdr(assoc 72 E1) )0)(SETQ ALIGMENT ""ML""))")
        CMDLST.AppendLine("(IF (=(cdr(assoc 72 E1) )1)(SETQ ALIGMENT ""MC""))")
        CMDLST.AppendLine("(IF (=(cdr(assoc 72 E1) )2)(SETQ ALIGMENT ""MR""))")
        CMDLST.AppendLine("")
        ' The position comes from the group 11 alignment point, or from the group 10 insertion
        ' point when groups 72 and 73 are both 0.
        CMDLST.AppendLine("(setq x1(car(cdr (assoc 11 E1))))")
        CMDLST.AppendLine("(setq y1(cadr(cdr (assoc 11 E1))))")
        CMDLST.AppendLine("(IF (AND (= (cdr(assoc 72 E1)) 0)(= (cdr(assoc 73 E1)) 0))(setq x1(car(cdr (assoc 10 E1))) y1(cadr(cdr (assoc 10 E1)))))")
        CMDLST.AppendLine("(setq ACI(cdr (assoc 50 E1)))")
        ' Group 50 holds the rotation in radians; it becomes degrees here and is rounded to a
        ' whole number further down.
        CMDLST.AppendLine("(setq ACI(* (/ 180 PI)ACI) )")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq YAZI(cdr (assoc 1 E1)))")
        ' Each pass finds the next quote at or after QN, doubles it, and moves QN two places on,
        ' past the new pair, so the same quote is never found again. For a"b"c the search finds 1
        ' and gives a""b"c; from 3 it finds 4 and gives a""b""c; from 6 it finds nothing, the
        ' search returns nil and the loop ends.
        CMDLST.AppendLine("(SETQ QN 0)(WHILE (SETQ QN (vl-string-search (CHR 34) YAZI QN))(SETQ YAZI (vl-string-subst (STRCAT (CHR 34)(CHR 34)) (CHR 34) YAZI QN) QN (+ QN 2)))")
        ' Position and rotation are rounded to whole units before they are placed in the call.
        CMDLST.AppendLine("(setq X1S(rtos x1 2 0))")
        CMDLST.AppendLine("(setq Y1S(rtos y1 2 0))")
        CMDLST.AppendLine("(setq ACIS(rtos ACI 2 0))")
        CMDLST.AppendLine(";;;;;;;;;;;WW")

        CMDLST.AppendLine("(CC1(STRCAT")
        CMDLST.AppendLine("")
        ' The empty argument before ANGLE compiles only if that parameter of TEXT_ROTATED_BL is
        ' Optional. The text goes between CHR 34 quotes, and each quote inside it is doubled
        ' above so the Visual Basic literal stays whole.
        CMDLST.AppendLine("""TEXT_ROTATED_BL(CIZ, PB"" "",""")
        CMDLST.AppendLine("(CHR 34) YAZI (CHR 34) "",""")
        CMDLST.AppendLine("ACIS "","" X1S "","" Y1S "",""")
        CMDLST.AppendLine("(CHR 34) ALIGMENT (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "",""")
        ' The last three arguments hand the generated function's own ANGLE, DX and DY through, so
        ' text gets the same rotation and shift as the rest of the picture. The font argument is
        ' always ARIAL, whatever style group 7 names. Text A1 at (100, 50) with angle 0, height 3,
        ' groups 72 and 73 at 0, on a plain layer gives TEXT_ROTATED_BL(CIZ,
        ' PB,"A1",0,100,50,"ML","ARIAL",3,Brushes.Black, , ANGLE, DX, DY).
        CMDLST.AppendLine("fontsizes "","" ""Brushes."" RENK "", , ANGLE, DX, DY)""")

        CMDLST.AppendLine("))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine(";;;;;;;;;;;;;;;;;</TEXT>;;;;;;;;;;;;;;;;")

        '////////////////////////<DIMENSION Angular>////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;<DIMENSION Angular>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' Only dimensions whose entity list carries the two-line angular subclass marker take this
        ' branch. Each of the four dimension branches checks the markers again. A dimension that
        ' passes none of their tests, such as one marked only as diametric, writes nothing.
        CMDLST.AppendLine("(IF (/=(member '(100 . ""AcDb2LineAngularDimension"") E1)NIL) (PROGN")
        ' Arrow size, text height and extension come from the drawing's current system variables,
        ' not from the dimension entity, so they are the same for every dimension in one run.
        CMDLST.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        CMDLST.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        CMDLST.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        CMDLST.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        CMDLST.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        CMDLST.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        CMDLST.AppendLine("(SETQ P13 (cdr (assoc 13 E1)))")
        CMDLST.AppendLine("(SETQ P14 (cdr (assoc 14 E1)))")
        CMDLST.AppendLine("(SETQ P15 (cdr (assoc 15 E1)))")
        CMDLST.AppendLine("(SETQ P16 (cdr (assoc 16 E1)))")
        CMDLST.AppendLine("(SETQ A42 (cdr (assoc 42 E1)))")
        CMDLST.AppendLine("")
        ' Each definition line is pushed 444 units outward at both ends. INTERS is called with a
        ' nil fifth argument, so it treats both as infinite lines and finds the apex however far
        ' beyond the segments it lies.
        CMDLST.AppendLine("(SETQ P10 (POLAR P10 (ANGLE P15 P10)444))")
        CMDLST.AppendLine("(SETQ P15 (POLAR P15 (ANGLE P10 P15)444))")
        CMDLST.AppendLine("(SETQ P13 (POLAR P13 (ANGLE P14 P13)444))")
        CMDLST.AppendLine("(SETQ P14 (POLAR P14 (ANGLE P13 P14)444))")
        CMDLST.AppendLine("	;;;;;;;;,AÇILAR;;;;;;;;;;;;;")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ P0(inters P10 P15 P13 P14 nil))")
        CMDLST.AppendLine("(SETQ ACI16(*(/ 180 PI)(ANGLE P0 P16)))")
        CMDLST.AppendLine("(SETQ ACI1510(*(/ 180 PI)(ANGLE P15 P10)))")
        ' From the apex, the first line points two opposite ways. The branch keeps the direction
        ' nearer to the arc point P16, folding differences above 180 degrees into 360 minus the
        ' difference. With ACI16 45 and line directions 10 and 190, the differences are 35 and
        ' 145, so ACI1 is 10. With ACI16 350 and 5, the raw difference 345 folds to 15.
        CMDLST.AppendLine("(SETQ FARK1510(ABS(- ACI16 ACI1510)))")
        CMDLST.AppendLine("(IF (<(ABS(- 360 FARK1510))FARK1510)(SETQ FARK1510(ABS(- 360 FARK1510))))")
        CMDLST.AppendLine("(SETQ ACI1015(*(/ 180 PI)(ANGLE P10 P15)))")
        CMDLST.AppendLine("(SETQ FARK1015(ABS(- ACI16 ACI1015)))")
        CMDLST.AppendLine("(IF (<(ABS(- 360 FARK1015))FARK1015)(SETQ FARK1015(ABS(- 360 FARK1015))))")
        CMDLST.AppendLine("(IF(<= FARK1510 FARK1015)(SETQ ACI1 ACI1510)(SETQ ACI1 ACI1015))")
        CMDLST.AppendLine("(IF(<(DISTANCE P0 P10)0.01)(SETQ ACI1(*(/ 180 PI)(ANGLE P10 P15))))")
        CMDLST.AppendLine("(IF(<(DISTANCE P0 P15)0.01)(SETQ ACI1(*(/ 180 PI)(ANGLE P15 P10))))")
        ' PN1 and PN2 lie on the chosen directions at the distance from P0 to P16, so both sit on
        ' the dimension arc where it meets the two lines.
        CMDLST.AppendLine("(SETQ PN1(POLAR P0 (*(/ PI 180)ACI1) (DISTANCE P0 P16)))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ ACI16(*(/ 180 PI)(ANGLE P0 P16)))")
        CMDLST.AppendLine("(SETQ ACI1413(*(/ 180 PI)(ANGLE P14 P13)))")
        CMDLST.AppendLine("(SETQ FARK1413(ABS(- ACI16 ACI1413)))")
        CMDLST.AppendLine("(IF (<(ABS(- 360 FARK1413))FARK1413)(SETQ FARK1413(ABS(- 360 FARK1413))))")
        CMDLST.AppendLine("(SETQ ACI1314(*(/ 180 PI)(ANGLE P13 P14)))")
        CMDLST.AppendLine("(SETQ FARK1314(ABS(- ACI16 ACI1314)))")
        CMDLST.AppendLine("(IF (<(ABS(- 360 FARK1314))FARK1314)(SETQ FARK1314(ABS(- 360 FARK1314))))")
        CMDLST.AppendLine("(IF(<= FARK1413 FARK1314)(SETQ ACI2 ACI1413)(SETQ ACI2 ACI1314))")
        CMDLST.AppendLine("(IF(<(DISTANCE P0 P13)0.01)(SETQ ACI2(*(/ 180 PI)(ANGLE P13 P14))))")
        CMDLST.AppendLine("(IF(<(DISTANCE P0 P14)0.01)(SETQ ACI2(*(/ 180 PI)(ANGLE P14 P13))))")
        CMDLST.AppendLine("(SETQ PN2(POLAR P0 (*(/ PI 180)ACI2) (DISTANCE P0 P16)))")
        CMDLST.AppendLine("	;;;;;;;;,</AÇILAR>;;;;;;;;;;;;;")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P0)2 0) "","" (RTOS (CADR P0) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        ' The two arms, from PN1 through the apex to PN2, form one open polyline drawn with a new
        ' blue pen of width 2. That pen is not one of the named pens, so RENKSON is not touched.
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;;;;,<OKLAR>;;;;;;;;;")
        CMDLST.AppendLine("")
        ' AN11 is the angle one arrow length spans on the arc: with DIMASZ 2.5 and a radius of 50
        ' it is atan(0.05), about 0.05 rad or 2.9 degrees. OKSOL and OKSAG are trial arrow base
        ' points, one such angle from PN1 and PN2.
        CMDLST.AppendLine("(SETQ AN11(ATAN (/ DIMASZ (DISTANCE P0 PN1))))")
        CMDLST.AppendLine("(SETQ OKSOL(POLAR P0(+(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        CMDLST.AppendLine("(SETQ OKSAG(POLAR P0(-(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        CMDLST.AppendLine("")
        ' The two IF pairs settle on which side of PN1 and PN2 the arrow bases sit. Each pair
        ' swaps the sides when the test holds, then swaps back if it still holds. The bases end up
        ' outside the arc ends when the chord is shorter than three arrow lengths, and inside
        ' otherwise. With DIMASZ 2.5, a chord of 20 keeps the arrows inside and a chord of 5 puts
        ' them outside.
        CMDLST.AppendLine("(IF(<(DISTANCE PN1 PN2)(* DIMASZ 3))(PROGN")
        CMDLST.AppendLine("(IF (>=(DISTANCE PN1 PN2)(DISTANCE OKSOL OKSAG))(PROGN")
        CMDLST.AppendLine("(SETQ OKSOL(POLAR P0(-(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        CMDLST.AppendLine("(SETQ OKSAG(POLAR P0(+(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("(IF (>=(DISTANCE PN1 PN2)(DISTANCE OKSOL OKSAG))(PROGN")
        CMDLST.AppendLine("(SETQ OKSOL(POLAR P0(+(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        CMDLST.AppendLine("(SETQ OKSAG(POLAR P0(-(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        CMDLST.AppendLine("))))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(IF(>=(DISTANCE PN1 PN2)(* DIMASZ 3))(PROGN")
        CMDLST.AppendLine("(IF (>=(DISTANCE OKSOL OKSAG)(DISTANCE PN1 PN2))(PROGN")
        CMDLST.AppendLine("(SETQ OKSOL(POLAR P0(-(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        CMDLST.AppendLine("(SETQ OKSAG(POLAR P0(+(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("(IF (>=(DISTANCE OKSOL OKSAG)(DISTANCE PN1 PN2))(PROGN")
        CMDLST.AppendLine("(SETQ OKSOL(POLAR P0(+(ANGLE P0 PN1)AN11)(DISTANCE P0 PN1)))")
        CMDLST.AppendLine("(SETQ OKSAG(POLAR P0(-(ANGLE P0 PN2)AN11)(DISTANCE P0 PN2)))")
        CMDLST.AppendLine("))))")
        CMDLST.AppendLine("")
        ' Each arrowhead is a filled triangle from its tip at PN1 or PN2 to two points a quarter
        ' arrow length outward and inward along the radius through its base, so it is half an
        ' arrow length wide.
        CMDLST.AppendLine("(SETQ OKSOLUST(POLAR OKSOL(ANGLE P0 OKSOL)(/ DIMASZ 4)))")
        CMDLST.AppendLine("(SETQ OKSOLALT(POLAR OKSOL(ANGLE P0 OKSOL)(/ DIMASZ -4)))")
        CMDLST.AppendLine("(SETQ OKSAGUST(POLAR OKSAG(ANGLE P0 OKSAG)(/ DIMASZ 4)))")
        CMDLST.AppendLine("(SETQ OKSAGALT(POLAR OKSAG(ANGLE P0 OKSAG)(/ DIMASZ -4)))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSOLUST)2 0) "","" (RTOS (CADR OKSOLUST) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSOLALT)2 0) "","" (RTOS (CADR OKSOLALT) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSAGUST)2 0) "","" (RTOS (CADR OKSAGUST) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR OKSAGALT)2 0) "","" (RTOS (CADR OKSAGALT) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;;;;,</OKLAR>;;;;;;;;;")
        ' When the arrows sit outside, UZ1, 1.5 arrow angles, lengthens the arc past both ends so
        ' it runs under them. With DIMASZ 2.5, a radius of 50 and a 30 degree dimension, the sweep
        ' becomes about 30 + 2 x 4.3 = 38.6 degrees.
        CMDLST.AppendLine("(IF (>=(DISTANCE OKSOL OKSAG)(DISTANCE PN1 PN2))(SETQ UZ1 (* 1.5 AN11))(SETQ UZ1 0))")
        ' The arc is drawn counterclockwise. This test starts it at PN1 when turning PN1 around P0
        ' by the measured angle in group 42 lands within 0.01 of PN2, and the next test starts it
        ' at PN2 in the mirrored case. Both use the radius from P0 to PN1 and PEN2, whatever the
        ' dimension's layer.
        CMDLST.AppendLine("(IF(<=(distance(POLAR P0(+ A42(ANGLE P0 PN1))(DISTANCE P0 PN1))PN2)0.01)(PROGN")
        CMDLST.AppendLine("(CC1(strcat ""CIZ.Drawarc("" ""PEN2"" "",""")
        CMDLST.AppendLine("(rtos (-(CAR P0)(DISTANCE P0 PN1)) 2 0) "","" (rtos (-(CADR P0)(DISTANCE P0 PN1)) 2 0) "",""")
        CMDLST.AppendLine("(rtos (* 2(DISTANCE P0 PN1)) 2 0) "","" (rtos (* 2(DISTANCE P0 PN1)) 2 0) "",""")
        CMDLST.AppendLine("(rtos (*(/ 180 PI)(-(ANGLE P0 PN1)UZ1)) 2 0) "",""")
        CMDLST.AppendLine("(rtos (*(/ 180 PI)(+ A42 UZ1 UZ1)) 2 0) "")""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("));PROGN")
        CMDLST.AppendLine("(IF(<=(distance(POLAR P0(+ A42(ANGLE P0 PN2))(DISTANCE P0 PN2))PN1)0.01)(PROGN")
        CMDLST.AppendLine("(CC1(strcat ""CIZ.Drawarc("" ""PEN2"" "",""")
        CMDLST.AppendLine("(rtos (-(CAR P0)(DISTANCE P0 PN1)) 2 0) "","" (rtos (-(CADR P0)(DISTANCE P0 PN1)) 2 0) "",""")
        CMDLST.AppendLine("(rtos (* 2(DISTANCE P0 PN1)) 2 0) "","" (rtos (* 2(DISTANCE P0 PN1)) 2 0) "",""")
        CMDLST.AppendLine("(rtos(*(/ 180 PI)(-(ANGLE P0 PN2)UZ1))2 0) "",""")
        CMDLST.AppendLine("(rtos (*(/ 180 PI)(+ A42 UZ1 UZ1)) 2 0) "")""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("));PROGN")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ TEXT_ACI (* (/ 180 PI) (ANGLE PN1 PN2) ))")
        ' Angles from 91 to 270 degrees are turned half a turn so the label does not read upside
        ' down: 120 becomes 300, and 270 becomes 450, which draws like 90. Two decimals are kept.
        CMDLST.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        ' The placement code is TC when the text midpoint in group 11 lies within 0.2 of the arc
        ' radius from P0, that is on the arc, and MC otherwise.
        CMDLST.AppendLine("(IF(< (ABS(-(DISTANCE P0 P11)(DISTANCE P0 P16))) 0.2) (SETQ MC ""TC"")(SETQ MC ""MC""))")
        ' The label is the measured angle in whole degrees, and a non-empty override text in group
        ' 1 replaces it as it stands.
        CMDLST.AppendLine("(SETQ METIN1 (RTOS(*(/ 180 PI)(cdr(assoc 42 E1))) 2 0) )")
        CMDLST.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        CMDLST.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        CMDLST.AppendLine("(CC1(STRCAT")
        CMDLST.AppendLine("""TEXT_ROTATED_BL(CIZ, PB"" "", """)
        CMDLST.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        CMDLST.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        CMDLST.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "","" (RTOS DIMTXT 2 2) "", Brushes."" RENK")
        CMDLST.AppendLine(""", , ANGLE, DX, DY)""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("))))")
        CMDLST.AppendLine(";;;;;;;;;;;</DIMENSION Angular>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")

        '/////////////////////////////DIMENSION RADYUS//////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;<DIMENSION RADYUS>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' Radius dimensions are recognised by their subclass marker. Group 10 is the centre, group
        ' 11 the text midpoint and group 15 the point where the leader meets the curve.
        CMDLST.AppendLine("(IF (/=(member '(100 . ""AcDbRadialDimension"") E1)NIL) (PROGN")
        CMDLST.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        CMDLST.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        CMDLST.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        CMDLST.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        CMDLST.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        CMDLST.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        CMDLST.AppendLine("(SETQ P15 (cdr (assoc 15 E1)))")
        CMDLST.AppendLine("(SETQ P16 (POLAR P10 (ANGLE P10 P15)(DISTANCE P10 P11)))")
        CMDLST.AppendLine("(SETQ R42 (cdr (assoc 42 E1)))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("	;;;;;DIŞ NOKTA;;;")
        ' P17 is the far end of the leader. When the text is on the centre side of P15 (cosine of
        ' the angle between the two directions not negative), it lies toward the centre, otherwise
        ' away from it, one arrow length past the text. With centre (0,0), P15 (10,0) and DIMASZ
        ' 2.5, text at (5,0) gives (2.5,0) and text at (14,0) gives (16.5,0).
        CMDLST.AppendLine("(IF(>=(COS (-(ANGLE P15 P10)(ANGLE P15 P11)))0)")
        CMDLST.AppendLine("(SETQ P17(POLAR P15(ANGLE P15 P10)(+ DIMASZ(DISTANCE P15 P11))))")
        CMDLST.AppendLine("(SETQ P17(POLAR P15(ANGLE P10 P15)(+ DIMASZ(DISTANCE P15 P11))))")
        CMDLST.AppendLine(")")
        CMDLST.AppendLine(";(SETQ P18 (POLAR P15(ANGLE P15 P17)DIMASZ))")
        CMDLST.AppendLine(";(SETQ P19 (POLAR P18(ANGLE P15 P17)(/(DISTANCE P18 P17)2)))")
        CMDLST.AppendLine(";;;;;DIŞ NOKTA;;;")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ TEXT_ACI (* (/ 180 PI) (ANGLE P17 P15) ))")
        CMDLST.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        ' TC is used when the text midpoint lies on the line through P15 and the centre, in either
        ' direction, within 0.001 radians; any other position uses MC.
        CMDLST.AppendLine("(IF(<=(MIN(abs(-(ANGLE P15 P11)(ANGLE P15 P10)))(abs(-(ANGLE P15 P11)(ANGLE P10 P15))))0.001)")
        CMDLST.AppendLine("(SETQ MC ""TC"")(SETQ MC ""MC"")")
        CMDLST.AppendLine(")")
        ' The label is R and the radius with two decimals, so 12.5 is written as R12.50, unless a
        ' non-empty override text replaces it.
        CMDLST.AppendLine("(SETQ METIN1 (STRCAT ""R""(RTOS(cdr(assoc 42 E1)) 2 2)) )")
        CMDLST.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        CMDLST.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        CMDLST.AppendLine("(CC1(STRCAT")
        CMDLST.AppendLine("""TEXT_ROTATED_BL(CIZ, PB"" "", """)
        CMDLST.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        CMDLST.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        CMDLST.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "","" (RTOS DIMTXT 2 2) "", Brushes."" RENK")
        CMDLST.AppendLine(""", , ANGLE, DX, DY)""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P17)2 0) "","" (RTOS (CADR P17) 2 0) ""))""))")
        ' The leader runs from the centre through P15 to P17 with the form's PEN2; Visual Basic
        ' names are not case-sensitive, so Pen2 is that pen, with whatever colour it last
        ' received.
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(Pen2, P1.ToArray)""))")
        CMDLST.AppendLine("")
        ' When the text is nearer P15 than the centre, the arrow base goes one arrow length
        ' outside the curve, so the tip at P15 points inward; otherwise the base goes toward the
        ' centre. With centre (0,0), P15 (10,0) and DIMASZ 2.5, text at (14,0) puts the base at
        ' (12.5,0), and text at (5,0) at (7.5,0).
        CMDLST.AppendLine("(IF(<(DISTANCE P15 P11)(DISTANCE P10 P11))(PROGN")
        CMDLST.AppendLine("(SETQ P15A(POLAR P15 (ANGLE P10 P15) DIMASZ ))")
        ' P15B and P15C sit a quarter arrow length on each side of the base, across the
        ' centre-to-text direction, so the triangle is half an arrow length wide: (12.5,-0.625)
        ' and (12.5,0.625) in the first example.
        CMDLST.AppendLine("(SETQ P15B(POLAR P15A (-(ANGLE P10 P11)(/ pi 2)) (/ DIMASZ 4.0) ))")
        CMDLST.AppendLine("(SETQ P15C(POLAR P15B (+(ANGLE P10 P11)(/ pi 2)) (* 2(/ DIMASZ 4.0)) ))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15B)2 0) "","" (RTOS (CADR P15B) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15C)2 0) "","" (RTOS (CADR P15C) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(IF(>=(DISTANCE P15 P11)(DISTANCE P10 P11))(PROGN")
        CMDLST.AppendLine("(SETQ P15A(POLAR P15 (ANGLE P15 P10) DIMASZ ))")
        CMDLST.AppendLine("(SETQ P15B(POLAR P15A (-(ANGLE P10 P11)(/ pi 2)) (/ DIMASZ 4.0) ))")
        CMDLST.AppendLine("(SETQ P15C(POLAR P15B (+(ANGLE P10 P11)(/ pi 2)) (* 2(/ DIMASZ 4.0)) ))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15B)2 0) "","" (RTOS (CADR P15B) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15C)2 0) "","" (RTOS (CADR P15C) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("));PROGN")
        CMDLST.AppendLine("));DIMENSION")

        CMDLST.AppendLine(";;;;;;;;;;;</DIMENSION RADYUS>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")

        '------------------------- /////////////////////////////DIMENSION HORIZANTAL//////////////////////////////////////////////////
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;;;;;;<DIMENSION HORIZANTAL>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' Linear dimensions carry both the aligned and the rotated subclass markers, so this
        ' branch needs both, while the aligned branch below needs the first without the second. A
        ' dimension therefore takes at most one of the two.
        CMDLST.AppendLine("(IF (and")
        CMDLST.AppendLine("(/=(member '(100 . ""AcDbAlignedDimension"") E1)NIL)")
        CMDLST.AppendLine("(/=(member '(100 . ""AcDbRotatedDimension"") E1)NIL)")
        CMDLST.AppendLine(")")
        CMDLST.AppendLine("(PROGN")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        CMDLST.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        CMDLST.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        CMDLST.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        CMDLST.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        CMDLST.AppendLine("(SETQ P13 (cdr (assoc 13 E1)))")
        CMDLST.AppendLine("(SETQ P14 (cdr (assoc 14 E1)))")
        CMDLST.AppendLine("(SETQ P42 (cdr (assoc 42 E1)))")
        CMDLST.AppendLine("(SETQ A50 (cdr (assoc 50 E1)))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ PN1 P10)")
        ' PN1 is the end of the dimension line at group 10. PN2 is the measured distance from it,
        ' across the first extension line, on whichever side makes the direction toward P13 match
        ' that line. With P10 (0,10), P14 (0,0), P13 (20,0) and 20, the line angle is 270 degrees,
        ' PN2A is (-20,10) and PN2B is (20,10), and only PN2B passes the test.
        CMDLST.AppendLine("(SETQ PN2A(POLAR P10(-(ANGLE P10 P14)(/ PI 2))P42 ))")
        CMDLST.AppendLine("(SETQ PN2B(POLAR P10(+(ANGLE P10 P14)(/ PI 2))P42 ))")
        CMDLST.AppendLine("(IF(<=(ABS(-(ANGLE P10 P14)(ANGLE PN2A P13)))0.001)(SETQ PN2 PN2A))")
        CMDLST.AppendLine("(IF(<=(ABS(-(ANGLE P10 P14)(ANGLE PN2B P13)))0.001)(SETQ PN2 PN2B))")
        ' An exact rotation of PI/2 or 0 replaces that result with a point built from coordinates:
        ' the x of P10 with the y of P13 for vertical, the x of P13 with the y of P10 for
        ' horizontal.
        CMDLST.AppendLine("(IF(= A50 (/ PI 2))(SETQ PN2(LIST (CAR P10)(CADR P13))))")
        CMDLST.AppendLine("(IF(= A50 0)(SETQ PN2(LIST (CAR P13)(CADR P10))))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("")
        ' Both extension lines overshoot the dimension line by DIMEXE, in the direction from P14
        ' toward PN1. When PN1 is within 0.1 of P14, the first extension line has no length to
        ' give that direction, so neither end overshoots.
        CMDLST.AppendLine("(SETQ PN1EXE(POLAR PN1 (ANGLE P14 PN1)DIMEXE))")
        CMDLST.AppendLine("(SETQ PN2EXE(POLAR PN2 (ANGLE P14 PN1)DIMEXE))")
        CMDLST.AppendLine("(IF (<(DISTANCE PN1 P14)0.1)(SETQ PN1EXE PN1))")
        CMDLST.AppendLine("(IF (<(DISTANCE PN1 P14)0.1)(SETQ PN2EXE PN2))")
        CMDLST.AppendLine("")
        ' The ASZ0 points lie one arrow length inside the dimension line from each end, ASZ1 one
        ' length outside and ASZ2 two lengths outside. EN1 and EN2 sit a quarter length on each
        ' side, across the rotation in group 50. In the example above, the inside arrow at PN1 is
        ' (0,10), (2.5,10.625), (2.5,9.375).
        CMDLST.AppendLine("(SETQ PN1ASZ0(POLAR PN1 (ANGLE PN2 PN1) (* -1 DIMASZ) ))")
        CMDLST.AppendLine("(SETQ PN1ASZ0EN1(POLAR PN1ASZ0 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("(SETQ PN1ASZ0EN2(POLAR PN1ASZ0 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("(SETQ PN2ASZ0(POLAR PN2 (ANGLE PN1 PN2) (* -1 DIMASZ) ))")
        CMDLST.AppendLine("(SETQ PN2ASZ0EN1(POLAR PN2ASZ0 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("(SETQ PN2ASZ0EN2(POLAR PN2ASZ0 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ PN1ASZ1(POLAR PN1 (ANGLE PN2 PN1) (* 1 DIMASZ) ))")
        CMDLST.AppendLine("(SETQ PN1ASZ1EN1(POLAR PN1ASZ1 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("(SETQ PN1ASZ1EN2(POLAR PN1ASZ1 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("(SETQ PN2ASZ1(POLAR PN2 (ANGLE PN1 PN2) (* 1 DIMASZ) ))")
        CMDLST.AppendLine("(SETQ PN2ASZ1EN1(POLAR PN2ASZ1 (+ A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("(SETQ PN2ASZ1EN2(POLAR PN2ASZ1 (- A50(/ PI 2)) (/ DIMASZ 4) ))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ PN1ASZ2(POLAR PN1 (ANGLE PN2 PN1) (* 2 DIMASZ) ))")
        CMDLST.AppendLine("(SETQ PN2ASZ2(POLAR PN2 (ANGLE PN1 PN2) (* 2 DIMASZ) ))")
        CMDLST.AppendLine("")
        ' The text angle is the dimension's rotation in degrees, turned half a turn between 91 and
        ' 270 like the other labels.
        CMDLST.AppendLine("(SETQ TEXT_ACI (* (/ 180 PI) (cdr (assoc 50 E1)) ))")
        CMDLST.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        CMDLST.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        CMDLST.AppendLine("(SETQ METIN1 (RTOS(cdr (assoc 42 E1)) 2 2) )")
        CMDLST.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        CMDLST.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        ' TC is used when the text midpoint lies on the dimension line, seen from PN1 toward PN2
        ' within 0.001 radians, and MC otherwise.
        CMDLST.AppendLine("(IF(<(abs(-(ANGLE PN1 P11)(ANGLE PN1 PN2)))0.001) (SETQ MC ""TC"")(SETQ MC ""MC""))")
        CMDLST.AppendLine("(CC1(STRCAT")
        CMDLST.AppendLine("""TEXT_ROTATED_BL(CIZ, PB"" "", """)
        CMDLST.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        CMDLST.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        CMDLST.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "","" (RTOS DIMTXT 2 2) "", Brushes."" RENK")
        CMDLST.AppendLine(""", , ANGLE, DX, DY)""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("")
        ' One open polyline traces the whole frame: up the first extension line past PN1, back
        ' down to PN1, along the dimension line to PN2, out past PN2 and down to P13.
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P14)2 0) "","" (RTOS (CADR P14) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1EXE)2 0) "","" (RTOS (CADR PN1EXE) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2EXE)2 0) "","" (RTOS (CADR PN2EXE) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P13)2 0) "","" (RTOS (CADR P13) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;;;;;;;<İÇ OKLAR OK1-OK2>;;;;;;;;;;;;,")
        ' Lines of at least three arrow lengths get the inside arrows; shorter ones get the
        ' outside arrows, a line across both ends plus two arrow lengths, and a leader to the
        ' text.
        CMDLST.AppendLine("(IF(>=(DISTANCE PN1 PN2)(* 3 DIMASZ))(PROGN")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ0EN1)2 0) "","" (RTOS (CADR PN1ASZ0EN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ0EN2)2 0) "","" (RTOS (CADR PN1ASZ0EN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ0EN1)2 0) "","" (RTOS (CADR PN2ASZ0EN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ0EN2)2 0) "","" (RTOS (CADR PN2ASZ0EN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine(";;;;;;;;;;;;</İÇ OKLAR OK1-OK2>;;;;;;;;;;;;,")
        CMDLST.AppendLine(";;;;;;;;;;;;<DIŞ OKLAR OK1-OK2>;;;;;;;;;;;;,")
        CMDLST.AppendLine("(IF(<(DISTANCE PN1 PN2)(* 3 DIMASZ))(PROGN")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1)2 0) "","" (RTOS (CADR PN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ1EN1)2 0) "","" (RTOS (CADR PN1ASZ1EN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ1EN2)2 0) "","" (RTOS (CADR PN1ASZ1EN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2)2 0) "","" (RTOS (CADR PN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ1EN1)2 0) "","" (RTOS (CADR PN2ASZ1EN1) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ1EN2)2 0) "","" (RTOS (CADR PN2ASZ1EN2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine(";;;;;;;DIŞ OK ÇİZGİ ÇIKINTILARI;;;;")
        ' The leader runs from the end whose direction to the text is closer to the direction of
        ' the dimension line, one arrow length past the text. With PN1 (0,10), PN2 (20,10), text
        ' at (30,10) and DIMASZ 2.5, FARK1 is 0 and FARK2 is PI, so the line goes from (-5,10) to
        ' (25,10) and on to (32.5,10).
        CMDLST.AppendLine("(SETQ FARK1(ABS(-(ANGLE PN1 PN2)(ANGLE PN1 P11))))")
        CMDLST.AppendLine("(SETQ FARK2(ABS(-(ANGLE PN2 PN1)(ANGLE PN2 P11))))")
        CMDLST.AppendLine("(IF (<= FARK1 FARK2)")
        CMDLST.AppendLine("(SETQ PTEXTUZN(POLAR PN1(ANGLE PN1 PN2)(+ DIMASZ(DISTANCE	PN1 P11))))")
        CMDLST.AppendLine("(SETQ PTEXTUZN(POLAR PN2(ANGLE PN2 PN1)(+ DIMASZ(DISTANCE	PN2 P11))))")
        CMDLST.AppendLine(")")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN1ASZ2)2 0) "","" (RTOS (CADR PN1ASZ2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PN2ASZ2)2 0) "","" (RTOS (CADR PN2ASZ2) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PTEXTUZN)2 0) "","" (RTOS (CADR PTEXTUZN) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine(";;;;;;;;;;;;</DIŞ OKLAR OK1-OK2>;;;;;;;;;;;;,")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("));PROGN")
        CMDLST.AppendLine("));DIMENSION")
        CMDLST.AppendLine(";;;;;;;;</DIMENSION HORIZANTAL>;;;;;;;;;;;;;;;;,,")


        '/////////////////////////////DIMENSION ALIGNED////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;<DIMENSION ALIGNED>;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""DIMENSION"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )))")
        CMDLST.AppendLine("(IF (and")
        CMDLST.AppendLine("(/=(member '(100 . ""AcDbAlignedDimension"") E1)NIL)")
        CMDLST.AppendLine("( =(member '(100 . ""AcDbRotatedDimension"") E1)NIL)")
        CMDLST.AppendLine(")")
        CMDLST.AppendLine("(PROGN")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq DIMASZ(*(getvar ""DIMASZ"")1))")
        CMDLST.AppendLine("(setq DIMTXT(*(getvar ""DIMTXT"")1))")
        CMDLST.AppendLine("(setq DIMEXE(getvar ""DIMEXE""))")
        CMDLST.AppendLine("(setq DIMGAP(*(getvar ""DIMGAP"")1))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ P10 (cdr (assoc 10 E1)))")
        CMDLST.AppendLine("(SETQ P13 (cdr (assoc 13 E1)))")
        CMDLST.AppendLine("(SETQ P14 (cdr (assoc 14 E1)))")
        ' P15 is the other end of the dimension line: P10 moved by the vector from P14 to P13, so
        ' the line keeps the direction and length of the measured points.
        CMDLST.AppendLine("(SETQ P15 (POLAR P10 (ANGLE P14 P13) (DISTANCE P14 P13) ))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq TEXT_ACI (* (/ 180 PI) (angle P13 P14) ))")
        CMDLST.AppendLine("(IF (AND(>= TEXT_ACI 91)(<= TEXT_ACI 270))(SETQ TEXT_ACI(+ TEXT_ACI 180)))")
        CMDLST.AppendLine("(SETQ P11 (cdr (assoc 11 E1)))")
        CMDLST.AppendLine("(SETQ METIN1 (RTOS(cdr (assoc 42 E1)) 2 2) )")
        CMDLST.AppendLine("(SETQ METIN2 (cdr (assoc 1 E1)))")
        CMDLST.AppendLine("(IF (/= METIN2 """")(SETQ METIN1 METIN2))")
        CMDLST.AppendLine("")
        ' TC is used when the text midpoint lies on the line from P10 toward P15 within 0.001
        ' radians, and MC otherwise.
        CMDLST.AppendLine("(IF(<(ABS(-(ANGLE P10 P11)(ANGLE P10 P15)))0.001) (SETQ MC ""TC"")(SETQ MC ""MC""))")
        CMDLST.AppendLine("(CC1(STRCAT")
        CMDLST.AppendLine("""TEXT_ROTATED_BL(CIZ, PB"" "", """)
        CMDLST.AppendLine("(CHR 34) METIN1 (CHR 34) "", """)
        CMDLST.AppendLine("(RTOS TEXT_ACI 2 2) "", "" (RTOS(CAR P11)2 0) "","" (RTOS(CADR P11) 2 0)")
        CMDLST.AppendLine(""","" (CHR 34) MC (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "",""")
        CMDLST.AppendLine("(RTOS DIMTXT 2 2) "", Brushes."" RENK "", , ANGLE, DX, DY)""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ P15 (POLAR P10 (ANGLE P14 P13) (DISTANCE P14 P13) ))")
        ' Both ends overshoot by DIMEXE in the direction from P14 toward P10. The polyline below
        ' then runs up one extension line, along the dimension line and down the other.
        CMDLST.AppendLine("(SETQ P15A (POLAR P15 (ANGLE P14 P10) DIMEXE ))")
        CMDLST.AppendLine("(SETQ P10A(POLAR P10 (ANGLE P14 P10) DIMEXE ))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P14)2 0) "","" (RTOS (CADR P14) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10A)2 0) "","" (RTOS (CADR P10A) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15A)2 0) "","" (RTOS (CADR P15A) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P13)2 0) "","" (RTOS (CADR P13) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ P10B(POLAR P10 (ANGLE P14 P13) DIMASZ ))")
        ' The aligned branch switches at four arrow lengths, where the linear branch used three.
        ' Below it, the arrow bases move outside the ends, and a line reaching two arrow lengths
        ' past both ends is added.
        CMDLST.AppendLine("(IF(<(DISTANCE P13 P14)(* 4 DIMASZ))(PROGN")
        CMDLST.AppendLine("(SETQ P10B(POLAR P10 (ANGLE P15 P10) DIMASZ ))")
        CMDLST.AppendLine("(SETQ P10E(POLAR P10 (ANGLE P13 P14) (* 2 DIMASZ) ))")
        CMDLST.AppendLine("(SETQ P15E(POLAR P15 (ANGLE P14 P13) (* 2 DIMASZ) ))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10E)2 0) "","" (RTOS (CADR P10E) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15E)2 0) "","" (RTOS (CADR P15E) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        CMDLST.AppendLine("))")
        ' P10C and P10D sit a fifth of an arrow length on each side of the base, along the
        ' extension direction, so these arrowheads are two fifths of an arrow length wide.
        CMDLST.AppendLine("(SETQ P10C(POLAR P10B (ANGLE P10 P14) (/ DIMASZ 5.0) ))")
        CMDLST.AppendLine("(SETQ P10D(POLAR P10C (ANGLE P14 P10) (* 2(/ DIMASZ 5.0)) ))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10C)2 0) "","" (RTOS (CADR P10C) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10D)2 0) "","" (RTOS (CADR P10D) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ P15B(POLAR P15 (ANGLE P13 P14) DIMASZ ))")
        CMDLST.AppendLine("(IF(<(DISTANCE P13 P14)(* 4 DIMASZ))(PROGN")
        CMDLST.AppendLine("(SETQ P15B(POLAR P15 (ANGLE P10 P15) DIMASZ ))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("(SETQ P15C(POLAR P15B (ANGLE P10 P14) (/ DIMASZ 5.0) ))")
        CMDLST.AppendLine("(SETQ P15D(POLAR P15C (ANGLE P14 P10) (* 2(/ DIMASZ 5.0)) ))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15)2 0) "","" (RTOS (CADR P15) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15C)2 0) "","" (RTOS (CADR P15C) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P15D)2 0) "","" (RTOS (CADR P15D) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))")
        CMDLST.AppendLine(";;;;;;;<DIŞ OK ÇİZGİ ÇIKINTILARI>;;;;")
        ' The end is picked as in the linear branch. The leader from P10 to PTEXTUZN is always
        ' written here, whatever the length of the dimension.
        CMDLST.AppendLine("(SETQ FARK1(ABS(-(ANGLE P10 P15)(ANGLE P10 P11))))")
        CMDLST.AppendLine("(SETQ FARK2(ABS(-(ANGLE P15 P10)(ANGLE P15 P11))))")
        CMDLST.AppendLine("(IF (<= FARK1 FARK2)")
        CMDLST.AppendLine("(SETQ PTEXTUZN(POLAR P10(ANGLE P10 P15)(+ DIMASZ(DISTANCE	P10 P11))))")
        CMDLST.AppendLine("(SETQ PTEXTUZN(POLAR P15(ANGLE P15 P10)(+ DIMASZ(DISTANCE	P15 P11))))")
        CMDLST.AppendLine(")")
        CMDLST.AppendLine("(CC1(STRCAT ""P1 = New List(Of Point)""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR P10)2 0) "","" (RTOS (CADR P10) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS(CAR PTEXTUZN)2 0) "","" (RTOS (CADR PTEXTUZN) 2 0) ""))""))")
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines(New Pen(Brushes.Blue, 2), P1.ToArray)""))")
        CMDLST.AppendLine(";;;;;;;</DIŞ OK ÇİZGİ ÇIKINTILARI>;;;;")
        CMDLST.AppendLine("));PROGN")
        CMDLST.AppendLine("));DIMENSION")
        CMDLST.AppendLine(";;;;;;;;</DIMENSION ALIGNED>;;;;;;;;;;;;;;;;")
        '/////////////////////////////MTEXT////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;;;;;<MTEXT>;;;;;;;;;;;;;;;;;;;;;;;;")

        '///////////////////////
        CMDLST.AppendLine("(IF (= AD ""MTEXT"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")

        '//////////////////////////////////////////////////////////////////////////////////
        CMDLST.AppendLine("(setq fontname(cdr(assoc 7 E1) ))")
        CMDLST.AppendLine("(setq fontsize (cdr(assoc 40 E1) ))")
        CMDLST.AppendLine("(setq fontsizes(rtos fontsize 2 0))")
        CMDLST.AppendLine("")
        ' Group 71 gives the attachment point 1 to 9, three per row from top to bottom. Only the
        ' column is kept: 1, 4 and 7 become ML, 2, 5 and 8 become MC, and 3, 6 and 9 become MR, so
        ' 9 gives MR.
        CMDLST.AppendLine("(IF (MEMBER (cdr(assoc 71 E1)) '(1 4 7))(SETQ ALIGMENT ""ML""))")
        CMDLST.AppendLine("(IF (MEMBER (cdr(assoc 71 E1)) '(2 5 8))(SETQ ALIGMENT ""MC""))")
        CMDLST.AppendLine("(IF (MEMBER (cdr(assoc 71 E1)) '(3 6 9))(SETQ ALIGMENT ""MR""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq x1(car(cdr (assoc 10 E1))))")
        CMDLST.AppendLine("(setq y1(cadr(cdr (assoc 10 E1))))")
        CMDLST.AppendLine("(setq ACI(cdr (assoc 50 E1)))")
        CMDLST.AppendLine("(setq ACI(* (/ 180 PI)ACI) )")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq YAZI(cdr (assoc 1 E1)))")
        ' Quotes in the contents are doubled by the same loop as for TEXT. The insertion point in
        ' group 10 is the position, whatever the attachment.
        CMDLST.AppendLine("(SETQ QN 0)(WHILE (SETQ QN (vl-string-search (CHR 34) YAZI QN))(SETQ YAZI (vl-string-subst (STRCAT (CHR 34)(CHR 34)) (CHR 34) YAZI QN) QN (+ QN 2)))")
        CMDLST.AppendLine("(setq X1S(rtos x1 2 0))")
        CMDLST.AppendLine("(setq Y1S(rtos y1 2 0))")
        CMDLST.AppendLine("(setq ACIS(rtos ACI 2 0))")
        CMDLST.AppendLine(";;;;;;;;;;;WW")
        CMDLST.AppendLine("(CC1(STRCAT")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("""TEXT_ROTATED_BL(CIZ, PB"" "",""")
        CMDLST.AppendLine("(CHR 34) YAZI (CHR 34) "",""")
        CMDLST.AppendLine("ACIS "","" X1S "","" Y1S "",""")
        CMDLST.AppendLine("(CHR 34) ALIGMENT (CHR 34) "","" (CHR 34) ""ARIAL"" (CHR 34) "",""")
        CMDLST.AppendLine("fontsizes "","" ""Brushes."" RENK "", , ANGLE, DX, DY)""")

        CMDLST.AppendLine("))")
        ' AD is cleared so no later type test in this pass can match the same entity.
        CMDLST.AppendLine("(setq AD """")")
        CMDLST.AppendLine("));MTEXT")
        CMDLST.AppendLine(";;;;;;;;;;;;;;;</MTEXT>;;;;;;;;;;;;;;;;;;;;;;;;")

        '/////////////////////////////CIRCLE////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;;;<CIRCLE>;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""CIRCLE"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        CMDLST.AppendLine("(setq P10(cdr (assoc 10 E1)))")
        CMDLST.AppendLine("(setq P40(cdr (assoc 40 E1)))")
        CMDLST.AppendLine("(setq CAP (* P40 2.0))")
        ' The circle goes to DrawEllipse as its square: the corner at centre minus radius and the
        ' diameter as width and height.
        CMDLST.AppendLine("(setq P10E(LIST (-(CAR P10)(/ CAP 2)) (-(CADR P10)(/ CAP 2)) ))")
        CMDLST.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        CMDLST.AppendLine("(SETQ PEN ""PEN1"")")
        CMDLST.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        CMDLST.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        CMDLST.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        CMDLST.AppendLine("(SETQ PEN ""PEN1"")")
        CMDLST.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        CMDLST.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        CMDLST.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        CMDLST.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        CMDLST.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        CMDLST.AppendLine("")
        ' A circle with centre (20, 30) and radius 5 drawn with PEN1 gives
        ' CIZ.DrawEllipse(PEN1,15,25,10,10).
        CMDLST.AppendLine("(CC1(strcat ""CIZ.DrawEllipse("" PEN "",""")
        CMDLST.AppendLine("		(RTOS(CAR P10E)2 0) "","" (RTOS(CADR P10E)2 0) "",""")
        CMDLST.AppendLine("		(RTOS CAP 2 0) "","" (RTOS CAP 2 0) "")""")
        CMDLST.AppendLine("	))")
        CMDLST.AppendLine("));CIRCLE")
        CMDLST.AppendLine(";;;;;;;;;;;;</CIRCLE>;;;;;;;;,")

        '/////////////////////////////LINE////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;;;<LINE>;;;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""LINE"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        CMDLST.AppendLine("(setq P10 (CDR(assoc 10 E1)))")
        CMDLST.AppendLine("(setq P11 (CDR(assoc 11 E1)))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        CMDLST.AppendLine("(SETQ PEN ""PEN1"")")
        CMDLST.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        CMDLST.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        CMDLST.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        CMDLST.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        CMDLST.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        ' A line from (0,0) to (100,50) on EKSEN first writes PEN4.COLOR=COLOR.Magenta if the last
        ' pair was not PEN4Magenta, then CIZ.DrawLine(PEN4,0,0,100,50).
        CMDLST.AppendLine("(CC1(strcat ""CIZ.DrawLine("" PEN "",""")
        CMDLST.AppendLine("		(RTOS(CAR P10)2 0) "","" (RTOS(CADR P10)2 0) "",""")
        CMDLST.AppendLine("		(RTOS(CAR P11)2 0) "","" (RTOS(CADR P11)2 0) "")""")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("));LINE")
        CMDLST.AppendLine(";;;;;;;;;;;;</LINE>;;;;;;;;;;;;;;;;;;;;;;;;;;;")


        '/////////////////////////////LWPOLYLINE////////////////////////////////////////////////////
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;;;;;;;<LWPOLYLINE>;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        CMDLST.AppendLine("(setq E1(ENTGET(SSNAME SECIM SIRA )) )")
        ' KAPALI keeps the polyline flags from group 70; only bit 1 is tested below.
        CMDLST.AppendLine("(SETQ KAPALI(cdr(assoc 70 E1 )))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;N1")
        CMDLST.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        ' Each vertex becomes a list (x y bulge). Group 10 adds x and y to SAT1, and the group 42
        ' that follows adds the bulge and closes the vertex, so a vertex counts only once its
        ' group 42 has been read.
        CMDLST.AppendLine("(FOREACH O E1")
        CMDLST.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        CMDLST.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        CMDLST.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        CMDLST.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        CMDLST.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        CMDLST.AppendLine(");FOREACH")
        ' A flag with bit 1 set repeats the first vertex to close the outline, so a value such as
        ' 129 closes it too.
        CMDLST.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")
        CMDLST.AppendLine(";;;;N1")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;N2")
        CMDLST.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        ' Each pass takes a consecutive pair of vertices. A closed three-vertex list holds four
        ' entries after the first is repeated, giving three segments. The bulge of a segment is
        ' the third item of its start vertex.
        CMDLST.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        CMDLST.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        CMDLST.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        CMDLST.AppendLine("(SETQ BUL(CADDR P1))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(if (/= BUL 0)(PROGN")
        ' The arc centre comes from chord, sagitta h and radius r = (chord/2)/sin(2 atan|bulge|).
        ' For (0,0) to (2,0) with bulge 0.5: dist 2, h 0.5, r = 1/0.8 = 1.25, offset angle
        ' atan(0.75/1) = 0.6435, added because the bulge is positive, so c is (1.0, 0.75), 1.25
        ' from both ends.
        CMDLST.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        CMDLST.AppendLine("h (* dist 0.5 (abs bul))")
        CMDLST.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        CMDLST.AppendLine("b (angle p1 p2)")
        CMDLST.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        CMDLST.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        CMDLST.AppendLine("c (polar p1 a r)")
        CMDLST.AppendLine(")")
        ' A bulged segment is stored as (bulge x1 y1 x2 y2 cx cy dx dy), the last two being the
        ' centre relative to the start. A straight one is (0 x1 y1 x2 y2). The drawing loop reads
        ' items 0 to 6.
        CMDLST.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        CMDLST.AppendLine("BUL")
        CMDLST.AppendLine("(CAR P1)(CADR P1)")
        CMDLST.AppendLine("(CAR P2)(CADR P2)")
        CMDLST.AppendLine("(CAR C)(CADR C)")
        CMDLST.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        CMDLST.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")
        CMDLST.AppendLine("))))")
        CMDLST.AppendLine("));(/= BUL 0)")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(if (= BUL 0)(PROGN")
        CMDLST.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        CMDLST.AppendLine("BUL")
        CMDLST.AppendLine("(CAR P1)(CADR P1)")
        CMDLST.AppendLine("(CAR P2)(CADR P2)")
        CMDLST.AppendLine("))))")
        CMDLST.AppendLine("));(= BUL 0)")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ R1(+ R1 1))")
        CMDLST.AppendLine("));REPEAT N1")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;N2;;;;;;;;;;;;;;")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ NN 0)")
        ' The first record starts a new point list with its start point. After that, segment end
        ' points (NTH 3 and 4) are added, each bulged segment's end after the points along its
        ' arc.
        CMDLST.AppendLine("(FOREACH O N2")
        CMDLST.AppendLine("(setq o1 o)")
        CMDLST.AppendLine("(IF (= NN 0)(PROGN")
        CMDLST.AppendLine("(SETQ X1(NTH 1 O))(SETQ Y1(NTH 2 O))")
        CMDLST.AppendLine(";(setq y1(* Y1 -1))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;;;;;;;;;")
        CMDLST.AppendLine("")
        ' The \n inside the LISP string is a line break, so a blank line comes before the point
        ' list of each polyline in the output file.
        CMDLST.AppendLine("(CC1(STRCAT ""\nP1 = New List(Of Point)"" ))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine(";;;;;;;;;CIZGILER;;;;;;")
        ' An arc segment (bulge not 0) first adds 15 points along its arc, around the centre in
        ' items 5 and 6, a sixteenth of its included angle 4 atan(bulge) apart; its end point
        ' follows, so the arc is drawn as an arc and not as its chord.
        Dim YAY As String = "(IF (/= (CAR O)0)(PROGN (SETQ YMRK(LIST (NTH 5 O)(NTH 6 O)) YACI(ANGLE YMRK(LIST (NTH 1 O)(NTH 2 O))) YYAR(DISTANCE YMRK(LIST (NTH 1 O)(NTH 2 O))) YSAY 1)(REPEAT 15 (SETQ YNOK(POLAR YMRK(+ YACI(* YSAY(ATAN (CAR O))0.25))YYAR) YSAY(+ YSAY 1))(CC1(STRCAT ""P1.Add(New Point("" (RTOS (CAR YNOK) 2 2) "","" (RTOS (CADR YNOK) 2 2) ""))"" )))))"
        ' For bulge 0.5 the included angle is 4 atan 0.5, about 106.3 degrees, so the 15 points
        ' lie about 6.6 degrees apart. A negative bulge gives a negative step, and the points run
        ' clockwise.
        CMDLST.AppendLine(YAY)
        ' Every segment record has an item 3, so the first segment's end point is always added
        ' after its start and any arc points.
        CMDLST.AppendLine("(IF (NTH 3 O) (PROGN")
        CMDLST.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        CMDLST.AppendLine(";(setq y1(* Y1 -1))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine(";;;;;;CIZGILER;;;;;;;;")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("")
        ' Later records add only their end points, since each start equals the previous end;
        ' bulged ones first add their arc points through the same YAY text.
        CMDLST.AppendLine("(IF (> NN 0)(PROGN")
        CMDLST.AppendLine("(IF (= (CAR O)0) (PROGN")
        CMDLST.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        CMDLST.AppendLine(";(setq y1(* Y1 -1))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("(IF (/= (CAR O)0) (PROGN")
        CMDLST.AppendLine(YAY)
        CMDLST.AppendLine("(SETQ X1(NTH 3 O))(SETQ Y1(NTH 4 O))")
        CMDLST.AppendLine(";(setq y1(* Y1 -1))")
        CMDLST.AppendLine("(CC1(STRCAT ""P1.Add(New Point("" (RTOS X1 2 2) "","" (RTOS Y1 2 2) ""))"" ))")
        CMDLST.AppendLine("))")
        CMDLST.AppendLine("));(> NN 0)")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(SETQ NN(+ NN 1))")
        CMDLST.AppendLine(");FOREACH N2")
        CMDLST.AppendLine(";;;;;;;;")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(setq LAYER(cdr (assoc 8 E1) ))")
        CMDLST.AppendLine("(SETQ PEN ""PEN1"")")
        CMDLST.AppendLine("(IF (= LAYER ""İNCE"")(SETQ PEN ""PEN2""))")
        CMDLST.AppendLine("(IF (= LAYER ""KESİK"")(SETQ PEN ""PEN3""))")
        CMDLST.AppendLine("(IF (= LAYER ""EKSEN"")(SETQ PEN ""PEN4""))")
        CMDLST.AppendLine("")
        CMDLST.AppendLine("(IF (/= RENKSON (STRCAT PEN RENK))(CC1(strcat PEN "".COLOR=COLOR."" RENK)))")
        CMDLST.AppendLine("(SETQ RENKSON (STRCAT PEN RENK))")
        CMDLST.AppendLine("")
        ' All points become one open polyline in the layer's pen; a closed polyline closes through
        ' the repeated first vertex added earlier.
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.DrawLines("" PEN "", P1.ToArray)"" ))")
        CMDLST.AppendLine("));LWPOLYLINE")
        CMDLST.AppendLine("	;;;;;;;;;;;;</LWPOLYLINE>;;;;;;;;;;;;;;;;;;;;;;;;;;;")

        ' Moving SIRA on here lets every entity branch above read the same SSNAME SECIM SIRA in
        ' one pass.
        CMDLST.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT")
        CMDLST.AppendLine(")")
        ' The generated function restores the Graphics state saved as GR in its header, so the
        ' caller gets back the transform it had before the call.
        CMDLST.AppendLine("(CC1(STRCAT ""CIZ.Restore(GR)"" ))")

        '///////////////////////////////////////////////////////
        CMDLST.AppendLine(";;;;;;;;;;;<END>;;;;;;;;;;;;;;;;;;;;;;;;")
        CMDLST.AppendLine("(CC1(STRCAT ""END FUNCTION"" ))")
        CMDLST.AppendLine("")
        ' Opening with w again empties the file, then each line of C1 is written with a line
        ' break, in the order CC1 received them.
        CMDLST.AppendLine("(setq F1(open (STRCAT DIZIN DOSYA) ""w""))")
        CMDLST.AppendLine("(FOREACH O C1")
        CMDLST.AppendLine(";(PRINC(STRCAT O ""\n""))")
        CMDLST.AppendLine("(PRINC(STRCAT O ""\n"")F1)")
        CMDLST.AppendLine(");FOREACH")
        CMDLST.AppendLine("(CLOSE F1)")
        CMDLST.AppendLine("(PRINC (STRCAT DIZIN DOSYA))(PRINC)")
        ' The file path is quoted and handed to explorer, which opens the text file with the
        ' program associated with .TXT files.
        CMDLST.AppendLine("(startapp (strcat ""explorer "" (chr 34) DIZIN DOSYA (chr 34)))")
        CMDLST.AppendLine("(PRINC)")
        CMDLST.AppendLine(";;;;;;;;;;;</END>;;;;;;;;;;;;;;;;;;;;;;;;")

        CMDLST.AppendLine(")")
        ' These lines follow the closing parenthesis of the defun, so when the text is entered at
        ' the command line, VBCIZ starts at once, and ALL with the empty line answers its object
        ' selection.
        CMDLST.AppendLine("VBCIZ")
        CMDLST.AppendLine("ALL")
        CMDLST.AppendLine("")
        '/////////////////////////////////////////////////////////////////////////////
        Clipboard.SetText(CMDLST.ToString)
        Return CMDLST.ToString
    End Function

    ''' <summary>
    ''' Both LISP programs in one text, VB_BL (command VB) and then VB_BL_CIZ (command VBCIZ); the
    ''' clipboard gets the whole text last, over the parts each of them put there.
    ''' </summary>
    Function ACAD_LSP_VB_VBCIZ() As String
        ' The two texts are joined with no separator, VB_BL first.
        Dim LSP As String = VB_BL() & VB_BL_CIZ()
        Clipboard.SetText(LSP)
        Return LSP
    End Function
End Class
