' Fills the RTB01_KAYNAK rich text box with a tab-separated table, moves its lines to and from the
' clipboard, records Button33 keystrokes into LSP_SIFRE, and builds two AutoLISP programs as text.
' The clipboard and RTB01_KAYNAK are the state these routines share: KOPYALA writes the box's
' lines to the clipboard, and YAPIŞTIR reads the clipboard back into the box with each line
' trimmed. A2L and ARC_CIRCLE_2_ARCS each put a complete program on the clipboard. Each program
' ends with a line naming its own command, so pasting it into a CAD command line both defines the
' command and runs it.
Imports System.Text
Imports System.Data.OleDb

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

#Disable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
    ''' <summary>
    ''' Writes its result into RTB01_KAYNAK instead of returning it. The function value stays
    ''' Nothing, and the surrounding #Disable directive silences the BC42105 warning that this
    ''' causes.
    ''' </summary>
    Function İLLER_PLAKA() As String
#Enable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
        Dim kaynak As StringBuilder = New StringBuilder
        ' The header row comes first, followed by 81 name/number rows numbered 1 to 81 in order,
        ' with a tab between the two columns.
        kaynak.AppendLine("İL ADI" + vbTab + "PLAKA")
        kaynak.AppendLine("ADANA" + vbTab + "1")
        kaynak.AppendLine("ADIYAMAN" + vbTab + "2")
        kaynak.AppendLine("AFYON" + vbTab + "3")
        kaynak.AppendLine("AĞRI" + vbTab + "4")
        kaynak.AppendLine("AMASYA" + vbTab + "5")
        kaynak.AppendLine("ANKARA" + vbTab + "6")
        kaynak.AppendLine("ANTALYA" + vbTab + "7")
        kaynak.AppendLine("ARTVİN" + vbTab + "8")
        kaynak.AppendLine("AYDIN" + vbTab + "9")
        kaynak.AppendLine("BALIKESİR" + vbTab + "10")
        kaynak.AppendLine("BİLECİK" + vbTab + "11")
        kaynak.AppendLine("BİNGÖL" + vbTab + "12")
        kaynak.AppendLine("BİTLİS" + vbTab + "13")
        kaynak.AppendLine("BOLU" + vbTab + "14")
        kaynak.AppendLine("BURDUR" + vbTab + "15")
        kaynak.AppendLine("BURSA" + vbTab + "16")
        kaynak.AppendLine("ÇANAKKALE" + vbTab + "17")
        kaynak.AppendLine("ÇANKIRI" + vbTab + "18")
        kaynak.AppendLine("ÇORUM" + vbTab + "19")
        kaynak.AppendLine("DENİZLİ" + vbTab + "20")
        kaynak.AppendLine("DİYARBAKIR" + vbTab + "21")
        kaynak.AppendLine("EDİRNE" + vbTab + "22")
        kaynak.AppendLine("ELAZIĞ" + vbTab + "23")
        kaynak.AppendLine("ERZİNCAN" + vbTab + "24")
        kaynak.AppendLine("ERZURUM" + vbTab + "25")
        kaynak.AppendLine("ESKİŞEHİR" + vbTab + "26")
        kaynak.AppendLine("GAZİANTEP" + vbTab + "27")
        kaynak.AppendLine("GİRESUN" + vbTab + "28")
        kaynak.AppendLine("GÜMÜŞHANE" + vbTab + "29")
        kaynak.AppendLine("HAKKARİ" + vbTab + "30")
        kaynak.AppendLine("HATAY" + vbTab + "31")
        kaynak.AppendLine("ISPARTA" + vbTab + "32")
        kaynak.AppendLine("İÇEL" + vbTab + "33")
        kaynak.AppendLine("İSTANBUL" + vbTab + "34")
        kaynak.AppendLine("İZMİR" + vbTab + "35")
        kaynak.AppendLine("KARS" + vbTab + "36")
        kaynak.AppendLine("KASTAMONU" + vbTab + "37")
        kaynak.AppendLine("KAYSERİ" + vbTab + "38")
        kaynak.AppendLine("KIRKLARELİ" + vbTab + "39")
        kaynak.AppendLine("KIRŞEHİR" + vbTab + "40")
        kaynak.AppendLine("KOCAELİ" + vbTab + "41")
        kaynak.AppendLine("KONYA" + vbTab + "42")
        kaynak.AppendLine("KÜTAHYA" + vbTab + "43")
        kaynak.AppendLine("MALATYA" + vbTab + "44")
        kaynak.AppendLine("MANİSA" + vbTab + "45")
        kaynak.AppendLine("K.MARAŞ" + vbTab + "46")
        kaynak.AppendLine("MARDİN" + vbTab + "47")
        kaynak.AppendLine("MUĞLA" + vbTab + "48")
        kaynak.AppendLine("MUŞ" + vbTab + "49")
        kaynak.AppendLine("NEVŞEHİR" + vbTab + "50")
        kaynak.AppendLine("NİĞDE" + vbTab + "51")
        kaynak.AppendLine("ORDU" + vbTab + "52")
        kaynak.AppendLine("RİZE" + vbTab + "53")
        kaynak.AppendLine("SAKARYA" + vbTab + "54")
        kaynak.AppendLine("SAMSUN" + vbTab + "55")
        kaynak.AppendLine("SİİRT" + vbTab + "56")
        kaynak.AppendLine("SİNOP" + vbTab + "57")
        kaynak.AppendLine("SİVAS" + vbTab + "58")
        kaynak.AppendLine("TEKİRDAĞ" + vbTab + "59")
        kaynak.AppendLine("TOKAT" + vbTab + "60")
        kaynak.AppendLine("TRABZON" + vbTab + "61")
        kaynak.AppendLine("TUNCELİ" + vbTab + "62")
        kaynak.AppendLine("ŞANLIURFA" + vbTab + "63")
        kaynak.AppendLine("UŞAK" + vbTab + "64")
        kaynak.AppendLine("VAN" + vbTab + "65")
        kaynak.AppendLine("YOZGAT" + vbTab + "66")
        kaynak.AppendLine("ZONGULDAK" + vbTab + "67")
        kaynak.AppendLine("AKSARAY" + vbTab + "68")
        kaynak.AppendLine("BAYBURT" + vbTab + "69")
        kaynak.AppendLine("KARAMAN" + vbTab + "70")
        kaynak.AppendLine("KIRIKKALE" + vbTab + "71")
        kaynak.AppendLine("BATMAN" + vbTab + "72")
        kaynak.AppendLine("ŞIRNAK" + vbTab + "73")
        kaynak.AppendLine("BARTIN" + vbTab + "74")
        kaynak.AppendLine("ARDAHAN" + vbTab + "75")
        kaynak.AppendLine("IĞDIR" + vbTab + "76")
        kaynak.AppendLine("YALOVA" + vbTab + "77")
        kaynak.AppendLine("KARABÜK" + vbTab + "78")
        kaynak.AppendLine("KİLİS" + vbTab + "79")
        kaynak.AppendLine("OSMANİYE" + vbTab + "80")
        ' The last row uses Append rather than AppendLine, so the text has no trailing line break
        ' and Lines does not end with an empty entry.
        kaynak.Append("DÜZCE" + vbTab + "81")
        RTB01_KAYNAK.Text = kaynak.ToString
    End Function
#Disable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
    ''' <summary>
    ''' Rebuilds the clipboard one line at a time: each pass reads the current clipboard text,
    ''' appends the next line and writes it back. For lines "A" and "B" the passes yield "A" +
    ''' vbCrLf and then "A" + vbCrLf + "B", so n lines cost n SetText calls. An empty box leaves the
    ''' loop unrun and the clipboard cleared.
    ''' </summary>
    Sub KOPYALA()
#Enable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
        ' Clearing first is needed because the first GetText would otherwise put whatever was
        ' already on the clipboard in front of the copied lines.
        Clipboard.Clear()
        For i = 0 To RTB01_KAYNAK.Lines.Count - 1
            ' This test and the one below are exclusive: every line except the last gets vbCrLf,
            ' and the last gets nothing, so the result has no trailing break.
            If i <> RTB01_KAYNAK.Lines.Count - 1 Then
                Clipboard.SetText(Clipboard.GetText + RTB01_KAYNAK.Lines(i) + vbCrLf)
            End If
            If i = RTB01_KAYNAK.Lines.Count - 1 Then
                Clipboard.SetText(Clipboard.GetText + RTB01_KAYNAK.Lines(i) + "")
            End If
        Next
    End Sub
#Disable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
    ''' <summary>
    ''' Loads the clipboard text into the box, then rebuilds it line by line with VB Trim stripping
    ''' leading and trailing spaces. For example, "  VAN" + vbTab + "65  " becomes "VAN" + vbTab +
    ''' "65"; the tab between columns is kept because Trim only touches the ends of a line.
    ''' </summary>
    Sub YAPIŞTIR()
