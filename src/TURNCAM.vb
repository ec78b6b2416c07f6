' Edits a CNC program held as rows in DataGridView2, whose columns after the row number hold the G
' word, M word, X, Z, I, K, F and S values in the layout OPEN_NC fills. Loaders read NC text,
' tab-separated tables and PT1 files into the grid. Writers turn the grid back into NC, numbered
' DYN, PT1 or tab text, on disk or on the clipboard. Right-clicking the grid rebuilds
' ContextMenuStrip1 and binds each item to one Public sub. Form fields carry state between these
' actions: SECILEN_SATIRLAR, OpenFileDialog1.FileName, TextBox1 and LSP_SIFRE.
Imports System.Globalization
Imports System.Threading.Thread
Imports System.IO
Imports System.Drawing.Printing
Imports System.Text

''' <summary>
''' Every action reads and writes DataGridView2 directly; the grid's cell values are the only copy
''' of the program, so any new action must leave its columns in the layout the loaders and writers
''' share.
''' </summary>
Public Class TURNCAM
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' Right-click rebuilds the shared menu from scratch. Clear drops items left by the TextBox1 or
    ''' Button1 menus together with their handlers; without it the list would grow by a full set on
    ''' every click. Each Click is bound right after Add through Count - 1, which is always the item
    ''' just added.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView2.MouseDown
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("OPEN_TAB")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.OPEN_TAB
            ContextMenuStrip1.Items.Add("OPEN_TURNCAM")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.OPEN_TURNCAM
            ContextMenuStrip1.Items.Add("OPEN_NC")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.OPEN_NC
            ContextMenuStrip1.Items.Add("SAVE_TURNCAM")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SAVE_TURNCAM
            ContextMenuStrip1.Items.Add("SAVE_NC")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SAVE_NC
            ContextMenuStrip1.Items.Add("SAVE_DYN")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SAVE_DYN
            ContextMenuStrip1.Items.Add("SAVE_TAB")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SAVE_TAB
            ContextMenuStrip1.Items.Add("COPY_NC")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.COPY_NC
            ContextMenuStrip1.Items.Add("COPY_DYN")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.COPY_DYN

            ContextMenuStrip1.Items.Add("SATIR_EKLE_ONCE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SATIR_EKLE_ONCE
            ContextMenuStrip1.Items.Add("SATIR_EKLE_SONRA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SATIR_EKLE_SONRA
            ContextMenuStrip1.Items.Add("SATIR_SIL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SATIR_SIL
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİLEN_SATIRLARI_SİL
            ContextMenuStrip1.Items.Add("SEÇİLEN_HÜCRE_İÇERİĞİNİ_SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİLEN_HÜCRE_İÇERİĞİNİ_SİL
            ContextMenuStrip1.Items.Add("SATIRLARI_SIL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SATIRLARI_SIL
            ContextMenuStrip1.Items.Add("TABLO_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.TABLO_KOPYALA
            ContextMenuStrip1.Items.Add("SEÇİMİ_TEMİZLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİMİ_KALDIR
            ContextMenuStrip1.Items.Add("SATIRLARI NUMARALANDIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SATIRLARI_NUMARALANDIR
            ContextMenuStrip1.Items.Add("DEĞİŞTİR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.DEĞİŞTİR
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARDAN_DEĞİŞTİR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİLEN_SATIRLARDAN_DEĞİŞTİR
            ContextMenuStrip1.Items.Add("DEĞER_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.DEĞER_EKLE


            ContextMenuStrip1.Items.Add("TABLO_YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.TABLO_YAPIŞTIR
            ContextMenuStrip1.Items.Add("TABLO_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.TABLO_EKLE
            ContextMenuStrip1.Items.Add("SEÇİMİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİMİ_KOPYALA
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİLEN_SATIRLARI_KOPYALA
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİLEN_SATIRLARI_YAPIŞTIR
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.SEÇİLEN_SATIRLARI_EKLE
            ' The menu opens at the pointer's screen position taken from MousePosition.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub


    ''' <summary>
    ''' Builds a numbered DYN listing from the grid and puts it on the clipboard: a fixed start
    ''' block using TB03_BOY, one or two lines per motion row, then a fixed end block. Only rows
    ''' whose column 1 holds 0/00, 1/01, 2/02 or 3/03 produce output; every other row, including
    ''' M-only rows, is passed over.
    ''' </summary>
    Public Sub COPY_DYN()
        ' The table holds point decimals, read and written here in EN-US; the thread's own culture comes back at the end.
        Dim KULTUR As CultureInfo = CurrentThread.CurrentCulture
        CurrentThread.CurrentCulture = New CultureInfo("EN-US")
        With DataGridView2
            ' Fewer than three rows exit early because the start point is read from row index 2
            ' just below.
            If .Rows.Count < 3 Then CurrentThread.CurrentCulture = KULTUR : Exit Sub
            Dim SATIRLAR As New ArrayList
            Dim TEXT As New StringBuilder

            SATIRLAR.Add("START MM " & TB03_BOY.Text)
            SATIRLAR.Add("SET UP >dczx")
            SATIRLAR.Add("FR X /M= 30")
            SATIRLAR.Add("FR Z/M= 30")
            SATIRLAR.Add("SPINDLE ON")
            SATIRLAR.Add("SPD SP= 1000")
            SATIRLAR.Add("TOOL 2")

            ' eskiX and eskiY track the last X and Z reached, seeded from row 2, so each arc row
            ' can measure its radius from where the previous move ended.
            Dim eskiX As Double = .Item(3, 2).Value
            Dim eskiY As Double = .Item(4, 2).Value
            For Each ROW As DataGridViewRow In .Rows
                ' The three 0/00 cases split on which of X (column 3) and Z (column 4) is filled;
                ' a row with neither emits nothing and leaves the tracked point as it was. A cell
                ' holding Nothing compares equal to "" here, so untouched cells count as empty.
                If (ROW.Cells(1).Value = "00" Or ROW.Cells(1).Value = "0") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value = "" Then
                    SATIRLAR.Add("GO fX " & ROW.Cells(3).Value)
                    eskiX = ROW.Cells(3).Value
                End If
                If (ROW.Cells(1).Value = "00" Or ROW.Cells(1).Value = "0") And ROW.Cells(3).Value = "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO fZ " & ROW.Cells(4).Value)
                    eskiY = ROW.Cells(4).Value
                End If
                If (ROW.Cells(1).Value = "00" Or ROW.Cells(1).Value = "0") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO fX " & ROW.Cells(3).Value)
                    SATIRLAR.Add("    Z " & ROW.Cells(4).Value)
                    eskiX = ROW.Cells(3).Value
                    eskiY = ROW.Cells(4).Value
                End If


                ' 1/01 rows follow the same three-way split, written as GO without the f prefix.
                If (ROW.Cells(1).Value = "01" Or ROW.Cells(1).Value = "1") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value = "" Then
                    SATIRLAR.Add("GO X " & ROW.Cells(3).Value)
                    eskiX = ROW.Cells(3).Value
                End If
                If (ROW.Cells(1).Value = "01" Or ROW.Cells(1).Value = "1") And ROW.Cells(3).Value = "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO Z " & ROW.Cells(4).Value)
                    eskiY = ROW.Cells(4).Value
                End If
                If (ROW.Cells(1).Value = "01" Or ROW.Cells(1).Value = "1") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO X " & ROW.Cells(3).Value)
                    SATIRLAR.Add("   Z " & ROW.Cells(4).Value)
                    eskiX = ROW.Cells(3).Value
                    eskiY = ROW.Cells(4).Value
                End If

                ' The arc radius is the distance from the tracked point to the end point, with the
                ' X difference halved. Example: from X 20 Z 0 to X 30 Z -5 gives (10 - 15)^2 + 5^2
                ' = 50, so the line reads GO lR+ 7.07. Arc rows need both X and Z filled, since
                ' converting an empty cell to Double throws.
                If ROW.Cells(1).Value = "02" Or ROW.Cells(1).Value = "2" Then
                    Dim Xc As Double = ROW.Cells(3).Value
                    Dim Yc As Double = ROW.Cells(4).Value
                    Dim radius As Double = ((eskiX / 2 - Xc / 2) ^ 2 + (eskiY - Yc) ^ 2) ^ 0.5
                    SATIRLAR.Add("GO lR+ " & Math.Round(radius, 2).ToString)
                    SATIRLAR.Add("   X " & Xc)
                    SATIRLAR.Add("   Z " & Yc)
                    eskiX = Xc
                    eskiY = Yc
                End If
                ' 3/03 rows use the same radius formula and differ only in the lR- sign.
                If ROW.Cells(1).Value = "03" Or ROW.Cells(1).Value = "3" Then
                    Dim Xc As Double = ROW.Cells(3).Value
                    Dim Yc As Double = ROW.Cells(4).Value
                    Dim RADC As Double = ((eskiX / 2 - Xc / 2) ^ 2 + (eskiY - Yc) ^ 2) ^ 0.5
                    SATIRLAR.Add("GO lR- " & Math.Round(RADC, 2).ToString)
                    SATIRLAR.Add("   X " & Xc)
                    SATIRLAR.Add("   Z " & Yc)
                    eskiX = Xc
                    eskiY = Yc
                End If
            Next
            SATIRLAR.Add("HALT")
            SATIRLAR.Add("SKIP TO 007")
            SATIRLAR.Add("END NEWPART")
            ' The "000 " pattern gives each line a three-digit sequence number and a space, so the
            ' first line reads 001 START MM followed by the TB03_BOY text.
            For i = 0 To SATIRLAR.Count - 1
                TEXT.AppendLine(Format(i + 1, "000 ") & SATIRLAR.Item(i))
            Next
            Clipboard.SetText(TEXT.ToString)
        End With
        CurrentThread.CurrentCulture = KULTUR
    End Sub
    ''' <summary>
    ''' Produces the same text as COPY_DYN by the same row rules and radius formula, leaves it on
    ''' the clipboard too, then offers to save it as a .DYN file.
    ''' </summary>
    Public Sub SAVE_DYN()
        ' The table holds point decimals, read and written here in EN-US; the thread's own culture comes back at the end.
        Dim KULTUR As CultureInfo = CurrentThread.CurrentCulture
        CurrentThread.CurrentCulture = New CultureInfo("EN-US")
        With DataGridView2
            If .Rows.Count < 3 Then CurrentThread.CurrentCulture = KULTUR : Exit Sub
            Dim SATIRLAR As New ArrayList
            Dim TEXT As New StringBuilder

            SATIRLAR.Add("START MM " & TB03_BOY.Text)
            SATIRLAR.Add("SET UP >dczx")
            SATIRLAR.Add("FR X /M= 30")
            SATIRLAR.Add("FR Z/M= 30")
            SATIRLAR.Add("SPINDLE ON")
            SATIRLAR.Add("SPD SP= 1000")
            SATIRLAR.Add("TOOL 2")

            Dim eskiX As Double = .Item(3, 2).Value
            Dim eskiY As Double = .Item(4, 2).Value
            For Each ROW As DataGridViewRow In .Rows
                If (ROW.Cells(1).Value = "00" Or ROW.Cells(1).Value = "0") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value = "" Then
                    SATIRLAR.Add("GO fX " & ROW.Cells(3).Value)
                    eskiX = ROW.Cells(3).Value
                End If
                If (ROW.Cells(1).Value = "00" Or ROW.Cells(1).Value = "0") And ROW.Cells(3).Value = "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO fZ " & ROW.Cells(4).Value)
                    eskiY = ROW.Cells(4).Value
                End If
                If (ROW.Cells(1).Value = "00" Or ROW.Cells(1).Value = "0") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO fX " & ROW.Cells(3).Value)
                    SATIRLAR.Add("    Z " & ROW.Cells(4).Value)
                    eskiX = ROW.Cells(3).Value
                    eskiY = ROW.Cells(4).Value
                End If


                If (ROW.Cells(1).Value = "01" Or ROW.Cells(1).Value = "1") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value = "" Then
                    SATIRLAR.Add("GO X " & ROW.Cells(3).Value)
                    eskiX = ROW.Cells(3).Value
                End If
                If (ROW.Cells(1).Value = "01" Or ROW.Cells(1).Value = "1") And ROW.Cells(3).Value = "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO Z " & ROW.Cells(4).Value)
                    eskiY = ROW.Cells(4).Value
                End If
                If (ROW.Cells(1).Value = "01" Or ROW.Cells(1).Value = "1") And ROW.Cells(3).Value <> "" And ROW.Cells(4).Value <> "" Then
                    SATIRLAR.Add("GO X " & ROW.Cells(3).Value)
                    SATIRLAR.Add("   Z " & ROW.Cells(4).Value)
                    eskiX = ROW.Cells(3).Value
                    eskiY = ROW.Cells(4).Value
                End If

                If ROW.Cells(1).Value = "02" Or ROW.Cells(1).Value = "2" Then
                    Dim Xc As Double = ROW.Cells(3).Value
                    Dim Yc As Double = ROW.Cells(4).Value
                    Dim radius As Double = ((eskiX / 2 - Xc / 2) ^ 2 + (eskiY - Yc) ^ 2) ^ 0.5
                    SATIRLAR.Add("GO lR+ " & Math.Round(radius, 2).ToString)
                    SATIRLAR.Add("   X " & Xc)
                    SATIRLAR.Add("   Z " & Yc)
                    eskiX = Xc
                    eskiY = Yc
                End If
                If ROW.Cells(1).Value = "03" Or ROW.Cells(1).Value = "3" Then
                    Dim Xc As Double = ROW.Cells(3).Value
                    Dim Yc As Double = ROW.Cells(4).Value
                    Dim RADC As Double = ((eskiX / 2 - Xc / 2) ^ 2 + (eskiY - Yc) ^ 2) ^ 0.5
                    SATIRLAR.Add("GO lR- " & Math.Round(RADC, 2).ToString)
                    SATIRLAR.Add("   X " & Xc)
                    SATIRLAR.Add("   Z " & Yc)
                    eskiX = Xc
                    eskiY = Yc

                End If
            Next
            SATIRLAR.Add("HALT")
            SATIRLAR.Add("SKIP TO 007")
            SATIRLAR.Add("END NEWPART")
            For i = 0 To SATIRLAR.Count - 1
                TEXT.AppendLine(Format(i + 1, "000 ") & SATIRLAR.Item(i))
            Next
            Clipboard.SetText(TEXT.ToString)

            ' The suggested name is the base name of the last file opened through OpenFileDialog1,
            ' so saving after opening PART.PT1 proposes PART with the DYN filter.
            SaveFileDialog1.Filter = "DYN|*.DYN|*.*|*.*"
            SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)

            ' Cancel writes nothing, though the clipboard already holds the text. FileOpen in
            ' Output mode creates or overwrites the file on channel 1, and FileClose with no
            ' arguments closes every channel opened this way.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = SaveFileDialog1.FileName
                FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                Print(1, TEXT.ToString)
                FileClose()
                ' The saved path is passed on the command line to EXPLORER.
                Call Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
            End If
         
        End With
        CurrentThread.CurrentCulture = KULTUR
    End Sub


    ''' <summary>
    ''' Turns the grid into G-code lines and copies them to the clipboard. All cell values are first
    ''' gathered into ROWLIST, one ArrayList per row, so the rest reads by row and column index.
    ''' Rows 0 to 2 form a fixed header; rows from index 3 on are translated one by one.
    ''' </summary>
    Public Sub COPY_NC()
        With DataGridView2
            If .Rows.Count < 3 Then Exit Sub
            Dim ROWLIST As New ArrayList
            Dim CELLS As New ArrayList
            Dim VALS As New ArrayList
            Dim SATIRLAR As New ArrayList
            Dim TEXT As New StringBuilder
            For Each ROW As DataGridViewRow In .Rows
                CELLS = New ArrayList
                For Each CELL As DataGridViewCell In ROW.Cells
                    CELLS.Add(CELL.Value)
                Next
                ROWLIST.Add(CELLS)
            Next
            ' The header reads column 1 of rows 0 and 1; any value there other than the four
            ' listed adds no line.
            If ROWLIST.Item(0)(1) = "91" Then SATIRLAR.Add("G91")
            If ROWLIST.Item(0)(1) = "90" Then SATIRLAR.Add("G90")
            If ROWLIST.Item(1)(1) = "70" Then SATIRLAR.Add("G70")
            If ROWLIST.Item(1)(1) = "71" Then SATIRLAR.Add("G71")
            ' The start line takes X from column 3 and Z from column 5 of row 2, so the header
            ' rows OPEN_NC writes (0, 0 and 1 in columns 3 to 5) give G00 X0 Z1 T1.
            SATIRLAR.Add("G00 X" & ROWLIST.Item(2)(3) & " Z" & ROWLIST.Item(2)(5) & " T1")
            For I = 3 To ROWLIST.Count - 1
                ' Spindle words are checked first and take S from column 8, so they come before
                ' any motion from the same row.
                If ROWLIST.Item(I)(2) = "03" Then SATIRLAR.Add("M03 S" & ROWLIST.Item(I)(8))
                If ROWLIST.Item(I)(2) = "04" Then SATIRLAR.Add("M04 S" & ROWLIST.Item(I)(8))
                ' A row with G empty, 0 or 00 becomes a rapid move only when columns 2, 6, 7 and 8
                ' are all empty; joining them tests that with one comparison. A row holding just
                ' an M word therefore gives no G00, while a row empty past column 1 gives a bare
                ' G00.
                If ROWLIST.Item(I)(1) = "" Or ROWLIST.Item(I)(1) = "0" Or ROWLIST.Item(I)(1) = "00" Then
                    If ROWLIST.Item(I)(2) & ROWLIST.Item(I)(6) & ROWLIST.Item(I)(7) & ROWLIST.Item(I)(8) = "" Then
                        SATIRLAR.Add("G00")
                        If Trim(ROWLIST.Item(I)(3)) <> "" Then
                            SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                        End If
                        If Trim(ROWLIST.Item(I)(4)) <> "" Then
                            SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                        End If
                    End If
                End If
                ' Linear moves append X and Z only when present but always append F from column 7.
                ' Example: G 01, X 12.5, Z empty, F 0.2 gives G01 X12.5 F0.2.
                If ROWLIST.Item(I)(1) = "01" Or ROWLIST.Item(I)(1) = "1" Then
                    SATIRLAR.Add("G01")
                    If ROWLIST.Item(I)(3) <> "" Then
                        SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                    End If
                    If ROWLIST.Item(I)(4) <> "" Then
                        SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                    End If
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If
                ' G81 takes its Z from column 5, not column 4, and F from column 7.
                If ROWLIST.Item(I)(1) = "81" Then
                    SATIRLAR.Add("G81")
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(5)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If
                ' Arc rows match only the two-digit forms 02 and 03 and always emit X, Z, I
                ' (column 5), K (column 6) and F, filled or not.
                If ROWLIST.Item(I)(1) = "02" Then
                    SATIRLAR.Add("G02")
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " I" & ROWLIST.Item(I)(5)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " K" & ROWLIST.Item(I)(6)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If
                If ROWLIST.Item(I)(1) = "03" Then
                    SATIRLAR.Add("G03")
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " I" & ROWLIST.Item(I)(5)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " K" & ROWLIST.Item(I)(6)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If

                ' Single-word G lines; only G25 carries a value, S from column 8.
                If ROWLIST.Item(I)(1) = "25" Then SATIRLAR.Add("G25 S" & ROWLIST.Item(I)(8))
                If ROWLIST.Item(I)(1) = "26" Then SATIRLAR.Add("G26")
                If ROWLIST.Item(I)(1) = "91" Then SATIRLAR.Add("G91")
                If ROWLIST.Item(I)(1) = "90" Then SATIRLAR.Add("G90")

                ' These M words are checked after the row's G output, so a row holding both a move
                ' and M05 yields the move line first.
                If ROWLIST.Item(I)(2) = "05" Then SATIRLAR.Add("M05")
                If ROWLIST.Item(I)(2) = "08" Then SATIRLAR.Add("M08")
                If ROWLIST.Item(I)(2) = "09" Then SATIRLAR.Add("M09")
                If ROWLIST.Item(I)(2) = "30" Then SATIRLAR.Add("M30")
                If ROWLIST.Item(I)(2) = "02" Then SATIRLAR.Add("M02")
            Next

            ' Each collected line becomes one CRLF-terminated line of the clipboard text.
            For Each SATIR In SATIRLAR
                TEXT.AppendLine(SATIR)
            Next

            Clipboard.SetText(TEXT.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Copies the selected cells in the grid's own clipboard format; On Error Resume Next drops a
    ''' failing clipboard call without any message.
    ''' </summary>
    Public Sub SEÇİMİ_KOPYALA()
        On Error Resume Next
        Clipboard.SetDataObject(DataGridView2.GetClipboardContent)
    End Sub
    ''' <summary>
    ''' Writes "" rather than Nothing; the writers' comparisons with "" treat both as empty.
    ''' </summary>
    Public Sub SEÇİLEN_HÜCRE_İÇERİĞİNİ_SİL()
        With DataGridView2
            For Each L As DataGridViewCell In .SelectedCells
                L.Value = ""
            Next
        End With
    End Sub
    ''' <summary>
    ''' Sets the current cell's column to a typed value, but only in selected rows whose G (column
    ''' 1) and M (column 2) match the current row. Example: with the current cell in the F column of
    ''' a G 01 row, every selected G 01 row with the same M gets the new F.
    ''' </summary>
    Public Sub SEÇİLEN_SATIRLARDAN_DEĞİŞTİR()
        With DataGridView2
            Dim COLLECTION As New Collection
            Dim SATIRLAR As New ArrayList
            ' Selected cells are reduced to distinct row indexes; the Collection keyed by the
            ' index turns away a second cell from the same row.
            For Each C In .SelectedCells
                If Not COLLECTION.Contains(C.RowIndex) Then
                    COLLECTION.Add(C.RowIndex, C.RowIndex)
                    SATIRLAR.Add(C.RowIndex)
                End If
            Next
            SATIRLAR.Sort()
            SATIRLAR.Reverse()
            ' The current cell supplies both the default text and the column to change, so nothing
            ' happens without one.
            If DataGridView2.CurrentCell Is Nothing Then Exit Sub

            Dim SAT As New ArrayList
            Dim ESKI_DEĞER As String = DataGridView2.CurrentCell.Value
            Dim YENI_DEĞER As String = InputBox("YENİ DEĞER", "BUL DEĞİŞTİR", ESKI_DEĞER)
            ' InputBox returns "" on Cancel, so Cancel and an empty entry both leave the grid
            ' untouched; a cell cannot be emptied this way.
            If YENI_DEĞER = "" Then Exit Sub
            ' SAT holds the current row's values before the loop, so the match keys stay fixed
            ' even when the current row is itself one of the rows changed.
            For I As Integer = 0 To DataGridView2.ColumnCount - 1
                SAT.Add(DataGridView2.Item(I, DataGridView2.CurrentCell.RowIndex).Value)
            Next
            For Each SATIRINDEX As Integer In SATIRLAR
                With DataGridView2.Rows.Item(SATIRINDEX)
                    If .Cells(1).Value = SAT.Item(1) And .Cells(2).Value = SAT.Item(2) Then
                        .Cells(DataGridView2.CurrentCell.ColumnIndex).Value = YENI_DEĞER
                    End If
                End With
            Next
        End With
    End Sub
    ''' <summary>
    ''' Appends the buffered rows at the end of the grid. SECILEN_SATIRLAR holds them from highest
    ''' to lowest original index, so walking it backward restores top-to-bottom order: rows copied
    ''' from indexes 2 and 5 come back as 2 then 5.
    ''' </summary>
    Public Sub SEÇİLEN_SATIRLARI_EKLE()
        With DataGridView2
            If .CurrentCell Is Nothing Then Exit Sub
            For I = SECILEN_SATIRLAR.Count - 1 To 0 Step -1
                .Rows.Add(CType(SECILEN_SATIRLAR(I), ArrayList).ToArray)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Inserts the buffered rows just below the current row. Each insert goes to the same position
    ''' and pushes the earlier ones down, so the descending buffer lands in original order: buffer
    ''' [5, 2] inserts row 5, then row 2 above it.
    ''' </summary>
    Public Sub SEÇİLEN_SATIRLARI_YAPIŞTIR()
        With DataGridView2
            If .CurrentCell Is Nothing Then Exit Sub
            For Each SAT As ArrayList In SECILEN_SATIRLAR
                .Rows.Insert(.CurrentCell.RowIndex + 1, SAT.ToArray)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Fills SECILEN_SATIRLAR with the values of every row that has a selected cell, one ArrayList
    ''' per row, highest row index first. The buffer is replaced, not extended, so each copy
    ''' discards the previous one.
    ''' </summary>
    Public Sub SEÇİLEN_SATIRLARI_KOPYALA()
        With DataGridView2
            Dim COLLECTION As New Collection
            Dim SATIRLAR As New ArrayList
            Dim SATIRDIZI As New ArrayList
            For Each C In .SelectedCells
                If Not COLLECTION.Contains(C.RowIndex) Then
                    COLLECTION.Add(C.RowIndex, C.RowIndex)
                    SATIRLAR.Add(C.RowIndex)
                End If
            Next
            SATIRLAR.Sort()
            SATIRLAR.Reverse()
            SECILEN_SATIRLAR = New ArrayList
            For Each SATIRINDEX In SATIRLAR
                With .Rows.Item(SATIRINDEX)
                    SATIRDIZI = New ArrayList
                    For Each C As DataGridViewCell In .Cells
                        SATIRDIZI.Add(C.Value)
                    Next

                    SECILEN_SATIRLAR.Add(SATIRDIZI)
                End With
            Next

        End With
    End Sub
    ''' <summary>
    ''' Appends clipboard text as rows: lines split on CRLF, fields on tabs, each field going into
    ''' the next column from column 0. Lines separated by a bare LF stay joined inside one field.
    ''' </summary>
    Public Sub TABLO_EKLE()
        With DataGridView2
            Dim TXT As New ArrayList
            Dim SATIRLAR1 As New ArrayList
            TXT.AddRange(Split(Clipboard.GetText, vbCrLf))

            For Each T As String In TXT
                SATIRLAR1.Add(New ArrayList(Split(T, vbTab)))
            Next
            For Each SATIR1 As ArrayList In SATIRLAR1
                .Rows.Add(SATIR1.ToArray)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Works like TABLO_EKLE but empties the grid first and turns every comma into a point, so
    ''' comma-decimal text becomes the point decimals that the EN-US and Val parsing elsewhere
    ''' expect. Commas inside any text field change as well.
    ''' </summary>
    Public Sub TABLO_YAPIŞTIR()
        With DataGridView2
            Dim TXT As New ArrayList
            Dim SATIRLAR1 As New ArrayList
            TXT.AddRange(Split(Clipboard.GetText, vbCrLf))

            For Each T As String In TXT
                T = Replace(T, ",", ".")
                SATIRLAR1.Add(New ArrayList(Split(T, vbTab)))
            Next
            .Rows.Clear()
            For Each SATIR1 As ArrayList In SATIRLAR1
                .Rows.Add(SATIR1.ToArray)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Appends a typed value to the current column of every row, selected or not, whose columns 1
    ''' and 2 match the current row. With text cells += joins the strings: a cell "10" with the
    ''' entry "5" becomes "105".
    ''' </summary>
    Public Sub DEĞER_EKLE()
        If DataGridView2.CurrentCell Is Nothing Then Exit Sub
        Dim BUL As New ArrayList
        Dim ESKI_DEĞER As String = DataGridView2.CurrentCell.Value
        Dim EKLENECEK_DEĞER As String = InputBox("EKLENECEK DEĞER", "BUL DEĞİŞTİR", ESKI_DEĞER)
        If EKLENECEK_DEĞER = "" Then Exit Sub
        For I As Integer = 0 To DataGridView2.ColumnCount - 1
            BUL.Add(DataGridView2.Item(I, DataGridView2.CurrentCell.RowIndex).Value)
        Next
        For Each R As DataGridViewRow In DataGridView2.Rows
            If R.Cells(1).Value = BUL.Item(1) And R.Cells(2).Value = BUL.Item(2) Then
                R.Cells(DataGridView2.CurrentCell.ColumnIndex).Value += EKLENECEK_DEĞER
            End If
        Next
    End Sub
    ''' <summary>
    ''' Uses the same match rule as DEĞER_EKLE but overwrites the cell with the entry across the
    ''' whole grid; SEÇİLEN_SATIRLARDAN_DEĞİŞTİR limits the same change to selected rows.
    ''' </summary>
    Public Sub DEĞİŞTİR()
        If DataGridView2.CurrentCell Is Nothing Then Exit Sub
        Dim BUL As New ArrayList
        Dim ESKI_DEĞER As String = DataGridView2.CurrentCell.Value
        Dim YENI_DEĞER As String = InputBox("YENİ DEĞER", "BUL DEĞİŞTİR", ESKI_DEĞER)
        If YENI_DEĞER = "" Then Exit Sub
        For I As Integer = 0 To DataGridView2.ColumnCount - 1
            BUL.Add(DataGridView2.Item(I, DataGridView2.CurrentCell.RowIndex).Value)
        Next
        For Each R As DataGridViewRow In DataGridView2.Rows
            If R.Cells(1).Value = BUL.Item(1) And R.Cells(2).Value = BUL.Item(2) Then
                R.Cells(DataGridView2.CurrentCell.ColumnIndex).Value = YENI_DEĞER
            End If
        Next
    End Sub
    ''' <summary>
    ''' Column 0 gets 1-based positions as Integers, so the numbering follows the current order
    ''' after inserts and deletes.
    ''' </summary>
    Public Sub SATIRLARI_NUMARALANDIR()
        For Each R As DataGridViewRow In DataGridView2.Rows
            R.Cells(0).Value = R.Index + 1
        Next
    End Sub
    Public Sub SEÇİMİ_KALDIR()
        DataGridView2.ClearSelection()
    End Sub
    ''' <summary>
    ''' Selects everything to copy the whole grid, then clears the selection, so any earlier
    ''' selection is lost.
    ''' </summary>
    Public Sub TABLO_KOPYALA()
        With DataGridView2
            .SelectAll()
            Clipboard.SetDataObject(.GetClipboardContent)
            .ClearSelection()
        End With
    End Sub
    ''' <summary>
    ''' Writes the grid as a tab-separated file: column 0 first, each further cell prefixed by a
    ''' tab, and PrintLine ending the row. OPEN_TAB reads this layout back and replaces column 0
    ''' with fresh row numbers.
    ''' </summary>
    Public Sub SAVE_TAB()
        SaveFileDialog1.Filter = "TAB|*.TAB|*.*|*.*"
        SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = SaveFileDialog1.FileName
            With DataGridView2
                ' Output mode on channel 1 overwrites an existing file.
                FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Write)
                For Each ROW As DataGridViewRow In .Rows
                    For Each cell As DataGridViewCell In ROW.Cells
                        If cell.ColumnIndex = 0 Then Print(1, cell.Value)
                        If cell.ColumnIndex <> 0 Then Print(1, vbTab & cell.Value)
                    Next
                    PrintLine(1, "")
                Next
                FileClose()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Inserts one empty row above the current row. The code relies on the current row moving down
    ''' one index with the insert, so Index - 1 reaches the new row and its first cell becomes
    ''' current. On an empty grid a single row is added instead.
    ''' </summary>
    Public Sub SATIR_EKLE_ONCE()
        If DataGridView2.Rows.Count > 0 Then
            DataGridView2.Rows.Insert(DataGridView2.CurrentRow.Index, 1)
            DataGridView2.CurrentCell = DataGridView2.Rows(DataGridView2.CurrentRow.Index - 1).Cells(0)
        End If
        If DataGridView2.Rows.Count = 0 Then
            DataGridView2.Rows.Add("")
        End If
    End Sub
    ''' <summary>
    ''' Inserts one empty row below the current row and makes its first cell current; an empty grid
    ''' gets one row instead.
    ''' </summary>
    Public Sub SATIR_EKLE_SONRA()
        If DataGridView2.Rows.Count > 0 Then
            DataGridView2.Rows.Insert(DataGridView2.CurrentRow.Index + 1, 1)
            DataGridView2.CurrentCell = DataGridView2.Rows(DataGridView2.CurrentRow.Index + 1).Cells(0)
        End If
        If DataGridView2.Rows.Count = 0 Then
            DataGridView2.Rows.Add("")
        End If
    End Sub
    ''' <summary>
    ''' Same result as SATIR_EKLE_SONRA, except that an empty grid gets a row with no values rather
    ''' than one empty string.
    ''' </summary>
    Public Sub SATIR_EKLE()
        With DataGridView2
            If .Rows.Count = 0 Then
                .Rows.Add()
            Else
                .Rows.Insert(.CurrentRow.Index + 1, 1)
                .CurrentCell = .Rows(.CurrentRow.Index + 1).Cells(0)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Clears every row only after Yes; No leaves the grid as it is.
    ''' </summary>
    Public Sub SATIRLARI_SIL()
        With DataGridView2
            Select Case MsgBox("TÜM SATIRLAR SİLİNECEKTİR!", vbYesNo, "UYARI")
                Case vbYes
                    .Rows.Clear()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Removes only the current row, and only after Yes.
    ''' </summary>
    Public Sub SATIR_SIL()
        Select Case MsgBox("SEÇİLEN SATIR SİLİNECEKTİR!", vbYesNo, "UYARI")
            Case vbYes
                If DataGridView2.Rows.Count > 0 Then
                    DataGridView2.Rows.Remove(DataGridView2.CurrentRow)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Deletes every row that has a selected cell, without asking for confirmation.
    ''' </summary>
    Public Sub SEÇİLEN_SATIRLARI_SİL()
        With DataGridView2
            Dim COLLECTION As New Collection
            Dim SATIRLAR As New ArrayList
            For Each C In .SelectedCells
                If Not COLLECTION.Contains(C.RowIndex) Then
                    COLLECTION.Add(C.RowIndex, C.RowIndex)
                    SATIRLAR.Add(C.RowIndex)
                End If
            Next
            ' Deleting from the highest index down keeps the remaining indexes valid: with rows 2
            ' and 5 selected, removing 2 first would shift the old row 5 to index 4, and
            ' RemoveAt(5) would take the wrong row.
            SATIRLAR.Sort()
            SATIRLAR.Reverse()
            For Each SATIRINDEX In SATIRLAR
                .Rows.RemoveAt(SATIRINDEX)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Row buffer written by SEÇİLEN_SATIRLARI_KOPYALA and read by SEÇİLEN_SATIRLARI_EKLE and
    ''' SEÇİLEN_SATIRLARI_YAPIŞTIR. Each entry is an ArrayList of one row's cell values, highest row
    ''' index first. It starts empty, so pasting before any copy adds nothing.
    ''' </summary>
    Dim SECILEN_SATIRLAR As New ArrayList
    ''' <summary>
    ''' Writes the grid as a PT1 file: a line with the TB01, TB02 and TB03 texts, a fixed block,
    ''' then one line per row. A row line holds only that row's non-empty values from columns 1 to
    ''' 8, followed by a bit mask naming the columns the next row fills; OPEN_TURNCAM uses that mask
    ''' to put the next line's values back in place.
    ''' </summary>
    Public Sub SAVE_TURNCAM()

        With DataGridView2
            If .Rows.Count = 0 Then Exit Sub


            Dim ROWLIST As New ArrayList
            Dim CELLS As New ArrayList
            Dim VALS As New ArrayList
            Dim SATIRLAR As New ArrayList
            Dim SAYI As Integer
            Dim TEXT As New StringBuilder

            For Each ROW As DataGridViewRow In .Rows
                CELLS = New ArrayList
                For Each CELL As DataGridViewCell In ROW.Cells
                    CELLS.Add(CELL.Value)
                Next
                ROWLIST.Add(CELLS)
            Next
            SATIRLAR.Add(TB01_CAP.Text & " " & TB02_İÇ_ÇAP.Text & " " & TB03_BOY.Text)

            ' This blank line is dropped again by OPEN_TURNCAM, which skips empty lines, so once
            ' read back the fixed block ends at index 13.
            SATIRLAR.Add("")
            SATIRLAR.Add("1 1 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("0 0 0 0")
            SATIRLAR.Add("1 2 3 4")
            SATIRLAR.Add("5 6 7 8")
            ' The final header value, written as 1, serves as the mask for the first data row:
            ' column 1 only, which fits a first row like the 90 row OPEN_NC creates.
            SATIRLAR.Add(1.0)


            ' The loop stops one row short because each line needs the following row's mask; the
            ' last row is written after the loop with mask 0.
            For I = 0 To ROWLIST.Count - 2
                VALS = ROWLIST.Item(I + 1)
                SAYI = 0
                ' Bit II - 1 is set for each non-empty column II from 1 on. Example: a next row
                ' with G, X, Z and F filled (columns 1, 3, 4, 7) gives 1 + 4 + 8 + 64 = 77.
                For II = 1 To VALS.Count - 1
                    If Trim(VALS.Item(II)) <> "" Then
                        SAYI += 2 ^ (II - 1)
                    End If
                Next
                CELLS = ROWLIST.Item(I)
                VALS = New ArrayList
                For II = 1 To CELLS.Count - 1
                    If Trim(CELLS.Item(II)) <> "" Then
                        If II = 1 Or II = 2 Then VALS.Add(CELLS.Item(II))
                        ' Columns 3 to 7 are stored as whole thousandths: 12.5 becomes 12500, and
                        ' 0.0004 rounds to 0 through CLng. Column 8 is rounded to an integer, and
                        ' columns 1 and 2 are kept as typed.
                        If II >= 3 And II <= 7 Then VALS.Add(CLng(Val(CELLS.Item(II)) * 1000))
                        If II = 8 Then VALS.Add(Format(Val(CELLS.Item(II)), "0"))
                    End If
                Next
                VALS.Add(SAYI)
                SATIRLAR.Add(Strings.Join(VALS.ToArray, " "))
            Next
            ' The last row follows the same value rules and is closed by mask 0.
            CELLS = ROWLIST.Item(ROWLIST.Count - 1)
            VALS = New ArrayList
            For II = 1 To CELLS.Count - 1
                If CELLS.Item(II) <> "" Then
                    If II = 1 Or II = 2 Then VALS.Add(CELLS.Item(II))
                    If II >= 3 And II <= 7 Then VALS.Add(CLng(Val(CELLS.Item(II)) * 1000))
                    If II = 8 Then VALS.Add(Format(Val(CELLS.Item(II)), "0"))
                End If
            Next
            VALS.Add("0")
            SATIRLAR.Add(Strings.Join(VALS.ToArray, " "))
            For Each SAT In SATIRLAR
                TEXT.AppendLine(SAT)
            Next

            ' Cancel discards the text; unlike the DYN writers, nothing is put on the clipboard
            ' here.
            SaveFileDialog1.Filter = "PT1|*.PT1|*.*|*.*"
            SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = SaveFileDialog1.FileName
                FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                Print(1, TEXT.ToString)
                FileClose()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Loads a PT1 file in SAVE_TURNCAM's layout, restoring the three header texts and unpacking
    ''' each data line with the mask at the end of the line before it. On Error Resume Next skips
    ''' any failing statement and goes on with the next one, so a malformed line leaves gaps instead
    ''' of stopping the load.
    ''' </summary>
    Public Sub OPEN_TURNCAM()
        On Error Resume Next
        With DataGridView2
            ' The folder of the last opened path, kept in the registry under DOSYA_TURNCAM,
            ' becomes the dialog's starting folder.
            Dim DIR As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DOSYA_TURNCAM", "0")
            OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(DIR)
            OpenFileDialog1.Filter = "PT1|*.PT1|*.*|*.*"
            OpenFileDialog1.FileName = "*.PT1"
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "DOSYA_TURNCAM", OpenFileDialog1.FileName)
                TextBox1.Text = OpenFileDialog1.FileName
            Else
                ' Cancel exits before Rows.Clear, so the grid keeps its contents.
                Exit Sub
            End If

            .Rows.Clear()

            Dim SATIR As New ArrayList
            Dim ROW As New ArrayList
            Dim CELL As New ArrayList
            Dim HEADER As New ArrayList
            Dim SAYI As Integer
            Dim TALIMATLAR As New ArrayList
            Dim SATIRLAR As New ArrayList
            Dim TXT() As String = IO.File.ReadAllLines(OpenFileDialog1.FileName)

            For I = 0 To TXT.Length - 1
                Dim STR As String = TXT(I)
                ' Semicolons are stripped, and two replace passes shrink runs of up to four spaces
                ' to one (4, then 2, then 1), so splitting on single spaces gives no empty tokens
                ' for such runs. Blank lines are dropped, which moves later lines to lower indexes
                ' in HEADER.
                STR = STR.Replace(";", "")
                STR = STR.Replace("  ", " ")
                STR = STR.Replace("  ", " ")
                If Trim(STR) <> "" Then
                    ROW = New ArrayList
                    ROW.AddRange(Split(STR, " "))
                    If ROW.Count > 0 Then
                        HEADER.Add(ROW)
                    End If
                End If
            Next
            ' The first line's first three tokens go back into the three text boxes SAVE_TURNCAM
            ' read them from.
            TB01_CAP.Text = HEADER.Item(0)(0)
            TB02_İÇ_ÇAP.Text = HEADER.Item(0)(1)
            TB03_BOY.Text = HEADER.Item(0)(2)
            ' Data starts at index 14 of the non-blank lines. Each data line takes its mask from
            ' the previous line's last token, so the first one uses the 1 that ends the fixed
            ' block.
            For I = 14 To HEADER.Count - 1
                SATIR = HEADER.Item(I - 1)
                ROW = HEADER.Item(I)
                ' A non-numeric last token counts as mask 0.
                If IsNumeric(SATIR.Item(SATIR.Count - 1)) Then
                    SAYI = SATIR.Item(SATIR.Count - 1)
                Else
                    SAYI = 0
                End If
                CELL = New ArrayList
                ' Bits 8 down to 0 are taken off greedily, and each set bit II names column II +
                ' 1; reversing gives ascending columns. Example: 77 gives 64, 8, 4, 1, so columns
                ' 7, 4, 3, 1, reversed to 1, 3, 4, 7.
                For II = 8 To 0 Step -1
                    If SAYI >= 2 ^ II Then
                        CELL.Add(II + 1)
                        SAYI = SAYI - (2 ^ II)
                    End If
                Next
                CELL.Reverse()
                TALIMATLAR = New ArrayList
                TALIMATLAR.AddRange({"", "", "", "", "", "", "", "", "", ""})
                ' Every token except the line's last, which is the next row's mask, is placed into
                ' those columns in order, inside a ten-slot row for columns 0 to 9.
                For II = 0 To ROW.Count - 2
                    TALIMATLAR.Item(CELL.Item(II)) = ROW.Item(II)
                Next
                For II = 0 To TALIMATLAR.Count - 1
                    If TALIMATLAR.Item(II) = "-32768" Then
                        TALIMATLAR.Item(II) = "0"
                    End If
                Next

                ' Columns 3 to 7 undo the thousandths scaling with up to two decimals, and a comma
                ' that the current culture puts in becomes a point: 12500 reads back as 12.5.
                For II = 3 To 7
                    If TALIMATLAR.Item(II) <> "" Then
                        TALIMATLAR.Item(II) = Replace(Format(Val(TALIMATLAR.Item(II)) / 1000, "#0.##"), ",", ".")
                    End If
                Next
                ' G and M words are padded to two digits, so 1 reads back as 01, the form the
                ' writers' 02 and 03 checks expect.
                If TALIMATLAR.Item(1) <> "" Then
                    TALIMATLAR.Item(1) = Format(Val(TALIMATLAR.Item(1)), "00")
                End If
                If TALIMATLAR.Item(2) <> "" Then
                    TALIMATLAR.Item(2) = Format(Val(TALIMATLAR.Item(2)), "00")
                End If
                TALIMATLAR.Add(SAYI)
                SATIRLAR.Add(TALIMATLAR)
            Next
            For Each ITEM As ArrayList In SATIRLAR
                .Rows.Add(ITEM.ToArray)
            Next
            ' Rows are renumbered in column 0, and the view scrolls to the last row.
            For Each R As DataGridViewRow In .Rows
                R.Cells(0).Value = R.Index + 1
            Next
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub

    ''' <summary>
    ''' Reads G-code text into the grid: three fixed header rows, then one row per non-blank line
    ''' with each word placed in the column for its letter, plus three extra rows after any line
    ''' that has a T word. Only upper-case G, M, X, Z, I, K, F and S words fill columns; words with
    ''' other letters fill none.
    ''' </summary>
    Public Sub OPEN_NC()
        On Error Resume Next
        With DataGridView2
            OpenFileDialog1.Filter = "NC|*.NC|*.*|*.*"
            OpenFileDialog1.FileName = "*.NC"
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = OpenFileDialog1.FileName
            Else
                Exit Sub
            End If
            .Rows.Clear()
            Dim SATIR As New ArrayList
            Dim TALIMATLAR As New ArrayList
         
            Dim TXT() As String = IO.File.ReadAllLines(OpenFileDialog1.FileName)
            For I = 0 To TXT.Length - 1
                Dim STR As String = TXT(I)
                ' Cleaned the same way as in OPEN_TURNCAM, so the words are split on single
                ' spaces.
                STR = STR.Replace(";", "")
                STR = STR.Replace("  ", " ")
                STR = STR.Replace("  ", " ")

                If Trim(STR) <> "" Then
                    SATIR = New ArrayList
                    SATIR.AddRange(Split(STR, " "))
                    If SATIR.Count > 0 Then
                        TALIMATLAR.Add(SATIR)
                    End If
                End If
            Next
            .Rows.Clear()

            ' The header rows match what the writers read back: 90 and 71 in column 1 of rows 0
            ' and 1, and 0, 0, 1 in columns 3 to 5 of row 2, which SAVE_NC turns into G90, G71 and
            ' G00 X0 Z1 T1.
            .Rows.Add("", "90", "", "", "", "", "", "", "")
            .Rows.Add("", "71", "", "", "", "", "", "", "")
            .Rows.Add("", "", "", "0", "0", "1", "", "", "")
            For Each I As ArrayList In TALIMATLAR
                .Rows.Add("", "", "", "", "", "", "", "", "", "")
                For II = 0 To I.Count - 1
                    ' Replace removes every occurrence of the letter, so G01 gives 01 and X-12.5
                    ' gives -12.5; a later word with the same letter overwrites an earlier one on
                    ' the same line.
                    If Mid(I.Item(II), 1, 1) = "G" Then .Item(1, .Rows.Count - 1).Value = Replace(I.Item(II), "G", "")
                    If Mid(I.Item(II), 1, 1) = "M" Then .Item(2, .Rows.Count - 1).Value = Replace(I.Item(II), "M", "")
                    If Mid(I.Item(II), 1, 1) = "X" Then .Item(3, .Rows.Count - 1).Value = Replace(I.Item(II), "X", "")
                    If Mid(I.Item(II), 1, 1) = "Z" Then .Item(4, .Rows.Count - 1).Value = Replace(I.Item(II), "Z", "")
                    If Mid(I.Item(II), 1, 1) = "I" Then .Item(5, .Rows.Count - 1).Value = Replace(I.Item(II), "I", "")
                    If Mid(I.Item(II), 1, 1) = "K" Then .Item(6, .Rows.Count - 1).Value = Replace(I.Item(II), "K", "")
                    If Mid(I.Item(II), 1, 1) = "F" Then .Item(7, .Rows.Count - 1).Value = Replace(I.Item(II), "F", "")
                    If Mid(I.Item(II), 1, 1) = "S" Then .Item(8, .Rows.Count - 1).Value = Replace(I.Item(II), "S", "")
                    ' A G21 or G71 found in the body is blanked; the 71 is already held in header
                    ' row 1.
                    If .Item(1, .Rows.Count - 1).Value = "21" Then .Item(1, .Rows.Count - 1).Value = ""
                    If .Item(1, .Rows.Count - 1).Value = "71" Then .Item(1, .Rows.Count - 1).Value = ""

                Next
                ' A T word adds, after the line's own row, an M05 row, an M06 row with the tool
                ' number in column 5, and an M04 row with S 1000 in column 8. Example: G00 X50 T2
                ' gives a 00 row with X 50, then those three rows with 2 in column 5.
                For II = 0 To I.Count - 1
                    If Mid(I.Item(II), 1, 1) = "T" Then
                        .Rows.Add("", "", "05", "", "", "", "", "", "")
                        .Rows.Add("", "", "06", "", "", Replace(I.Item(II), "T", ""), "", "", "")
                        .Rows.Add("", "", "04", "", "", "", "", "", "1000")
                    End If
                Next

            Next
            For Each R As DataGridViewRow In .Rows
                R.Cells(0).Value = R.Index + 1
            Next
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub

    ''' <summary>
    ''' Loads a tab-separated file such as SAVE_TAB or the G81_G90 routine writes. Commas become
    ''' points before splitting, blank lines are skipped, and column 0 of each row is overwritten
    ''' with its 1-based position, whatever the file had there.
    ''' </summary>
    Public Sub OPEN_TAB()
        With DataGridView2
            OpenFileDialog1.Filter = "TAB|*.TAB|*.*|*.*"
            OpenFileDialog1.FileName = "*.TAB"
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = OpenFileDialog1.FileName
            Else
                Exit Sub
            End If
            .Rows.Clear()
            Dim ROW As New ArrayList
            Dim ROWS As New ArrayList
            Dim TXT() As String = IO.File.ReadAllLines(OpenFileDialog1.FileName)
            For I = 0 To TXT.Length - 1
                Dim STR As String = TXT(I)
                STR = STR.Replace(",", ".")
                If Trim(STR) <> "" Then
                    ROW = New ArrayList
                    ROW.AddRange(Split(STR, vbTab))
                    If ROW.Count > 0 Then
                        ROW.Item(0) = .Rows.Count + 1
                        .Rows.Add(ROW.ToArray)
                    End If
                End If
            Next
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub

    ''' <summary>
    ''' Builds the same text as COPY_NC by the same header and row rules, but offers to save it as
    ''' an .NC file instead of copying it.
    ''' </summary>
    Public Sub SAVE_NC()
        With DataGridView2
            If .Rows.Count < 3 Then Exit Sub
            Dim ROWLIST As New ArrayList
            Dim CELLS As New ArrayList
            Dim VALS As New ArrayList
            Dim SATIRLAR As New ArrayList
            Dim TEXT As New StringBuilder
            For Each ROW As DataGridViewRow In .Rows
                CELLS = New ArrayList
                For Each CELL As DataGridViewCell In ROW.Cells
                    CELLS.Add(CELL.Value)
                Next
                ROWLIST.Add(CELLS)
            Next
            If ROWLIST.Item(0)(1) = "91" Then SATIRLAR.Add("G91")
            If ROWLIST.Item(0)(1) = "90" Then SATIRLAR.Add("G90")
            If ROWLIST.Item(1)(1) = "70" Then SATIRLAR.Add("G70")
            If ROWLIST.Item(1)(1) = "71" Then SATIRLAR.Add("G71")
            SATIRLAR.Add("G00 X" & ROWLIST.Item(2)(3) & " Z" & ROWLIST.Item(2)(5) & " T1")
            For I = 3 To ROWLIST.Count - 1
                If ROWLIST.Item(I)(2) = "03" Then SATIRLAR.Add("M03 S" & ROWLIST.Item(I)(8))
                If ROWLIST.Item(I)(2) = "04" Then SATIRLAR.Add("M04 S" & ROWLIST.Item(I)(8))
                If ROWLIST.Item(I)(1) = "" Or ROWLIST.Item(I)(1) = "0" Or ROWLIST.Item(I)(1) = "00" Then
                    If ROWLIST.Item(I)(2) & ROWLIST.Item(I)(6) & ROWLIST.Item(I)(7) & ROWLIST.Item(I)(8) = "" Then
                        SATIRLAR.Add("G00")
                        If Trim(ROWLIST.Item(I)(3)) <> "" Then
                            SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                        End If
                        If Trim(ROWLIST.Item(I)(4)) <> "" Then
                            SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                        End If
                    End If
                End If
                If ROWLIST.Item(I)(1) = "01" Or ROWLIST.Item(I)(1) = "1" Then
                    SATIRLAR.Add("G01")
                    If ROWLIST.Item(I)(3) <> "" Then
                        SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                    End If
                    If ROWLIST.Item(I)(4) <> "" Then
                        SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                    End If
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If
                If ROWLIST.Item(I)(1) = "81" Then
                    SATIRLAR.Add("G81")
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(5)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If
                If ROWLIST.Item(I)(1) = "02" Then
                    SATIRLAR.Add("G02")
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " I" & ROWLIST.Item(I)(5)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " K" & ROWLIST.Item(I)(6)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If
                If ROWLIST.Item(I)(1) = "03" Then
                    SATIRLAR.Add("G03")
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " X" & ROWLIST.Item(I)(3)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " Z" & ROWLIST.Item(I)(4)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " I" & ROWLIST.Item(I)(5)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " K" & ROWLIST.Item(I)(6)
                    SATIRLAR.Item(SATIRLAR.Count - 1) = SATIRLAR.Item(SATIRLAR.Count - 1) & " F" & ROWLIST.Item(I)(7)
                End If

                If ROWLIST.Item(I)(1) = "25" Then SATIRLAR.Add("G25 S" & ROWLIST.Item(I)(8))
                If ROWLIST.Item(I)(1) = "26" Then SATIRLAR.Add("G26")
                If ROWLIST.Item(I)(1) = "91" Then SATIRLAR.Add("G91")
                If ROWLIST.Item(I)(1) = "90" Then SATIRLAR.Add("G90")

                If ROWLIST.Item(I)(2) = "05" Then SATIRLAR.Add("M05")
                If ROWLIST.Item(I)(2) = "08" Then SATIRLAR.Add("M08")
                If ROWLIST.Item(I)(2) = "09" Then SATIRLAR.Add("M09")
                If ROWLIST.Item(I)(2) = "30" Then SATIRLAR.Add("M30")
                If ROWLIST.Item(I)(2) = "02" Then SATIRLAR.Add("M02")
            Next

            For Each SATIR In SATIRLAR
                TEXT.AppendLine(SATIR)
            Next

            SaveFileDialog1.Filter = "NC|*.NC|*.*|*.*"
            SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = SaveFileDialog1.FileName
                FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                Print(1, TEXT.ToString)
                FileClose()
                ' As in SAVE_DYN, the saved path is passed to EXPLORER.
                Call Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Stretches the grid and TextBox1 to the form's size at load, leaving a 50-pixel margin on the
    ''' right and, for the grid, at the bottom.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView2.Height = Me.Height - DataGridView2.Top - 50
        DataGridView2.Width = Me.Width - DataGridView2.Left - 50
        TextBox1.Width = Me.Width - TextBox1.Left - 50
        ' Rows made after this are tall enough for the 14.25 pt font (Mono draws no text in a lower row).
        DataGridView2.RowTemplate.Height = 32
    End Sub

    ''' <summary>
    ''' Ctrl+wheel zooms the grid text: each notch changes the bold font by 2 points, then rows and
    ''' columns are refitted. Static A keeps the size between calls, starting from the form's font
    ''' size, so 14.25 becomes 16.25 on the first notch up. Without Ctrl the wheel does nothing
    ''' here.
    ''' </summary>
    Private Sub DataGridView1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView2.MouseWheel
        If Control.ModifierKeys = Keys.Control Then
            On Error Resume Next
            Static A = Me.Font.Size
            If e.Delta < 0 Then
                A = A - 2
                DataGridView2.RowsDefaultCellStyle.Font = New System.Drawing.Font(Me.Font.Name, A, FontStyle.Bold)
            Else
                A = A + 2
                If A <= 0 Then A = 2
                DataGridView2.RowsDefaultCellStyle.Font = New System.Drawing.Font(Me.Font.Name, A, FontStyle.Bold)
            End If
            DataGridView2.AutoResizeRows()
            ' Mono's AutoResizeRows leaves the rows lower than the font, and Mono draws no text in such a row.
            For Each R As DataGridViewRow In DataGridView2.Rows : R.Height = Math.Max(R.Height, TextRenderer.MeasureText("Ag", DataGridView2.RowsDefaultCellStyle.Font).Height + 4) : Next
            DataGridView2.AutoResizeColumns()
        End If
    End Sub

    Private Sub Button1_CausesValidationChanged(sender As Object, e As EventArgs) Handles Button1.CausesValidationChanged


    End Sub

    ''' <summary>
    ''' Keys typed while Button1 has focus build up here; Button1_MouseDown compares the result with
    ''' a fixed string before it shows the extra menu.
    ''' </summary>
    Dim LSP_SIFRE As String
    ''' <summary>
    ''' Chr of the key code gives the upper-case letter for letter keys (Keys.A is 65, "A"), so
    ''' typing builds an upper-case string. Backspace empties it completely, and keys pressed while
    ''' Ctrl or Shift is held are ignored.
    ''' </summary>
    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button1.KeyDown
        If (Control.ModifierKeys And Keys.Control) <> 0 Then Exit Sub
        If (Control.ModifierKeys And Keys.Shift) <> 0 Then Exit Sub
        If e.KeyCode = Keys.Back Then
            LSP_SIFRE = ""
        Else
            LSP_SIFRE &= Chr(e.KeyCode)

        End If
    End Sub

   
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' A left click on the path box shows a one-item menu that opens the folder of the path.
    ''' </summary>
    Private Sub TextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseDown
        If e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("GÖZAT")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.GÖZAT
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Opens the folder of the path in TextBox1, which the open and save methods fill. If that
    ''' folder does not exist, or the text is not a path, nothing happens.
    ''' </summary>
    Public Sub GÖZAT()
        On Error Resume Next
        Dim GOZAT As String = Path.GetDirectoryName(TextBox1.Text)
        If Directory.Exists(GOZAT) = False Then Exit Sub
        Call Shell("EXPLORER """ & GOZAT & """", AppWinStyle.NormalFocus)

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' The second menu appears on right-click only once LSP_SIFRE holds the expected text; other
    ''' mouse buttons do nothing.
    ''' </summary>
    Private Sub Button1_MouseDown(sender As Object, e As MouseEventArgs) Handles Button1.MouseDown
        If LSP_SIFRE <> "LSPMN" Then Exit Sub
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("G81_G90")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.G81_G90
            ContextMenuStrip1.Items.Add("MİLLERE_KAMA_KANALI_AÇMA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.MİLLERE_KAMA_KANALI_AÇMA
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)

        Else

        End If
    End Sub
    ''' <summary>
    ''' Replaces the grid with a generated program: header rows, a setup row, a spindle row, a 00/81
    ''' pair for each hole along X, a closing 79 row and end rows. Each input goes through Val, so a
    ''' non-numeric entry counts as 0.
    ''' </summary>
    Private Sub MİLLERE_KAMA_KANALI_AÇMA()
        With DataGridView2
            Dim SATIRLAR As New Collection
            Dim KNCAP As Double = Val(InputBox("ÇAP:", "UYARI", 3))
            Dim KNBOY As Double = Val(InputBox("BOYU:", "UYARI", "15"))
            Dim KNX As Double = Val(InputBox("X DEĞERİ:", "UYARI", "0"))
            Dim KNY As Double = Val(InputBox("Y DEĞERİ:", "UYARI", "0"))
            Dim KNDRN As Double = Val(InputBox("DERİNLIK:", "UYARI", -4))
            ' KNAİK is the depth divided by 0.5 and made positive: -4 gives 8.
            Dim KNAİK As Double = Math.Abs(KNDRN / 0.5)

            SATIRLAR.Add(New ArrayList({"", "90", "", "", "", "", "", "", "", ""}))
            SATIRLAR.Add(New ArrayList({"", "71", "", "", "", "", "", "", "", ""}))
            SATIRLAR.Add(New ArrayList({"", "", "", "0", "0", "10", "1", KNCAP, "1", ""}))
            SATIRLAR.Add(New ArrayList({"", "", "03", "", "", "2", "", "", "", "1000"}))
            Dim I As Double = 0
            ' Holes start at offset 0 and step by KNCAP while below KNBOY: with 3 and 15 that
            ' gives offsets 0, 3, 6, 9 and 12, each shifted by KNX, all at KNY.
            Do While I < KNBOY
                SATIRLAR.Add(New ArrayList({"", "00", "", I + KNX, KNY, "2", "", "", "", ""}))
                SATIRLAR.Add(New ArrayList({"", "81", "", "", "", KNDRN, "", "", "60", ""}))
                I += KNCAP
            Loop
            ' The 79 row puts -KNBOY + KNCAP in column 3, which is -12 for the default inputs, the
            ' depth in column 5 and KNAİK in column 7.
            SATIRLAR.Add(New ArrayList({"", "79", "", -KNBOY + KNCAP, "0", KNDRN, "", KNAİK, "60", ""}))
            SATIRLAR.Add(New ArrayList({"", "00", "", "", "", "10", "", "", "", ""}))
            SATIRLAR.Add(New ArrayList({"", "", "5", "", "", "", "", "", "", ""}))
            SATIRLAR.Add(New ArrayList({"", "", "30", "", "", "", "", "", "", ""}))

            ' The rows are built first and the grid is cleared only after all prompts; then the
            ' rows are numbered and the view scrolled to the end, as the loaders do.
            .Rows.Clear()
            Dim SAT As ArrayList
            For Each SAT In SATIRLAR
                .Rows.Add(SAT.ToArray)
            Next
            For Each R As DataGridViewRow In .Rows
                R.Cells(0).Value = R.Index + 1
            Next
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With

    End Sub
    ''' <summary>
    ''' Puts the text of a Lisp command for a CAD drawing on the clipboard and reports it with a
    ''' message. The command writes two files beside the drawing, named after it with .TAB and .NC.
    ''' For every selected circle it writes a 00 row at the centre and an 81 row at depth -3, F 60
    ''' to the TAB file in the layout OPEN_TAB reads. Matching G00/G81 lines go to the NC file and
    ''' the command line.
    ''' </summary>
    Public Sub G81_G90()
        Dim TEXT As New StringBuilder
        TEXT.AppendLine("(defun c:G81_G90()")
        TEXT.AppendLine("(setq DOSYA1 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".TAB""))")
        TEXT.AppendLine("(setq DOSYA2 (strcat (getvar ""dwgprefix"") (vl-filename-base (getvar ""dwgname"")) "".NC""))")
        TEXT.AppendLine("(setq F1(open DOSYA1 ""w""))")
        TEXT.AppendLine("(setq F2(open DOSYA2 ""w""))")
        TEXT.AppendLine("")
        TEXT.AppendLine("(SETVAR ""CMDECHO"" 1)")
        TEXT.AppendLine("(setq da (ssget))")
        ' The TAB header rows carry 90, 71, the setup values, 03 with 1000, and 08; each line
        ' starts with an empty column 0 field that OPEN_TAB overwrites.
        TEXT.AppendLine("(PRINC (STRCAT """" ""\t90"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t71"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t"" ""\t0"" ""\t0"" ""\t10"" ""\t1"" ""\t3"" ""\t1"" ""\t"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t03"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t1000"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t08"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("")
        TEXT.AppendLine("(PRINC ""\nG90"")")
        TEXT.AppendLine("(PRINC ""\nG71"")")
        TEXT.AppendLine("(PRINC ""\nM08"")")
        TEXT.AppendLine("(PRINC ""\nM03 S1000 T1"")")
        TEXT.AppendLine("")
        TEXT.AppendLine("(PRINC ""G90"" F2)")
        TEXT.AppendLine("(PRINC ""\nG71"" F2)")
        TEXT.AppendLine("(PRINC ""\nM08"" F2)")
        TEXT.AppendLine("(PRINC ""\nM03 S1000 T1"" F2)")
        TEXT.AppendLine("")
        TEXT.AppendLine("(setq SIRA 0)")
        ' REPEAT runs once per selected entity, or not at all when nothing was picked; SIRA walks
        ' the selection, and entities other than circles are skipped.
        TEXT.AppendLine("(REPEAT (IF DA (SSLENGTH DA) 0)")
        TEXT.AppendLine("(setq L1 (ENTGET(SSNAME da SIRA)))")
        TEXT.AppendLine("(if (=(cdr (assoc 0 L1)) ""CIRCLE"")(progn")
        ' The circle centre comes from group 10 and is turned into text with two decimals.
        TEXT.AppendLine("(SETQ X1(rtos(CADR (ASSOC 10 l1))2 2) )")
        TEXT.AppendLine("(SETQ Y1(rtos(CADDR(ASSOC 10 l1))2 2) )")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""00"" ""\t"" ""\t"" X1""\t"" Y1""\t"" ""2"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""81"" ""\t"" ""\t"" ""\t"" ""\t"" ""-3"" ""\t"" ""\t"" ""\t"" ""60"" ""\t"") F1)")
        TEXT.AppendLine("")
        TEXT.AppendLine("(PRINC (STRCAT ""\nG00"" "" X""X1 "" Y""Y1 "" Z2""))")
        TEXT.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60""))")
        TEXT.AppendLine("")
        TEXT.AppendLine("(PRINC (STRCAT ""\nG00"" "" X""X1 "" Y""Y1 "" Z2"")F2)")
        TEXT.AppendLine("(PRINC (STRCAT ""\nG81"" "" Z-3"" "" F60"")F2)")
        TEXT.AppendLine("")
        TEXT.AppendLine("));CIRCLE")
        TEXT.AppendLine("(SETQ SIRA(+ SIRA 1))")
        TEXT.AppendLine("")
        TEXT.AppendLine(");REPEAT")
        TEXT.AppendLine("")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t00"" ""\t"" ""\t"" ""\t"" ""\t10"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t09"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t05"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" ""\t"" ""\t30"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"" ""\t"") F1)")
        TEXT.AppendLine("")
        TEXT.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10""))")
        TEXT.AppendLine("(PRINC (STRCAT ""\nM09""))")
        TEXT.AppendLine("(PRINC (STRCAT ""\nM05""))")
        TEXT.AppendLine("(PRINC (STRCAT ""\nM30""))")
        TEXT.AppendLine("")
        TEXT.AppendLine("(PRINC (STRCAT ""\nG00"" "" Z10"")F2)")
        TEXT.AppendLine("(PRINC (STRCAT ""\nM09"")F2)")
        TEXT.AppendLine("(PRINC (STRCAT ""\nM05"")F2)")
        TEXT.AppendLine("(PRINC (STRCAT ""\nM30"")F2)")
        TEXT.AppendLine("")
        ' Both files are closed and their paths printed; the trailing G81_G90 line runs the
        ' command once the text is pasted.
        TEXT.AppendLine("(CLOSE F1)(CLOSE F2)")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" DOSYA1))")
        TEXT.AppendLine("(PRINC (STRCAT ""\n"" DOSYA2))")
        TEXT.AppendLine("(PRINC)")
        TEXT.AppendLine(")")
        TEXT.AppendLine("G81_G90")
        Clipboard.SetText(TEXT.ToString)

        ' The message confirms that the command text is now on the clipboard.
        MsgBox("PROGRAM HAFIZAYA ALINDI")
    End Sub


End Class
