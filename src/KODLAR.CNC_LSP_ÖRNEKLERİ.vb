' Builds a library of ready-made code snippets in Visual Basic 6, VB.NET, ISO G-code and AutoLISP,
' each kept as plain text to be shown or copied. Every function works the same way: it creates a
' new Collection, adds a single-element String array holding the snippet's label, then adds one
' single-element array for each line of the snippet in order, and returns it. No function reads or
' writes shared state, so they can be called in any order and each call returns a fresh
' Collection. The functions have no As clause, so the Collection comes back typed as Object, and
' like any VB Collection it is indexed from 1.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32

Imports System.Math


Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    Function DOSYALAR_FS()
        Dim LIST As New Collection

        LIST.Add(New String() {"DOSYALAR_FS"})

        ' The embedded VB6 routine overwrites TUR with "EXE" at its start, so whatever filter the
        ' caller passes is ignored. It then compares each file's upper-cased extension with that
        ' value, skips the program's own executable by base name, and stores a name-and-size pair
        ' for each file that passes.
        LIST.Add(New String() {"Function FS_dosyalar(Optional DIZIN As String = """", Optional TUR = ""*.*"") As Collection"})

        LIST.Add(New String() {"TUR = ""EXE"""})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Set FS_dosyalar = New Collection"})
        LIST.Add(New String() {"Set fs = CreateObject(""Scripting.FileSystemObject"")"})
        LIST.Add(New String() {"Set dc = fs.GETFOLDER(DIZIN)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"For Each d In dc.Files"})
        LIST.Add(New String() {"If UCase(fs.GetExtensionName(d)) = TUR Then"})
        LIST.Add(New String() {"If App.EXEName <> fs.GetBaseName(d) Then"})
        LIST.Add(New String() {"FS_dosyalar.Add Array(fs.getfilename(d), FileLen(d))"})

        LIST.Add(New String() {"End If"})
        LIST.Add(New String() {"End If"})
        LIST.Add(New String() {"Next d"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"End Function"})

        Return LIST
    End Function

    Function DOSYALAR_DIR()
        Dim LIST As New Collection

        LIST.Add(New String() {"DOSYALAR_DIR"})

        LIST.Add(New String() {"Function DIR_DOSYALAR(DIZIN) As Collection"})
        LIST.Add(New String() {"Dim DOSYA As String"})
        LIST.Add(New String() {"Set DIR_DOSYALAR = New Collection"})

        ' This Dir-based version matches files on the last four characters ".EXE", compared in
        ' upper case. It leaves out the running executable by comparing full names
        ' case-insensitively. Dir() with no argument returns the next match and returns an empty
        ' string when none are left, which ends the loop.
        LIST.Add(New String() {"DOSYA = Dir(DIZIN & ""\"")"})
        LIST.Add(New String() {"Do While DOSYA > """""})
        LIST.Add(New String() {"If UCase(Right(DOSYA, 4)) = "".EXE"" Then"})

        LIST.Add(New String() {"If UCase(App.EXEName & "".EXE"") <> UCase(DOSYA) Then"})
        LIST.Add(New String() {"DIR_DOSYALAR.Add (Array(DOSYA, FileLen(DOSYA)))"})
        LIST.Add(New String() {"End If"})
        LIST.Add(New String() {"End If"})
        LIST.Add(New String() {"DOSYA = Dir()"})
        LIST.Add(New String() {"Loop"})
        LIST.Add(New String() {"End Function"})

        Return LIST
    End Function

    Function KONTROL_TUŞUNA_BASILDI_MI()
        Dim LIST As New Collection

        LIST.Add(New String() {"KONTROL_TUŞUNA_BASILDI_MI"})

        LIST.Add(New String() {"REM KONTROL TUŞUNA BASILDIMI"})
        ' The And masks the pressed modifier flags with Keys.Control, so the test is true whenever
        ' Ctrl is held, even together with Shift or Alt.
        LIST.Add(New String() {"If (Control.ModifierKeys And Keys.Control) Then"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"End If"})

        Return LIST
    End Function

    Function Clipboard_RTF()
        Dim LIST As New Collection

        LIST.Add(New String() {"Clipboard_RTF"})

        LIST.Add(New String() {"Sub RTB1_KOPYALA()"})
        ' Clearing the clipboard first means a paste that follows finds only the RTF just stored.
        LIST.Add(New String() {"Clipboard.Clear()"})
        LIST.Add(New String() {"Clipboard.SetText(RichTextBox1.SelectedRtf, TextDataFormat.Rtf)"})
        LIST.Add(New String() {"End Sub"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Sub RTB1_RTF_YAPIŞTIR()"})
        ' The paste subs suppress errors. If the clipboard holds no RTF, GetData returns Nothing
        ' and ToString would throw, so the selection is simply left unchanged.
        LIST.Add(New String() {"On Error Resume Next"})
        LIST.Add(New String() {"RichTextBox1.SelectedRtf = Clipboard.GetData(DataFormats.Rtf).ToString()"})
        LIST.Add(New String() {"End Sub"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Sub RTB1_TEXT_YAPIŞTIR()"})
        LIST.Add(New String() {"On Error Resume Next"})
        LIST.Add(New String() {"RichTextBox1.SelectedText = Clipboard.GetText"})
        LIST.Add(New String() {"End Sub"})

        Return LIST
    End Function

    Function Structure_RENKLER()
        Dim LIST As New Collection

        LIST.Add(New String() {"Structure RENKLER"})

        ' The value of each constant is the same text as its own name, so the structure gives
        ' fixed names to the strings instead of numeric codes.
        LIST.Add(New String() {"Structure RENKLER"})
        LIST.Add(New String() {"Const SİYAH As String = ""SİYAH"""})
        LIST.Add(New String() {"Const KAHVERENGİ As String = ""KAHVERENGİ"""})
        LIST.Add(New String() {"Const KIRMIZI As String = ""KIRMIZI"""})
        LIST.Add(New String() {"Const TURUNCU As String = ""TURUNCU"""})
        LIST.Add(New String() {"Const SARI As String = ""SARI"""})
        LIST.Add(New String() {"Const YEŞİL As String = ""YEŞİL"""})
        LIST.Add(New String() {"Const MAVİ As String = ""MAVİ"""})
        LIST.Add(New String() {"Const MOR As String = ""MOR"""})
        LIST.Add(New String() {"Const GRİ As String = ""GRİ"""})
        LIST.Add(New String() {"Const BEYAZ As String = ""BEYAZ"""})
        LIST.Add(New String() {"End Structure"})

        Return LIST
    End Function


    Function PICTUREBOX1_LINES_FROM_POINTS()
        Dim LIST As New Collection

        LIST.Add(New String() {"PICTUREBOX1_LINES_FROM_POINTS"})


        ' The bitmap is sized to the PictureBox so the pixel coordinates below match the control.
        ' DrawLines joins consecutive points, so three points give two segments: (278,200) to
        ' (312,211), then (312,211) to (312,247).
        LIST.Add(New String() {"Dim RESİM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"})
        LIST.Add(New String() {"Dim ÇİZ As Graphics = Graphics.FromImage(RESİM)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Dim N1 As New List(Of Point)"})
        LIST.Add(New String() {"N1.Add(New Point(278, 200))"})
        LIST.Add(New String() {"N1.Add(New Point(312, 211))"})
        LIST.Add(New String() {"N1.Add(New Point(312, 247))"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"ÇİZ.DrawLines(Pens.Black, N1.ToArray)"})

        LIST.Add(New String() {"PictureBox1.Image = RESİM"})


        Return LIST
    End Function


    Function REGISTRY()
        Dim LIST As New Collection

        LIST.Add(New String() {"REGISTRY"})

        ' SetValue creates the key under HKEY_CURRENT_USER if needed and stores the combo box
        ' index. When reading, GetValue returns the default "0" when the value is missing, and the
        ' result is converted to Integer on assignment.
        LIST.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\vbnet"", _"})
        LIST.Add(New String() {"""FORMAT_SECIMI"", ComboBox2.SelectedIndex)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Dim SECIM As Integer = _"})
        LIST.Add(New String() {"My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\vbnet"", ""FORMAT_SECIMI"", ""0"")"})

        Return LIST
    End Function

    Function CNC_G90()
        ' Program ile kodlanmış kod cümleleri CNC_G90

        Dim LIST As New Collection

        LIST.Add(New String() {"CNC_G90"})

        ' These are standard G-code words: G90 sets absolute coordinates, G21 sets millimetres,
        ' M04 S1000 starts the spindle counter-clockwise at 1000, M05 stops it and M30 ends the
        ' program. The empty strings become blank lines.
        LIST.Add(New String() {"G90"})
        LIST.Add(New String() {"G21"})
        LIST.Add(New String() {"G00 X25 Z2 T1"})
        LIST.Add(New String() {"M04 S1000"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"T9"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"M05"})
        LIST.Add(New String() {"G00 X30"})
        LIST.Add(New String() {"M30"})

        Return LIST
    End Function

    Function CNC_LSP_G01T()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"CNC_LSP_G01T"})

        ' The AutoLISP command loops without end, asking for points until the user cancels. It
        ' prints the point's X as the Z word and twice its Y as the X word, both to three decimals
        ' with RTOS mode 2. For example, the point (10, 12.5) prints as G01 with X 25 and Z 10 at
        ' feed F60.
        LIST.Add(New String() {"(defun c:G01T()"})
        LIST.Add(New String() {"(WHILE(= 1 1)(PROGN"})
        LIST.Add(New String() {"(SETQ P1(GETPOINT""\n""))"})
        LIST.Add(New String() {"(SETQ Z(CAR P1))"})
        LIST.Add(New String() {"(SETQ X (* 2 (CADR P1)))"})

        LIST.Add(New String() {"(PRINC ""G01 "")"})
        LIST.Add(New String() {"(PRINC (strcat ""X"" (RTOS X 2 3) ))"})


        LIST.Add(New String() {"(PRINC (strcat "" Z"" (RTOS Z 2 3) ))"})

        LIST.Add(New String() {"(PRINC "" F60"")"})
        LIST.Add(New String() {"(princ)"})


        LIST.Add(New String() {"))"})
        LIST.Add(New String() {")"})
        LIST.Add(New String() {"G01T"})

        Return LIST
    End Function

    Function CNC_LSP_G01F()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"CNC_LSP_G01F"})

        ' Unlike G01T, this command prints the point's own X and Y unchanged as X and Y words,
        ' rounded to two decimals, each on a new line because of the leading "\n".
        LIST.Add(New String() {"(defun c:G01F()"})
        LIST.Add(New String() {"(WHILE(= 1 1)(PROGN"})
        LIST.Add(New String() {"(SETQ P1(GETPOINT""""))"})
        LIST.Add(New String() {"(PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" F60""))"})
        LIST.Add(New String() {"(princ)"})
        LIST.Add(New String() {"))"})
        LIST.Add(New String() {")"})
        LIST.Add(New String() {"G01F"})

        Return LIST
    End Function

    Function LSP_SAYILAR2()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"LSP_SAYILAR2"})

        ' The numbers are read with GETINT, so the start, end, step and spacing are all whole
        ' numbers. OSMODE is set to the fixed value 1087 for picking the start point and to 0
        ' while text is placed, so later positions are not snapped. At the end it is set back to
        ' 1087, not to whatever the user had before.
        LIST.Add(New String() {"(defun c:SAYILAR2()"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {"(SETQ X1 (GETINT ""\nX1: ""))"})
        LIST.Add(New String() {"(SETQ X2 (GETINT ""\nX2: ""))"})
        LIST.Add(New String() {"(SETQ ADIM(GETINT ""\nADIM: ""))"})
        LIST.Add(New String() {"(SETQ ARALIK (GETINT ""\nARALIK: ""))"})
        LIST.Add(New String() {"(SETQ HIZALAMA(GETSTRING ""\n[Left/Center/Right/Align/Middle/Fit/TL/TC/TR/ML/MC/MR/BL/BC/BR]: ""))"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(GETPOINT""\nBASLANGIC NOKTASI""))"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 0)"})
        LIST.Add(New String() {""})
        ' Each pass writes X1 as text with height 4 and rotation 0 at P1, then moves P1 right by
        ' ARALIK and adds ADIM to X1. The loop runs while X1 <= X2, so ADIM must be positive for
        ' it to stop. For example, with X1=1, X2=10, ADIM=3 and ARALIK=20, it writes 1, 4, 7 and
        ' 10 at x offsets 0, 20, 40 and 60.
        LIST.Add(New String() {"(WHILE(<= X1 X2)(PROGN"})
        LIST.Add(New String() {"(COMMAND ""TEXT"" ""J"" HIZALAMA P1 ""4"" ""0"" X1)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(LIST (+(CAR P1)ARALIK) (CADR P1) ))"})
        LIST.Add(New String() {"(SETQ X1(+ X1 ADIM))"})
        LIST.Add(New String() {"))"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {")"})
        LIST.Add(New String() {"SAYILAR2"})

        Return LIST
    End Function

    Function LSP_SAYILAR1()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"LSP_SAYILAR1"})

        ' This is the same routine as SAYILAR2 except for the command name and the ARALIK prompt,
        ' which marks the spacing as signed. A negative ARALIK places the numbers leftward from
        ' the start point.
        LIST.Add(New String() {"(defun c:SAYILAR1()"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {"(SETQ X1 (GETINT ""\nX1: ""))"})
        LIST.Add(New String() {"(SETQ X2 (GETINT ""\nX2: ""))"})
        LIST.Add(New String() {"(SETQ ADIM(GETINT ""\nADIM: ""))"})
        LIST.Add(New String() {"(SETQ ARALIK (GETINT ""\nARALIK(+-): ""))"})
        LIST.Add(New String() {"(SETQ HIZALAMA(GETSTRING ""\n[Left/Center/Right/Align/Middle/Fit/TL/TC/TR/ML/MC/MR/BL/BC/BR]: ""))"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(GETPOINT""\nBASLANGIC NOKTASI""))"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 0)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(WHILE(<= X1 X2)(PROGN"})
        LIST.Add(New String() {"(COMMAND ""TEXT"" ""J"" HIZALAMA P1 ""4"" ""0"" X1)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(LIST (+(CAR P1)ARALIK) (CADR P1) ))"})
        LIST.Add(New String() {"(SETQ X1(+ X1 ADIM))"})
        LIST.Add(New String() {"))"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {")"})
        LIST.Add(New String() {"SAYILAR1"})

        Return LIST
    End Function

    Function LSP_CETVEL2()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"LSP_CETVEL2"})

        ' P0 keeps the start point for the baseline drawn after the loop. Each pass draws a tick 5
        ' units tall upward from P1 and writes the label at the tick's top, rotated 90 degrees.
        LIST.Add(New String() {"(defun c:CETVEL2()"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {"(SETQ X1 (GETINT ""\nX1: ""))"})
        LIST.Add(New String() {"(SETQ X2 (GETINT ""\nX2: ""))"})
        LIST.Add(New String() {"(SETQ ADIM(GETINT ""\nADIM: ""))"})
        LIST.Add(New String() {"(SETQ ARALIK (GETINT ""\nARALIK(+-): ""))"})
        LIST.Add(New String() {"(SETQ HIZALAMA(GETSTRING ""\n[Left/Center/Right/Align/Middle/Fit/TL/TC/TR/ML/MC/MR/BL/BC/BR]: ""))"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(GETPOINT""\nBASLANGIC NOKTASI""))"})
        LIST.Add(New String() {"(SETQ P0 P1)"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 0)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(WHILE(<= X1 X2)(PROGN"})

        LIST.Add(New String() {"(SETQ P2 (liST(CAR P1) (+(CADR P1)5) ))"})
        LIST.Add(New String() {"(COMMAND ""LINE"" P1 P2 """")"})
        LIST.Add(New String() {"(COMMAND ""TEXT"" ""J"" HIZALAMA P2 ""4"" ""90"" X1)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(LIST (+(CAR P1)ARALIK) (CADR P1) ))"})
        LIST.Add(New String() {"(SETQ X1(+ X1 ADIM))"})
        LIST.Add(New String() {"))"})
        LIST.Add(New String() {""})
        ' After the last pass, P1 has already moved one ARALIK past the final tick, so it is moved
        ' back before the baseline is drawn from P0. For example, with X1=0, X2=10, ADIM=5 and
        ' ARALIK=10, ticks labelled 0, 5 and 10 stand at 0, 10 and 20, and the baseline runs from
        ' 0 to 20.
        LIST.Add(New String() {"(SETQ P1 (liST(-(CAR P1)ARALIK) (CADR P1) ))"})
        LIST.Add(New String() {"(COMMAND ""LINE"" P0 P1 """")"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {")"})
        LIST.Add(New String() {"CETVEL2"})
        Return LIST
    End Function

    Function LSP_CETVEL1()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"LSP_CETVEL1"})

        ' This is the same ruler routine as CETVEL2, except that the labels are written
        ' horizontally with rotation 0.
        LIST.Add(New String() {"(defun c:CETVEL1()"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {"(SETQ X1 (GETINT ""\nX1: ""))"})
        LIST.Add(New String() {"(SETQ X2 (GETINT ""\nX2: ""))"})
        LIST.Add(New String() {"(SETQ ADIM(GETINT ""\nADIM: ""))"})
        LIST.Add(New String() {"(SETQ ARALIK (GETINT ""\nARALIK(+-): ""))"})
        LIST.Add(New String() {"(SETQ HIZALAMA(GETSTRING ""\n[Left/Center/Right/Align/Middle/Fit/TL/TC/TR/ML/MC/MR/BL/BC/BR]: ""))"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(GETPOINT""\nBASLANGIC NOKTASI""))"})
        LIST.Add(New String() {"(SETQ P0 P1)"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 0)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(WHILE(<= X1 X2)(PROGN"})
        LIST.Add(New String() {"(SETQ P2 (liST(CAR P1) (+(CADR P1)5) ))"})
        LIST.Add(New String() {"(COMMAND ""LINE"" P1 P2 """")"})
        LIST.Add(New String() {"(COMMAND ""TEXT"" ""J"" HIZALAMA P2 ""4"" ""0"" X1)"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1(LIST (+(CAR P1)ARALIK) (CADR P1) ))"})
        LIST.Add(New String() {"(SETQ X1(+ X1 ADIM))"})
        LIST.Add(New String() {"))"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"(SETQ P1 (liST(-(CAR P1)ARALIK) (CADR P1) ))"})
        LIST.Add(New String() {"(COMMAND ""LINE"" P0 P1 """")"})
        LIST.Add(New String() {"(SETVAR ""OSMODE"" 1087)"})
        LIST.Add(New String() {")"})
        LIST.Add(New String() {"CETVEL1"})


        Return LIST
    End Function


    Function DATATABLE_SÜTUNUNDAN_BENZERSİZ_KAYITLARI_SIRALAYARAK_ALMAK()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"DATATABLE SÜTUNUNDAN BENZERSİZ KAYITLARI SIRALAYARAK ALMAK"})

        LIST.Add(New String() {"REM DATATABLE SÜTUNUNDAN BENZERSİZ KAYITLARI SIRALAYARAK ALMAK"})
        ' ToTable with distinct set to True returns a one-column table of the unique values in
        ' column C. Columns(0) is therefore that column; its Caption defaults to the column name,
        ' so it can serve as the sort key. Calling ToTable again copies the rows in the sorted
        ' view order into a new table.
        LIST.Add(New String() {"Dim DEGERLER As DataTable = TABLE1.DefaultView.ToTable(True, TABLE1.Columns(C).ColumnName)"})
        LIST.Add(New String() {"DEGERLER.DefaultView.Sort = DEGERLER.Columns(0).Caption & "" ASC"""})
        LIST.Add(New String() {"DEGERLER = DEGERLER.DefaultView.ToTable()"})

        Return LIST
    End Function

    Function DATAVIEW_HESAPLAMA_ÖRNEKLERİ()
        ' Program ile kodlanmış kod cümleleri

        Dim LIST As New Collection

        LIST.Add(New String() {"DATAVIEW HESAPLAMA ÖRNEKLERİ"})

        LIST.Add(New String() {"Dim TABLE1 As DataTable"})
        LIST.Add(New String() {""})

        ' Compute takes an aggregate expression and a row filter; an empty filter means every row
        ' is included. The square brackets let column names that contain spaces or symbols be used
        ' in the expression.
        LIST.Add(New String() {"Dim MAX1 = TABLE1.Compute(""Max(["" & TABLE1.Columns(2).ColumnName & ""])"", """")"})
        LIST.Add(New String() {"Dim MIN1 = TABLE1.Compute(""Min(["" & TABLE1.Columns(2).ColumnName & ""])"", """")"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Dim ORTALAMA_YAS As Double = TABLE1.Compute(""AVG("" & Dt1.Columns(3).Caption & "")"", """")"})
        LIST.Add(New String() {"Dim ORTALAMA_YAS2 As Double = TABLE1.Compute(""AVG([YAS])"", """")"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Dim TOPLAM1 = TABLE1.Compute(""SUM(["" & TABLE1.Columns(2).ColumnName & ""])"", """")"})
        LIST.Add(New String() {""})
        ' Here the filter restricts the sum to rows whose column 1 matches the first cell of
        ' AY_ADLARI and whose column 3 equals 1. Both conditions are joined into one filter string
        ' with AND.
        LIST.Add(New String() {"Dim TOPLAM2 = TABLE1.Compute(""SUM(["" & TABLE1.Columns(2).ColumnName & ""])"", _"})
        LIST.Add(New String() {"""["" & TABLE1.Columns(1).ColumnName & ""]="" & AY_ADLARI(0)(0) &"})
        LIST.Add(New String() {""" AND ["" & TABLE1.Columns(3).ColumnName & ""]=1"")"})
        LIST.Add(New String() {""})
        LIST.Add(New String() {"Dim TOPLAM3 = TABLE1.Compute(""SUM(["" & TABLE1.Columns(2).ColumnName & ""])"", _"})
        LIST.Add(New String() {"TABLE1.Columns(1).ColumnName & ""="" & AY_ADLARI(0)(0))"})
        LIST.Add(New String() {""})

        LIST.Add(New String() {"REM BENZERSİZLER"})

        ' This reuses the distinct-values form of ToTable on column 1, giving one row per unique
        ' value in that column.
        LIST.Add(New String() {"Dim AY_ADLARI As DataTable = TABLE1.DefaultView.ToTable(True, TABLE1.Columns(1).ColumnName)"})

        Return LIST
    End Function


End Class
