' Generates milling programs in three ways. G90_G01 puts a Lisp command on the clipboard; once
' pasted into the drawing program, it records picked points as G-code in a .NC file and a
' tab-separated .TAB file beside the drawing. The DXY and KMDY regions each pair a modal input
' dialog with readers of its grid. Each dialog function rebuilds a shared DataGridView field with
' default values, shows it, detaches the grid before disposing the form, and returns the clicked
' button's text, so callers check for "ENTER" and then read column 1 by row index.
' MİLLERE_KAMA_KANALI_AÇMA_DXY turns the DXY values into program rows in DataGridView1, using the
' same ten-field layout as the .TAB output.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms
Imports System.Math
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the Lisp source line by line, copies it to the clipboard and confirms with a message
    ''' box; nothing runs here. The text defines c:G90_G01 and ends with a bare G90_G01 line, so
    ''' pasting the whole clipboard both defines the command and starts it.
    ''' </summary>
    Public Sub G90_G01()
        Dim SB As StringBuilder = New StringBuilder
        SB.AppendLine("(defun c:G90_G01()")
        ' Both output paths sit in the drawing's folder and use the drawing name without its
        ' extension, e.g. part.dwg gives part.TAB and part.NC; opening with "w" overwrites earlier
        ' output.
        SB.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".TAB""))")
        SB.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".NC""))")
        SB.AppendLine("(setq F1(open DOSYA1 ""w""))")
        SB.AppendLine("(setq F2(open DOSYA2 ""w""))")
        SB.AppendLine("")
        SB.AppendLine("(SETVAR ""CMDECHO"" 1)")
        SB.AppendLine("")
        ' .TAB rows have ten tab-separated fields: field 1 holds the G code, field 2 the M code,
        ' fields 3 to 5 X, Y and Z, field 8 the feed and field 9 the spindle speed, matching the
        ' NC lines written alongside, e.g. M03 S1000 becomes 03 in field 2 and 1000 in field 9.
        SB.AppendLine("(PRINC (STRCAT """" ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t71"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t"" ""\t0"" ""\t0"" ""\t10"" ""\t1"" ""\t3"" ""\t1"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t03"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t1000"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t08"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("")
        ' Lines without a file argument go to the command line only, echoing what the NC file
        ' receives.
        SB.AppendLine("(PRINC ""\nG90"")")
        SB.AppendLine("(PRINC ""\nG71"")")
        SB.AppendLine("(PRINC ""\nM08"")")
        SB.AppendLine("(PRINC ""\nM03 S1000 T1"")")
        SB.AppendLine("")
        ' The first NC line has no leading newline, so the file does not start with a blank line.
        SB.AppendLine("(PRINC ""G90"" F2)")
        SB.AppendLine("(PRINC ""\nG71"" F2)")
        SB.AppendLine("(PRINC ""\nM08"" F2)")
        SB.AppendLine("(PRINC ""\nM03 S1000 T1"" F2)")
        SB.AppendLine("")
        ' The first picked point sets the start: a rapid to it at Z2, then a feed plunge to Z-4 at
        ' F60. RTOS mode 2, precision 2 formats each coordinate as a decimal with two places.
        SB.AppendLine("(SETQ P1(GETPOINT""\n""))")
        SB.AppendLine("(PRINC (strcat ""\n"" ""G00"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) ""Z2""))")
        SB.AppendLine("(PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) ""Z-4 F60""))")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""00"" ""\t"" ""\t""(RTOS(CAR P1)2 2) ""\t""(RTOS(CADR P1)2 2) ""\t"" ""2"" ""\t"" ""\t"" ""\t"" """" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""01"" ""\t"" ""\t""(RTOS(CAR P1)2 2) ""\t""(RTOS(CADR P1)2 2) ""\t"" ""-4"" ""\t"" ""\t"" ""\t"" ""60"" ""\t"") F1)")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (strcat ""\n"" ""G00"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) ""Z2"")F2)")
        SB.AppendLine("(PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) ""Z-4 F60"")F2)")
        SB.AppendLine("")
        SB.AppendLine("")
        ' Loops while the last answer was a point; GETPOINT returns nil when the user presses
        ' Enter without picking, which ends the loop. Each further point adds one G01 line with
        ' F60 at the current depth to the command line, the NC file and the .TAB file.
        SB.AppendLine("(WHILE(/= P1 NIL)(PROGN ")
        SB.AppendLine("(SETQ P1(GETPOINT""""))")
        SB.AppendLine("(IF (/= P1 NIL)(PROGN ")
        SB.AppendLine("(PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" F60""))")
        SB.AppendLine("(PRINC (strcat ""\n"" ""G01"" "" X"" (RTOS(CAR P1)2 2) "" Y"" (RTOS(CADR P1)2 2) "" F60"")F2)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""01"" ""\t"" ""\t""(RTOS(CAR P1)2 2) ""\t""(RTOS(CADR P1)2 2) ""\t"" """" ""\t"" ""\t"" ""\t"" ""60"" ""\t"") F1)")
        SB.AppendLine("))")
        SB.AppendLine("(princ)")
        SB.AppendLine("))")
        SB.AppendLine("")
        SB.AppendLine("")
        ' After the loop, the program lifts to Z10 and then writes G09, M05 and M30; CLOSE follows
        ' all writes, and only then is the .TAB file opened through explorer.
        SB.AppendLine("(PRINC ""\nG00 Z10"")")
        SB.AppendLine("(PRINC ""\nG09"")")
        SB.AppendLine("(PRINC ""\nM05"")")
        SB.AppendLine("(PRINC ""\nM30"")")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t"" ""\t"" ""\t10"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t09"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t05"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t30"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("")
        SB.AppendLine("(PRINC ""\nG00 Z10"" F2)")
        SB.AppendLine("(PRINC ""\nG09"" F2)")
        SB.AppendLine("(PRINC ""\nM05"" F2)")
        SB.AppendLine("(PRINC ""\nM30"" F2)")
        SB.AppendLine("")
        SB.AppendLine("(CLOSE F1)(CLOSE F2)")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" DOSYA2))")
        ' (chr 34) quotes the path so folder names with spaces stay a single argument.
        SB.AppendLine(" (startapp (strcat ""explorer "" (chr 34) DOSYA1 (chr 34)))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")
        SB.AppendLine("G90_G01")
        Clipboard.SetText(SB.ToString)
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub

#Region "DXY"
    ''' <summary>
    ''' Shows the DXY dialog and, only when ENTER closed it, reads the value column of rows 0 to 7;
    ''' row 8 is not read here. Each cell's text is converted to Double on assignment, so a
    ''' non-numeric entry throws InvalidCastException.
    ''' </summary>
    Public Sub KOMUTDXY_ÇALIŞTIR()
        If FRMDXY_SHOW() <> "ENTER" Then Exit Sub

        Dim ÇAP As Double = DGVDXY.Item(1, 0).Value
        Dim X1 As Double = DGVDXY.Item(1, 1).Value
        Dim Y1 As Double = DGVDXY.Item(1, 2).Value
        Dim Z As Double = DGVDXY.Item(1, 3).Value
        Dim SÜTÜN As Double = DGVDXY.Item(1, 4).Value
        Dim SATIR As Double = DGVDXY.Item(1, 5).Value
        Dim GENİŞLİK As Double = DGVDXY.Item(1, 6).Value
        Dim YÜKSEKLİK As Double = DGVDXY.Item(1, 7).Value


    End Sub
    ''' <summary>
    ''' Text of the button that closed the DXY dialog; FRMDXY_SHOW resets it to an empty string
    ''' before showing, so closing with KAPAT, Escape or the close box returns "".
    ''' </summary>
    Dim CEVAPDXY As String
    Public Sub BTNDXY_ENTER_Click(sender As Object, e As EventArgs)
        CEVAPDXY = sender.TEXT
        FRMDXY.Close()
    End Sub
    ''' <summary>
    ''' FRMDXY is recreated for each dialog, while DGVDXY lives as long as this form, so its values
    ''' stay readable after the dialog closes.
    ''' </summary>
    Dim FRMDXY As Form
    Dim DGVDXY As New DataGridView

    ''' <summary>
    ''' Rebuilds the DXY grid with nine labelled rows of defaults, shows it in a new modal form and
    ''' returns the clicked button's text. Clearing the columns also removes the old rows, so every
    ''' call starts from the defaults and earlier edits are lost.
    ''' </summary>
    Public Function FRMDXY_SHOW() As String
        Dim BTNDXY_ENTER As Button = New Button
        Dim BTNDXY_KAPAT As Button = New Button

        DGVDXY.BorderStyle = BorderStyle.Fixed3D
        DGVDXY.BackgroundColor = Color.White
        DGVDXY.Columns.Clear()
        DGVDXY.Columns.Add("AÇIKLAMA", "AÇIKLAMA")
        DGVDXY.Columns.Add(" DEĞER", " DEĞER")
        DGVDXY.RowTemplate.MinimumHeight = 32
        DGVDXY.Rows.Add({"ÇAP", "4"})
        DGVDXY.Rows.Add({"X1", "0"})
        DGVDXY.Rows.Add({"Y1", "0"})
        DGVDXY.Rows.Add({"DERİNLIK", "-4"})
        DGVDXY.Rows.Add({"SÜTÜN SAYISI", "3"})
        DGVDXY.Rows.Add({"SATIR SAYISI", "6"})
        DGVDXY.Rows.Add({"GENİŞLİK", "150"})
        DGVDXY.Rows.Add({"YÜKSEKLİK", "80"})
        DGVDXY.Rows.Add({"KALINLIK", "10"})
        DGVDXY.Size = New Size(600, 350)
        DGVDXY.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGVDXY.AllowUserToAddRows = False
        DGVDXY.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGVDXY.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGVDXY.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGVDXY.TopLeftHeaderCell.Value = "SIRA"
        DGVDXY.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For i = 0 To DGVDXY.Rows.Count - 1
            DGVDXY.Rows(i).HeaderCell.Value = (i + 1).ToString()
        Next
        DGVDXY.RowHeadersWidth = 90
        If DGVDXY.Rows.Count > 0 Then
            DGVDXY.FirstDisplayedScrollingRowIndex = DGVDXY.Rows.Count - 1
        End If
        DGVDXY.Columns(0).ReadOnly = True
        DGVDXY.Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        DGVDXY.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        ' Focus starts on the ÇAP value cell, so typing edits it at once.
        DGVDXY.CurrentCell = DGVDXY.Item(1, 0)


        FRMDXY = New Form
        FRMDXY.AutoScaleMode = AutoScaleMode.None
        FRMDXY.Font = New Font("ARIAL", 16)
        DGVDXY.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        ' The size uses the grid's Left and Top before the grid is moved: on the first call the
        ' grid is at 0,0 and the form is 700 by 500; later calls find it at 50,60 and give 750 by
        ' 560.
        FRMDXY.Size = New Size(DGVDXY.Width + DGVDXY.Left + 100, DGVDXY.Height + DGVDXY.Top + 150)
        FRMDXY.StartPosition = FormStartPosition.CenterParent
        FRMDXY.Text = "BİLGİ GİRİŞİ"
        BTNDXY_KAPAT.Text = "KAPAT"
        ' Escape now closes the form through KAPAT, which has no Click handler and so leaves the
        ' answer empty.
        FRMDXY.CancelButton = BTNDXY_KAPAT

        BTNDXY_KAPAT.Location = New Point(50, 20)
        BTNDXY_KAPAT.Size = New Size(150, 30)
        BTNDXY_ENTER.Text = "ENTER"
        BTNDXY_ENTER.Size = New Size(150, 30)
        BTNDXY_ENTER.Location = New Point(220, 20)

        If FRMDXY.Contains(BTNDXY_KAPAT) Then
        Else
            FRMDXY.Controls.Add(BTNDXY_KAPAT)
        End If
        If FRMDXY.Contains(BTNDXY_ENTER) Then
        Else
            FRMDXY.Controls.Add(BTNDXY_ENTER)
        End If

        If FRMDXY.Contains(DGVDXY) Then
        Else
            FRMDXY.Controls.Add(DGVDXY)
        End If
        DGVDXY.Location = New Point(50, 60)
        DGVDXY.Select()


        ' Removing before adding keeps exactly one subscription, so one click sets the answer
        ' once.
        RemoveHandler BTNDXY_ENTER.Click, AddressOf BTNDXY_ENTER_Click
        AddHandler BTNDXY_ENTER.Click, AddressOf BTNDXY_ENTER_Click
        CEVAPDXY = ""
        FRMDXY.ShowDialog()
        ' Disposing a form disposes its child controls, and callers still read DGVDXY after this
        ' returns, so the grid is detached first.
        FRMDXY.Controls.Remove(DGVDXY)
        ' The font was created here and is disposed separately once the form is gone.
        Dim FONTDXY As Font = FRMDXY.Font
        FRMDXY.Dispose()
        FONTDXY.Dispose()
        Return CEVAPDXY

    End Function
#End Region

#Region "KOMUTDY"

    ''' <summary>
    ''' Reads all nine DXY values and fills DataGridView1 with a whole program: header rows, one
    ''' pass over a grid of points, cycle rows along the outer X columns and along each Y line, then
    ''' the end rows.
    ''' </summary>
    Private Sub MİLLERE_KAMA_KANALI_AÇMA_DXY()
        If FRMDXY_SHOW() <> "ENTER" Then Exit Sub

        Dim Dia As Double = DGVDXY.Item(1, 0).Value
        Dim X1 As Double = DGVDXY.Item(1, 1).Value
        Dim Y1 As Double = DGVDXY.Item(1, 2).Value
        Dim Z As Double = DGVDXY.Item(1, 3).Value
        Dim ADET_SÜTÜN As Double = DGVDXY.Item(1, 4).Value
        Dim ADET_SATIR As Double = DGVDXY.Item(1, 5).Value
        Dim BOYU As Double = DGVDXY.Item(1, 6).Value
        Dim YATAY_BOY As Double = DGVDXY.Item(1, 7).Value
        Dim DÜŞEY_BOY As Double = DGVDXY.Item(1, 8).Value
        ' The text boxes take rows 6, 7 and 8 as entered, before the zero checks, so they change
        ' even when the method exits early.
        TB01_YATAY_BOY.Text = DGVDXY.Item(1, 6).Value
        TB02_DUSEY_BOY.Text = DGVDXY.Item(1, 7).Value
        TB03_KALINLIK.Text = DGVDXY.Item(1, 8).Value

        With DataGridView1
            Dim DATA As New Collection

            ' A zero ÇAP or zero depth leaves DataGridView1 unchanged.
            If Dia = 0 Then Exit Sub
            If Z = 0 Then Exit Sub

            ' Absolute value of Z divided by 0.5: the default -4 gives 8. It goes into field 7 of
            ' each 79 row.
            Dim Z_depth As Double = Abs(Z / 0.5)

            DATA.Add(New ArrayList From {
               "", "90", "", "", "", "", "", "", "", ""})
            DATA.Add(New ArrayList From {
               "", "71", "", "", "", "", "", "", "", ""})
            DATA.Add(New ArrayList From {
               "", "", "", "0", "0", "10", "1", Dia, "1", ""})
            DATA.Add(New ArrayList From {
               "", "", "03", "", "", "", "", "", "", "1000"})

            Dim ListX As ArrayList = New ArrayList
            ' Points are one ÇAP apart from X1 and Y1: ÇAP 4, 3 columns and 6 rows give X 0, 4, 8
            ' and Y 0 to 20 in steps of 4. A count of 2.5 runs i = 0, 1. Counts must be at least
            ' 1; with 0 a list stays empty and ListX(0) below throws ArgumentOutOfRangeException.
            For i As Double = 0 To ADET_SÜTÜN - 1
                ListX.Add(X1 + i * Dia)
            Next

            Dim ListY As ArrayList = New ArrayList
            For i As Double = 0 To ADET_SATIR - 1
                ListY.Add(Y1 + i * Dia)
            Next

            ' Each point gets a rapid at Z2 followed by an 81 row with Z and feed 60. Reversing
            ' ListY after each column makes the path serpentine: X 0 runs Y 0 to 20, X 4 runs 20
            ' to 0, X 8 runs 0 to 20, giving 36 rows.
            For i As Integer = 0 To ListX.Count - 1
                For k As Integer = 0 To ListY.Count - 1
                    DATA.Add(New ArrayList From {
                       "", "00", "", ListX(i), ListY(k), "2", "", "", "", ""})
                    DATA.Add(New ArrayList From {
                       "", "81", "", "", "", Z, "", "", "60", ""})
                Next
                ListY.Reverse()
            Next

            ' An even column count leaves ListY descending; sorting makes index 0 the smallest and
            ' the last index the largest, which the rows below rely on.
            ListX.Sort()
            ListY.Sort()

            ' Two 79 rows run along the first and last X column, each starting at the lowest Y,
            ' with 0 in X and the full Y span in Y, 20 with the defaults.
            DATA.Add(New ArrayList From {
               "", "00", "", ListX(0), ListY(0), "2", "", "", "", ""})


            DATA.Add(New ArrayList From {
               "", "79", "", "0", ListY(ListY.Count - 1) - ListY(0), Z, "", Z_depth, "60", ""})


            DATA.Add(New ArrayList From {
                   "", "00", "", ListX(ListX.Count - 1), ListY(0), "2", "", "", "", ""})

            DATA.Add(New ArrayList From {
               "", "79", "", "0", ListY(ListY.Count - 1) - ListY(0), Z, "", Z_depth, "60", ""})

            ' One 79 row per Y value, starting at the lowest X with the full X span, 8 with the
            ' defaults, and 0 in Y; the defaults give 59 rows in all.
            For i As Integer = 0 To ListY.Count - 1
                DATA.Add(New ArrayList From {
                   "", "00", "", ListX(0), ListY(i), "2", "", "", "", ""})


                DATA.Add(New ArrayList From {
                   "", "79", "", ListX(ListX.Count - 1) - ListX(0), "0", Z, "", Z_depth, "60", ""})

            Next

            ' The closing rows lift to Z10, then carry M codes 5 and 30 in field 2.
            DATA.Add(New ArrayList From {
               "", "00", "", "", "", "10", "", "", "", ""})


            DATA.Add(New ArrayList From {
               "", "", "5", "", "", "", "", "", "", ""})
            DATA.Add(New ArrayList From {
               "", "", "30", "", "", "", "", "", "", ""})

            ' Cells receive a mix of strings and Doubles, ten values per row, one per column of
            ' DataGridView1.
            .Rows.Clear()
            For Each kb As ArrayList In DATA
                .Rows.Add(kb.ToArray)
            Next
            'SATIR NUMARASI
            For Each Sat As DataGridViewRow In .Rows
                ' One-based row numbers overwrite the empty string in field 0.
                Sat.Cells(0).Value = Sat.Index + 1
            Next
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1

        End With
    End Sub
