' Generates source text for the user to paste elsewhere: AutoLISP commands that drill circle
' centres as absolute (G90) or incremental (G91) NC programs, label picked points or replace
' drawing text, and Visual Basic snippets built from the lines of RTB01_KAYNAK. Each generator
' fills a StringBuilder line by line and puts the result on the clipboard, and the list generators
' also show it in RTB02_KOD. Each LISP text ends with the command name on a line of its own.
' Pasting the whole text into the CAD command line therefore first defines the command and then
' runs it. No state is kept between calls.
Imports System.Text
Imports System.Data.OleDb
Imports System.Math
Imports MySql.Data.MySqlClient
Imports System.Collections
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D
Imports System.Net.Security
Imports System.Text.Encoding

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the command G90_G81, which writes two files next to the drawing from the centres of
    ''' the circles the user selects: a tab-separated table (.TAB) and an NC program (.NC). It also
    ''' echoes the NC lines to the command line. The table carries the NC codes in columns: 90 and
    ''' 71 rows, a 03 row with 1000, an 08 row, and for each hole a 00 row with X, Y and 2 followed
    ''' by an 81 row with -3 and 60. It closes with 00/10, 09, 05 and 30 rows.
    ''' </summary>
    Function LSP_G90_G81() As String
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(defun c:G90_G81()")
        ' Both names come from the drawing's folder and its name without extension; for example,
        ' plate.dwg gives plate_G90.TAB and plate_G90.NC in the same folder.
        sb.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) ""_G90.TAB""))")
        sb.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) ""_G90.NC""))")
        ' Mode "w" replaces any earlier file of the same name, so each run rewrites both outputs.
        sb.AppendLine("(setq F1(open DOSYA1 ""w""))")
        sb.AppendLine("(setq F2(open DOSYA2 ""w""))")
        sb.AppendLine("")
        sb.AppendLine("(SETVAR ""CMDECHO"" 1)")
        sb.AppendLine("(setq da (ssget))")
        ' The first table row and the first NC line start without a newline, so neither file opens
        ' with a blank line; every later row starts with "\n".
        sb.AppendLine("(PRINC (STRCAT """" ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t71"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t"" ""\t0"" ""\t0"" ""\t10"" ""\t1"" ""\t3"" ""\t1"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t03"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t1000"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t08"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("")
        sb.AppendLine("(PRINC ""\nG90"")")
        sb.AppendLine("(PRINC ""\nG71"")")
        sb.AppendLine("(PRINC ""\nM08"")")
        sb.AppendLine("(PRINC ""\nM03 S1000 T1"")")
        sb.AppendLine("")
        sb.AppendLine("(PRINC ""G90"" F2)")
        sb.AppendLine("(PRINC ""\nG71"" F2)")
        sb.AppendLine("(PRINC ""\nM08"" F2)")
        sb.AppendLine("(PRINC ""\nM03 S1000 T1"" F2)")
        sb.AppendLine("")
        sb.AppendLine("(setq SIRA 0)")
        ' With nothing selected, ssget returns nil and the loop runs zero times, but both files
        ' still get their opening and closing lines.
        sb.AppendLine("(REPEAT (IF DA (SSLENGTH DA) 0)")
        sb.AppendLine("(setq L1 (ENTGET(SSNAME da SIRA)))")
        sb.AppendLine("(if (=(cdr (assoc 0 L1)) ""CIRCLE"")(progn")
        ' rtos mode 2 with precision 2 gives the centre as text with two decimals, used as is in
        ' the table and the G00 line; for example, centre (12.5, 40) gives "G00 X12.50 Y40.00 Z2".
        sb.AppendLine("(SETQ X1(rtos(CADR (ASSOC 10 l1))2 2) )")
        sb.AppendLine("(SETQ Y1(rtos(CADDR(ASSOC 10 l1))2 2) )")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""00"" ""\t"" ""\t"" X1""\t"" Y1""\t"" ""2"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""81"" ""\t"" ""\t"" ""\t"" ""\t"" ""-3"" ""\t"" ""\t"" ""\t"" ""60"" ""\t"") F1)")
        sb.AppendLine("")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" X""X1 "" Y""Y1 "" Z2""))")
        sb.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60""))")
        sb.AppendLine("")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" X""X1 "" Y""Y1 "" Z2"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60"")F2)")
        sb.AppendLine("")
        sb.AppendLine("));CIRCLE")
        ' SIRA advances after every selected entity, circle or not, so non-circles are simply
        ' passed over.
        sb.AppendLine("(SETQ SIRA(+ SIRA 1))")
        sb.AppendLine("")
        sb.AppendLine(");REPEAT")
        sb.AppendLine("")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t"" ""\t"" ""\t10"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t09"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t05"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t30"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10""))")
        sb.AppendLine("(PRINC (STRCAT ""\nM09""))")
        sb.AppendLine("(PRINC (STRCAT ""\nM05""))")
        sb.AppendLine("(PRINC (STRCAT ""\nM30""))")
        sb.AppendLine("")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nM09"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nM05"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nM30"")F2)")
        sb.AppendLine("")
        ' Both files are closed before explorer opens the NC file, so its contents are written out
        ' when it is shown.
        sb.AppendLine("(CLOSE F1)(CLOSE F2)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        sb.AppendLine("(PRINC (STRCAT ""\n"" DOSYA2))")
        sb.AppendLine(" (startapp (strcat ""explorer "" (chr 34) DOSYA2 (chr 34)))")
        sb.AppendLine("(PRINC)")
        sb.AppendLine(")")
        sb.AppendLine("G90_G81")
        ' The generated text replaces the clipboard contents, and the message tells the user it is
        ' ready to paste.
        Clipboard.SetText(sb.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Function
    ''' <summary>
    ''' Builds the command G91_G81, which writes the same pair of files as G90_G81 under _G91 names
    ''' but moves between holes incrementally. After an absolute G00 X0 Y0 Z10, each circle centre
    ''' is written as its offset from the previous centre.
    ''' </summary>
    Sub LSP_G91_G81()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(defun c:G91_G81()")
        sb.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) ""_G91.TAB""))")
        sb.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) ""_G91.NC""))")
        sb.AppendLine("(setq F1(open DOSYA1 ""w""))")
        sb.AppendLine("(setq F2(open DOSYA2 ""w""))")
        sb.AppendLine("")
        sb.AppendLine("(SETVAR ""CMDECHO"" 1)")
        sb.AppendLine("(setq da (ssget))")
        sb.AppendLine("(PRINC (STRCAT """" ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t71"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t"" ""\t0"" ""\t0"" ""\t10"" ""\t1"" ""\t3"" ""\t1"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t03"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t1000"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t08"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("")
        sb.AppendLine("")
        sb.AppendLine("(PRINC ""\nG90"")")
        sb.AppendLine("(PRINC ""\nG71"")")
        sb.AppendLine("(PRINC ""\nM08"")")
        sb.AppendLine("(PRINC ""\nM03 S1000 T1"")")
        sb.AppendLine("(PRINC ""\nG00 X0 Y0 Z10"")")
        sb.AppendLine("")
        sb.AppendLine("")
        sb.AppendLine("(PRINC ""G90"" F2)")
        sb.AppendLine("(PRINC ""\nG71"" F2)")
        sb.AppendLine("(PRINC ""\nM08"" F2)")
        sb.AppendLine("(PRINC ""\nM03 S1000 T1"" F2)")
        sb.AppendLine("(PRINC ""\nG00 X0 Y0 Z10"" F2)")
        sb.AppendLine("")
        sb.AppendLine("")
        ' The previous centre starts at the origin, matching the absolute X0 Y0 move above, so the
        ' first offset is the first centre itself.
        sb.AppendLine("(SETQ X1 0.0)(SETQ Y1 0.0)(SETQ Z1 0.0)")
        sb.AppendLine("")
        sb.AppendLine("(setq SIRA 0)")
        sb.AppendLine("(REPEAT (IF DA (SSLENGTH DA) 0)")
        sb.AppendLine("(setq L1 (ENTGET(SSNAME da SIRA)))")
        sb.AppendLine("(if (=(cdr (assoc 0 L1)) ""CIRCLE"")(progn")
        sb.AppendLine("(SETQ X2 (CADR (ASSOC 10 l1)) )")
        sb.AppendLine("(SETQ Y2 (CADDR(ASSOC 10 l1)) )")
        ' rtos mode 2 with precision 2 gives decimal text with two places, e.g. 14.996 becomes
        ' "15.00". Each move is the difference of the two centres rounded to hundredths, so the
        ' moves add up to the rounded position of each hole and their rounding does not build up.
        sb.AppendLine("(SETQ DX(RTOS(- (ATOF(RTOS X2 2 2))(ATOF(RTOS X1 2 2)))2 2))")
        sb.AppendLine("(SETQ DY(RTOS(- (ATOF(RTOS Y2 2 2))(ATOF(RTOS Y1 2 2)))2 2))")
        sb.AppendLine("")
        ' The first hole switches to G91 and also drops Z by 8, from the absolute Z10 start to 2;
        ' later holes move in X and Y only and keep that height. For example, centres (12.5, 7.25)
        ' then (20, 7.25) give "G00 X12.50 Y7.25 Z-8" then "G00 X7.50 Y0.00".
        sb.AppendLine("(IF (= SIRA 0)(PROGN")
        sb.AppendLine("(SETQ X2S(RTOS X2 2 2))")
        sb.AppendLine("(SETQ Y2S(RTOS Y2 2 2))")
        ' The table rows follow the NC lines below: 91, the move (X2S and Y2S equal DX and DY here),
        ' then the drill cycle.
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""91"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""00"" ""\t"" ""\t"" X2S ""\t"" Y2S ""\t"" ""-8"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""81"" ""\t"" ""\t"" ""\t"" ""\t"" ""-3"" ""\t"" ""\t"" ""\t"" ""60"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\nG91""))")
        sb.AppendLine("(PRINC (STRCAT ""\nG91"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" X"" DX "" Y"" DY "" Z-8""))")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" X"" DX "" Y"" DY "" Z-8"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60""))")
        sb.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60"")F2)")
        sb.AppendLine("))")
        sb.AppendLine("")
        ' Later table rows leave the Z column empty because those moves carry no Z.
        sb.AppendLine("(IF (> SIRA 0)(PROGN")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""00"" ""\t"" ""\t"" DX ""\t"" DY ""\t"" """" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""81"" ""\t"" ""\t"" ""\t"" ""\t"" ""-3"" ""\t"" ""\t"" ""\t"" ""60"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" X"" DX "" Y"" DY))")
        sb.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60""))")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" X"" DX "" Y"" DY)F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60"")F2)")
        sb.AppendLine("))")
        ' The previous centre is kept as unrounded reals; the next move rounds it with the new
        ' centre.
        sb.AppendLine("(SETQ X1 X2)(SETQ Y1 Y2)")
        sb.AppendLine("(SETQ SIRA(+ SIRA 1))")
        sb.AppendLine("));CIRCLE")
        sb.AppendLine("")
        sb.AppendLine(");REPEAT")
        sb.AppendLine("")
        ' G90 is restored before the final Z10 move so it goes to absolute Z10 rather than 10
        ' further up, and the table gets a matching 90 row on a line of its own.
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t"" ""\t"" ""\t10"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t09"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t05"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t30"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        sb.AppendLine("")
        sb.AppendLine("(PRINC (STRCAT ""\nG90""))")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10""))")
        sb.AppendLine("(PRINC (STRCAT ""\nM09""))")
        sb.AppendLine("(PRINC (STRCAT ""\nM05""))")
        sb.AppendLine("(PRINC (STRCAT ""\nM30""))")
        sb.AppendLine("")
        sb.AppendLine("(PRINC (STRCAT ""\nG90"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nM09"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nM05"")F2)")
        sb.AppendLine("(PRINC (STRCAT ""\nM30"")F2)")
        sb.AppendLine("")
        sb.AppendLine("(CLOSE F1)(CLOSE F2)")
        sb.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        sb.AppendLine("(PRINC (STRCAT ""\n"" DOSYA2))")
        sb.AppendLine(" (startapp (strcat ""explorer "" (chr 34) DOSYA2 (chr 34)))")
        sb.AppendLine("(PRINC)")
        sb.AppendLine(")")
        sb.AppendLine("G91_G81")
        Clipboard.SetText(sb.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub
    ''' <summary>
    ''' Builds TEXT_XY_FREZE, which asks for a point, marks it with a radius-1 circle in colour 1,
    ''' and writes its coordinates as height-3 text in colour 5 with bottom-centre justification on
    ''' the point. For example, point (10, 5.5) is labelled "10.00, 5.50". The WHILE test is always
    ''' true, so the command keeps asking until it is cancelled or stops on an error.
    ''' </summary>
    Sub LSP_TEXT_XY_FREZE()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(defun c:TEXT_XY_FREZE()")
        sb.AppendLine("(WHILE(= 1 1)(PROGN ")
        ' The colour is set back to BYLAYER before each pick and after each label, so only the
        ' circle and text get the forced colours.
        sb.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        sb.AppendLine("(SETQ P1(GETPOINT""\nP1 (HEDEF NOKTA): ""))")
        sb.AppendLine("(SETQ X1(RTOS (CAR P1)2 2))")
        sb.AppendLine("(SETQ Y1(RTOS (CADR P1)2 2))")
        sb.AppendLine("(COMMAND ""COLOR"" ""1"")")
        sb.AppendLine("(COMMAND ""CIRCLE"" P1 ""1"")")
        sb.AppendLine("(COMMAND ""COLOR"" ""5"")")
        sb.AppendLine("(COMMAND ""TEXT"" ""J"" ""BC"" P1 ""3"" ""0"" (STRCAT X1 "", "" Y1 ))")
        sb.AppendLine("(COMMAND ""COLOR"" ""BYLAYER"")")
        sb.AppendLine("(PRINC)")
        sb.AppendLine("))")
        sb.AppendLine(")")
        sb.AppendLine("TEXT_XY_FREZE")
        Clipboard.SetText(sb.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub
    ''' <summary>
    ''' Builds TEXT_REPLACE, which asks for an old and a new string (getstring with T accepts
    ''' spaces). It then edits TEXT and MTEXT objects across the whole drawing, which ssget "x"
    ''' selects without any user pick.
    ''' </summary>
    Sub LSP_TEXT_REPLACE()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(defun c:TEXT_REPLACE()")
        sb.AppendLine("	(setq OldTxt (getstring T ""\nEnter the old text: "")")
        sb.AppendLine("		 NewTxt (getstring T ""\nEnter the new text: ""))")
        sb.AppendLine("	")
        sb.AppendLine("	(setq ss (ssget ""x"" '((0 . ""TEXT,MTEXT""))))")
        sb.AppendLine("		")
        sb.AppendLine("	(setq i (sslength ss))")
        sb.AppendLine("	")
        ' The counter is decremented before each test, so the loop visits indices n-1 down to 0
        ' and stops once the counter goes negative.
        sb.AppendLine("	(while (not (minusp (setq i (1- i))))")
        sb.AppendLine("		(setq oText (vlax-ename->vla-object (ssname ss i)))")
        sb.AppendLine("		(setq Txt (vlax-get-property oText 'TextString))")
        sb.AppendLine("		")
        ' vl-string-search returns nil when there is no match, so objects without the old text are
        ' not rewritten.
        sb.AppendLine("		(if (vl-string-search OldTxt txt)")
        sb.AppendLine("			(progn")
        ' vl-string-subst changes only the first match in each object; for example, old "A" and
        ' new "B" turn "A-A" into "B-A".
        sb.AppendLine("				(setq newChg (vl-string-subst NewTxt OldTxt txt))")
        sb.AppendLine("				(vlax-put-property oText 'TextString newchg)")
        sb.AppendLine("				(vlax-invoke-method oText 'Update)")
        sb.AppendLine("			)")
        sb.AppendLine("		)")
        sb.AppendLine("	)")
        sb.AppendLine("	(princ)")
        sb.AppendLine(")")
        sb.AppendLine("TEXT_REPLACE")
        Clipboard.SetText(sb.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub
    ''' <summary>
    ''' Turns each line of RTB01_KAYNAK into an L1.Add call inside a generated function L1_Add,
    ''' trimming outer spaces. For example, the line "  M8 bolt " becomes L1.Add("M8 bolt"), and
    ''' blank lines become L1.Add("").
    ''' </summary>
    Sub LİST_OF_STRING()
        Dim LO1 As New List(Of String)
        For Each LN As String In RTB01_KAYNAK.Lines
            LO1.Add(LN)
        Next

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("Function L1_Add()As List(Of String)")
        sb.AppendLine("Dim L1 As New List(Of String)")
        For Each ST As String In LO1
            sb.AppendLine("L1.Add(""" & Trim(ST) & """)")
        Next

        sb.AppendLine("")


        sb.AppendLine("Return L1")
        sb.AppendLine("End Function")
        RTB02_KOD.Text = sb.ToString
        Clipboard.SetText(sb.ToString)
    End Sub
    ''' <summary>
    ''' Keeps only the lines IsNumeric accepts, sorts them as Doubles, and emits A1.Add calls. These
    ''' are followed by template lines for ascending and descending sort, sum, average, maximum,
    ''' minimum and count.
    ''' </summary>
    Sub LİST_OF_DOUBLE()
        Dim LO1 As New List(Of Double)
        For Each LN As String In RTB01_KAYNAK.Lines
            If IsNumeric(LN) Then
                ' The string is converted to Double implicitly using the current culture, the same
                ' culture IsNumeric used to accept it.
                LO1.Add(LN)
            End If
        Next
        LO1.Sort()

        Dim sb As New System.Text.StringBuilder

        sb.AppendLine("Dim A1 As New List(Of Double)")
        For Each ST As Double In LO1
            ' Str always writes a period as the decimal point and a leading space for non-negative
            ' values, hence the Trim; for example, 2.5 gives "A1.Add(2.5)" in any culture.
            sb.AppendLine("A1.Add(" & Str(ST).Trim & ")")
        Next
        sb.AppendLine("")
        sb.AppendLine("REM SIRALAMA ARTAN")
        sb.AppendLine("A1.Sort()")
        sb.AppendLine("")
        sb.AppendLine("REM SIRALAMA AZALAN")
        sb.AppendLine("A1.Sort()")
        sb.AppendLine("A1.Reverse()")
        sb.AppendLine("")
        sb.AppendLine("REM TOPLAM")
        sb.AppendLine("Dim TOPLAM = A1.Sum")
        sb.AppendLine("")
        sb.AppendLine("REM ORTALAMA")
        sb.AppendLine("Dim ORTALAMA = A1.Average")
        sb.AppendLine("")
        sb.AppendLine("REM EN BÜYÜK")
        sb.AppendLine("Dim ENBÜYÜK = A1.Max")
        sb.AppendLine("")
        sb.AppendLine("REM EN KÜÇÜK")
        sb.AppendLine("Dim ENKÜÇÜKK = A1.Min")
        sb.AppendLine("")
        sb.AppendLine("REM ADET")
        sb.AppendLine("Dim ADET = A1.Count")
        ' The text box gets the trimmed text, while the clipboard gets the untrimmed text with its
        ' final line break.
        RTB02_KOD.Text = sb.ToString.Trim
        Clipboard.SetText(sb.ToString)
    End Sub
    ''' <summary>
    ''' Emits a function RESIM1 that draws the input points as a red filled polygon with a black
    ''' outline on a bitmap the size of PictureBox1. The origin is moved to the bitmap's centre, and
    ''' a Static angle turns the drawing 10 degrees further on each call, wrapping at 360.
    ''' </summary>
    Private Sub LİST_OF_POINT_RESİM()
        Dim sb As New System.Text.StringBuilder
        Dim LO1 As New ArrayList
        Dim KEY1 As String
        sb.AppendLine("Function RESIM1()")
        sb.AppendLine("Dim RESİM As New Bitmap(PictureBox1.Width, PictureBox1.Height)")
        sb.AppendLine("Dim ÇİZ As Graphics = Graphics.FromImage(RESİM)")
        sb.AppendLine("")
        sb.AppendLine("ÇİZ.TranslateTransform(RESİM.Width \ 2, RESİM.Height \ 2)")
        sb.AppendLine("Static AÇI As Integer = 0")
        sb.AppendLine("AÇI = (AÇI + 10) Mod 360")
        sb.AppendLine("ÇİZ.RotateTransform(AÇI)")
        sb.AppendLine("Dim L1 As New List(Of Point)")
        For i As Integer = 0 To RTB01_KAYNAK.Lines.Length - 1
            ' Each line is cleaned (quotes removed, commas turned into periods, spaces into tabs)
            ' and then split on tabs; for example, "10 20" gives New Point(10,20).
            KEY1 = Trim(RTB01_KAYNAK.Lines(i))
            KEY1 = Replace(KEY1, Chr(34), "")
            KEY1 = Replace(KEY1, ",", ".")
            KEY1 = Replace(KEY1, " ", vbTab)
            Dim str() As String = Split(KEY1, vbTab)
            ' Lines with fewer than two fields, such as blank lines, produce no point.
            If UBound(str) < 1 Then Continue For
            ' Only the first two fields are used; any further fields are ignored.
            sb.AppendLine("L1.Add(New Point(" & str(0) & "," & str(1) & "))")
        Next
        sb.AppendLine("")
        sb.AppendLine("ÇİZ.DrawLines(Pens.Black, L1.ToArray)")
        sb.AppendLine("ÇİZ.FillPolygon(Brushes.Red, L1.ToArray)")
        sb.AppendLine("REM PictureBox1.Image = RESIM")
        sb.AppendLine("RETURN RESIM")
        sb.AppendLine("END FUNCTION")
        RTB02_KOD.Text = sb.ToString()
        RENKLE()
        Clipboard.SetText(sb.ToString)
    End Sub

    ''' <summary>
    ''' Returns at once, so a click on Button33 has no effect.
    ''' </summary>
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        Exit Sub

    End Sub

End Class