#Enable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
        RTB01_KAYNAK.Text = Clipboard.GetText
        Dim kaynak As StringBuilder = New StringBuilder
        For i = 0 To RTB01_KAYNAK.Lines.Count - 1
            If i <> RTB01_KAYNAK.Lines.Count - 1 Then
                kaynak.AppendLine(Trim(RTB01_KAYNAK.Lines(i)))
            Else
                kaynak.Append(Trim(RTB01_KAYNAK.Lines(i)))
            End If
        Next
        ' Replaces the raw pasted text with the trimmed lines. As in the table builder, the last
        ' line is appended without a break.
        RTB01_KAYNAK.Text = kaynak.ToString
    End Sub
    Private Sub Button33_ForeColorChanged(sender As Object, e As EventArgs) Handles Button33.ForeColorChanged

    End Sub
    ''' <summary>
    ''' Builds LSP_SIFRE from raw key codes while Button33 has focus. Chr(e.KeyCode) maps the A key
    ''' (65) to "A" and the top-row 1 key (49) to "1", so shift state is ignored and letters are
    ''' always upper case.
    ''' </summary>
    Private Sub Button33_KeyDown(sender As Object, e As KeyEventArgs) Handles Button33.KeyDown
        ' While Ctrl is held, nothing is recorded, so shortcut chords do not add characters.
        If (Control.ModifierKeys And Keys.Control) <> 0 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Back Then
            ' Backspace empties the whole accumulated string rather than deleting one character.
            LSP_SIFRE = ""
        Else
            LSP_SIFRE += Chr(e.KeyCode)
        End If
    End Sub
#Disable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
    ''' <summary>
    ''' Builds the A2L command, which replaces each selected ARC or CIRCLE with a polyline of width
    ''' EN that approximates it. The polyline uses BOLUM steps per full turn, and the original
    ''' entity is deleted.
    ''' </summary>
    Sub A2L()
