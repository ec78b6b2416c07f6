' Generates program text rather than running logic itself. TKONTUR1_UST_NC builds a Lisp command
' that walks the lightweight polylines in a drawing selection and writes lathe-style G-code for
' them. DGV_FORM_MENÜ_HAZIRLA turns a tab-separated table in RTB01_KAYNAK into Visual Basic source
' for a grid input dialog, shows it in RTB02_KOD and copies it to the clipboard. Button2_MouseDown
' rebuilds the context menu that reaches these generators and the other grid helpers. The two
' registry routines save and restore the last file names of the open and save dialogs under the
' current user's key.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.IO.Compression
Imports System.Drawing.Imaging


Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole Lisp command as text and hands it over only through the clipboard; nothing
    ''' here touches a drawing or a file.
    ''' </summary>
    Sub TKONTUR1_UST_NC()
        Dim SB As New StringBuilder

        ' In the generated command, the output file is opened with "w", so each run replaces its
        ' contents, and the user is then asked for a selection.
        SB.AppendLine("(defun c:TKONTUR1_UST_NC()")
        SB.AppendLine("(setq F1(open ""D:\\TKONTUR1_UST.NC"" ""w""))")
        SB.AppendLine("(setq L1 (ssget) )")
        ' Each header and footer line is printed twice: once without a stream, to the command
        ' window, and once to F1, to the NC file. The two sets must be kept in step when edited.
        SB.AppendLine("(PRINC (STRCAT ""\nG90"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG21"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nM03 S1000 T1"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nM08"" ))")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\nG90"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\nG21"")F1)")
        SB.AppendLine("(PRINC (STRCAT ""\nM03 S1000 T1"")F1)")
        SB.AppendLine("(PRINC (STRCAT ""\nM08"")F1)")
        SB.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        SB.AppendLine("(setq SIRA 0)(SETQ KONT1 NILL)")
        ' A cancelled or empty selection leaves L1 nil, so REPEAT runs zero times and only the
        ' header and footer are written. SIRA is the index of the selected entity.
        SB.AppendLine("(REPEAT (IF L1 (SSLENGTH L1) 0)(PROGN")
        SB.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME L1 SIRA))) ))")
        SB.AppendLine("")
        ' Entities other than lightweight polylines are skipped, but SIRA still advances at the
        ' end of the loop, so the index stays aligned with the selection set.
        SB.AppendLine("(IF (= AD ""LWPOLYLINE"")(PROGN")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("(SETQ KAPALI(cdr(assoc 70 (ENTGET(SSNAME L1 SIRA)))))")
        SB.AppendLine("(setq PLINE1(ENTGET(SSNAME L1 SIRA )) )")
        SB.AppendLine(";;;;;;N1")
        SB.AppendLine("(SETQ N1 (LIST))(SETQ SAT1(LIST))")
        ' Collects one (x y bulge) list per vertex into N1. A group 10 pair supplies x and y, and
        ' the following group 42 supplies the bulge. Only on the 42 is the vertex closed off and
        ' SAT1 reset, so this relies on 42 coming after each 10 in the entity data.
        SB.AppendLine("(FOREACH O PLINE1")
        SB.AppendLine("(IF (=(CAR O)10) (SETQ SAT1(APPEND SAT1 (LIST(CADR O)) ) ) )")
        SB.AppendLine("(IF (=(CAR O)10) (SETQ SAT1 (APPEND SAT1 (LIST(CADDR O))) ))")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (APPEND SAT1 (LIST(CDR O))) ))")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ N1(APPEND N1 (LIST SAT1) )) )")
        SB.AppendLine("(IF (=(CAR O)42) (SETQ SAT1 (LIST)) )")
        SB.AppendLine(");FOREACH")
        ' Bit 1 of the group 70 value marks a closed polyline. The first vertex is repeated at the
        ' end so the closing segment is emitted too.
        SB.AppendLine("(IF (= (LOGAND KAPALI 1) 1) (SETQ N1 (APPEND N1 (LIST(CAR N1))) ) )")
        SB.AppendLine(";;;;N1")
        SB.AppendLine("")
        SB.AppendLine(";;;;N2")
        ' Pairs each vertex with the next one, so n vertices give n-1 segments. On an open
        ' polyline the last vertex's bulge is never used. A closed one has its first vertex
        ' appended, so it yields n segments.
        SB.AppendLine("(SETQ N2 (LIST))(SETQ SAT1(LIST))(SETQ R1 1)")
        SB.AppendLine("(REPEAT (-(LENGTH N1)1)(PROGN")
        SB.AppendLine("(SETQ P1(NTH (- R1 1) N1))")
        SB.AppendLine("(SETQ P2(NTH (- R1 0) N1))")
        SB.AppendLine("(SETQ BUL(CADDR P1))")
        SB.AppendLine("")
        ' For an arc segment, the bulge is turned into a radius and centre. Worked example:
        ' p1=(0,0), p2=(10,0), bulge 1 gives dist=10, h=5, r=5/sin(90°)=5, b=0 and a=atan(0/5)=0.
        ' Because the bulge is positive, a=0, and c=(5,0).
        SB.AppendLine("(if (/= BUL 0)(PROGN")
        SB.AppendLine("(setq dist (distance (list (car p1)(cadr p1)) (list (car p2)(cadr p2)))")
        SB.AppendLine("h (* dist 0.5 (abs bul))")
        SB.AppendLine("r (/ (* 0.5 dist)(sin (* 2 (atan (abs bul)))))")
        SB.AppendLine("b (angle p1 p2)")
        SB.AppendLine("a (atan (/ (- r h)(* 0.5 dist)))")
        SB.AppendLine("a (if (> bul 0)(+ a b)(- b a))")
        SB.AppendLine("c (polar p1 a r)")
        SB.AppendLine(")")
        ' Arc record layout: 0 bulge, 1-2 start x y, 3-4 end x y, 5-6 centre x y, 7-8 centre
        ' offset from the start (dx, dy). The NC block reads these by position, so the order must
        ' not change.
        SB.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        SB.AppendLine("BUL")
        SB.AppendLine("(CAR P1)(CADR P1)")
        SB.AppendLine("(CAR P2)(CADR P2)")
        SB.AppendLine("(CAR C)(CADR C)")
        SB.AppendLine("(* (DISTANCE P1 C) (COS(ANGLE P1 C)) )")
        SB.AppendLine("(* (DISTANCE P1 C) (SIN (ANGLE P1 C)) )")
        SB.AppendLine("))))")
        SB.AppendLine("));(/= BUL 0)")
        SB.AppendLine("")
        SB.AppendLine("(if (= BUL 0)(PROGN")
        ' A straight segment keeps only the first five fields, so the NC code must not read index
        ' 5 or above when the bulge is 0.
        SB.AppendLine("(SETQ N2(APPEND N2(LIST(LIST")
        SB.AppendLine("BUL")
        SB.AppendLine("(CAR P1)(CADR P1)")
        SB.AppendLine("(CAR P2)(CADR P2)")
        SB.AppendLine("))))")
        SB.AppendLine("))")
        SB.AppendLine("")
        SB.AppendLine("(SETQ R1(+ R1 1))")
        SB.AppendLine("));REPEAT N1")
        SB.AppendLine("")
        SB.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;NC;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        SB.AppendLine("")
        ' Drawing x becomes the Z word and drawing y times 2 becomes the X word. RTOS mode 2 with
        ' precision 2 prints decimals with two places. NN counts segments within the current
        ' polyline and starts again at 0 for each one.
        SB.AppendLine("(SETQ NN 0)")
        SB.AppendLine("(FOREACH O N2")
        SB.AppendLine("(setq o1 o)")
        ' The first segment adds a lead-in before its own move. For a start at (10, 15) this
        ' prints G00 Z10.00 X32.00, then G01 Z10.00 X30.00 F60.
        SB.AppendLine("(IF (= NN 0)(PROGN")
        SB.AppendLine("(SETQ Z1(NTH 1 O)) (SETQ X1(*(NTH 2 O)2))")
        SB.AppendLine("(PRINC (STRCAT ""\n\nG00 Z"" (RTOS Z1 2 2) "" X""(RTOS (+ X1 2) 2 2) ))")
        SB.AppendLine("(PRINC (STRCAT ""\n\nG00 Z"" (RTOS Z1 2 2) "" X""(RTOS (+ X1 2) 2 2) )F1)")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\n\nG01 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2) "" F60""))")
        SB.AppendLine("(PRINC (STRCAT ""\n\nG01 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2) "" F60"")F1)")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("(IF (= (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ Z1(NTH 3 O))(SETQ X1(*(NTH 4 O)2))")
        SB.AppendLine("(PRINC (STRCAT ""\nG01 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)"" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG01 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)"" F60"" )F1)")
        SB.AppendLine("))")
        SB.AppendLine("")
        SB.AppendLine("(IF (< (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ Z1(NTH 3 O))(SETQ X1(*(NTH 4 O)2))")
        SB.AppendLine("(SETQ I1(*(NTH 8 O)1))(SETQ K1(NTH 7 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nG02 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG02 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" )F1)")
        SB.AppendLine("))")
        SB.AppendLine("")
        SB.AppendLine("(IF (> (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ Z1(NTH 3 O))(SETQ X1(*(NTH 4 O)2))")
        SB.AppendLine("(SETQ I1(*(NTH 8 O)1))(SETQ K1(NTH 7 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nG03 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG03 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" )F1)")
        SB.AppendLine("))")
        SB.AppendLine("))")
        SB.AppendLine("")
        ' From the second segment on, only the move to each segment's end point is written,
        ' because the previous segment already ended at this start.
        SB.AppendLine("(IF (> NN 0)(PROGN")
        SB.AppendLine("(IF (= (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ Z1(NTH 3 O))(SETQ X1(*(NTH 4 O)2))")
        SB.AppendLine("(PRINC (STRCAT ""\nG01 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)"" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG01 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)"" F60"" )F1)")
        SB.AppendLine("))))")
        SB.AppendLine("")
        SB.AppendLine("(IF(> NN 0)(PROGN")
        SB.AppendLine("(IF (< (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ Z1(NTH 3 O))(SETQ X1(*(NTH 4 O)2))")
        SB.AppendLine("(SETQ I1(*(NTH 8 O)1))(SETQ K1(NTH 7 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nG02 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG02 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" )F1)")
        SB.AppendLine("))))")
        SB.AppendLine("")
        SB.AppendLine("(IF(> NN 0)(PROGN")
        SB.AppendLine("(IF (> (CAR O)0) (PROGN")
        SB.AppendLine("(SETQ Z1(NTH 3 O))(SETQ X1(*(NTH 4 O)2))")
        SB.AppendLine("(SETQ I1(*(NTH 8 O)1))(SETQ K1(NTH 7 O))")
        SB.AppendLine("(PRINC (STRCAT ""\nG03 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG03 Z"" (RTOS Z1 2 2) "" X""(RTOS X1 2 2)")
        SB.AppendLine(""" I""(RTOS I1 2 2)"" K""(RTOS K1 2 2) "" F60"" )F1)")
        SB.AppendLine("))))")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("(SETQ NN(+ NN 1))")
        SB.AppendLine(");FOREACH")
        SB.AppendLine("")
        SB.AppendLine(";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;NC;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;")
        SB.AppendLine("")
        ' Each processed polyline ends with a rapid move to X60 before the next selected entity.
        SB.AppendLine("(PRINC (STRCAT ""\nG00 X60"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nG00 X60"" )F1)")
        SB.AppendLine(";;;;NC")
        SB.AppendLine("));IF")
        SB.AppendLine("(SETQ SIRA(+ SIRA 1)));REPEAT L1")
        SB.AppendLine(")")
        SB.AppendLine("")
        ' After all entities, the coolant and spindle stop codes and the program end code are
        ' written.
        SB.AppendLine("(PRINC (STRCAT ""\n\nM09"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nM05"" ))")
        SB.AppendLine("(PRINC (STRCAT ""\nM30"" ))")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\n\nM09"" )F1)")
        SB.AppendLine("(PRINC (STRCAT ""\nM05"" )F1)")
        SB.AppendLine("(PRINC (STRCAT ""\nM30"" )F1)")
        ' F1 is closed only here, after the loop, so the whole run shares one open file.
        SB.AppendLine("(CLOSE F1)")
        SB.AppendLine("(PRINC ""\nD:\\TKONTUR1_UST_NC.nc"")")
        SB.AppendLine("(TEXTSCR)")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")
        ' The bare name after the defun invokes the command just defined, so evaluating the pasted
        ' text both defines and runs it.
        SB.AppendLine("TKONTUR1_UST_NC")

        ' The generated text replaces whatever was on the clipboard.
        Clipboard.SetText(SB.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    ''' <summary>
    ''' Both left and right clicks open the same menu. It is cleared first, so each click adds every
    ''' item and its single Click handler once instead of stacking duplicates.
    ''' </summary>
    Private Sub Button2_MouseDown(sender As Object, e As MouseEventArgs) Handles Button2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("DTGV1_TABLO_LİSTESİ")
            ' The target takes no parameters. Visual Basic's relaxed delegate conversion lets such
            ' a Sub serve as a Click handler.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DTGV1_TABLO_LİSTESİ
            ContextMenuStrip1.Items.Add("DGV_FORM_MENÜ_HAZIRLA2")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV_FORM_MENÜ_HAZIRLA
            ContextMenuStrip1.Items.Add("DTGV1_DOSYA_AÇ_DOSYA_KAYDET_FARE_SAĞ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DTGV1_DOSYA_AÇ_DOSYA_KAYDET_FARE_SAĞ
            ContextMenuStrip1.Items.Add("DTGV1_DOSYA_AÇ_KAYDET_OpenFileDialog1_SaveFileDialog1")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DTGV1_DOSYA_AÇ_KAYDET_OpenFileDialog1_SaveFileDialog1
            ContextMenuStrip1.Items.Add("DGV1_01_SATIRLAR_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_01_SATIRLAR_EKLE
            ContextMenuStrip1.Items.Add("DGV1_02_TABLO_COL_YÜKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_02_TABLO_COL_YÜKLE
            ContextMenuStrip1.Items.Add("DGV1_03_DOSYA_SEÇEREK_AÇMA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_03_DOSYA_SEÇEREK_AÇMA
            ContextMenuStrip1.Items.Add("DGV1_03_DOSYA_SEÇEREK_KAYDETME")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_03_DOSYA_SEÇEREK_KAYDETME
            ContextMenuStrip1.Items.Add("DGV1_05")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DGV1_05
            ' MousePosition is in screen coordinates, which is what Show(x, y) expects here.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)

        End If
    End Sub
    ''' <summary>
    ''' Row 0 of the source text becomes the grid columns and every later row becomes both a grid
    ''' row and a Double variable in the generated code. The generated dialog needs at least two
    ''' header cells and one data row, because it uses Columns(0) and FRM_FFFF_DGV(1, 0).
    ''' </summary>
    Sub DGV_FORM_MENÜ_HAZIRLA()
        ' An empty source box has no header line to build the table from: nothing is built.
        If RTB01_KAYNAK.Lines.Length = 0 Then Exit Sub
        Dim COLLISTE As New ArrayList
        For Each L1 As String In RTB01_KAYNAK.Lines
            ' Quotes are doubled so each cell can sit inside a generated Visual Basic string
            ' literal unchanged.
            Dim StrItem As String = Replace(L1, """", """""")
            COLLISTE.Add(New ArrayList(Split(StrItem, vbTab)))
        Next

        Dim SB = New StringBuilder

        SB.AppendLine("Dim FRM_FFFF_FRM As New Form, FRM_FFFF_DGV As New DataGridView, FRM_FFFF_CEVAP As Boolean")
        SB.AppendLine("Dim FRM_FFFF_BTN_ENTER As Button, FRM_FFFF_BTN_CANCEL As Button")
        SB.AppendLine("Sub FRM_FFFF_KOMUT_ÇALIŞTIR()")
        SB.AppendLine("If FRM_FFFF_FRM_SHOW() = False Then Exit Sub")
        ' Source row I1 maps to grid row I1-1, column 1. For the lines "AD<tab>DEGER" and
        ' "UZUNLUK<tab>100", this emits FRM_FFFF01_ plus the name DOSYA_ADI_DUZELT_TÜRKÇE returns
        ' for "UZUNLUK", read from FRM_FFFF_DGV(1, 0).
        For I1 = 1 To COLLISTE.Count - 1
            SB.AppendLine("Dim FRM_FFFF" & Format(I1, "00") & "_" & DOSYA_ADI_DUZELT_TÜRKÇE(COLLISTE.Item(I1).Item(0)) + " As Double= FRM_FFFF_DGV(1, " & I1 - 1 & ").Value")
        Next
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        SB.AppendLine("FRM_FFFF_KOMUT_ÇALIŞTIR()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Sub FRM_FFFF_FRM_Resize(sender As Object, e As EventArgs)")
        SB.AppendLine("FRM_FFFF_DGV.Size = New Size(FRM_FFFF_FRM.Width - FRM_FFFF_DGV.Left - 50, FRM_FFFF_FRM.Height - FRM_FFFF_DGV.Top - 100)")
        SB.AppendLine("Dim BTNBOSLUK As Integer = 20")
        SB.AppendLine("Dim p1 As Point = New Point((FRM_FFFF_FRM.Width - FRM_FFFF_BTN_ENTER.Width - FRM_FFFF_BTN_CANCEL.Width - BTNBOSLUK) / 2, 20)")
        SB.AppendLine("FRM_FFFF_BTN_CANCEL.Location = p1")
        SB.AppendLine("Dim p2 As Point = New Point(p1.X + FRM_FFFF_BTN_ENTER.Width + BTNBOSLUK, 20)")
        SB.AppendLine("FRM_FFFF_BTN_ENTER.Location = p2")
        SB.AppendLine("End Sub")
        SB.AppendLine("Sub FRM_FFFF_BTN_ENTER_Click(sender As Object, e As EventArgs)")
        SB.AppendLine("If FRM_FFFF_BTN_ENTER.Text = sender.text Then")
        SB.AppendLine("FRM_FFFF_CEVAP = True")
        SB.AppendLine("End If")
        SB.AppendLine("FRM_FFFF_FRM.Close()")
        SB.AppendLine("End Sub")
        SB.AppendLine("Function FRM_FFFF_FRM_SHOW() As Boolean")
        SB.AppendLine("FRM_FFFF_DGV.BorderStyle = BorderStyle.Fixed3D")
        SB.AppendLine("FRM_FFFF_DGV.BackgroundColor = Color.White")
        SB.AppendLine("FRM_FFFF_DGV.Columns.Clear()")
        For Each CEL As String In COLLISTE.Item(0)
            SB.AppendLine("FRM_FFFF_DGV.Columns.Add(""" & CEL & """, """ & CEL & """)")
        Next
        SB.AppendLine("FRM_FFFF_DGV.RowTemplate.MinimumHeight = 32")
        For Each AL As ArrayList In COLLISTE
            ' The header row is skipped by position. The cells are joined with "," between quotes
            ' so each becomes a separate string argument, for example Rows.Add("UZUNLUK","100").
            If COLLISTE.IndexOf(AL) <> 0 Then SB.AppendLine("FRM_FFFF_DGV.Rows.Add(""" & Join(AL.ToArray, """,""") & """)")

        Next
        SB.AppendLine("FRM_FFFF_DGV.Size = New Size(500, 200)")
        SB.AppendLine("")
        SB.AppendLine("  FRM_FFFF_DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        SB.AppendLine("FRM_FFFF_DGV.AllowUserToAddRows = False")
        SB.AppendLine("")
        SB.AppendLine("FRM_FFFF_DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")
        SB.AppendLine("FRM_FFFF_DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft")
        SB.AppendLine("FRM_FFFF_DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")
        SB.AppendLine("REM SATIR NUMARALARINI GÜNCELLEME")
        SB.AppendLine("FRM_FFFF_DGV.TopLeftHeaderCell.Value = ""SIRA""")
        SB.AppendLine("FRM_FFFF_DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        SB.AppendLine("For R = 0 To FRM_FFFF_DGV.Rows.Count - 1")
        SB.AppendLine("FRM_FFFF_DGV.Rows(R).HeaderCell.Value = (R + 1).ToString")
        SB.AppendLine("Next")
        SB.AppendLine("FRM_FFFF_DGV.RowHeadersVisible = False")
        SB.AppendLine("FRM_FFFF_DGV.RowHeadersWidth = 90")
        SB.AppendLine("If FRM_FFFF_DGV.Rows.Count > 0 Then")
        SB.AppendLine("FRM_FFFF_DGV.FirstDisplayedScrollingRowIndex = FRM_FFFF_DGV.Rows.Count - 1")
        SB.AppendLine("End If")
        SB.AppendLine("FRM_FFFF_DGV.Columns(0).ReadOnly = True")
        SB.AppendLine("FRM_FFFF_DGV.Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke")
        SB.AppendLine("FRM_FFFF_DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight")
        ' Starts editing at the first value cell, which is why at least one data row and two
        ' columns are required.
        SB.AppendLine("FRM_FFFF_DGV.CurrentCell = FRM_FFFF_DGV(1, 0)")
        SB.AppendLine("FRM_FFFF_FRM = New Form")
        SB.AppendLine("FRM_FFFF_FRM.AutoScaleMode = Nothing")
        SB.AppendLine("FRM_FFFF_FRM.Font = New Font(""ARIAL"", 16)")
        SB.AppendLine("FRM_FFFF_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize")
        SB.AppendLine("FRM_FFFF_DGV.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomRight")
        SB.AppendLine("")
        ' The form is sized from the grid before the grid is moved to (50, 60). With a new grid
        ' still at (0, 0), this gives 600 by 350.
        SB.AppendLine("FRM_FFFF_FRM.Size = New Size(FRM_FFFF_DGV.Width + FRM_FFFF_DGV.Left + 100, FRM_FFFF_DGV.Height + FRM_FFFF_DGV.Top + 150)")
        SB.AppendLine("FRM_FFFF_FRM.StartPosition = FormStartPosition.CenterParent")
        SB.AppendLine("")
        SB.AppendLine("FRM_FFFF_FRM.Text = ""BİLGİ GİRİŞİ""")
        SB.AppendLine("FRM_FFFF_BTN_ENTER = New Button")
        SB.AppendLine("FRM_FFFF_BTN_CANCEL = New Button")
        SB.AppendLine("FRM_FFFF_BTN_CANCEL.Text = ""KAPAT""")
        SB.AppendLine("FRM_FFFF_FRM.CancelButton = FRM_FFFF_BTN_CANCEL")
        SB.AppendLine("FRM_FFFF_BTN_CANCEL.Location = New Point(50, 20)")
        SB.AppendLine("FRM_FFFF_BTN_CANCEL.Size = New Size(150, 30)")
        SB.AppendLine("FRM_FFFF_BTN_ENTER.Text = ""ENTER""")
        SB.AppendLine("FRM_FFFF_BTN_ENTER.Size = New Size(150, 30)")
        SB.AppendLine("FRM_FFFF_BTN_ENTER.Location = New Point(220, 20)")
        SB.AppendLine("Dim BTNBOSLUK As Integer = 20")
        ' The two buttons are centred with a 20-pixel gap. For a 600-wide form, p1.X =
        ' (600-150-150-20)/2 = 140 and p2.X = 140+150+20 = 310. The resize handler repeats the
        ' same sum.
        SB.AppendLine("Dim p1 As Point = New Point((FRM_FFFF_FRM.Width - FRM_FFFF_BTN_ENTER.Width - FRM_FFFF_BTN_CANCEL.Width - BTNBOSLUK) / 2, 20)")
        SB.AppendLine("FRM_FFFF_BTN_CANCEL.Location = p1")
        SB.AppendLine("Dim p2 As Point = New Point(p1.X + FRM_FFFF_BTN_ENTER.Width + BTNBOSLUK, 20)")
        SB.AppendLine("FRM_FFFF_BTN_ENTER.Location = p2")
        SB.AppendLine("")
        SB.AppendLine("If FRM_FFFF_FRM.Contains(FRM_FFFF_BTN_CANCEL) = False Then FRM_FFFF_FRM.Controls.Add(FRM_FFFF_BTN_CANCEL)")
        SB.AppendLine("If FRM_FFFF_FRM.Contains(FRM_FFFF_BTN_ENTER) = False Then FRM_FFFF_FRM.Controls.Add(FRM_FFFF_BTN_ENTER)")
        SB.AppendLine("If FRM_FFFF_FRM.Contains(FRM_FFFF_DGV) = False Then FRM_FFFF_FRM.Controls.Add(FRM_FFFF_DGV)")
        SB.AppendLine("FRM_FFFF_DGV.Location = New Point(50, 60)")
        SB.AppendLine("FRM_FFFF_DGV.Select()")
        ' Removing before adding keeps exactly one handler when the function is called again.
        SB.AppendLine("RemoveHandler FRM_FFFF_BTN_ENTER.Click, AddressOf FRM_FFFF_BTN_ENTER_Click")
        SB.AppendLine("AddHandler FRM_FFFF_BTN_ENTER.Click, AddressOf FRM_FFFF_BTN_ENTER_Click")
        SB.AppendLine("RemoveHandler FRM_FFFF_FRM.Resize, AddressOf FRM_FFFF_FRM_Resize")
        SB.AppendLine("AddHandler FRM_FFFF_FRM.Resize, AddressOf FRM_FFFF_FRM_Resize")
        ' The answer is reset before each showing. Only the ENTER handler sets it True; closing by
        ' KAPAT or Escape leaves it False, so the caller exits early.
        SB.AppendLine("FRM_FFFF_CEVAP = False")
        SB.AppendLine("FRM_FFFF_FRM.ShowDialog()")
        SB.AppendLine("Return FRM_FFFF_CEVAP")
        SB.AppendLine("End Function")
        ' The clipboard first gets the text with the FFFF placeholder. The prefix chosen next then
        ' replaces every FFFF, including any inside cell text, so several generated dialogs can
        ' coexist under different prefixes.
        Clipboard.SetText(SB.ToString)
        Dim KOD As String = InputBox("MENÜ NO", "BİLGİ GİRİŞİ", "FFFF")
        SB = SB.Replace("FFFF", KOD)


        RTB02_KOD.Text = SB.ToString
        RTB02_KOD.Select()

        Clipboard.SetText(SB.ToString)
        Return
    End Sub
    ''' <summary>
    ''' Stores both dialog file names under the current user's SOFTWARE key, named after the
    ''' product, for REGISTRY_GETVALUE to restore.
    ''' </summary>
    Sub REGISTRY_SETVALUE()
        ' Any registry failure is ignored and execution moves to the next line, so a failed write
        ' leaves the earlier stored value in place.
        On Error Resume Next
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "OpenFileDialog1.FileName", OpenFileDialog1.FileName)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "SaveFileDialog1.FileName", SaveFileDialog1.FileName)
    End Sub
    Sub REGISTRY_GETVALUE()
        ' "DOSYA.TXT" is used when the key exists but the value does not. If the key itself is
        ' missing, GetValue returns Nothing instead of the default.
        OpenFileDialog1.FileName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "OpenFileDialog1.FileName", "DOSYA.TXT")
        SaveFileDialog1.FileName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "SaveFileDialog1.FileName", "DOSYA.TXT")
        Return
    End Sub
End Class
