' Builds a catalogue of reusable Visual Basic snippets kept as text: each function returns a fresh
' Collection whose first item is a one-element string array holding the snippet title, and each
' later item holds one source line, in order. None of the snippet code runs here; a caller reads
' the items in sequence to show or copy them. The functions share no state, so any call order
' works and each call gives a new Collection. Items holding an empty string separate parts of a
' snippet.
Imports VBNET.ModuleYardimciKodlar
Imports VBNET.ModuleExcel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Partial Public Class KODLAR
    Inherits Form

    ''' <summary>
    ''' Snippet that fills a one-column Double DataTable and groups its rows with a LINQ query into
    ''' value and Count pairs; with the nine rows listed, 9 gets count 3, 2 gets count 2, and 10, 3,
    ''' 4 and 7 get count 1 each.
    ''' </summary>
    Function DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA() As Collection
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA = New Collection
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dim Dt1 As New DataTable"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Columns.Add(""S1"", GetType(Double))"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""2"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""10"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""3"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""9"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""4"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""9"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""7"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""9"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dt1.Rows.Add(""2"")"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({""})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dim XX = From row In Dt1.Rows"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Group row By S1 = CType(row(""S1""), Double)"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Into Count()"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dim TOPLAMLAR = XX.ToList"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({""})
        ' The usage part copies each group into a two-item ArrayList of value then count, so A1
        ' ends with one pair per distinct value.
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"REM KULLANIMI"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Dim A1 As New ArrayList"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"For Each R In TOPLAMLAR"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"A1.Add(New ArrayList({R.S1, R.Count}))"})
        DATATABLE_GROUPBY_TOPLAMLARI_HESAPLAMA.Add({"Next"})
    End Function

    ''' <summary>
    ''' Snippet returning distance and direction from P1 to P2; for P1=(0,0), P2=(-1,1) it gives
    ''' DX=-1, DY=1, Atan(1)=π/4, the second-quadrant rule turns that into 3π/4, so DERECE=135 and
    ''' DISTANCE=√2.
    ''' </summary>
    Function POINT_DISTANCE_ANGLE_DERECE_DX_DY() As Collection
        POINT_DISTANCE_ANGLE_DERECE_DX_DY = New Collection
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"POINT_DISTANCE_ANGLE_DERECE_DX_DY"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"Function POINT_DISTANCE_ANGLE_DERECE_DX_DY(P1X As Double, P1Y As Double, P2X As Double, P2Y As Double) As ArrayList"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"Dim DISTANCE, ANGLE, DERECE, DX, DY As Double"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"DX = (P2X - P1X)"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"DY = (P2Y - P1Y)"})
        ' The reference angle is taken from absolute values and then placed in its quadrant by the
        ' lines below; when DX is 0 the Double division gives infinity, or NaN if DY is also 0,
        ' which is why the axis cases afterwards overwrite ANGLE.
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"ANGLE = Math.Abs(Math.Atan(Math.Abs(DY) / Math.Abs(DX)))"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DX > 0 And DY > 0 Then ANGLE = ANGLE"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DX < 0 And DY > 0 Then ANGLE = Math.PI - ANGLE"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DX < 0 And DY < 0 Then ANGLE = Math.PI + ANGLE"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DX > 0 And DY < 0 Then ANGLE = 2 * Math.PI - ANGLE"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DX = 0 And DY = 0 Then ANGLE = 0"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DX = 0 And DY < 0 Then ANGLE = 3 * Math.PI / 2"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DX = 0 And DY > 0 Then ANGLE = Math.PI / 2"})
        ' The axis lines come after the quadrant lines, so on an axis the last matching line wins;
        ' a point straight to the right ends with ANGLE=2π and DERECE=360, one straight below with
        ' 3π/2.
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DY = 0 And DX = 0 Then ANGLE = 0"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DY = 0 And DX < 0 Then ANGLE = Math.PI"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"If DY = 0 And DX > 0 Then ANGLE = 2 * Math.PI"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"DERECE = ANGLE * 180 / Math.PI"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"DISTANCE = Math.Sqrt(DX ^ 2 + DY ^ 2)"})
        ' The caller reads results by position: 0 distance, 1 radians, 2 degrees, 3 DX, 4 DY.
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"Return New ArrayList({DISTANCE, ANGLE, DERECE, DX, DY})"})
        POINT_DISTANCE_ANGLE_DERECE_DX_DY.Add({"End Function"})
    End Function

    ''' <summary>
    ''' Snippet for an in-place descending sort of Collection C1 on column ST1 of each item,
    ''' comparing every pair of 1-based positions R&lt;S and swapping when S holds the larger or an
    ''' equal value.
    ''' </summary>
    Function SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING() As Collection
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING = New Collection
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"REM *** AZALAN STRING SIRALAMA, C1 COLLECTION, S1 SIRALAMA SÜTUNU ***"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"Dim ST1 As Integer = 0, R1 As Object, S1 As Object, a1 As ArrayList"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"For R = 1 To C1.Count - 1"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"For S = R + 1 To C1.Count"})
        ' Putting both values in a two-item ArrayList and sorting it lets the default comparer
        ' decide order, so strings compare as text with culture rules; index 1 holds the larger.
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"a1 = New ArrayList({C1(S)(ST1), C1(R)(ST1)}) : a1.Sort()"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"If a1(1) = C1(S)(ST1) Then"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"R1 = C1(R) : S1 = C1(S)"})
        ' A Collection has no swap, so each item is inserted after its target position and the old
        ' item there removed; after the first pair S1 sits at R and position S is unchanged, so
        ' the second pair can use S directly.
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"C1.Add(S1, , , R) : C1.Remove(R)"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"C1.Add(R1, , , S) : C1.Remove(S)"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"End If"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"Next S"})
        SIRALA_COLLECTION_ARRAY_C1_AZALAN_STRING.Add({"Next R"})
    End Function
    ''' <summary>
    ''' Ascending counterpart of the sort above: the swap happens when S holds the smaller value,
    ''' tested through index 0 of the sorted pair.
    ''' </summary>
    Function SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING() As Collection
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING = New Collection
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"REM *** ARTAN STRING SIRALAMA, C1 COLLECTION, ST1 SIRALAMA SÜTUNU ***"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"Dim ST1 As Integer = 0, R1 As Object, S1 As Object, a1 As ArrayList"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"For R = 1 To C1.Count - 1"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"For S = R + 1 To C1.Count"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"a1 = New ArrayList({C1(S)(ST1), C1(R)(ST1)}) : a1.Sort()"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"If a1(0) = C1(S)(ST1) Then"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"R1 = C1(R) : S1 = C1(S)"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"C1.Add(S1, , , R) : C1.Remove(R)"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"C1.Add(R1, , , S) : C1.Remove(S)"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"End If"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"Next S"})
        SIRALA_COLLECTION_ARRAY_C1_ARTAN_STRING.Add({"Next R"})
    End Function

    ''' <summary>
    ''' Snippet counting how often each Double occurs, keyed by its text form, then sorting the
    ''' table by count, highest first; for input {2, 9, 9} the items are {"2",1} and {"9",2}, and
    ''' the sort moves "9" first.
    ''' </summary>
    Function COLLECTION_C1_ADET_SAYMA_TABLOSU()
        COLLECTION_C1_ADET_SAYMA_TABLOSU = New Collection
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"COLLECTION_C1_ADET_SAYMA_TABLOSU"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"Function COLLECTION_C1_ADET_SAYMA_TABLOSU(A1 As List(Of Double)) As Collection"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"REM ELEMAN ADETLERİNİ SAYMA TABLOSU"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"Dim C1 As New Collection"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"For Each R In A1"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"If C1.Contains(R) = False Then"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"C1.Add(New ArrayList({R.ToString, 0}), R.ToString)"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"End If"})
        ' The increment runs for new and existing keys alike, so a new entry starts at 0 and
        ' becomes 1 on its first occurrence.
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"C1(R.ToString)(1) = C1(R.ToString)(1) + 1"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"Next"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"REM COLLECTION AZALAN SIRALAMA S1 ve S2 SIRALAMA SÜTUNLARI"})
        ' ST1 and ST2 both name column 1, so the two nested tests compare the same count and a
        ' swap needs S's count to be strictly larger.
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"Dim ST1 As Integer = 1, ST2 As Integer = 1, R1 As Object, S1 As Object"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"For R = 1 To C1.Count - 1"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"For S = R + 1 To C1.Count"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"If C1(S)(ST1) > C1(R)(ST1) Then"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"If C1(S)(ST2) > C1(R)(ST2) Then"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"R1 = C1(R) : S1 = C1(S)"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"C1.Add(S1, , , R) : C1.Remove(R)"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"C1.Add(R1, , , S) : C1.Remove(S)"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"End If"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"End If"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"Next S"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"Next R"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"Return C1"})
        COLLECTION_C1_ADET_SAYMA_TABLOSU.Add({"End Function"})
    End Function

    ''' <summary>
    ''' Snippet that asks for a count, a minimum and a maximum (defaults 20, 0 and 10) and returns
    ''' that many random values; Rnd gives a value in [0,1), scaled into the range and rounded to
    ''' four decimals, so 0.123456 with range 0 to 10 becomes 1.2346.
    ''' </summary>
    Function RASTGELE_ARADA_DOUBLE()
        RASTGELE_ARADA_DOUBLE = New Collection
        RASTGELE_ARADA_DOUBLE.Add({"RASTGELE_ARADA_DOUBLE"})
        RASTGELE_ARADA_DOUBLE.Add({"Function RASTGELE_ARADA_DOUBLE() As List(Of Double)"})
        RASTGELE_ARADA_DOUBLE.Add({"Dim ADET As Integer = InputBox(""SAYI ADEDİ?"", ""BİLGİ GİRİŞİ"", 20)"})
        RASTGELE_ARADA_DOUBLE.Add({"Dim ENKÜÇÜK As Integer = InputBox(""ENKÜÇÜK SAYI?"", ""BİLGİ GİRİŞİ"", 0)"})
        RASTGELE_ARADA_DOUBLE.Add({"Dim ENBÜYÜK As Integer = InputBox(""ENBÜYÜK SAYI?"", ""BİLGİ GİRİŞİ"", 10)"})
        RASTGELE_ARADA_DOUBLE.Add({"Dim A1 As New List(Of Double)"})
        RASTGELE_ARADA_DOUBLE.Add({"For R = 1 To ADET"})
        RASTGELE_ARADA_DOUBLE.Add({"A1.Add(Math.Round((Rnd() * (ENBÜYÜK - ENKÜÇÜK) + ENKÜÇÜK), 4))"})
        RASTGELE_ARADA_DOUBLE.Add({"Next"})
        RASTGELE_ARADA_DOUBLE.Add({"Return A1"})
        RASTGELE_ARADA_DOUBLE.Add({"End Function"})
    End Function

    ''' <summary>
    ''' Whole-number variant of the same snippet; results are still stored as Double, and Math.Round
    ''' without digits rounds halves to the nearest even number, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Function RASTGELE_ARADA_INTEGER()
        RASTGELE_ARADA_INTEGER = New Collection
        RASTGELE_ARADA_INTEGER.Add({"RASTGELE_ARADA_INTEGER"})
        RASTGELE_ARADA_INTEGER.Add({"Function RASTGELE_ARADA_INTEGER() As List(Of Double)"})
        RASTGELE_ARADA_INTEGER.Add({"Dim ADET As Integer = InputBox(""SAYI ADEDİ?"", ""BİLGİ GİRİŞİ"", 20)"})
        RASTGELE_ARADA_INTEGER.Add({"Dim ENKÜÇÜK As Integer = InputBox(""ENKÜÇÜK SAYI?"", ""BİLGİ GİRİŞİ"", 0)"})
        RASTGELE_ARADA_INTEGER.Add({"Dim ENBÜYÜK As Integer = InputBox(""ENBÜYÜK SAYI?"", ""BİLGİ GİRİŞİ"", 10)"})
        RASTGELE_ARADA_INTEGER.Add({"Dim A1 As New List(Of Double)"})
        RASTGELE_ARADA_INTEGER.Add({"For R = 1 To ADET"})
        RASTGELE_ARADA_INTEGER.Add({"A1.Add(Math.Round((Rnd() * (ENBÜYÜK - ENKÜÇÜK) + ENKÜÇÜK)))"})
        RASTGELE_ARADA_INTEGER.Add({"Next"})
        RASTGELE_ARADA_INTEGER.Add({"Return A1"})
        RASTGELE_ARADA_INTEGER.Add({"End Function"})
    End Function

End Class