#Enable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
        Dim kaynak As StringBuilder = New StringBuilder
        kaynak.AppendLine("(defun c:A2L()")
        kaynak.AppendLine("(setvar ""cmdecho"" 0)")
        kaynak.AppendLine("(SETVAR ""OSMODE"" 0)")
        kaynak.AppendLine("(setq BOLUM(GETINT""\nCEVREDE BOLME SAYISI:""))")
        ' EN is a global that keeps its value between runs. NILL is an unbound symbol and so
        ' evaluates to nil, which means the width defaults to 0.5 only while EN has never been
        ' set.
        kaynak.AppendLine("(IF (= EN NILL)( SETQ EN 0.5))")
        kaynak.AppendLine("(PRINC ""\nSU ANDA EN="")(PRINC EN)(PRINC ""\n"")")
        kaynak.AppendLine("(SETQ DA(SSGET))")
        kaynak.AppendLine("")
        kaynak.AppendLine("(SETQ SIRA 0)")
        ' SIRA indexes the selection set from 0 and is incremented at the end of each pass; AD
        ' holds the entity type from DXF group 0.
        kaynak.AppendLine("(REPEAT (SSLENGTH DA)")
        kaynak.AppendLine("")
        kaynak.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME DA SIRA))) ))")
        kaynak.AppendLine("(setq ent(ENTGET(SSNAME DA SIRA)) )")
        kaynak.AppendLine("(setq ent1(SSNAME DA SIRA))")
        kaynak.AppendLine("")
        kaynak.AppendLine("(if (= AD ""ARC"")(PROGN")
        ' The center keeps only X and Y from group 10; groups 40, 50 and 51 give the radius and
        ' the start and end angles in radians.
        kaynak.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        kaynak.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        kaynak.AppendLine("(SETQ ACI1(CDR(ASSOC 50 ENT)) )")
        kaynak.AppendLine("(SETQ ACI2(CDR(ASSOC 51 ENT)) )")
        kaynak.AppendLine("(SETQ P1 (POLAR MERKEZ ACI1 RADYUS) )")
        kaynak.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        ' The step is 2π/BOLUM. For example, BOLUM = 8 gives a step of π/4, so a full circle gets
        ' vertices at 0, π/4, π/2 and so on up to 7π/4 before closing at P2.
        kaynak.AppendLine("(SETQ ACIARTIM(/ (* 2 PI)BOLUM) )")
        kaynak.AppendLine("(SETQ ACI ACI1)")
        ' Starts the polyline at P1 and sets both start and end width to EN before any vertices
        ' are sent.
        kaynak.AppendLine("(COMMAND ""PLINE"" P1 ""W"" EN EN)")
        ' An arc that crosses angle zero has an end angle smaller than its start angle. Adding 2π
        ' makes the loop climb upward; for example, start 3π/2 and end π/2 becomes end 5π/2.
        kaynak.AppendLine("(IF (> ACI1 ACI2)(SETQ ACI2(+ ACI2 (* 2 PI))) )")
        kaynak.AppendLine("")
        kaynak.AppendLine("(WHILE (< ACI ACI2)(PROGN")
        ' REM folds the running angle back into one turn before POLAR computes the vertex.
        kaynak.AppendLine("(SETQ ACIREM(REM ACI (* 2 PI)) )")
        kaynak.AppendLine("(SETQ PN (POLAR MERKEZ ACIREM RADYUS) )")
        kaynak.AppendLine("(COMMAND PN)")
        kaynak.AppendLine("(SETQ ACI(+ ACI ACIARTIM) )")
        kaynak.AppendLine("))")
        ' The exact end point P2 is sent last so the polyline ends on the arc's end even when the
        ' step does not divide the span evenly. The empty string then ends the PLINE command.
        kaynak.AppendLine("(COMMAND P2)(COMMAND """")")
        kaynak.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        ' The source entity is deleted only after its replacement has been drawn.
        kaynak.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        kaynak.AppendLine("));ARC")
        kaynak.AppendLine("")
        kaynak.AppendLine("(if (= AD ""CIRCLE"")(PROGN")
        kaynak.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        kaynak.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        ' For a circle the span is the whole turn from 0 to 2π, so P1 and P2 coincide and the
        ' polyline closes on itself. The reorder check below never fires for these angles.
        kaynak.AppendLine("(SETQ ACI1 0 )")
        kaynak.AppendLine("(SETQ ACI2 (* 2 PI))")
        kaynak.AppendLine("(SETQ P1 (POLAR MERKEZ ACI1 RADYUS) )")
        kaynak.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        kaynak.AppendLine("(SETQ ACIARTIM(/ (* 2 PI)BOLUM) )")
        kaynak.AppendLine("(SETQ ACI ACI1)")
        kaynak.AppendLine("(COMMAND ""PLINE"" P1 ""W"" EN EN)")
        kaynak.AppendLine("(IF (> ACI1 ACI2)(SETQ ACI2(+ ACI2 (* 2 PI))) )")
        kaynak.AppendLine("")
        kaynak.AppendLine("(WHILE (< ACI ACI2)(PROGN")
        kaynak.AppendLine("(SETQ ACIREM(REM ACI (* 2 PI)) )")
        kaynak.AppendLine("(SETQ PN (POLAR MERKEZ ACIREM RADYUS) )")
        kaynak.AppendLine("(COMMAND PN)")
        kaynak.AppendLine("(SETQ ACI(+ ACI ACIARTIM) )")
        kaynak.AppendLine("))")
        kaynak.AppendLine("(COMMAND P2)(COMMAND """")")
        kaynak.AppendLine("(SETQ P2 (POLAR MERKEZ ACI2 RADYUS) )")
        kaynak.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        kaynak.AppendLine("));ARC")
        kaynak.AppendLine("")
        kaynak.AppendLine("(SETQ SIRA(+ SIRA 1))")
        kaynak.AppendLine(");REPEAT")
        kaynak.AppendLine("")
        ' OSMODE is set to the fixed value 63 rather than to the value it had before the command
        ' ran.
        kaynak.AppendLine("(SETVAR ""OSMODE"" 63)")
        kaynak.AppendLine("(PRINC)")
        kaynak.AppendLine(")")
        ' This bare command name after the defun makes pasting the text run A2L immediately.
        kaynak.AppendLine("A2L")
        Clipboard.SetText(kaynak.ToString)
    End Sub
