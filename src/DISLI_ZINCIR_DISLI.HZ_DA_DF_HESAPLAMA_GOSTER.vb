Partial Public Class DISLI_ZINCIR_DISLI
    Inherits System.Windows.Forms.Form

    ' The calculation below is the form's own code as its listing (DISLI_ZINCIR_DISLI.BUTTON1_KODGÖSTER.vb) shows it.
    Public T As Double = 25.4

    ''' <summary>
    ''' Looks up the row whose first column equals ComboBox1's text in the table behind
    ''' DataGridView2 and returns that row's third column. With no matching row, or a non-numeric
    ''' cell, it returns 0.
    ''' </summary>
    Function HZ() As Double
        Dim DGV As DataGridView = DataGridView2
        Dim CB As ComboBox = ComboBox1
        REM TABLODAN ALMA
        REM SÜTUN1 DE ARAMA V3 SÜTUN3' DEKİ DEĞERİ ALMA
        Dim dt1 As DataTable = DGV.DataSource
        Dim DV As DataView = New DataView(dt1)
        ' The column caption is wrapped in brackets so a caption with spaces still works in the
        ' filter. For example, caption "T" and text "12.7" give the filter "[T] = '12.7'".
        DV.RowFilter = ("[" & dt1.Columns(0).Caption & "]" & " = '" & CB.Text & "'")
        If DV.Count > 0 Then
            If IsNumeric(DV(0)(2)) Then Return DV(0)(2)
        End If
        Return 0
    End Function

    Public Function DA() As Double
        ' Computes T times the cotangent of 180/Z degrees; PI/180 converts degrees to radians. For
        ' example, Z = 6 gives 30°, tan 0.5774 and cot 1.732, so T = 25.4 gives about 43.99.
        Return T * 1 / Math.Tan(Math.PI / 180 * 180 / Z)
    End Function

    Public Function Df() As Double
        ' Each call repeats the table lookup in HZ and the DA computation.
        Return DA() - 2 * HZ()
    End Function

    ''' <summary>
    ''' Returns the five cells of one result row for SONUÇ, in the order label, formula, 40/Z as
    ''' written, reduced fraction, empty unit. The reduction divides out common factors from 10 down
    ''' to 2. For example, Z = 24 is reduced by 8 to "5/3".
    ''' </summary>
    Function ÇEVIRME_ORANI(CB As ComboBox) As ArrayList
        ' The text is converted implicitly, so non-numeric text raises an error here.
        Dim Z1 As Integer = CB.Text
        Dim k = 40
        For B = 10 To 2 Step -1
            Do While (k Mod B) = 0 And (Z1 Mod B) = 0
                k = k / B
                Z1 = Z1 / B
            Loop
        Next
        Dim SADELESTIR = k & "/" & Z1

        Dim N_TEXT1 = "N"
        Dim N_TEXT2 = "K/Z"
        Dim N_TEXT3 = "40/" & CB.Text
        Dim N_TEXT4 = SADELESTIR
        Dim N_TEXT5 = "Delikli Ayna Çevirme Oranı"
        Dim A1 As New ArrayList
        A1.AddRange({N_TEXT1, N_TEXT2, N_TEXT3, N_TEXT4, ""})
        Return A1
    End Function

    ''' <summary>
    ''' Takes the whole turns (40 \ Z) and the remainder (k), then reduces k/Z. It lists every hole
    ''' count in the fixed list that the reduced denominator divides. For example, Z = 24 gives TAM
    ''' 1 and k 16, which reduces to 2/3. Hole count 15 then gives 10 spaces and the line "N=25/15
    ''' (15 ARALIKLI AYNADA 1 TAM TUR 10 ARALIK ATLATILACAKTIR)".
    ''' </summary>
    Public Function CEVIR_LISTE(CB As ComboBox) As Array
        On Error Resume Next
        Dim UYAN As New Collection
        Dim CEVIR As New ArrayList

        REM SADELESTIR
        Dim k = 40
        Dim Z1 = Val(CB.Text)
        Dim TAM = k \ Z1
        If TAM > 0 Then k = k - TAM * Z1
        ' A zero remainder means only whole turns are needed, for example Z = 8 gives 5. In that
        ' case no hole counts are listed.
        If k = 0 Then
            CEVIR.AddRange({TAM & " TAM TUR ÇEVRİLMELİDİR"})
            Return CEVIR.ToArray
        End If
        For B = 10 To 2 Step -1
            Do While (k Mod B) = 0 And (Z1 Mod B) = 0 And k <> 0
                k = k / B
                Z1 = Z1 / B
            Loop
        Next
        REM SADELESTIR

        Dim delikler As New ArrayList
        delikler.AddRange({15, 16, 17, 18, 19, 20, 21, 23, 27, 29, 31, 33, 37, 39, 41, 43, 47, 49})

        For l = 0 To delikler.Count - 1
            Dim A = delikler(l)
            ' Only hole counts that the reduced denominator divides give a whole number of spaces.
            ' If none fits, the returned array is empty.
            If delikler(l) Mod Z1 = 0 Then
                Dim KATSAYI = delikler(l) \ Z1
                UYAN.Add({delikler(l), TAM, KATSAYI * k})
            End If
        Next

        ' Collection items are 1-based. Each item holds {holes, whole turns, spaces}.
        For l = 1 To UYAN.Count
            ' TAM is 0 only when Z is above 40. For example, Z = 48 reduces to 5/6, and 18 holes
            ' give "N=15/18".
            If UYAN(l)(1) = 0 Then
                CEVIR.AddRange({"N=" & UYAN(l)(2) & "/" & UYAN(l)(0) & " (" & UYAN(l)(0) & " ARALIKLI AYNADA " &
                UYAN(l)(2) & " ARALIK" & " ATLATILACAKTIR)"})
            Else
                If UYAN(l)(2) <> 0 Then _
                CEVIR.AddRange({"N=" & UYAN(l)(2) + UYAN(l)(0) * UYAN(l)(1) & "/" & UYAN(l)(0) & " (" & UYAN(l)(0) &
                " ARALIKLI AYNADA " & UYAN(l)(1) & " TAM TUR " &
                UYAN(l)(2) & " ARALIK" & " ATLATILACAKTIR)"})

                If UYAN(l)(2) = 0 Then _
                CEVIR.AddRange({"N=" & UYAN(l)(2) + UYAN(l)(0) * UYAN(l)(1) & "/" & UYAN(l)(0) & " (" & UYAN(l)(0) &
                " ARALIKLI AYNADA " & UYAN(l)(1) & " TAM TUR ATLATILACAKTIR)"})
            End If
        Next
        Return CEVIR.ToArray
    End Function

    ''' <summary>
    ''' T and Z must be set before SONUÇ runs, because HZ, DA and Df read them.
    ''' </summary>
    Sub HESAPLAMA_GOSTER()
        If ComboBox1.Items.Count > 0 And ComboBox2.Items.Count > 0 Then
            T = ComboBox1.Text
            Z = ComboBox2.Text
            Dim DGV As DataGridView = DataGridView1
            SONUÇ(DataGridView1)
            ComboBox3.Items.Clear()
            ComboBox3.Items.AddRange(CEVIR_LISTE(ComboBox2))
            If ComboBox3.Items.Count > 0 Then ComboBox3.SelectedIndex = 0
            DGV.ClearSelection()
            DataGridView2.ClearSelection()
            DataGridView1.ClearSelection()
            ComboBox3.SelectionLength = 0
        End If
    End Sub

    Sub SONUÇ(DGV As DataGridView)
        Dim DT1 As New DataTable
        DT1.Columns.Add("TANIM", GetType(String))
        DT1.Columns.Add("FORMÜL", GetType(String))
        DT1.Columns.Add("ÇÖZÜM", GetType(String))
        DT1.Columns.Add("SONUÇ", GetType(String))
        DT1.Columns.Add("BİRİM", GetType(String))
        DT1.Rows.Add("Adım (T)", "", "", T, "mm")
        DT1.Rows.Add("Diş sayısı (Z)", "", "", Z, "adet")
        DT1.Rows.Add("Diş yüksekliği (hz)", "", "", HZ, "mm")
        DT1.Rows.Add("Diş üstü çapı (Da)", "T * Cotan (180/Z)", T & "*" &
                     Math.Round((1 / Math.Tan(Math.PI / 180 * 180 / Z).ToString), 3), Math.Round(DA, 3), "mm")
        DT1.Rows.Add("Diş dibi çapı (df)", "Da - 2 * hz", Math.Round(DA(), 3) & " - 2 * " & HZ(), Math.Round(Df, 3), "mm")
        Dim ÇEVİRME_ORANI_A1 As ArrayList = ÇEVIRME_ORANI(ComboBox2)
        DT1.Rows.Add(ÇEVİRME_ORANI_A1.ToArray)
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGV.RowHeadersVisible = False
        DGV.AllowUserToAddRows = False
        DGV.DataSource = DT1
        ' The width is set after binding, since the columns exist only once DataSource is
        ' assigned.
        DGV.Columns(1).Width = 500
        DGV.AutoResizeRows()
        ' The height is the data rows plus the header row, each taken at the first row's height.
        DGV.Height = (DGV.Rows.Count + 1) * DGV.Rows(0).Height + 1
        ' The sum of the column widths (the listing calls Columns.GetColumnsWidth, which Mono answers with 0).
        DGV.Width = DGV.Columns.Cast(Of DataGridViewColumn)().Where(Function(C) C.Visible).Sum(Function(C) C.Width) + 1

        DGV.ClearSelection()
        ' The background is matched to the container so the grid reads as part of the form.
        DGV.BackgroundColor = DGV.Parent.BackColor
        DGV.BorderStyle = BorderStyle.None
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.EnableHeadersVisualStyles = False
        DGV.ColumnHeadersDefaultCellStyle.ForeColor = Color.Blue
        DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Loads the picture file (a name in the program folder, the working folder) into PB. The file is read into memory
    ''' first, so it stays free while the form is open. ZOOM True fits the picture to the box;
    ''' the other two flags of the call switch nothing here.
    ''' </summary>
    Sub DOSYA_BYTE_png(PB As PictureBox, DOSYA As String, ZOOM As Boolean, BAYRAK2 As Boolean, BAYRAK3 As Boolean)
        If Not System.IO.File.Exists(DOSYA) Then Exit Sub
        Dim MS As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(DOSYA))
        PB.Image = Image.FromStream(MS)
        If ZOOM Then PB.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
End Class
