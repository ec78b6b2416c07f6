Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Management

Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class MILLCAM
    Inherits Form

    '********************************************************************************************************************************************
    '************************************************************ DÖNGÜ KIRIM *******************************************************************
    '********************************************************************************************************************************************

    Private FRM55 As Form
    Private DGV55 As New DataGridView
    Private CEVAP55 As String
    ''' <summary>
    ''' Replaces the whole of DataGridView1 with an 11-row program. All seven template routines
    ''' share rows 0-5 and 7-10, and only the cycle row at index 6 differs, so a shared default has
    ''' to be changed in every routine. Here the cycle row's fifth entry is "0", where
    ''' DAİRESEL_FREZELEME_G89 has "20".
    ''' </summary>
    Public Sub DAİRESEL_TAM_FREZELEME_G89()

        Dim LST As Collection = New Collection
        With DataGridView1
            ' Every array holds ten entries, placed in grid columns 0 to 9 in order. Entry 0 is
            ' left blank because the numbering loop below overwrites it.
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))  'TAM DAİRESEL FREZELEME         DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))  'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"})) 'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""})) 'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "89", "", "40", "0", "-10", "", "8", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            ' The operator's current program is discarded with no prompt before the template is
            ' loaded.
            .Rows.Clear()
            For Each ars As ArrayList In LST
                ' ToArray gives an Object() that Rows.Add takes as its value list, one string per
                ' cell. Passing the ArrayList itself would put the whole list into the first cell.
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                ' Numbering runs after all rows exist, so column 0 holds the integers 1 to 11 in
                ' row order.
                row.Cells(0).Value = (row.Index + 1)
            Next
            ' This scrolls so the last row, index 10 (PROGRAM SONU), is in view. The guard avoids
            ' index -1 on an empty grid, which these fixed rows never produce.
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Identical to DAİRESEL_TAM_FREZELEME_G89 except for the cycle row's fifth entry, "20" instead
    ''' of "0".
    ''' </summary>
    Public Sub DAİRESEL_FREZELEME_G89()

        Dim LST As Collection = New Collection
        With DataGridView1
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))   'DAİRESEL FREZELEME DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))   'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))  'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))  'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "89", "", "40", "20", "-10", "", "8", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            .Rows.Clear()
            For Each ars As ArrayList In LST
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                row.Cells(0).Value = (row.Index + 1)
            Next
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Identical to DAİRESEL_FREZELEME_G89 except that the cycle code is "88".
    ''' </summary>
    Public Sub DİKDÖRTGEN_FREZELEME_G88()

        Dim LST As Collection = New Collection
        With DataGridView1
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))   'DİKDÖRTGEN FREZELEME DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))   'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))  'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))  'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "88", "", "40", "20", "-10", "", "8", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            .Rows.Clear()
            For Each ars As ArrayList In LST
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                row.Cells(0).Value = (row.Index + 1)
            Next
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' The cycle code is "87", and the cycle row's eighth entry is "20" where the G88 and G89
    ''' templates use "8".
    ''' </summary>
    Public Sub ÇANAK_FREZELEME_G87()

        Dim LST As Collection = New Collection
        With DataGridView1
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))   'ÇANAK FREZELEME DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))   'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))  'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))  'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "87", "", "40", "20", "-10", "", "20", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            .Rows.Clear()
            For Each ars As ArrayList In LST
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                row.Cells(0).Value = (row.Index + 1)
            Next
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' The cycle row keeps only "-10" in the sixth entry and "60" in the ninth, leaving the other
    ''' value entries blank.
    ''' </summary>
    Public Sub DELİK_DELME_DİPTE_BEKLEME_G85()

        Dim LST As Collection = New Collection
        With DataGridView1
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))   'DELİK DELME DİPTE BEKLEME DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))   'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))  'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))  'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "85", "", "", "", "-10", "", "", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            .Rows.Clear()
            For Each ars As ArrayList In LST
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                row.Cells(0).Value = (row.Index + 1)
            Next
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' The cycle row uses "-3" in the sixth entry and "0.1" in the eighth, a smaller value than any
    ''' other template here.
    ''' </summary>
    Public Sub DELİK_DELME_GAGALAMALI_G83()
        Dim LST As Collection = New Collection
        With DataGridView1
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))   'DELİK DELME G83 DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))   'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))  'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))  'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "83", "", "", "", "-3", "", "0.1", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            .Rows.Clear()
            For Each ars As ArrayList In LST
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                row.Cells(0).Value = (row.Index + 1)
            Next
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' This is the only cycle row that sets the seventh entry ("20") and gives "6" in the fourth
    ''' with "-4" in the sixth.
    ''' </summary>
    Public Sub DELİK_DELME_G86()
        Dim LST As Collection = New Collection
        With DataGridView1
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))   'DELİK DELME G86 DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))   'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))  'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))  'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "86", "", "6", "", "-4", "20", "0", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            .Rows.Clear()
            For Each ars As ArrayList In LST
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                row.Cells(0).Value = (row.Index + 1)
            Next
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' This is the sparsest cycle row, with only "-3" and "60" beside the code "81".
    ''' </summary>
    Public Sub DELİK_DELME_G81()
        Dim LST As Collection = New Collection
        With DataGridView1
            LST.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))   'DELİK DELME G81 DGV0
            LST.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))   'ÇALIŞMA DÜZLEMİ KOORDİNATLARI DGV1
            LST.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))  'FREZE TEZGAH BAŞ. KATSAYISI DGV2
            LST.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))  'DEVİR KATSAYISI                   DGV3
            LST.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))  'SOĞUTMA SIVISI                    DGV4
            LST.Add(New ArrayList(New String() {"", "00", "", "75", "40", "2", "", "", "", ""}))  'HAREKET KOD XY             DGV5
            LST.Add(New ArrayList(New String() {"", "81", "", "", "", "-3", "", "", "60", ""}))  'HAREKET KOD ZF              DGV6
            LST.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))  'HAREKET                       DGV7
            LST.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))  'DURDUR 01                        DGV8
            LST.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))  'DURDUR 02                        DGV9
            LST.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))  'PROGRAM SONU                    DGV10
            .Rows.Clear()
            For Each ars As ArrayList In LST
                .Rows.Add(ars.ToArray) ' bütün elemanları bir nesne setine koyuyoruz.
            Next

            For Each row As DataGridViewRow In .Rows
                row.Cells(0).Value = (row.Index + 1)
            Next
            If .Rows.Count > 0 Then
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
            End If
        End With
    End Sub
    Sub BTN55_ENTER_Click(sender As Object, e As EventArgs)
        ' sender is Object, so TEXT is resolved at run time. This handler is attached only to
        ' BTN55_ENTER, so the answer returned is that button's caption, "ENTER".
        CEVAP55 = sender.TEXT
        ' Closing FRM55 here ends ShowDialog in FRM55_SHOW, which then returns CEVAP55.
        FRM55.Close()
    End Sub
    ''' <summary>
    ''' DGV55 must already refer to a grid when this runs. Each call builds a new FRM55 and two new
    ''' buttons, but reuses that one grid and rebuilds its columns, rows and layout.
    ''' </summary>
    Function FRM55_SHOW() As String
        Dim BTN55_KAPAT As New Button
        Dim BTN55_ENTER As New Button
        ' DATAGRİDVİEW ÖZELLİKLERİ ÇAĞIRILIR

        ' GRİD NESNESİNE DEĞİŞKENLER VERİLİYOR
        DGV55.BorderStyle = BorderStyle.Fixed3D
        DGV55.BackgroundColor = Color.White
        ' Clearing the columns also empties the rows, so a repeat call starts again from the eight
        ' defaults below instead of appending a second set.
        DGV55.Columns.Clear()
        ' BAŞLIKLAR OLUŞTURULUYOR
        DGV55.Columns.Add("AÇIKLAMA", "AÇIKLAMA")
        DGV55.Columns.Add("DEĞERLER", "DEĞERLER")
        ' This is set before the rows are added because rows take their height from the template
        ' when they are created. Rows already present would keep their old height.
        DGV55.RowTemplate.MinimumHeight = 32
        ' VARSAYILAN SATIRLAR OLUŞTURULUYOR

        DGV55.Rows.Add(New Object() {"DELME ÇAPI", "8"})
        DGV55.Rows.Add(New Object() {"YUVARLAK KANAL ÇAPI", "40"})
        DGV55.Rows.Add(New Object() {"X", "0"})
        DGV55.Rows.Add(New Object() {"Y", "0"})
        DGV55.Rows.Add(New Object() {"DERİNLİK", "-4"})
        DGV55.Rows.Add(New Object() {"GENİŞLİK", "150"})
        DGV55.Rows.Add(New Object() {"YÜKSEKLİK", "80"})
        DGV55.Rows.Add(New Object() {"KALINLIK", "10"})

        ' KOLON BOYUTLARI OTOMATİK VERİLİYOR
        DGV55.Size = New Size(600, 300)
        DGV55.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' KULLANICI YENİ SATIR EKLEYEMESİN
        DGV55.AllowUserToAddRows = False
        ' KOPYALANAN VERİLERİN BAŞLIKLARI DA ALINSIN
        DGV55.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV55.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGV55.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV55.TopLeftHeaderCell.Value = "SIRA"
        DGV55.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For satir As Integer = 0 To DGV55.Rows.Count - 1   ' SATIR BAŞLIKLARINA SIRA NUMARASI YAZILIR
            ' Header numbers 1 to 8 follow the row order above, so inserting a default row
            ' renumbers every row after it.
            DGV55.Rows(satir).HeaderCell.Value = ((satir + 1).ToString)
        Next
        DGV55.RowHeadersWidth = 90

        ' The guard keeps an empty grid from being given index -1. Here there are always eight
        ' rows.
        If DGV55.Rows.Count > 0 Then
            DGV55.FirstDisplayedScrollingRowIndex = DGV55.Rows.Count - 1
        End If

        ' AÇIKLAMA KOLONU SADECE OKUNUR OLSUN DEDİK
        DGV55.Columns(0).ReadOnly = True

        ' AÇIKLAMA KOLONU GRİ TONUNA DÖNDÜ
        DGV55.Columns(0).DefaultCellStyle.BackColor = Color.WhiteSmoke
        DGV55.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

        ' KULLANICI İÇİN İLK GÖZÜKECEK GRİD HAZIRLANDI

        'CURRENT_CELL = İLK SATIRIN 1 KOLONUNU GÖSTERECEK
        DGV55.CurrentCell = DGV55(1, 0)

        ' FORMUMUZ OLUŞTURULUYOR, STİLLERİNE DİKKAT EDİN

        FRM55 = New Form
        ' With no automatic scaling, the pixel sizes and locations below stay as written, even
        ' with the 16-point font.
        FRM55.AutoScaleMode = AutoScaleMode.None
        FRM55.Font = New System.Drawing.Font("ARIAL", 16.0!)
        DGV55.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' The form size is computed before the grid is moved to 50,60 below, so it depends on
        ' where the grid already sits. At 0,0 this gives 600+0+100 by 300+0+150, a 700 x 450 form.
        ' Once an earlier call has left the grid at 50,60, the same line gives 750 x 510.
        FRM55.Size = New Size(DGV55.Width + DGV55.Left + 100, DGV55.Height + DGV55.Top + 150)

        FRM55.StartPosition = FormStartPosition.CenterParent
        FRM55.Text = "BİLGİ GİRİŞİ"
        BTN55_KAPAT.Text = "KAPAT"
        ' KAPAT has no Click handler of its own, so pressing it never writes CEVAP55.
        FRM55.CancelButton = BTN55_KAPAT
        BTN55_KAPAT.Location = New Point(50, 20)
        BTN55_KAPAT.Size = New Size(150, 30)

        BTN55_ENTER.Text = "ENTER"
        BTN55_ENTER.Size = New Size(150, 30)
        BTN55_ENTER.Location = New Point(220, 20)
        If Not FRM55.Contains(BTN55_KAPAT) Then FRM55.Controls.Add(BTN55_KAPAT)
        If Not FRM55.Contains(BTN55_ENTER) Then FRM55.Controls.Add(BTN55_ENTER)
        ' FRM55 is new on every call while DGV55 is kept, so this check is false. The previous
        ' dialog released the grid before it was disposed, so adding it places it on this one.
        If Not FRM55.Contains(DGV55) Then FRM55.Controls.Add(DGV55)

        DGV55.Location = New Point(50, 60)
        DGV55.Select()

        ' ENTER'E BASINCA OLAY HANGİ NESNE İÇİN OLSUN DİYE FONKSİYONU BURAYA YAZIYORUM
        RemoveHandler BTN55_ENTER.Click, AddressOf BTN55_ENTER_Click
        ' The button is new on every call, so the removal above finds nothing. Keeping the pair
        ' still guarantees a single subscription and one run of the handler per click.
        AddHandler BTN55_ENTER.Click, AddressOf BTN55_ENTER_Click


        ' ShowDialog blocks until the form closes. Only the ENTER handler writes CEVAP55, and this
        ' function clears it first. Closing any other way returns Nothing.
        CEVAP55 = Nothing
        FRM55.ShowDialog()
        ' The grid is kept for the next call, so it leaves the form before the form and its
        ' buttons are disposed.
        FRM55.Controls.Remove(DGV55)
        FRM55.Dispose()

        ' ENTER DÜĞMESİNE BASINCA DÜĞMENİN YAZISI DÖNDÜRÜLÜR
        Return CEVAP55
    End Function

End Class