#Disable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
    ''' <summary>
    ''' Builds the XC command, which splits each selected arc at multiples of π/2 and replaces each
    ''' selected circle with four quarter arcs. The originals are deleted.
    ''' </summary>
    Sub ARC_CIRCLE_2_ARCS()
#Enable Warning BC42105 ' Fonksiyonun tüm yol(lar)ı bir değer döndürmüyor
        Dim kaynak As StringBuilder = New StringBuilder
        kaynak.AppendLine("(defun c:XC()")
        kaynak.AppendLine("(setvar ""cmdecho"" 0)")
        kaynak.AppendLine("(SETVAR ""OSMODE"" 0)")
        kaynak.AppendLine("(SETQ DA(SSGET))")
        kaynak.AppendLine("")
        kaynak.AppendLine("(SETQ SIRA 0)")
        kaynak.AppendLine("(REPEAT (SSLENGTH DA)")
        kaynak.AppendLine("(SETQ AD(cdr(assoc 0 (ENTGET(SSNAME DA SIRA))) ))")
        kaynak.AppendLine("(SETQ ENT(ENTGET(SSNAME DA SIRA)))")
        kaynak.AppendLine("")
        kaynak.AppendLine("(if (= AD ""ARC"")(PROGN")
        kaynak.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        kaynak.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        kaynak.AppendLine("(SETQ A1(CDR(ASSOC 50 ENT)) )")
        kaynak.AppendLine("(SETQ A2(CDR(ASSOC 51 ENT)) )")
        kaynak.AppendLine("")
        kaynak.AppendLine("")
        ' As in A2L, an arc crossing angle zero gets 2π added to its end angle, so A2 always lies
        ' above A1.
        kaynak.AppendLine("(IF (< A2 A1)(SETQ A2(+ A2 (* 2 PI)) ))")
        kaynak.AppendLine(";(ALERT (STRCAT ""A1="" (RTOS A1 2 3) ""-------A2="" (RTOS A2 2 3) ) )")
        kaynak.AppendLine("")
        ' ACI1..ACI2 is a quarter-turn window starting at [0, π/2] and moved up by π/2 on each of
        ' the nine passes. The last window is [4π, 9π/2], which covers any A2 below A1 + 2π.
        kaynak.AppendLine("(setq ACI1 0 )")
        kaynak.AppendLine("(setq ACI2(+ ACI1 (/ PI 2)) )")
        kaynak.AppendLine("(REPEAT 9")
        kaynak.AppendLine(";(ALERT (STRCAT(RTOS ACI1 2 3) ""-------"" (RTOS ACI2 2 3) ) )")
        kaynak.AppendLine("")
        ' These three tests clip the arc to the current window. A window holding A1 starts the
        ' piece at A1, a window past A1 that A2 has reached starts at the window edge, and a
        ' window holding A2 ends the piece at A2. For example, A1 = π/4 and A2 = 3π/4 give pieces
        ' π/4 to π/2 and π/2 to 3π/4, and no piece for later windows.
        kaynak.AppendLine("(IF (AND(>= A1 ACI1)(<= A1 ACI2)(>= A2 ACI1))(PROGN (SETQ S1 A1) (SETQ S2 ACI2) ))")
        kaynak.AppendLine("(IF (AND(< A1 ACI1)(< A1 ACI2)(>= A2 ACI1)) (PROGN (SETQ S1 ACI1) (SETQ S2 ACI2) ) )")
        kaynak.AppendLine("(IF (AND(>= A2 ACI1)(<= A2 ACI2))(PROGN (SETQ S2 A2) ))")
        kaynak.AppendLine("")
        kaynak.AppendLine("")
        ' A piece is drawn only when both bounds were set and differ; windows the arc never
        ' reaches leave S1 and S2 nil.
        kaynak.AppendLine("(IF (AND(/= S1 S2)(AND S1 S2) ) (PROGN")
        kaynak.AppendLine("(SETQ P1(POLAR MERKEZ S1 RADYUS))")
        kaynak.AppendLine("(SETQ P2(POLAR MERKEZ S2 RADYUS))")
        kaynak.AppendLine(";(ALERT (STRCAT ""S1=""(RTOS S1 2 3) ""/////S2="" (RTOS S2 2 3) ) )")
        ' Pieces whose end points lie within 0.001 are skipped. ARC with "C" draws
        ' counterclockwise from P1 to P2 around MERKEZ.
        kaynak.AppendLine("(IF (>(DISTANCE P1 P2)0.001) (COMMAND ""ARC"" ""C"" MERKEZ P1 P2))")
        ' Resetting S1 and S2 to nil after drawing keeps one window's bounds from carrying into
        ' the next.
        kaynak.AppendLine("(SETQ S1 NILL)")
        kaynak.AppendLine("(SETQ S2 NILL)")
        kaynak.AppendLine("))")
        kaynak.AppendLine("")
        kaynak.AppendLine("(SETQ ACI1(+ ACI1 (/ PI 2) ))")
        kaynak.AppendLine("(SETQ ACI2(+ ACI2 (/ PI 2) ))")
        kaynak.AppendLine("(PRINC)")
        kaynak.AppendLine(");REPEAT")
        kaynak.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        kaynak.AppendLine("));ARC")
        kaynak.AppendLine("")
        kaynak.AppendLine("(if (= AD ""CIRCLE"")(PROGN")
        kaynak.AppendLine("(SETQ MERKEZ(LIST (CADR(ASSOC 10 ENT)) (CADDR(ASSOC 10 ENT)) ))")
        kaynak.AppendLine("(SETQ RADYUS(CDR(ASSOC 40 ENT)) )")
        kaynak.AppendLine("")
        ' The four quadrant points at 0, π/2, π and 3π/2 are the end points of four
        ' counterclockwise quarter arcs that together trace the full circle.
        kaynak.AppendLine("(SETQ P0(POLAR MERKEZ 0 RADYUS))")
        kaynak.AppendLine("(SETQ P90(POLAR MERKEZ (/ PI 2) RADYUS))")
        kaynak.AppendLine("(SETQ P180(POLAR MERKEZ PI RADYUS))")
        kaynak.AppendLine("(SETQ P270(POLAR MERKEZ (*(/ PI 2)3) RADYUS))")
        kaynak.AppendLine("")
        kaynak.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P0 P90)")
        kaynak.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P90 P180)")
        kaynak.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P180 P270)")
        kaynak.AppendLine("(COMMAND ""ARC"" ""C"" MERKEZ P270 P0)")
        kaynak.AppendLine("(ENTDEL (SSNAME DA SIRA))")
        kaynak.AppendLine("));CIRCLE")
        kaynak.AppendLine("")
        kaynak.AppendLine("(SETQ SIRA(+ SIRA 1))")
        kaynak.AppendLine(");REPEAT")
        ' Like A2L, XC ends by setting OSMODE to 63.
        kaynak.AppendLine("(SETVAR ""OSMODE""63)")
        kaynak.AppendLine("(PRINC)")
        kaynak.AppendLine(")")
        ' Pasting the text runs XC right after defining it; the message box then reports that the
        ' program was placed on the clipboard.
        kaynak.AppendLine("XC")
        Clipboard.SetText(kaynak.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub
End Class
