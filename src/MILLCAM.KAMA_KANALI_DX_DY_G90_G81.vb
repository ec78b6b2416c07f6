' Builds CNC drilling programs, either as rows in DataGridView1 or as an AutoLISP routine placed
' on the clipboard. Each grid routine first shows a modal entry dialog around a form-level
' DataGridView that outlives the dialog form, then reads that grid's value column by row index. It
' then rewrites DataGridView1 with one row per block: G90 and G71 rows, a tool row, a spindle row,
' a G00/G81 pair per hole, a closing 79 row, and a retract-and-end sequence. The dialog functions
' return the caption of the button that closed them, so callers proceed only on "ENTER". The DXY2
' dialog also keeps its last values in the current user's registry.
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    '########################################################################################################
    '########################################################################################################
    '########################################################################################################

    Private Sub MİLLERE_KAMA_KANALI_AÇMA_DY()

        With DataGridView1
            ' Any answer other than the ENTER caption means the dialog was shut another way, so
            ' nothing is read and DataGridView1 is left alone.
            If (FRMKMDY_SHOW() <> "ENTER") Then Exit Sub


            ' DGVKMDY(1, n) is the value column of row n. The cell text is converted to Double
            ' implicitly, so text that is not a number throws here.
            Dim KESICI_PD As Double = DGVKMDY(1, 0).Value
            Dim DY_SAYISI As Double = DGVKMDY(1, 1).Value
            Dim BASLANGIC_X As Double = DGVKMDY(1, 2).Value
            Dim BASLANGIC_Y As Double = DGVKMDY(1, 3).Value
            Dim DERINLIK As Double = DGVKMDY(1, 4).Value

            ' The last three dialog rows go straight to the part-size text boxes before the zero
            ' checks below, so these boxes change even when the method then exits.
            TB01_YATAY_BOY.Text = DGVKMDY(1, 5).Value
            TB02_DUSEY_BOY.Text = DGVKMDY(1, 6).Value
            TB03_KALINLIK.Text = DGVKMDY(1, 7).Value

            Dim DX As New Collection

            If KESICI_PD = 0 Then Exit Sub
            If DY_SAYISI = 0 Then Exit Sub
            If DERINLIK = 0 Then Exit Sub

            ' Depth expressed as a positive count of 0.5 steps: a depth of -4 gives 8. It is
            ' written into the closing 79 row.
            Dim PAYDAN_DXY As Double = Math.Abs(DERINLIK / 0.5)

            ' Rows have ten columns, laid out as in the .TAB file written by G90_G81: 0 is the row
            ' number filled in later, 1 the G code, 2 the M code, 3 to 5 X, Y and Z, 8 the feed
            ' and 9 the spindle speed. So the 03 row carrying 1000 matches the NC line M03 S1000.
            DX.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))
            DX.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))
            ' In the tool row, KESICI_PD sits in column 7, where the LISP version writes a fixed
            ' 3.
            DX.Add(New ArrayList(New Object() {"", "", "", "0", "0", "10", "1", KESICI_PD, "1", ""}))
            DX.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))

            Dim I As Double = 0
            While I < DY_SAYISI
                DX.Add(New ArrayList(New Object() {"", "00", "", BASLANGIC_X, I + BASLANGIC_Y, "2", "", "", "", ""}))
                DX.Add(New ArrayList(New Object() {"", "81", "", "", "", DERINLIK, "", "", "60", ""}))
                I += KESICI_PD
            End While

            ' The closing 79 row puts -DY_SAYISI + KESICI_PD in the Y column, with X 0, the depth,
            ' PAYDAN_DXY and feed 60. With count 20 and step 4 this Y is -16.
            DX.Add(New ArrayList(New Object() {"", "79", "", "0", -DY_SAYISI + KESICI_PD, DERINLIK, "", PAYDAN_DXY, "60", ""}))
            ' Retract to Z10, then M codes 5 and 30 in column 2 end the program.
            DX.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
            DX.Add(New ArrayList(New String() {"", "", "5", "", "", "", "", "", "", ""}))
            DX.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))

            ' The previous program is discarded and the collected rows are added in order. Column
            ' 0 is then overwritten with 1-based row numbers.
            .Rows.Clear()
            For Each I1 As ArrayList In DX
                .Rows.Add(I1.ToArray)
            Next
            For Each ROW As DataGridViewRow In .Rows
                ROW.Cells(0).Value = (ROW.Index + 1)
            Next

            ' Scrolls so that the last block is in view.
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With

    End Sub

    ''' <summary>
    ''' Entry grid for the DX dialog, held at form level so its values can still be read after the
    ''' dialog form is disposed.
    ''' </summary>
    Private DGVKMDX As New DataGridView
    '########################################################################################################
    '########################################################################################################
    '########################################################################################################

    Public Sub KOMUTKMDX_ÇALIŞTIR()
        ' Returns early unless the ENTER button closed the dialog.
        If (FRMKMDX_SHOW() <> "ENTER") Then Exit Sub

        ' Reads the first five dialog rows by index, in the same order as
        ' MİLLERE_KAMA_KANALI_AÇMA_DX.
        Dim KESICIPD As Double = DGVKMDX(1, 0).Value
        Dim BOYSAYISI As Double = DGVKMDX(1, 1).Value
        Dim XDEGERI As Double = DGVKMDX(1, 2).Value
        Dim YDEGER As Double = DGVKMDX(1, 3).Value
        Dim DERINLIK As Double = DGVKMDX(1, 4).Value


    End Sub

    ''' <summary>
    ''' The dialog form, plus the caption of the button that closed it. CEVAPKMDX is reset to empty
    ''' just before each ShowDialog.
    ''' </summary>
    Private FRMKMDX As Form
    Private CEVAPKMDX As String

    Sub BTNKMDX_ENTER_Click(sender As Object, e As EventArgs)
        ' The late-bound sender.TEXT stores the ENTER caption as the answer. Closing the form
        ' makes ShowDialog return in FRMKMDX_SHOW.
        CEVAPKMDX = sender.TEXT
        FRMKMDX.Close()
    End Sub

    ''' <summary>
    ''' Builds the eight-row entry grid with default values and hosts it in a new modal form with
    ''' KAPAT and ENTER buttons. Returns "ENTER" only when that button closed the form.
    ''' </summary>
    Public Function FRMKMDX_SHOW() As String
        Dim BTNKMDXENTER As New Button
        Dim BTNKMDXEXIT As New Button
        With DGVKMDX
            .BorderStyle = BorderStyle.Fixed3D
            .BackgroundColor = Color.White
            ' Columns are rebuilt and the default rows added on every call.
            .Columns.Clear()
            .Columns.Add("AÇIKLAMA", "AÇIKLAMA")
            .Columns.Add("DEĞER", "DEĞER")
            .RowTemplate.MinimumHeight = 32

            ' Callers read row n as DGVKMDX(1, n): 0 ÇAP, 1 BOYU, 2 X, 3 Y, 4 DERİNLIK, and 5 to 7
            ' the part sizes. Reordering these rows changes what callers read.
            .Rows.Add(New Object() {"ÇAP", "4"})
            .Rows.Add(New Object() {"BOYU (ÇAP * N)", "20"})
            .Rows.Add(New Object() {"X DEĞERİ", "0"})
            .Rows.Add(New Object() {"Y DEĞERİ", "0"})
            .Rows.Add(New Object() {"DERİNLIK", "-4"})
            .Rows.Add(New Object() {"GENİŞLİK", "150"})
            .Rows.Add(New Object() {"YÜKSEKLİK", "80"})
            .Rows.Add(New Object() {"KALINLIK", "10"})

            .Size = New Size(600, 300)
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .AllowUserToAddRows = False
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .TopLeftHeaderCell.Value = "SIRA"

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Row headers show 1-based numbers under the SIRA corner label.
            For I = 0 To .Rows.Count - 1
                .Rows(I).HeaderCell.Value = (I + 1).ToString()
            Next
            .RowHeadersWidth = 90
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            ' Only the value column is editable, and the cursor starts on the first value.
            .Columns(0).ReadOnly = True
            .Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            .CurrentCell = .Item(1, 0)
        End With


        FRMKMDX = New Form
        With FRMKMDX
            .AutoScaleMode = AutoScaleMode.None
            .Font = New Font("ARIAL", 16)
            DGVKMDX.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

            ' Form size follows the grid. A 600 by 300 grid gives 700 by 450 plus the grid's
            ' current Left and Top. Those are 0 on the first call but 50 and 60 afterwards,
            ' because the reused grid keeps the location set below.
            .Size = New Size(DGVKMDX.Width + DGVKMDX.Left + 100, DGVKMDX.Height + DGVKMDX.Top + 150)
            .StartPosition = FormStartPosition.CenterParent
            .Text = "BİLGİ GİRİŞİ"

            BTNKMDXEXIT.Text = "KAPAT"
            ' KAPAT is the cancel button, so Esc closes the dialog too, without setting an answer.
            FRMKMDX.CancelButton = BTNKMDXEXIT
            BTNKMDXEXIT.Location = New Point(50, 20)
            BTNKMDXEXIT.Size = New Size(150, 30)

            BTNKMDXENTER.Text = "ENTER"
            BTNKMDXENTER.Size = New Size(150, 30)
            BTNKMDXENTER.Location = New Point(220, 20)

            If .Contains(BTNKMDXEXIT) = False Then .Controls.Add(BTNKMDXEXIT)
            If .Contains(BTNKMDXENTER) = False Then .Controls.Add(BTNKMDXENTER)
            If .Contains(DGVKMDX) = False Then .Controls.Add(DGVKMDX)
            DGVKMDX.Location = New Point(50, 60)
            DGVKMDX.Select()
            ' Removing before adding keeps exactly one subscription, so a click records the answer
            ' once.
            RemoveHandler BTNKMDXENTER.Click, AddressOf BTNKMDX_ENTER_Click
            AddHandler BTNKMDXENTER.Click, AddressOf BTNKMDX_ENTER_Click
            CEVAPKMDX = ""
            ' Blocks until ENTER, KAPAT, Esc or the close box shuts the form.
            .ShowDialog()
            ' The grid is detached first so that disposing the form does not dispose the shared
            ' grid, which callers read afterwards. The font is captured before the form is
            ' disposed and released after it.
            .Controls.Remove(DGVKMDX)
            Dim FNTKMDX As Font = .Font
            .Dispose()
            FNTKMDX.Dispose()
        End With

        Return CEVAPKMDX

    End Function
    '########################################################################################################
    '########################################################################################################
    '########################################################################################################
    Private Sub MİLLERE_KAMA_KANALI_AÇMA_DX()
        ' Same program as the DY version, but holes step along X: X is I + XDEGERI and Y stays at
        ' YDEGER. The part-size text boxes are set only after the step, count and depth checks
        ' pass.
        With DataGridView1

            Dim DX As New Collection
            If (FRMKMDX_SHOW() <> "ENTER") Then Exit Sub

            Dim KESICIPD As Double = DGVKMDX(1, 0).Value
            If KESICIPD = 0 Then Exit Sub

            Dim BOYSAYISI As Double = DGVKMDX(1, 1).Value
            If BOYSAYISI = 0 Then Exit Sub

            Dim XDEGERI As Double = DGVKMDX(1, 2).Value
            Dim YDEGER As Double = DGVKMDX(1, 3).Value
            Dim DERINLIK As Double = DGVKMDX(1, 4).Value


            If DERINLIK = 0 Then Exit Sub
            TB01_YATAY_BOY.Text = DGVKMDX(1, 5).Value
            TB02_DUSEY_BOY.Text = DGVKMDX(1, 6).Value
            TB03_KALINLIK.Text = DGVKMDX(1, 7).Value

            Dim PAYDANDXY As Double = Math.Abs(DERINLIK / 0.5)

            DX.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))
            DX.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))
            DX.Add(New ArrayList(New Object() {"", "", "", "0", "0", "10", "1", KESICIPD, "1", ""}))
            DX.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))

            Dim I As Double = 0
            ' With the dialog defaults (ÇAP 4, BOYU 20, X 0, Y 0, DERİNLIK -4) this gives holes at
            ' X 0, 4, 8, 12 and 16, and PAYDANDXY is 8.
            While I < BOYSAYISI
                DX.Add(New ArrayList(New Object() {"", "00", "", I + XDEGERI, YDEGER, "2", "", "", "", ""}))
                DX.Add(New ArrayList(New Object() {"", "81", "", "", "", DERINLIK, "", "", "60", ""}))
                I += KESICIPD
            End While

            ' The closing 79 row mirrors the DY version on the X column: -20 + 4 gives -16 with
            ' the defaults, and Y is fixed at 0.
            DX.Add(New ArrayList(New Object() {"", "79", "", -BOYSAYISI + KESICIPD, "0", DERINLIK, "", PAYDANDXY, "60", ""}))
            DX.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
            DX.Add(New ArrayList(New String() {"", "", "5", "", "", "", "", "", "", ""}))
            DX.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))

            .Rows.Clear()
            For Each I1 As ArrayList In DX
                .Rows.Add(I1.ToArray)
            Next
            For Each ROW As DataGridViewRow In .Rows
                ROW.Cells(0).Value = (ROW.Index + 1)
            Next

            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With

    End Sub


    ''' <summary>
    ''' Instead of filling the grid, puts an AutoLISP command definition on the clipboard. Pasting
    ''' it at the command line defines c:G90_G81, and the final line runs it.
    ''' </summary>
    Public Sub G90_G81()


        PROGRAM_BAŞLANGIC()

        Dim SB As New Text.StringBuilder

        SB.AppendLine("(defun c:G90_G81()")
        ' Both output files are named after the drawing and placed beside it, with .TAB and .NC
        ' extensions. Opening with "w" replaces existing files.
        SB.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".TAB""))")
        SB.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".NC""))")
        SB.AppendLine("(setq F1(open DOSYA1 ""w""))")
        SB.AppendLine("(setq F2(open DOSYA2 ""w""))")
        SB.AppendLine("")
        SB.AppendLine("(SETVAR ""CMDECHO"" 1)")
        ' If nothing is picked, DA is nil and the REPEAT below runs zero times, so both files get
        ' only the header and footer.
        SB.AppendLine("(setq da (ssget))")
        ' The .TAB rows use the same ten tab-separated columns as DataGridView1. The first row has
        ' no leading newline so that the file does not begin with a blank line, and the first NC
        ' line below does the same.
        SB.AppendLine("(PRINC (STRCAT """" ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t71"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t"" ""\t0"" ""\t0"" ""\t10"" ""\t1"" ""\t3"" ""\t1"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t03"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t1000"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t08"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("")
        ' Lines without F2 go to the command window only; the F2 copies below write the same text
        ' to the .NC file.
        SB.AppendLine("(PRINC ""\nG90"")")
        SB.AppendLine("(PRINC ""\nG71"")")
        SB.AppendLine("(PRINC ""\nM08"")")
        SB.AppendLine("(PRINC ""\nM03 S1000 T1"")")
        SB.AppendLine("")
        SB.AppendLine("(PRINC ""G90"" F2)")
        SB.AppendLine("(PRINC ""\nG71"" F2)")
        SB.AppendLine("(PRINC ""\nM08"" F2)")
        SB.AppendLine("(PRINC ""\nM03 S1000 T1"" F2)")
        SB.AppendLine("")
        SB.AppendLine("(setq SIRA 0)")
        ' SIRA advances for every selected entity, so non-circles are skipped without losing
        ' position in the selection set.
        SB.AppendLine("(REPEAT (IF DA (SSLENGTH DA) 0)")
        SB.AppendLine("(setq L1 (ENTGET(SSNAME da SIRA)))")
        SB.AppendLine("(if (=(cdr (assoc 0 L1)) ""CIRCLE"")(progn")
        ' rtos mode 2 with precision 2 formats the centre coordinates as decimals with two places,
        ' so 12.5 becomes 12.50.
        SB.AppendLine("(SETQ X1(rtos(CADR (ASSOC 10 l1))2 2) )")
        SB.AppendLine("(SETQ Y1(rtos(CADDR(ASSOC 10 l1))2 2) )")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""00"" ""\t"" ""\t"" X1""\t"" Y1""\t"" ""2"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        ' Depth -3 and feed 60 are fixed here, unlike the grid routines, which take them from the
        ' dialog.
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""81"" ""\t"" ""\t"" ""\t"" ""\t"" ""-3"" ""\t"" ""\t"" ""\t"" ""60"" ""\t"") F1)")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\nG00"" "" X""X1 "" Y""Y1 "" Z2""))")
        SB.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60""))")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\nG00"" "" X""X1 "" Y""Y1 "" Z2"")F2)")
        SB.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60"")F2)")
        SB.AppendLine("")
        SB.AppendLine("));CIRCLE")
        SB.AppendLine("(SETQ SIRA(+ SIRA 1))")
        SB.AppendLine("")
        SB.AppendLine(");REPEAT")
        SB.AppendLine("")
        ' The footer retracts to Z10, then emits M09, M05 and M30 to the .TAB file, the command
        ' window and the .NC file.
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t"" ""\t"" ""\t10"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t09"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t05"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t30"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10""))")
        SB.AppendLine("(PRINC (STRCAT ""\nM09""))")
        SB.AppendLine("(PRINC (STRCAT ""\nM05""))")
        SB.AppendLine("(PRINC (STRCAT ""\nM30""))")
        SB.AppendLine("")
        SB.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10"")F2)")
        SB.AppendLine("(PRINC (STRCAT ""\nM09"")F2)")
        SB.AppendLine("(PRINC (STRCAT ""\nM05"")F2)")
        SB.AppendLine("(PRINC (STRCAT ""\nM30"")F2)")
        SB.AppendLine("")
        SB.AppendLine("(CLOSE F1)(CLOSE F2)")
        SB.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        SB.AppendLine("(PRINC (STRCAT ""\n"" DOSYA2))")
        ' (chr 34) wraps the path in double quotes, so a path containing spaces reaches explorer
        ' as one argument.
        SB.AppendLine(" (startapp (strcat ""explorer "" (chr 34) DOSYA1 (chr 34)))")
        SB.AppendLine("(PRINC)")
        SB.AppendLine(")")
        SB.AppendLine("G90_G81")

        ' The generated text replaces the clipboard contents, and a message box confirms it.
        Clipboard.SetText(SB.ToString)

        MsgBox("PROGRAM HAFIZAYA ALINDI")

    End Sub
    ''' <summary>
    ''' Entry grid for the DXY2 dialog, kept at form level for the same reason as DGVKMDX.
    ''' </summary>
    Private DGVDXY2 As New DataGridView

    '########################################################################################################
    '########################################################################################################
    '########################################################################################################
    Public Sub KOMUTDXY2_ÇALIŞTIR()
        ' Returns early unless the ENTER button closed the dialog.
        If (FRMDXY2_SHOW() <> "ENTER") Then Exit Sub


        ' Indexes 0 to 10 follow the row list in FRMDXY2_SHOW, which numbers each row in a
        ' trailing comment.
        Dim KESICI_PD As Double = DGVDXY2(1, 0).Value
        Dim BASLANGIC_X As Double = DGVDXY2(1, 1).Value
        Dim BASLANGIC_Y As Double = DGVDXY2(1, 2).Value
        Dim DV_DERINLIK As Double = DGVDXY2(1, 3).Value
        Dim SUTUN_SAYISI As Double = DGVDXY2(1, 4).Value
        Dim SUTUN_GENISLIK As Double = DGVDXY2(1, 5).Value
        Dim SATIR_SAYISI As Double = DGVDXY2(1, 6).Value
        Dim SATIR_YUKSEKLIK As Double = DGVDXY2(1, 7).Value
        Dim YATAY_BOY As Double = DGVDXY2(1, 8).Value
        Dim DUSEY_BOY As Double = DGVDXY2(1, 9).Value
        Dim KALINLIK As Double = DGVDXY2(1, 10).Value

    End Sub

    Private FRMDXY2 As Form
    Private CEVAPDXY2 As String

    Sub BTNDXY2_ENTER_Click(sender As Object, e As EventArgs)
        CEVAPDXY2 = sender.TEXT
        FRMDXY2.Close()
    End Sub

    ''' <summary>
    ''' Same dialog pattern as FRMKMDX_SHOW, but with eleven rows. The value column is also restored
    ''' from and saved to the current user's registry.
    ''' </summary>
    Public Function FRMDXY2_SHOW() As String
        Dim BTNDXY2ENTER As New Button
        Dim BTNDXY2EXIT As New Button
        Dim S1 As ArrayList
        With DGVDXY2
            .BorderStyle = BorderStyle.Fixed3D
            .BackgroundColor = Color.White
            .Columns.Clear()
            .Columns.Add("AÇIKLAMA", "AÇIKLAMA")
            .Columns.Add(" DEĞER", " DEĞER")
            .RowTemplate.MinimumHeight = 32

            .Rows.Add(New Object() {"ÇAP", "4"}) '0
            .Rows.Add(New Object() {"X1", "0"}) '1
            .Rows.Add(New Object() {"Y1", "0"}) '2
            .Rows.Add(New Object() {"DERİNLIK", "-4"}) '3
            .Rows.Add(New Object() {"SÜTUN SAYISI", "3"}) '4
            .Rows.Add(New Object() {"SÜTUN GENİŞLİĞİ", "4"}) '5
            .Rows.Add(New Object() {"SATIR SAYISI", "6"}) '6
            .Rows.Add(New Object() {"SATIR YÜKSEKLİĞİ", "4"}) '7
            .Rows.Add(New Object() {"GENİŞLİK", "150"}) '8
            .Rows.Add(New Object() {"YÜKSEKLİK", "80"}) '9
            .Rows.Add(New Object() {"KALINLIK", "10"}) '10

            .Size = New Size(500, 400)

            ' Saved values live under HKCU\SOFTWARE plus the product name, in a value named after
            ' the form with \S1 appended, joined by tabs. They replace the defaults only when
            ' their count equals the row count exactly; otherwise the defaults above stay.
            S1 = New ArrayList(Split(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\S1", ""), vbTab))
            If S1.Count = DGVDXY2.Rows.Count Then
                For I = 0 To Math.Min(S1.Count - 1, DGVDXY2.Rows.Count - 1)
                    DGVDXY2.Item(1, I).Value = S1(I)
                Next
            End If
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .AllowUserToAddRows = False
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .TopLeftHeaderCell.Value = "SIRA"

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            For I = 0 To .Rows.Count - 1
                .Rows(I).HeaderCell.Value = (I + 1).ToString()
            Next
            .RowHeadersWidth = 90
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            .Columns(0).ReadOnly = True
            .Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            .CurrentCell = .Item(1, 0)
        End With


        FRMDXY2 = New Form
        With FRMDXY2
            .AutoScaleMode = AutoScaleMode.None
            .Font = New Font("ARIAL", 16)
            DGVDXY2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

            ' With the 500 by 400 grid, the form is 600 by 550 on the first call and 650 by 610
            ' afterwards, since the reused grid keeps its 50, 60 location.
            .Size = New Size(DGVDXY2.Width + DGVDXY2.Left + 100, DGVDXY2.Height + DGVDXY2.Top + 150)
            .StartPosition = FormStartPosition.CenterParent
            .Text = "BİLGİ GİRİŞİ"

            BTNDXY2EXIT.Text = "KAPAT"
            FRMDXY2.CancelButton = BTNDXY2EXIT
            BTNDXY2EXIT.Location = New Point(50, 20)
            BTNDXY2EXIT.Size = New Size(150, 30)

            BTNDXY2ENTER.Text = "ENTER"
            BTNDXY2ENTER.Size = New Size(150, 30)
            BTNDXY2ENTER.Location = New Point(220, 20)

            If .Contains(BTNDXY2EXIT) = False Then .Controls.Add(BTNDXY2EXIT)
            If .Contains(BTNDXY2ENTER) = False Then .Controls.Add(BTNDXY2ENTER)
            If .Contains(DGVDXY2) = False Then .Controls.Add(DGVDXY2)
            DGVDXY2.Location = New Point(50, 60)
            DGVDXY2.Select()
            RemoveHandler BTNDXY2ENTER.Click, AddressOf BTNDXY2_ENTER_Click
            AddHandler BTNDXY2ENTER.Click, AddressOf BTNDXY2_ENTER_Click
            CEVAPDXY2 = ""
            .ShowDialog()
            .Controls.Remove(DGVDXY2)
            Dim FNTDXY2 As Font = .Font
            .Dispose()
            FNTDXY2.Dispose()
        End With

        ' Saving runs whatever the answer, so values edited before KAPAT are also remembered. A
        ' value containing a tab would split into extra items on the next load, fail the count
        ' check and bring back the defaults.
        S1 = New ArrayList
        For Each ROW As DataGridViewRow In DGVDXY2.Rows
            S1.Add(ROW.Cells(1).Value)
        Next
        Dim S11 As String = Join(S1.ToArray, vbTab)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\S1", S11)

        ' "ENTER" when that button closed the form; otherwise the empty value set before
        ' ShowDialog.
        Return CEVAPDXY2

    End Function


End Class
