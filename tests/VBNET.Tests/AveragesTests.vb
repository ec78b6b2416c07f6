Imports System.Reflection

' Issue 10: grade averages, statistics and grids, each job through the form as the menu opens it.
Public Class AveragesTests

    ' Opens a form from the main menu (its default instance).
    Private Shared Function Open(Name As String) As Form
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = Name OrElse f.GetType().Name = Name)
    End Function

    ' Right-clicks the grid (the form builds its context menu then) and clicks the item.
    Private Shared Sub ContextMenu(Grid As DataGridView, Item As String)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
        Dim Strip As ContextMenuStrip = Grid.FindForm().GetType().GetProperty("ContextMenuStrip1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Grid.FindForm())
        Dim T = Strip.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = Item)
        Strip.Close()
        T.PerformClick()
    End Sub

    ' The grid's rows as text, cells joined by "|" (the new-row line left out).
    Private Shared Function Rows(Grid As DataGridView) As List(Of String)
        Return Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
            Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToList()
    End Function

    Private Shared Function Num(V As Object) As Double
        Return Math.Round(CDbl(V), 4)
    End Function

    <Fact>
    Public Sub GenelOrtalama_DGV_term_and_overall_averages()
        UI.Run(Sub()
                   Dim F = CType(Open("GENEL_ORTALAMA_HESAPLAMA_DGV"), GENEL_ORTALAMA_HESAPLAMA_DGV)
                   Dim G = F.DataGridView1
                   G.Rows.Clear()
                   G.Rows.Add("1", "A101", "X", "4", "AA")
                   G.Rows.Add("1", "A102", "Y", "2", "CC")
                   G.Rows.Add("2", "C201", "Z", "3", "BB")
                   G.Rows.Add("2", "C202", "W", "3", "DD")
                   F.Button2.PerformClick()
                   Dim R = F.DataGridView2.Rows
                   Assert.Equal({"1", "6", "3,3333"}, {R(0).Cells(0).Value, CStr(R(0).Cells(1).Value), CStr(Num(R(0).Cells(2).Value))})
                   Assert.Equal({"2", "6", "2"}, {R(1).Cells(0).Value, CStr(R(1).Cells(1).Value), CStr(Num(R(1).Cells(2).Value))})
                   Assert.Equal({"GENEL ORTALAMA", "12", "2,6667"}, {R(2).Cells(0).Value, CStr(R(2).Cells(1).Value), CStr(Num(R(2).Cells(2).Value))})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GenelOrtalama_DT_delete_and_insert_act_on_the_current_row_after_a_sort()
        UI.Run(Sub()
                   Dim F = CType(Open("GENEL_ORTALAMA_HESAPLAMA_DT"), GENEL_ORTALAMA_HESAPLAMA_DT)
                   Dim G = F.DataGridView1
                   Dim DT As DataTable = G.DataSource
                   DT.Rows.Clear()
                   DT.Rows.Add("1", "A101", "X", "4", "AA")
                   DT.Rows.Add("1", "A102", "Y", "2", "CC")
                   DT.Rows.Add("2", "C201", "Z", "3", "BB")
                   DT.Rows.Add("2", "C202", "W", "3", "DD")
                   F.Button2.PerformClick()
                   Assert.Equal(2.6667, Num(F.DataGridView2.Rows(2).Cells(2).Value))
                   G.CurrentCell = G(0, 0)
                   ContextMenu(G, "AZALAN SIRALA")
                   Dim Row = Function(Kodu As String) G.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = Kodu).Index
                   G.CurrentCell = G(0, Row("C201"))
                   ContextMenu(G, "DERS SİL")
                   Assert.Equal({"A101", "A102", "C202"}, DT.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(1))).ToArray())
                   G.CurrentCell = G(0, Row("A102"))
                   ContextMenu(G, "DERS_ÖNE_EKLE")
                   Assert.Equal({"A101", "", "A102", "C202"}, DT.Rows.Cast(Of DataRow)().Select(Function(r) If(r.IsNull(1), "", CStr(r(1)))).ToArray())
                   G.CurrentCell = G(0, Row("A101"))
                   ContextMenu(G, "DERS_ALTA_EKLE")
                   Assert.Equal(5, DT.Rows.Count)
                   Assert.True(DT.Rows(1).IsNull(1))
                   Assert.Equal("0", DT.Rows(1)("KREDİ"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Basari_DGV_scores_rank_the_applicants()
        UI.Run(Sub()
                   Dim F = CType(Open("BAŞARI_DGV"), BAŞARI_DGV)
                   F.Button2.PerformClick()
                   Dim R = Rows(F.DataGridView1)
                   Assert.Equal({"FATMA GÜNER", "MEHMET KAYA", "AHMET YILDIZ", "AYŞE GÜNDÜZ", "VELİ GÜNEY"}, R.Select(Function(x) x.Split("|"c)(0)).ToArray())
                   Assert.Equal({85, 67.5, 65.25, 62.5, 61.25}, R.Select(Function(x) CDbl(x.Split("|"c)(7))).ToArray())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Basari_DT_row_commands_act_on_the_current_row_of_the_sorted_view()
        UI.Run(Sub()
                   Dim F = CType(Open("BAŞARI_DT"), BAŞARI_DT)
                   Dim G = F.DataGridView1
                   Dim DT As DataTable = G.DataSource
                   F.Button2.PerformClick()
                   Assert.Equal({85, 67.5, 65.25, 62.5, 61.25}, Rows(G).Select(Function(x) CDbl(x.Split("|"c)(7))).ToArray())
                   G.CurrentCell = G(0, 0)
                   ContextMenu(G, "SATIR SİL")
                   Dim Names = Function() DT.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).OrderBy(Function(x) x).ToArray()
                   Assert.Equal({"AHMET YILDIZ", "AYŞE GÜNDÜZ", "MEHMET KAYA", "VELİ GÜNEY"}, Names())
                   G.CurrentCell = G(0, 0)
                   ContextMenu(G, "SATIR_SONA_TAŞI")
                   Assert.Equal({"AHMET YILDIZ", "AYŞE GÜNDÜZ", "MEHMET KAYA", "VELİ GÜNEY"}, Names())
                   G.ClearSelection()
                   G.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "AYŞE GÜNDÜZ").Cells(1).Selected = True
                   G.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "VELİ GÜNEY").Cells(2).Selected = True
                   ContextMenu(G, "SEÇİLİ SATIRLARI SİL")
                   Assert.Equal({"AHMET YILDIZ", "MEHMET KAYA"}, Names())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OgrenciOrtalama_changed_grade_gives_new_points_and_weighted_points()
        UI.Run(Sub()
                   Dim F = CType(Open("ÖĞRENCİ_ORTALAMA"), ÖĞRENCİ_ORTALAMA)
                   Dim G = F.DataGridView1
                   Dim R = G.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(4).Value) = "7").Index
                   G.CurrentCell = G(5, R)
                   G(5, R).Value = "AA"
                   G.CurrentCell = G(5, R + 1)
                   Assert.Equal({4.0, 28.0}, {CDbl(G(6, R).Value), CDbl(G(7, R).Value)})
                   G.CurrentCell = G(5, R)
                   G(5, R).Value = "FF"
                   G.CurrentCell = G(5, R + 1)
                   Assert.Equal({0.0, 0.0}, {CDbl(G(6, R).Value), CDbl(G(7, R).Value)})
                   F.Close()
               End Sub)
    End Sub
End Class
