' Hosts a DataGridView that works as a row-and-column table editor, and its commands are offered
' on a context menu that a right-click rebuilds. Rows move between places in three ways. One is
' the system clipboard, which holds CRLF-separated lines of tab-separated cells. Another is the
' SECILEN_SATIRLAR snapshot, which one command fills and two others insert. The third is a
' tab-separated file written by SAVE_TAB. Row copies are stored bottom-up, and the insert commands
' depend on that order to place rows in table order; the two find-and-replace commands match rows
' by their columns 1 and 2.
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Snapshot of whole rows taken by SEÇİLEN_SATIRLARI_KOPYALA, held as one ArrayList of cell
    ''' values per row, highest row index first. It stays Nothing until the first copy, and the
    ''' methods that insert it return early in that case. After a copy with no selection it is an
    ''' empty list, so they insert nothing.
    ''' </summary>
    Private SECILEN_SATIRLAR As System.Collections.ArrayList
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Shows the full path of the last file saved by SAVE_TAB.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Only the right button acts. The menu is emptied and refilled on every right-click, so each
    ''' new item gets exactly one Click handler and handlers never pile up on reused items. Each
    ''' handler is attached to the item just added by indexing Count - 1, and the menu opens at the
    ''' pointer's screen position.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("OPEN_MILLCAM") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf OPEN_MILLCAM
            ContextMenuStrip1.Items.Add("SAVE_MILLCAM") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SAVE_MILLCAM
            ContextMenuStrip1.Items.Add("OPEN_NC") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf OPEN_NC
            ContextMenuStrip1.Items.Add("SAVE_NC") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SAVE_NC
            ContextMenuStrip1.Items.Add("COPY_NC") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf COPY_NC
            ContextMenuStrip1.Items.Add("OPEN_TAB") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf OPEN_TAB
            ContextMenuStrip1.Items.Add("SAVE_TAB") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SAVE_TAB
            ContextMenuStrip1.Items.Add("SATIR_EKLE_ONCE CTR+S") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_ONCE
            ContextMenuStrip1.Items.Add("SATIR_EKLE_SONRA CTR+N") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_SONRA
            ContextMenuStrip1.Items.Add("SATIR_SIL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_SIL
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_SİL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLEN_SATIRLARI_SİL
            ContextMenuStrip1.Items.Add("SEÇİLEN_HÜCRE_İÇERİĞİNİ_SİL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLEN_HÜCRE_İÇERİĞİNİ_SİL
            ContextMenuStrip1.Items.Add("SATIRLARI_SIL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SIL
            ContextMenuStrip1.Items.Add("SEÇİMİ_TEMİZLE") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİMİ_KALDIR
            ContextMenuStrip1.Items.Add("SATIRLARI NUMARALANDIR") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_NUMARALANDIR
            ContextMenuStrip1.Items.Add("DEĞİŞTİR_G_M") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DEĞİŞTİR_G_M
            ContextMenuStrip1.Items.Add("DEĞER_EKLE") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DEĞER_EKLE
            ContextMenuStrip1.Items.Add("TABLO_KOPYALA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TABLO_KOPYALA
            ContextMenuStrip1.Items.Add("TABLO_YAPIŞTIR") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TABLO_YAPIŞTIR
            ContextMenuStrip1.Items.Add("TABLO_SATIRA_EKLE") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TABLO_SATIRA_EKLE
            ContextMenuStrip1.Items.Add("TABLO_EKLE") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TABLO_EKLE
            ContextMenuStrip1.Items.Add("SEÇİMİ_KOPYALA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİMİ_KOPYALA
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_KOPYALA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLEN_SATIRLARI_KOPYALA
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_YAPIŞTIR") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLEN_SATIRLARI_YAPIŞTIR
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARI_EKLE") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLEN_SATIRLARI_EKLE
            ContextMenuStrip1.Items.Add("SEÇİLEN_SATIRLARDAN_ÇOĞALT") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLEN_SATIRLARDAN_ÇOĞALT
            ContextMenuStrip1.Items.Add("PROGRAM_BAŞLANGIC CTL+B") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf PROGRAM_BAŞLANGIC
            ContextMenuStrip1.Show(System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y)
        End If
    End Sub


    ''' <summary>
    ''' Copies the selected rows' cell values, then inserts that block below the current row as many
    ''' times as the user enters.
    ''' </summary>
    Sub SEÇİLEN_SATIRLARDAN_ÇOĞALT()

        With DataGridView1

            Dim ADET As Integer
            Dim SATIRLAR As New System.Collections.ArrayList
            Dim SATIR As New System.Collections.ArrayList
            Dim HÜCRELER As New System.Collections.ArrayList
            ' Each selected cell contributes its row index once, so a row with several selected
            ' cells is copied only once.
            For Each HÜCRE In .SelectedCells
                If SATIRLAR.Contains(HÜCRE.RowIndex) = False Then
                    SATIRLAR.Add(HÜCRE.RowIndex)
                End If
            Next
            ' Descending order matters because each stored row is later inserted at the same
            ' index, so the topmost original, inserted last, ends up first. Example: rows 2 (B)
            ' and 5 (E) are selected and the current row is 5. The first pass gives B at 6 and E
            ' at 7. A second pass inserts another B, E at 6 and 7 and pushes the first pair to 8
            ' and 9.
            SATIRLAR.Sort()
            SATIRLAR.Reverse()

            HÜCRELER = New System.Collections.ArrayList
            For Each R In SATIRLAR
                With .Rows(R)
                    SATIR = New System.Collections.ArrayList
                    For Each H As DataGridViewCell In .Cells
                        SATIR.Add(H.Value)
                    Next
                End With
                HÜCRELER.Add(SATIR)
            Next
            ' The prompt appears even when no cell is current; then nothing is inserted. Cancel or
            ' a non-number inserts nothing either.
            Dim GIRIS As String = InputBox("ÇOĞALTMA SAYISI?", "BİLGİ GİRİŞİ", 1)
            If Not IsNumeric(GIRIS) Then Exit Sub
            ' The string converts implicitly to Integer, and a count of zero or less skips the
            ' loop, so nothing is inserted.
            ADET = GIRIS

            For I = 1 To ADET

                If .CurrentCell IsNot Nothing Then

                    For Each A As System.Collections.ArrayList In HÜCRELER
                        ' Inserting below the current row leaves the current row's index
                        ' unchanged, so every repetition inserts at the same position.
                        .Rows.Insert(.CurrentCell.RowIndex + 1, A.ToArray)
                    Next

                End If

            Next


        End With

    End Sub


    ''' <summary>
    ''' Inserts clipboard text below the current row, one grid row per CRLF-separated line, with
    ''' cells split on tab. The k-th line goes to current row + k, so lines keep their order: with
    ''' current row 3, lines one and two land at 4 and 5.
    ''' </summary>
    Sub TABLO_SATIRA_EKLE()

        With DataGridView1

            Dim SATIRLAR As New System.Collections.ArrayList
            Dim SATIR As New System.Collections.ArrayList
            Dim HÜCRELER As New System.Collections.ArrayList
            If .CurrentCell Is Nothing Then Exit Sub
            ' Text that ends in CRLF yields an empty last line, which still becomes an inserted
            ' row holding one empty value.
            SATIRLAR.AddRange(Split(Clipboard.GetText, Chr(13) & Chr(10)))
            For Each LN As String In SATIRLAR
                HÜCRELER.Add(New System.Collections.ArrayList(Split(LN, Strings.Chr(9))))
                SATIR = New System.Collections.ArrayList
                SATIR = HÜCRELER(HÜCRELER.Count - 1)
                .Rows.Insert(.CurrentCell.RowIndex + HÜCRELER.Count, SATIR.ToArray)
            Next

        End With

    End Sub


    ''' <summary>
    ''' Replaces the whole table with twelve fixed rows of ten values each, added in the order
    ''' listed; clearing first discards every existing row without asking.
    ''' </summary>
    Sub PROGRAM_BAŞLANGIC()

        With DataGridView1

            Dim HÜCRELER As New System.Collections.ArrayList

            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "", "", "0", "0", "10", "1", "3", "1", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "00", "", "20", "40", "2", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "01", "", "", "", "-3", "", "", "60", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "", "", "", "", "", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "00", "", "", "", "3", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))
            HÜCRELER.Add(New System.Collections.ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))

            .Rows.Clear()
            For Each LN As ArrayList In HÜCRELER
                .Rows.Add(LN.ToArray)
            Next

        End With

    End Sub


    Sub SEÇİMİ_KOPYALA()

        ' GetClipboardContent returns Nothing when no cell is selected, and the error
        ' SetDataObject raises then, like any other error here, is ignored.
        On Error Resume Next
        Clipboard.SetDataObject(DataGridView1.GetClipboardContent)

    End Sub


    Sub SEÇİLEN_HÜCRE_İÇERİĞİNİ_SİL()

        With DataGridView1
            ' Only the values change, to an empty string; no rows or cells are removed.
            For Each HÜCRE As DataGridViewCell In .SelectedCells
                HÜCRE.Value = ""
            Next
        End With

    End Sub


    ''' <summary>
    ''' Appends the stored rows at the end of the table. The current-cell check is only a
    ''' precondition, since the current cell's position does not affect where rows go.
    ''' </summary>
    Sub SEÇİLEN_SATIRLARI_EKLE()

        With DataGridView1

            If .CurrentCell Is Nothing Then Exit Sub
            If SECILEN_SATIRLAR Is Nothing Then Exit Sub
            ' Stored rows are bottom-up, so they are added from the last one, in table order.
            For I = SECILEN_SATIRLAR.Count - 1 To 0 Step -1
                .Rows.Add(CType(SECILEN_SATIRLAR(I), ArrayList).ToArray)
            Next

        End With

    End Sub


    ''' <summary>
    ''' Inserts the stored rows directly below the current row. They are stored bottom-up and each
    ''' goes to the same index, so they end in table order: stored E then B yields B, E under the
    ''' current row.
    ''' </summary>
    Sub SEÇİLEN_SATIRLARI_YAPIŞTIR()

        With DataGridView1

            If .CurrentCell Is Nothing Then Exit Sub
            If SECILEN_SATIRLAR Is Nothing Then Exit Sub
            For Each A As ArrayList In SECILEN_SATIRLAR
                .Rows.Insert(.CurrentCell.RowIndex + 1, A.ToArray)
            Next

        End With

    End Sub


    ''' <summary>
    ''' Takes the snapshot used by SEÇİLEN_SATIRLARI_EKLE and SEÇİLEN_SATIRLARI_YAPIŞTIR, replacing
    ''' any earlier one.
    ''' </summary>
    Sub SEÇİLEN_SATIRLARI_KOPYALA()

        With DataGridView1

            Dim A As New Collection
            Dim SATIRLAR As New System.Collections.ArrayList
            Dim SATIR As New System.Collections.ArrayList

            ' The Collection, keyed by row index, only filters duplicates, while SATIRLAR keeps
            ' the indexes so they can be sorted.
            For Each HÜCRE In .SelectedCells
                If A.Contains(HÜCRE.RowIndex) = False Then
                    A.Add(HÜCRE.RowIndex, HÜCRE.RowIndex)
                    SATIRLAR.Add(HÜCRE.RowIndex)
                End If
            Next

            ' Descending order is the rule both inserting methods rely on to restore table order.
            SATIRLAR.Sort()
            SATIRLAR.Reverse()
            SECILEN_SATIRLAR = New ArrayList

            For Each R In SATIRLAR

                With .Rows(R)
                    SATIR = New System.Collections.ArrayList
                    For Each H As DataGridViewCell In .Cells
                        ' The snapshot holds values read at this moment rather than the rows
                        ' themselves, so it survives later deletion of those rows.
                        SATIR.Add(H.Value)
                    Next
                End With

                SECILEN_SATIRLAR.Add(SATIR)

            Next

        End With

    End Sub


    ''' <summary>
    ''' Appends clipboard text as rows at the end and leaves existing rows alone; unlike
    ''' TABLO_SATIRA_EKLE, it needs no current cell. Lines split on CRLF and cells on tab, which is
    ''' the text layout TABLO_KOPYALA places on the clipboard.
    ''' </summary>
    Sub TABLO_EKLE()

        With DataGridView1

            Dim SATIRLAR As New System.Collections.ArrayList
            Dim HÜCRELER As New System.Collections.ArrayList
            SATIRLAR.AddRange(Split(Clipboard.GetText, Chr(13) & Chr(10)))
            For Each LN As String In SATIRLAR
                HÜCRELER.Add(New System.Collections.ArrayList(Split(LN, Strings.Chr(9))))
            Next
            For Each HÜCRE As ArrayList In HÜCRELER
                .Rows.Add(HÜCRE.ToArray)
            Next

        End With

    End Sub


    ''' <summary>
    ''' Uses the same parsing as TABLO_EKLE, but the text is read before the table is cleared and
    ''' then replaces every row.
    ''' </summary>
    Sub TABLO_YAPIŞTIR()

        With DataGridView1

            Dim SATIRLAR As New System.Collections.ArrayList
            Dim HÜCRELER As New System.Collections.ArrayList
            SATIRLAR.AddRange(Split(Clipboard.GetText, Chr(13) & Chr(10)))
            For Each LN As String In SATIRLAR
                HÜCRELER.Add(New System.Collections.ArrayList(Split(LN, Strings.Chr(9))))
            Next
            .Rows.Clear()
            For Each HÜCRE As ArrayList In HÜCRELER
                .Rows.Add(HÜCRE.ToArray)
            Next

        End With

    End Sub


    ''' <summary>
    ''' Appends the entered text to the current column of every row whose columns 1 and 2 equal
    ''' those of the current row, the current row included.
    ''' </summary>
    Sub DEĞER_EKLE()

        With DataGridView1
            If .CurrentCell Is Nothing Then Exit Sub
            Dim A As New ArrayList
            Dim GELEN As String = .CurrentCell.Value
            Dim CEVAP = InputBox("EKLENECEK DEĞER", "BUL DEĞİŞTİR", GELEN)
            ' InputBox returns an empty string on Cancel as well, so cancelling and an empty entry
            ' both leave the table unchanged.
            If CEVAP = "" Then Exit Sub
            For I As Integer = 0 To .ColumnCount - 1
                A.Add(.Item(I, .CurrentCell.RowIndex).Value)
            Next
            For Each SATIR As DataGridViewRow In .Rows
                ' Needs at least three columns. The comparison is late-bound, so a current row
                ' blank in both columns matches every other row blank there.
                If SATIR.Cells(1).Value = A(1) And SATIR.Cells(2).Value = A(2) Then
                    ' With text cells, += concatenates: a cell holding 10 and the answer 5 become
                    ' 105. After SATIRLARI_NUMARALANDIR, column 0 holds Integers, so there the
                    ' entered text is added numerically.
                    SATIR.Cells(.CurrentCell.ColumnIndex).Value += CEVAP
                End If
            Next
        End With

    End Sub


    ''' <summary>
    ''' Uses the same row matching as DEĞER_EKLE, but the entered text replaces the current column's
    ''' value. Example: if the current row has A in column 1 and a blank in column 2, every row with
    ''' that pair gets the new value in the current column.
    ''' </summary>
    Sub DEĞİŞTİR_G_M()

        With DataGridView1
            If .CurrentCell Is Nothing Then Exit Sub
            Dim A As New ArrayList
            Dim GELEN As String = .CurrentCell.Value
            Dim CEVAP = InputBox("YENİ DEĞER", "BUL DEĞİŞTİR", GELEN)
            If CEVAP = "" Then Exit Sub

            For I As Integer = 0 To .ColumnCount - 1
                A.Add(.Item(I, .CurrentCell.RowIndex).Value)
            Next

            For Each SATIR As DataGridViewRow In .Rows
                If SATIR.Cells(1).Value = A(1) And SATIR.Cells(2).Value = A(2) Then
                    SATIR.Cells(.CurrentCell.ColumnIndex).Value = CEVAP
                End If
            Next
        End With

    End Sub


    ''' <summary>
    ''' Writes each row's 1-based position into column 0 as an Integer, overwriting what was there,
    ''' so running it again after inserts or deletes renumbers from 1.
    ''' </summary>
    Sub SATIRLARI_NUMARALANDIR()

        With DataGridView1
            For Each SATIR As DataGridViewRow In .Rows
                SATIR.Cells(0).Value = SATIR.Index + 1
            Next
        End With

    End Sub


    Sub SEÇİMİ_KALDIR()

        DataGridView1.ClearSelection()

    End Sub


    ''' <summary>
    ''' Selects everything so GetClipboardContent covers the whole table, then clears the selection,
    ''' so any selection the user had is lost.
    ''' </summary>
    Sub TABLO_KOPYALA()

        With DataGridView1
            .SelectAll()
            Clipboard.SetDataObject(.GetClipboardContent)
            .ClearSelection()
        End With

    End Sub


    ''' <summary>
    ''' Writes the table as text with one line per row: column 0 first, and each further cell
    ''' preceded by a tab, which is the layout TABLO_EKLE parses from clipboard text.
    ''' </summary>
    Sub SAVE_TAB()

        ' The start folder comes from the path the last save stored in a per-form registry value.
        ' GetDirectoryName strips the file name, and the startup-path default ends in a backslash
        ' so that the startup folder itself comes back.
        SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SAVE_TAB", Application.StartupPath & "\"))
        SaveFileDialog1.Filter = "TAB|*.TAB|*.*|*.*"
        ' Suggests the name of the file last chosen in OpenFileDialog1, without its extension.
        SaveFileDialog1.FileName = System.IO.Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)
        ' Cancelling returns before the registry, TextBox1 or any file is touched.
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SAVE_TAB", SaveFileDialog1.FileName)
        TextBox1.Text = SaveFileDialog1.FileName
        With DataGridView1
            ' File number 1 is fixed, and Output mode overwrites an existing file from the start.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            For Each R As DataGridViewRow In .Rows
                For Each C As DataGridViewCell In R.Cells
                    If C.ColumnIndex = 0 Then Print(1, C.Value)
                    If C.ColumnIndex <> 0 Then Print(1, Chr(9) & C.Value)
                Next
                ' Print adds no line break, so this call is what ends each row's line.
                PrintLine(1, "")
            Next
        End With
        ' With no arguments, FileClose closes every file opened with FileOpen, file 1 included.
        FileClose()

    End Sub


    ''' <summary>
    ''' Inserts one blank row above the current row and makes its first cell current; it expects a
    ''' current row whenever the table has rows.
    ''' </summary>
    Sub SATIR_EKLE_ONCE()
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)
            ' The insert pushes the current row down one place, so Index - 1 is the new row:
            ' current row 4 becomes 5, and the blank row 4 is selected.
            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index - 1).Cells(0)
        End If
        ' An empty table instead gets a single row holding one empty value, since there is no
        ' position to keep.
        If DataGridView1.Rows.Count = 0 Then
            DataGridView1.Rows.Add("")
        End If
    End Sub


    ''' <summary>
    ''' Inserts one blank row below the current row and makes its first cell current.
    ''' </summary>
    Sub SATIR_EKLE_SONRA()
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)
            ' Inserting below leaves the current row's index unchanged, so Index + 1 is the new
            ' row: from row 4, the blank row 5 is selected.
            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index + 1).Cells(0)
        End If
        If DataGridView1.Rows.Count = 0 Then
            DataGridView1.Rows.Add("")
        End If
    End Sub

End Class