#End Region

#Region "KOMUTKMDY"
    ''' <summary>
    ''' Shows the KMDY dialog and, only when ENTER closed it, reads all eight value rows as Double;
    ''' a non-numeric cell throws InvalidCastException.
    ''' </summary>
    Public Sub KOMUTKMDY_ÇALIŞTIR()
        If FRMKMDY_SHOW() <> "ENTER" Then Exit Sub

        Dim ÇAP As Double = DGVKMDY.Item(1, 0).Value
        Dim N As Double = DGVKMDY.Item(1, 1).Value
        Dim X As Double = DGVKMDY.Item(1, 2).Value
        Dim Y As Double = DGVKMDY.Item(1, 3).Value
        Dim Z As Double = DGVKMDY.Item(1, 4).Value
        Dim GENİŞLİK As Double = DGVKMDY.Item(1, 5).Value
        Dim YÜKSEKLİK As Double = DGVKMDY.Item(1, 6).Value
        Dim KALINLIK As Double = DGVKMDY.Item(1, 7).Value
        ' The dialog has eight rows and cuts one slot: one row and one column of slots.
        Dim ADET_SATIR As Double = 1
        Dim ADET_SÜTÜN As Double = 1


    End Sub
    ''' <summary>
    ''' Same contract as CEVAPDXY: "ENTER" after the ENTER button, otherwise the empty string set
    ''' before showing.
    ''' </summary>
    Dim CEVAPKMDY As String
    Public Sub BTNKMDY_ENTER_Click(sender As Object, e As EventArgs)
        CEVAPKMDY = sender.TEXT
        FRMKMDY.Close()
    End Sub
    Dim FRMKMDY As Form
    Dim DGVKMDY As New DataGridView

    ''' <summary>
    ''' Works like FRMDXY_SHOW with its own form, grid and answer, but with eight default rows and a
    ''' grid 300 high, so the form is 700 by 450 on the first call and 750 by 510 after the grid
    ''' keeps its 50,60 location.
    ''' </summary>
    Public Function FRMKMDY_SHOW() As String
        Dim BTNKMDY_ENTER As Button = New Button
        Dim BTNKMDY_KAPAT As Button = New Button

        DGVKMDY.BorderStyle = BorderStyle.Fixed3D
        DGVKMDY.BackgroundColor = Color.White
        DGVKMDY.Columns.Clear()
        DGVKMDY.Columns.Add("AÇIKLAMA", "AÇIKLAMA")
        DGVKMDY.Columns.Add("DEĞER", "DEĞER")
        DGVKMDY.RowTemplate.MinimumHeight = 32
        DGVKMDY.Rows.Add({"ÇAP", "4"})
        DGVKMDY.Rows.Add({"BOYU (ÇAP * N)", "20"})
        DGVKMDY.Rows.Add({"X DEĞERİ", "0"})
        DGVKMDY.Rows.Add({"Y DEĞERİ", "0"})
        DGVKMDY.Rows.Add({"DERİNLIK", "-4"})
        DGVKMDY.Rows.Add({"GENİŞLİK", "150"})
        DGVKMDY.Rows.Add({"YÜKSEKLİK", "80"})
        DGVKMDY.Rows.Add({"KALINLIK", "10"})
        DGVKMDY.Size = New Size(600, 300)
        DGVKMDY.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGVKMDY.AllowUserToAddRows = False
        DGVKMDY.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGVKMDY.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGVKMDY.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGVKMDY.TopLeftHeaderCell.Value = "SIRA"
        DGVKMDY.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For i = 0 To DGVKMDY.Rows.Count - 1
            DGVKMDY.Rows(i).HeaderCell.Value = (i + 1).ToString()
        Next
        DGVKMDY.RowHeadersWidth = 90
        If DGVKMDY.Rows.Count > 0 Then
            DGVKMDY.FirstDisplayedScrollingRowIndex = DGVKMDY.Rows.Count - 1
        End If
        DGVKMDY.Columns(0).ReadOnly = True
        DGVKMDY.Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        DGVKMDY.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DGVKMDY.CurrentCell = DGVKMDY.Item(1, 0)


        FRMKMDY = New Form
        FRMKMDY.AutoScaleMode = AutoScaleMode.None
        FRMKMDY.Font = New Font("ARIAL", 16)
        DGVKMDY.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        FRMKMDY.Size = New Size(DGVKMDY.Width + DGVKMDY.Left + 100, DGVKMDY.Height + DGVKMDY.Top + 150)
        FRMKMDY.StartPosition = FormStartPosition.CenterParent
        FRMKMDY.Text = "BİLGİ GİRİŞİ"
        BTNKMDY_KAPAT.Text = "KAPAT"
        FRMKMDY.CancelButton = BTNKMDY_KAPAT

        BTNKMDY_KAPAT.Location = New Point(50, 20)
        BTNKMDY_KAPAT.Size = New Size(150, 30)
        BTNKMDY_ENTER.Text = "ENTER"
        BTNKMDY_ENTER.Size = New Size(150, 30)
        BTNKMDY_ENTER.Location = New Point(220, 20)

        If FRMKMDY.Contains(BTNKMDY_KAPAT) Then
        Else
            FRMKMDY.Controls.Add(BTNKMDY_KAPAT)
        End If
        If FRMKMDY.Contains(BTNKMDY_ENTER) Then
        Else
            FRMKMDY.Controls.Add(BTNKMDY_ENTER)
        End If

        If FRMKMDY.Contains(DGVKMDY) Then
        Else
            FRMKMDY.Controls.Add(DGVKMDY)
        End If
        DGVKMDY.Location = New Point(50, 60)
        DGVKMDY.Select()


        RemoveHandler BTNKMDY_ENTER.Click, AddressOf BTNKMDY_ENTER_Click
        AddHandler BTNKMDY_ENTER.Click, AddressOf BTNKMDY_ENTER_Click
        CEVAPKMDY = ""
        FRMKMDY.ShowDialog()
        ' Keeps DGVKMDY alive for KOMUTKMDY_ÇALIŞTIR to read after the form is disposed.
        FRMKMDY.Controls.Remove(DGVKMDY)
        Dim FONTKMDY As Font = FRMKMDY.Font
        FRMKMDY.Dispose()
        FONTKMDY.Dispose()
        Return CEVAPKMDY

    End Function
#End Region

End Class
