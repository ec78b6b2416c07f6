Imports System.Reflection

' Grade averages, statistics and grids, each job through the form as the menu opens it.
Public Class AveragesTests

    ' Opens a form from the main menu (its default instance).
    Private Shared Function Open(Name As String) As Form
        ' Every form under test is opened the way a user would open it: its name is selected in
        ' the menu form's ListBox1, and Button26 is clicked. The form is then found by its Name or
        ' its type name, because the two need not match. First throws if no open form has either
        ' name, so a menu entry that opens nothing fails the test here.
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = Name OrElse f.GetType().Name = Name)
    End Function

    ' Right-clicks the grid (the form builds its context menu then) and clicks the item.
    Private Shared Sub ContextMenu(Grid As DataGridView, Item As String)
        ' OnMouseDown is protected, so it is reached through reflection on Control. It is invoked
        ' with a right-button MouseEventArgs, which lets the form's own mouse-down handling build
        ' the menu items before the strip is read.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
        ' The strip is read through the form's non-public ContextMenuStrip1 property instead of
        ' Grid.ContextMenuStrip. It is the same object the mouse-down code filled.
        Dim Strip As ContextMenuStrip = Grid.FindForm().GetType().GetProperty("ContextMenuStrip1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Grid.FindForm())
        Dim T = Strip.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = Item)
        ' The item is looked up by its exact Text, and First throws for a misspelled caption.
        ' Closing the strip before PerformClick leaves no open strip behind once the item's
        ' handler has run.
        Strip.Close()
        T.PerformClick()
    End Sub

    ' The grid's rows as text, cells joined by "|" (the new-row line left out).
    Private Shared Function Rows(Grid As DataGridView) As List(Of String)
        ' Convert.ToString turns both Nothing and DBNull cells into "". An all-empty row of eight
        ' cells therefore comes out as "|||||||", and the tests below compare against that.
        Return Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
            Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToList()
    End Function

    ' The file dialogs open in a test folder of their own (Mono remembers the last folder), without the file.
    Private Shared Sub InFolder(Save As FileDialog, Open As FileDialog, File As String)
        ' Every test that uses files works in the same temp subfolder. CreateDirectory does
        ' nothing when the folder already exists.
        Dim D = IO.Path.Combine(IO.Path.GetTempPath(), "AveragesTests")
        IO.Directory.CreateDirectory(D)
        ' File.Delete raises no error when the file is absent, so the first run needs no special
        ' case. Later runs start without the file left by an earlier run.
        IO.File.Delete(IO.Path.Combine(D, File))
        Save.InitialDirectory = D
        Open.InitialDirectory = D
    End Sub

    ''' <summary>
    ''' CDbl parses a string in the current culture, and rounding to four places gives stable text.
    ''' For example 20/6 becomes 3,3333 when CStr is applied under a comma-decimal culture, which
    ''' the asserted strings below assume.
    ''' </summary>
    Private Shared Function Num(V As Object) As Double
        Return Math.Round(CDbl(V), 4)
    End Function

    <Fact>
    Public Sub GenelOrtalama_DGV_term_and_overall_averages()
        UI.Run(Sub()
                   Dim F = CType(Open("GENEL_ORTALAMA_HESAPLAMA_DGV"), GENEL_ORTALAMA_HESAPLAMA_DGV)
                   Dim G = F.DataGridView1
                   G.Rows.Clear()
                   ' Each row holds term, course code, name, credit and letter grade. Term 1 has
                   ' credits 4 and 2, and term 2 has credits 3 and 3.
                   G.Rows.Add("1", "A101", "X", "4", "AA")
                   G.Rows.Add("1", "A102", "Y", "2", "CC")
                   G.Rows.Add("2", "C201", "Z", "3", "BB")
                   G.Rows.Add("2", "C202", "W", "3", "DD")
                   F.Button2.PerformClick()
                   Dim R = F.DataGridView2.Rows
                   ' Term 1: with AA worth 4 and CC worth 2, the points are 4·4+2·2=20 over 6
                   ' credits, which gives 3,3333. Term 2: (3·3+1·3)/6=2 for BB and DD. The overall
                   ' row is (20+12)/12=2,6667 over all 12 credits.
                   Assert.Equal({"1", "6", "3,3333"}, {R(0).Cells(0).Value, CStr(R(0).Cells(1).Value), CStr(Num(R(0).Cells(2).Value))})
                   Assert.Equal({"2", "6", "2"}, {R(1).Cells(0).Value, CStr(R(1).Cells(1).Value), CStr(Num(R(1).Cells(2).Value))})
                   Assert.Equal({"GENEL ORTALAMA", "12", "2,6667"}, {R(2).Cells(0).Value, CStr(R(2).Cells(1).Value), CStr(Num(R(2).Cells(2).Value))})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GenelOrtalama_DGV_sorts_grade_points_by_value_and_deletes_the_current_row()
        UI.Run(Sub()
                   Dim F = CType(Open("GENEL_ORTALAMA_HESAPLAMA_DGV"), GENEL_ORTALAMA_HESAPLAMA_DGV)
                   Dim G = F.DataGridView1
                   G.Rows.Clear()
                   G.Rows.Add("1", "A101", "X", "4", "BB")
                   G.Rows.Add("1", "A102", "Y", "2", "BA")
                   G.Rows.Add("1", "A103", "Z", "3", "AB")
                   F.Button2.PerformClick()
                   ' Column 5 is filled by Button2 from the grades. The current cell is placed on
                   ' row 0 (A101) so that the sort and the delete that follow act on a known row.
                   G.CurrentCell = G(5, 0)
                   ContextMenu(G, "AZALAN SIRALA")
                   ' The rows end up ordered A103, A102, A101. A descending text sort of the
                   ' grades would have put BB (A101) first, so the order shows the sort is by
                   ' column 5's values.
                   Assert.Equal({"A103", "A102", "A101"}, Rows(G).Select(Function(x) x.Split("|"c)(1)).ToArray())
                   ' The current row follows A101 to the bottom during the sort, so the delete
                   ' removes A101 and not whichever row now sits at index 0.
                   ContextMenu(G, "DERS SİL")
                   Assert.Equal({"A103", "A102"}, Rows(G).Select(Function(x) x.Split("|"c)(1)).ToArray())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GenelOrtalama_DT_delete_and_insert_act_on_the_current_row_after_a_sort()
        UI.Run(Sub()
                   Dim F = CType(Open("GENEL_ORTALAMA_HESAPLAMA_DT"), GENEL_ORTALAMA_HESAPLAMA_DT)
                   Dim G = F.DataGridView1
                   ' This form is bound to a DataTable, so rows are added to the table. The grid
                   ' only shows them through its sortable view.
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
                   ' After a sort, view indexes no longer match DataTable order, so each target
                   ' row is located in the grid by its course code (column 1).
                   Dim Row = Function(Kodu As String) G.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = Kodu).Index
                   G.CurrentCell = G(0, Row("C201"))
                   ContextMenu(G, "DERS SİL")
                   ' DT is in insertion order, so the result shows that C201 was removed from the
                   ' table even though it was found through the sorted view.
                   Assert.Equal({"A101", "A102", "C202"}, DT.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(1))).ToArray())
                   G.CurrentCell = G(0, Row("A102"))
                   ContextMenu(G, "DERS_ÖNE_EKLE")
                   ' The blank row is inserted in front of A102 in table order, at DT index 1,
                   ' even though A102 was located by its position in the sorted view.
                   Assert.Equal({"A101", "", "A102", "C202"}, DT.Rows.Cast(Of DataRow)().Select(Function(r) If(r.IsNull(1), "", CStr(r(1)))).ToArray())
                   G.CurrentCell = G(0, Row("A101"))
                   ContextMenu(G, "DERS_ALTA_EKLE")
                   ' Inserting below A101 also lands at DT index 1. The former blank row moves to
                   ' index 2, making five rows.
                   Assert.Equal(5, DT.Rows.Count)
                   Assert.True(DT.Rows(1).IsNull(1))
                   ' A freshly inserted row has no course code (DBNull), but its KREDİ column
                   ' already holds "0".
                   Assert.Equal("0", DT.Rows(1)("KREDİ"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Basari_DGV_scores_rank_the_applicants()
        UI.Run(Sub()
                   Dim F = CType(Open("BAŞARI_DGV"), BAŞARI_DGV)
                   ' Only Button2 is clicked, so the ranking is computed from the rows the form
                   ' starts with.
                   F.Button2.PerformClick()
                   Dim R = Rows(F.DataGridView1)
                   Assert.Equal({"FATMA GÜNER", "MEHMET KAYA", "AHMET YILDIZ", "AYŞE GÜNDÜZ", "VELİ GÜNEY"}, R.Select(Function(x) x.Split("|"c)(0)).ToArray())
                   ' Column 7 is the weighted score. For FATMA, 90·25%+80·25%+85·50% =
                   ' 22,5+20+42,5 = 85, and the weights sit in columns 2, 4 and 6.
                   Assert.Equal({85, 67.5, 65.25, 62.5, 61.25}, R.Select(Function(x) CDbl(x.Split("|"c)(7))).ToArray())
                   ' VELİ's ALES 78,3 gives 62,9, which ranks above AYŞE's 62,5.
                   F.DataGridView1(5, 4).Value = "78,3"
                   ' The score is recalculated after the ALES cell (column 5) of row 4 is edited.
                   ' The two lowest names must then change places.
                   F.Button2.PerformClick()
                   Assert.Equal({"VELİ GÜNEY", "AYŞE GÜNDÜZ"}, Rows(F.DataGridView1).Skip(3).Select(Function(x) x.Split("|"c)(0)).ToArray())
                   F.Close()
               End Sub)
    End Sub

    ' A row moved up after random scores keeps its numbers, so the column still sorts (a moved value that became text threw).
    <Fact>
    Public Sub Basari_DGV_row_moved_up_after_random_scores_still_sorts()
        UI.Run(Sub()
                   Dim F = CType(Open("BAŞARI_DGV"), BAŞARI_DGV)
                   Try
                       Dim G = F.DataGridView1
                       ' Button1 replaces the scores with random values, as the test name says.
                       ' The sort below must therefore hold for any values.
                       F.Button1.PerformClick()
                       ' Row 2 is moved up, so its cells travel to row 1 before column 1 is
                       ' sorted.
                       G.CurrentCell = G(1, 2)
                       ContextMenu(G, "SATIR_YUKARI_TAŞI")
                       G.CurrentCell = G(1, 0)
                       ContextMenu(G, "AZALAN SIRALA")
                       ' Column 1 is parsed as Double row by row. Comparing it with its own
                       ' descending order checks that the sort is numeric on every row, including
                       ' the moved one.
                       Dim V = Rows(G).Select(Function(x) CDbl(x.Split("|"c)(1))).ToList()
                       Assert.Equal(V.OrderByDescending(Function(x) x), V)
                       ' With every row deleted there is no current row; a row is still added above or below.
                       ContextMenu(G, "TÜM SATIRLARI SİL")
                       ContextMenu(G, "SATIR_ALTA_EKLE")
                       ContextMenu(G, "TÜM SATIRLARI SİL")
                       ContextMenu(G, "SATIR_ÖNE_EKLE")
                       ContextMenu(G, "SATIR_ALTA_EKLE")
                       ' The sequence is delete all, add one, delete all, then add above and
                       ' below. It ends at two rows, so each add command works with no current
                       ' row.
                       Assert.Equal(2, G.Rows.Count)
                   Finally
                       F.Close()
                   End Try
               End Sub)
    End Sub

    ' An empty row scores 0, also after a save and reload (its empty fields come back as "") and with a cleared cell (DBNull).
    <Fact>
    Public Sub Basari_DGV_empty_row_scores_zero_after_save_and_reload()
        Dim D = IO.Path.Combine(IO.Path.GetTempPath(), "AveragesTests")
        IO.Directory.CreateDirectory(D)
        IO.File.Delete(IO.Path.Combine(D, "DOSYA.TXT"))
        ' The save path is preset in the registry under the form's own key and points into the
        ' test folder. Saving and opening therefore both use DOSYA.TXT there.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\BAŞARI_DGV", "SaveFileDialog1.FileName", IO.Path.Combine(D, "DOSYA.TXT"))
        UI.Answer(Sub()
                      Dim F = CType(Open("BAŞARI_DGV"), BAŞARI_DGV)
                      Try
                          Dim G = F.DataGridView1
                          G.CurrentCell = G(0, 0)
                          ' A blank row is inserted in front of row 0. The rows read back after
                          ' the save and reload include it.
                          ContextMenu(G, "SATIR_ÖNE_EKLE")
                          F.KAYDETToolStripMenuItem.PerformClick()
                          F.AÇToolStripMenuItem.PerformClick()
                          ' Row 1 is MEHMET KAYA, since the blank row took index 0. His first
                          ' score (40) is cleared, so only 80·25%+75·50% = 20+37,5 = 57,5 is left.
                          G(1, 1).Value = DBNull.Value
                          F.Button2.PerformClick()
                          ' MEHMET drops from 67,5 to fourth place with 57,5. The blank row scores
                          ' 0 and sorts last.
                          Assert.Equal({"FATMA GÜNER|85", "AHMET YILDIZ|65,25", "AYŞE GÜNDÜZ|62,5", "VELİ GÜNEY|61,25", "MEHMET KAYA|57,5", "|0"},
                                       Rows(G).Select(Function(x) x.Split("|"c)(0) & "|" & x.Split("|"c)(7)))
                      Finally
                          F.Close()
                          ' The file is removed inside Finally, so a failed assertion does not
                          ' leave DOSYA.TXT for the next run.
                          IO.File.Delete(IO.Path.Combine(D, "DOSYA.TXT"))
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub Basari_DT_row_commands_act_on_the_current_row_of_the_sorted_view()
        UI.Run(Sub()
                   Dim F = CType(Open("BAŞARI_DT"), BAŞARI_DT)
                   Dim G = F.DataGridView1
                   Dim DT As DataTable = G.DataSource
                   F.Button2.PerformClick()
                   ' These are the same five scores as the grid variant, in descending order after
                   ' Button2.
                   Assert.Equal({85, 67.5, 65.25, 62.5, 61.25}, Rows(G).Select(Function(x) CDbl(x.Split("|"c)(7))).ToArray())
                   ' A row moved up or down in the sorted view keeps its own score (the swap wrote scores to the re-sorted rows).
                   Dim Top2 = {"FATMA GÜNER|90|25|80|25|85|50|85", "MEHMET KAYA|40|25|80|25|75|50|67,5"}
                   G.CurrentCell = G(0, 1)
                   ContextMenu(G, "SATIR_YUKARI_TAŞI")
                   ' Moving MEHMET (view row 1) up keeps both rows' cells intact. Because the view
                   ' is sorted by score, FATMA is still shown first.
                   Assert.Equal(Top2, Rows(G).Take(2))
                   G.CurrentCell = G(0, 0)
                   ContextMenu(G, "SATIR_AŞAĞI_TAŞI")
                   Assert.Equal(Top2, Rows(G).Take(2))
                   G.CurrentCell = G(0, 0)
                   ' Row 0 of the sorted view is FATMA, so she is the row removed from the
                   ' DataTable.
                   ContextMenu(G, "SATIR SİL")
                   ' Names are sorted before comparison, so these checks test which rows exist and
                   ' not the order the commands leave.
                   Dim Names = Function() DT.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).OrderBy(Function(x) x).ToArray()
                   Assert.Equal({"AHMET YILDIZ", "AYŞE GÜNDÜZ", "MEHMET KAYA", "VELİ GÜNEY"}, Names())
                   G.CurrentCell = G(0, 0)
                   ' Moving the current row to the end must not drop or duplicate any row of the
                   ' table.
                   ContextMenu(G, "SATIR_SONA_TAŞI")
                   Assert.Equal({"AHMET YILDIZ", "AYŞE GÜNDÜZ", "MEHMET KAYA", "VELİ GÜNEY"}, Names())
                   G.ClearSelection()
                   ' One selected cell in each of two different rows is enough to select those
                   ' rows for deletion. The cells are in different columns on purpose.
                   G.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "AYŞE GÜNDÜZ").Cells(1).Selected = True
                   G.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "VELİ GÜNEY").Cells(2).Selected = True
                   ContextMenu(G, "SEÇİLİ SATIRLARI SİL")
                   Assert.Equal({"AHMET YILDIZ", "MEHMET KAYA"}, Names())
                   ' With every row deleted there is no current row; a row is still added above or below.
                   ContextMenu(G, "TÜM SATIRLARI SİL")
                   ContextMenu(G, "SATIR_ALTA_EKLE")
                   ContextMenu(G, "TÜM SATIRLARI SİL")
                   ContextMenu(G, "SATIR_ÖNE_EKLE")
                   ContextMenu(G, "SATIR_ALTA_EKLE")
                   ' DT.Rows.Count counts only table rows, unlike the grid's Rows.Count, so the
                   ' two added rows are counted exactly.
                   Assert.Equal(2, DT.Rows.Count)
                   F.Close()
               End Sub)
    End Sub

    ' A new (empty) row moved up or down swaps with its neighbour (its empty cells made the String swap throw), and scores 0.
    <Fact>
    Public Sub Basari_DT_new_empty_row_moves_up_and_down()
        UI.Run(Sub()
                   Dim F = CType(Open("BAŞARI_DT"), BAŞARI_DT)
                   Try
                       Dim G = F.DataGridView1
                       G.CurrentCell = G(0, 1)
                       ' A blank row goes in at view index 1, giving MEHMET, blank, AYŞE, VELİ.
                       ContextMenu(G, "SATIR_ÖNE_EKLE")
                       G.CurrentCell = G(0, 2)
                       ' Row 2 (AYŞE) is moved up past the blank row, so the swap has to handle
                       ' DBNull cells on one side.
                       ContextMenu(G, "SATIR_YUKARI_TAŞI")
                       Assert.Equal({"MEHMET KAYA", "AYŞE GÜNDÜZ", "", "VELİ GÜNEY"}, Rows(G).Take(4).Select(Function(x) x.Split("|"c)(0)))
                       G.CurrentCell = G(0, 1)
                       ' Row 1 (AYŞE again) is moved back down past the blank row.
                       ContextMenu(G, "SATIR_AŞAĞI_TAŞI")
                       Assert.Equal({"MEHMET KAYA", "", "AYŞE GÜNDÜZ", "VELİ GÜNEY"}, Rows(G).Take(4).Select(Function(x) x.Split("|"c)(0)))
                       ' AYŞE keeps every input cell. Her result still reads 0 because Button2 has
                       ' not run in this test; her cells give 62,5 once it does.
                       Assert.Equal("AYŞE GÜNDÜZ|50|25|70|25|65|50|0", Rows(G)(2))
                       ' The empty row scores 0 (its empty cells made the calculation throw).
                       F.Button2.PerformClick()
                       ' After Button2 sorts by score, the blank row is last and its result is 0.
                       Assert.Equal("|0", Rows(G).Last().Split("|"c)(0) & "|" & Rows(G).Last().Split("|"c)(7))
                   Finally
                       F.Close()
                   End Try
               End Sub)
    End Sub

    ' A file saved with an empty row (its BAŞARI written as an empty field) opens again, and that row scores 0.
    <Fact>
    Public Sub Basari_DT_empty_row_saved_and_opened_again()
        Dim D = IO.Path.Combine(IO.Path.GetTempPath(), "AveragesTests")
        IO.Directory.CreateDirectory(D)
        IO.File.Delete(IO.Path.Combine(D, "NOTLAR.TXT"))
        IO.File.Delete(IO.Path.Combine(D, "DOSYA.TXT"))
        ' NOTLAR.TXT is preset as this form's save name, and DIZIN1 under the VB1 key is pointed
        ' at the same test folder.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\BAŞARI_DT", "SaveFileDialog1.FileName", IO.Path.Combine(D, "NOTLAR.TXT"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", D)
        UI.Answer(Sub()
                      Dim F = CType(Open("BAŞARI_DT"), BAŞARI_DT)
                      Try
                          Dim G = F.DataGridView1
                          G.CurrentCell = G(0, 0)
                          ContextMenu(G, "SATIR_ÖNE_EKLE")
                          F.KAYDETToolStripMenuItem.PerformClick()
                          ' The save in this test produces DOSYA.TXT, so the file is copied to
                          ' NOTLAR.TXT, the name the open command is set up to read.
                          IO.File.Copy(IO.Path.Combine(D, "DOSYA.TXT"), IO.Path.Combine(D, "NOTLAR.TXT"))
                          F.AÇToolStripMenuItem.PerformClick()
                          ' The reloaded blank row has eight empty cells. MEHMET's result is still
                          ' 0 because no calculation ran before the save.
                          Assert.Equal({"|||||||", "MEHMET KAYA|40|25|80|25|75|50|0"}, Rows(G).Take(2))
                          F.Button2.PerformClick()
                          Assert.Equal("|0", Rows(G).Last().Split("|"c)(0) & "|" & Rows(G).Last().Split("|"c)(7))
                      Finally
                          F.Close()
                          IO.File.Delete(IO.Path.Combine(D, "DOSYA.TXT"))
                          IO.File.Delete(IO.Path.Combine(D, "NOTLAR.TXT"))
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub OgrenciOrtalama_changed_grade_gives_new_points_and_weighted_points()
        UI.Run(Sub()
                   Dim F = CType(Open("ÖĞRENCİ_ORTALAMA"), ÖĞRENCİ_ORTALAMA)
                   Dim G = F.DataGridView1
                   ' The row is found by its credit of 7 in column 4, not by index, so the test
                   ' does not depend on row order.
                   Dim R = G.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(4).Value) = "7").Index
                   G.CurrentCell = G(5, R)
                   G(5, R).Value = "AA"
                   ' Moving the current cell to the next row ends the edit before columns 6 and 7
                   ' are read. R+1 must therefore exist below the credit-7 row.
                   G.CurrentCell = G(5, R + 1)
                   ' AA gives 4 points, and 4 multiplied by the credit of 7 gives 28 weighted
                   ' points.
                   Assert.Equal({4.0, 28.0}, {CDbl(G(6, R).Value), CDbl(G(7, R).Value)})
                   G.CurrentCell = G(5, R)
                   G(5, R).Value = "FF"
                   G.CurrentCell = G(5, R + 1)
                   ' FF gives 0 points, so the weighted points are 0 as well.
                   Assert.Equal({0.0, 0.0}, {CDbl(G(6, R).Value), CDbl(G(7, R).Value)})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SumCountAverageMinMax_per_city_from_grid_and_table()
        UI.Run(Sub()
                   Dim F = CType(Open("DGV1_SUM_COUNT_AVERAGE_MIN_MAX"), DGV1_SUM_COUNT_AVERAGE_MIN_MAX)
                   F.Button1.PerformClick()
                   ' Each row is city, count, average age, minimum salary, maximum salary, salary
                   ' sum and average salary. For BİLECİK, 29112/5 = 5822,4.
                   Assert.Equal({"BİLECİK|5|25,4|3087|7467|29112|5822,4", "ZONGULDAK|5|28,8|1115|10077|27621|5524,2"}, Rows(F.DataGridView2))
                   F.Close()
                   Dim T = CType(Open("DT1_SUM_COUNT_AVERAGE_MIN_MAX"), DT1_SUM_COUNT_AVERAGE_MIN_MAX)
                   T.Button1.PerformClick()
                   ' The DataTable variant starts with different data, so its figures differ from
                   ' the grid variant's.
                   Assert.Equal({"BİLECİK|5|26,4|2744|8588|30908|6181,6", "ZONGULDAK|5|29,4|3558|9152|28899|5779,8"}, Rows(T.DataGridView2))
                   T.Close()
               End Sub)
    End Sub

    ' In the grid variant too: a salary of 0 is counted, and a row with a text age is skipped (CDbl threw on it).
    <Fact>
    Public Sub SumCountAverageMinMax_DGV_counts_a_zero_salary_and_skips_a_row_with_a_text_age()
        UI.Run(Sub()
                   Dim F = CType(Open("DGV1_SUM_COUNT_AVERAGE_MIN_MAX"), DGV1_SUM_COUNT_AVERAGE_MIN_MAX)
                   Try
                       F.DataGridView1.Rows.Add("STAJYER", "BİLECİK", "212 00 00", "30", "0", "1.01.2024")
                       F.DataGridView1.Rows.Add("YENİ", "ZONGULDAK", "212 00 01", "otuz", "1000", "1.01.2024")
                       F.Button1.PerformClick()
                       ' In this variant ZONGULDAK is asserted at index 0. Its figures are
                       ' unchanged, because the added row with age "otuz" is not counted.
                       Assert.Equal("ZONGULDAK|5|28,8|1115|10077|27621|5524,2", Rows(F.DataGridView2)(0))
                       ' BİLECİK gains the salary-0 row. That gives six rows, minimum 0, sum
                       ' 29112+0, average 29112/6 = 4852, and average age (25,4·5+30)/6 = 26,1666…
                       Assert.Matches("^BİLECİK\|6\|26,1\d*\|0\|7467\|29112\|4852$", Rows(F.DataGridView2)(1))
                   Finally
                       F.Close()
                   End Try
               End Sub)
    End Sub

    ' The grid numbers its ten records 1 to 10 and shows no numbered new-row line (True in DGV1_SETUP left one, numbered 11).
    <Fact>
    Public Sub SumCountAverageMinMax_DGV_numbers_the_ten_records_only()
        UI.Run(Sub()
                   Dim F = CType(Open("DGV1_SUM_COUNT_AVERAGE_MIN_MAX"), DGV1_SUM_COUNT_AVERAGE_MIN_MAX)
                   Try
                       ' Exactly ten header values are expected. A numbered new-row line would add
                       ' an eleventh value and fail the comparison.
                       Assert.Equal(Enumerable.Range(1, 10).Select(Function(i) CStr(i)), F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.HeaderCell.Value)))
                   Finally
                       F.Close()
                   End Try
               End Sub)
    End Sub

    ' A salary of 0 is counted; a row without age or salary is skipped, for all cities and for one city.
    <Fact>
    Public Sub SumCountAverageMinMax_DT_counts_a_zero_salary_and_skips_a_row_without_numbers()
        UI.Run(Sub()
                   Dim T = CType(Open("DT1_SUM_COUNT_AVERAGE_MIN_MAX"), DT1_SUM_COUNT_AVERAGE_MIN_MAX)
                   Try
                       Dim DT As DataTable = T.DataGridView1.DataSource
                       DT.Rows.Add("STAJYER", "BİLECİK", "212 00 00", "30", "0", "1.01.2024")
                       ' This row has only name and city, so age and salary are empty.
                       DT.Rows.Add("YENİ", "ZONGULDAK")
                       T.Button1.PerformClick()
                       Dim City = Function(Name As String) Rows(T.DataGridView2).First(Function(x) x.StartsWith(Name & "|"))
                       ' Average age is (26,4·5+30)/6 = 27. The salary average 30908/6 has no
                       ' short form, so only the start of the row is checked.
                       Assert.StartsWith("BİLECİK|6|27|0|8588|30908|", City("BİLECİK"))
                       Assert.Equal("ZONGULDAK|5|29,4|3558|9152|28899|5779,8", City("ZONGULDAK"))
                       T.ComboBox1.SelectedIndex = 1
                       ' Selecting index 1 alone recalculates the grid for ZONGULDAK only. No
                       ' button is clicked.
                       Assert.Equal({"ZONGULDAK|5|29,4|3558|9152|28899|5779,8"}, Rows(T.DataGridView2))
                       T.ComboBox1.SelectedIndex = 0
                       ' Index 0 shows BİLECİK alone, with the salary-0 row counted in its six.
                       Assert.StartsWith("BİLECİK|6|", Rows(T.DataGridView2).Single())
                   Finally
                       T.Close()
                   End Try
               End Sub)
    End Sub

    ' The four LINQ variants (ArrayList, Collection, grid rows, bound DataTable) rank the same two students.
    <Theory>
    <InlineData("ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA")>
    <InlineData("COLLECTION_GENEL_ORTALAMA_HESAPLAMA1")>
    <InlineData("DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA")>
    <InlineData("DT1_GENEL_ORTALAMA_HESAPLAMA")>
    <InlineData("COLLECTION_GENEL_ORTALAMA_HESAPLAMA_OLD")>
    Public Sub Linq_weighted_average_per_student_highest_first(Name As String)
        UI.Run(Sub()
                   Dim F = Open(Name)
                   ' The five forms are different types, so Button1 and DataGridView2 are found by
                   ' control name.
                   CType(UI.AllControls(F).First(Function(c) c.Name = "Button1"), Button).PerformClick()
                   Dim G = CType(UI.AllControls(F).First(Function(c) c.Name = "DataGridView2"), DataGridView)
                   Dim Averages = G.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
                       Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).OfType(Of Double)().Select(Function(v) Math.Round(v, 4)).Last()).ToArray()
                   ' The _OLD form is expected to give different averages from the other four for
                   ' the same two students.
                   If Name.EndsWith("_OLD") Then
                       Assert.Equal({2.9778, 1.9556}, Averages)
                   Else
                       Assert.Equal({3.0391, 1.9333}, Averages)
                   End If
                   F.Close()
               End Sub)
    End Sub

    ' The credit 5.2 counts as 5.2 where the decimal mark is a point too (as text "5,2" it was read as 52 there).
    <Theory>
    <InlineData("ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA")>
    <InlineData("COLLECTION_GENEL_ORTALAMA_HESAPLAMA1")>
    <InlineData("DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA")>
    <InlineData("DT1_GENEL_ORTALAMA_HESAPLAMA")>
    Public Sub Linq_fractional_credit_under_a_point_decimal_culture(Name As String)
        Dim Culture As Globalization.CultureInfo = Nothing
        UI.Run(Sub()
                   ' The current culture is saved so that the Finally block can put it back. Later
                   ' tests then parse and print numbers with the earlier separators.
                   Culture = Threading.Thread.CurrentThread.CurrentCulture
                   ' Under en-US the decimal mark is a point and the comma is a group separator.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
               End Sub)
        Try
            ' The same assertions as the comma-culture test run unchanged, so the averages must
            ' not depend on the decimal mark.
            Linq_weighted_average_per_student_highest_first(Name)
        Finally
            UI.Run(Sub() Threading.Thread.CurrentThread.CurrentCulture = Culture)
        End Try
    End Sub

    ' A credit typed as text counts as no credit instead of stopping the calculation.
    <Fact>
    Public Sub Dgv1GenelOrtalama_credit_typed_as_text_counts_as_no_credit()
        UI.Run(Sub()
                   Dim F = CType(Open("DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA"), DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA)
                   Try
                       ' Column 3 of row 4 is a credit. Typing "iki" there lowers MEHMET's average
                       ' from 3,0391 to 2,7722, while AHMET keeps 1,9333.
                       F.DataGridView1(3, 4).Value = "iki"
                       F.Button1.PerformClick()
                       Assert.Equal({"MEHMET KAYA|2,7722", "AHMET YILMAZ|1,9333"}, Rows(F.DataGridView2).Select(Function(x) x.Split("|"c)(0) & "|" & x.Split("|"c)(3)))
                   Finally
                       F.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Opt16_credits_and_average_for_all_terms_and_one_term()
        UI.Run(Sub()
                   Dim F = CType(Open("OPT16_GENELORTALAMA"), OPT16_GENELORTALAMA)
                   F.Button1.PerformClick()
                   For R = 0 To F.DataGridView1.Rows.Count - 1
                       ' Every grade is set to BB, so any term's average must come out as 3. The
                       ' new-row line is skipped because it cannot take a value.
                       If Not F.DataGridView1.Rows(R).IsNewRow Then F.DataGridView1(4, R).Value = "BB"
                   Next
                   F.ComboBox1.Text = "TÜMÜ"
                   F.Button6.PerformClick()
                   ' 112 credits times 3 points gives 336 weighted points, and 336/112 = 3.
                   Assert.Equal({"112", "336", "3"}, {F.TextBox1.Text, F.TextBox2.Text, F.TextBox3.Text})
                   F.ComboBox1.Text = "1"
                   F.Button6.PerformClick()
                   ' Only term 1's credits are summed when ComboBox1 reads "1".
                   Assert.Equal("30", F.TextBox1.Text)
                   F.Button4.PerformClick()
                   ContextMenu(F.DataGridView1, "AKTİF SATIRI SİL")
                   ContextMenu(F.DataGridView1, "AKTİF SATIRIN ÖNÜNE SATIR EKLE")
                   ' After Button4, deleting the active row and inserting one in front of it
                   ' leaves a single row in Rows.Count.
                   Assert.Equal(1, F.DataGridView1.Rows.Count)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Varyans_statistics_of_the_numbers()
        Dim Texts = UI.Answer(Sub()
                                  Dim F = CType(Open("VARYANS"), VARYANS)
                                  ' Button2 is clicked before any numbers exist, then Button1
                                  ' twice. The first Button1 leaves no rows and the second gives
                                  ' twenty rows of "1".
                                  F.Button2.PerformClick()
                                  F.Button1.PerformClick()
                                  Assert.Equal(0, F.DataGridView1.Rows.Count)
                                  F.Button1.PerformClick()
                                  Assert.Equal(Enumerable.Repeat("1", 20), F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                              End Sub, "", "20", "1")
        ' Three texts come back from this run. The test checks only their number.
        Assert.Equal(3, Texts.Count)
        Texts = UI.Answer(Sub() UI.Forms.VARYANS.Button1.PerformClick(), "9", "5")
        ' This Button1 run returns two texts and leaves nine rows in the grid, as checked next.
        Assert.Equal(2, Texts.Count)
        UI.Run(Sub()
                   Dim F = UI.Forms.VARYANS
                   Assert.Equal(9, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                   ' The sum is 28, so the mean is 28/9 = 3,1111. The fifth of the nine sorted
                   ' values is 4, and 4 also occurs most often, four times.
                   Dim Numbers = {1, 2, 2, 2, 4, 4, 4, 4, 5}
                   For R = 0 To 8 : F.DataGridView1(0, R).Value = Numbers(R) : Next
                   F.Button2.PerformClick()
                   Dim V = Rows(F.DataGridView2).Select(Function(x) x.Split("|"c)).ToList()
                   Assert.Equal("4", V(1)(1))
                   Assert.StartsWith("FAZLA SAYIDA OLAN SAYILAR (4 adet)", V(2)(0))
                   Assert.Equal({"MOD", "4"}, V(3))
                   ' The squared deviations from 3,1111 add up to 14,8889. Divided by n−1 = 8 that
                   ' gives 1,8611, whose square root is 1,3642.
                   Assert.Equal({3.1111, 14.8889, 1.8611, 1.3642}, {Num(V(4)(1)), Num(V(5)(1)), Num(V(6)(1)), Num(V(7)(1))})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub YuksekLisans_score_sort_save_and_open()
        Dim Texts = UI.Answer(Sub()
                                  Dim F = CType(Open("YUKSEKLISANS"), YUKSEKLISANS)
                                  F.BAŞVURULARToolStripMenuItem.PerformClick()
                                  ' A weight typed and deleted again (.NET keeps DBNull there) takes the default 25.
                                  F.DataGridView1(2, 0).Value = DBNull.Value
                                  F.HESAPLAToolStripMenuItem.PerformClick()
                                  ' Scores are computed before sorting, so the sort orders by the
                                  ' new results in column 7.
                                  F.SIRALAToolStripMenuItem.PerformClick()
                                  Assert.Equal({"FATMA GÜNER|85", "MERT KARACA|68", "AHMET YILDIZ|65", "AYŞE GÜNDÜZ|62", "VELİ GÜNEY|61"},
                                               Rows(F.DataGridView1).Select(Function(x) x.Split("|"c)(0) & "|" & x.Split("|"c)(7)))
                                  ' The save and open dialogs both start in the test folder, with
                                  ' SIRALA.TXT removed beforehand.
                                  InFolder(F.SaveFileDialog1, F.OpenFileDialog1, "SIRALA.TXT")
                                  F.KAYDETToolStripMenuItem.PerformClick()
                                  F.SATIRLARISİLToolStripMenuItem.PerformClick()
                                  F.AÇToolStripMenuItem.PerformClick()
                                  ' The saved file is deleted right after it has been read back.
                                  ' The grid still holds the loaded rows for the check that
                                  ' follows.
                                  IO.File.Delete(F.SaveFileDialog1.FileName)
                                  Assert.Equal({"FATMA GÜNER|85", "MERT KARACA|68", "AHMET YILDIZ|65", "AYŞE GÜNDÜZ|62", "VELİ GÜNEY|61"},
                                               Rows(F.DataGridView1).Select(Function(x) x.Split("|"c)(0) & "|" & x.Split("|"c)(7)))
                                  F.Close()
                              End Sub)
        ' Both messages must appear among the texts collected during the run, one from the save
        ' and one from the open.
        Assert.Contains("KAYIT TAMAMLANDI", Texts)
        Assert.Contains("BİLGİLER YÜKLENDİ", Texts)
    End Sub

    <Fact>
    Public Sub TakimSirala_statement_fixtures_table_and_file()
        Dim Texts = UI.Answer(Sub()
                                  Dim F = CType(Open("TAKIMSIRALA"), TAKIMSIRALA)
                                  Assert.StartsWith("Takım sayısı ve maksimum gol sayısı", F.Label3.Text)
                                  F.TabControl1.SelectedIndex = 1
                                  F.TextBox1.Text = "4"
                                  F.Button1.PerformClick()
                                  ' Four teams give 4·3/2 = 6 pairings, checked in the next lines.
                                  F.ComboBox1.SelectedIndex = 0
                                  F.Button2.PerformClick()
                                  Dim G = F.DataGridView1
                                  Assert.Equal(6, G.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                                  UI.RowsFitFont(G)
                                  Dim Goals = {{3, 1}, {2, 2}, {0, 1}, {3, 2}, {1, 2}, {2, 1}}
                                  ' Column 2 is set to the first team's goals in each pairing and
                                  ' column 3 to the second team's.
                                  For R = 0 To 5 : G(2, R).Value = Goals(R, 0) : G(3, R).Value = Goals(R, 1) : Next
                                  F.Button4.PerformClick()
                                  F.Button5.PerformClick()
                                  ' Each row is team, points, goals for, goals against,
                                  ' difference, then a key. The key is points·1000 plus
                                  ' difference, for example 6·1000+1 = 6001 and 3·1000−2 = 2998.
                                  Assert.Equal({"TAKIM04|6|4|3|1|6001", "TAKIM01|4|5|4|1|4001", "TAKIM03|4|6|6|0|4000", "TAKIM02|3|5|7|-2|2998"}, Rows(F.DataGridView2))
                                  UI.RowsFitFont(F.DataGridView2)
                                  F.Button7.PerformClick()
                                  ' After Button7 the team with the lowest key, TAKIM02, is first.
                                  Assert.Equal("TAKIM02", F.DataGridView2(0, 0).Value)
                                  Dim Before = Rows(G)
                                  InFolder(F.SaveFileDialog1, F.OpenFileDialog1, "MAÇLAR.TKM")
                                  F.KAYDETToolStripMenuItem.PerformClick()
                                  F.AÇToolStripMenuItem.PerformClick()
                                  IO.File.Delete(F.SaveFileDialog1.FileName)
                                  ' Saving and reopening must restore every fixture cell exactly
                                  ' as it was.
                                  Assert.Equal(Before, Rows(G))
                                  UI.RowsFitFont(G)
                                  ' Row 3 changes from 3–2 to 10–2. The winner is the same, so no
                                  ' points change.
                                  G(2, 3).Value = "10"
                                  F.Button4.PerformClick()
                                  F.Button5.PerformClick()
                                  ' TAKIM02 scores 7 more goals (12, difference +5, key 3005), and
                                  ' TAKIM03 concedes 7 more (13, −7, key 3993). The order is
                                  ' unchanged because points come first.
                                  Assert.Equal({"TAKIM04|6|4|3|1|6001", "TAKIM01|4|5|4|1|4001", "TAKIM03|4|6|13|-7|3993", "TAKIM02|3|12|7|5|3005"}, Rows(F.DataGridView2))
                                  F.Close()
                              End Sub)
        Assert.Contains("BİLGİLER YÜKLENDİ", Texts)
    End Sub

    <Fact>
    Public Sub M1_sorts_collections_in_place()
        Dim Sorted = Function(V As Integer())
                         Dim C As New Collection
                         For Each X In V : C.Add(X) : Next
                         ' The collection passed in is sorted in place. The lambda joins the same
                         ' collection C afterwards.
                         SIRALA_COLLECTION(C)
                         Return String.Join(" ", C.Cast(Of Object)())
                     End Function
        Assert.Equal("1 2 3", Sorted({3, 1, 2}))
        Assert.Equal("1 2 3 4 5", Sorted({5, 4, 3, 2, 1}))
        ' Duplicate values keep both copies in ascending position.
        Assert.Equal("1 1 2 2 3", Sorted({2, 2, 1, 3, 1}))
        ' An empty collection and a one-item collection must not throw and come back unchanged.
        Assert.Equal("", Sorted({}))
        Assert.Equal("7", Sorted({7}))
        Dim Rows As New Collection From {New Object() {"B", 2}, New Object() {"A", 3}, New Object() {"C", 1}}
        ' The rows are sorted by element 1 (values 2, 3, 1), giving C, B, A.
        SIRALA_COLLECTION_ARRAY(Rows, 1)
        Assert.Equal("C B A", String.Join(" ", Rows.Cast(Of Object())().Select(Function(r) r(0))))
        ' With no column given, element 0 is used, and the letters come back as A, B, C.
        SIRALA_COLLECTION_ARRAY(Rows)
        Assert.Equal("A B C", String.Join(" ", Rows.Cast(Of Object())().Select(Function(r) r(0))))
    End Sub

    <Fact>
    Public Sub GenelOrtalama_DGV_prints_ten_rows_a_page_in_one_job_or_a_job_per_page()
        Dim Pages = 0, Jobs = 0
        Dim F As GENEL_ORTALAMA_HESAPLAMA_DGV = Nothing
        UI.Run(Sub()
                   F = CType(Open("GENEL_ORTALAMA_HESAPLAMA_DGV"), GENEL_ORTALAMA_HESAPLAMA_DGV)
                   ' There are 33 rows. At ten rows a page they fill 10+10+10+3, which is the four
                   ' pages and four jobs asserted below.
                   Assert.Equal(33, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                   AddHandler F.PrintDocument1.PrintPage, Sub() Pages += 1
                   AddHandler F.PrintDocument2.BeginPrint, Sub() Jobs += 1
               End Sub)
        ' Pages counts PrintPage events on PrintDocument1, so one job of four pages gives 4.
        UI.Answer(Sub() F.YAZDIRToolStripMenuItem.PerformClick(), "0")
        Assert.Equal(4, Pages)
        UI.Answer(Sub() F.YAZDIRSAYFALARAYRIDOSYALARDAToolStripMenuItem.PerformClick(), "0")
        ' Jobs counts BeginPrint events on PrintDocument2, so one job per page gives 4.
        Assert.Equal(4, Jobs)
        UI.Run(Sub() F.Close())
    End Sub

    <Fact>
    Public Sub GenelOrtalama_DT_saves_and_opens_the_course_list()
        Dim D = IO.Path.Combine(IO.Path.GetTempPath(), "AveragesTests")
        IO.Directory.CreateDirectory(D)
        IO.File.Delete(IO.Path.Combine(D, "NOTLAR.TXT"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", D)
        ' DIZIN1 and DIZIN2 under the VB1 key both point to the test folder, and the saved file is
        ' read from there as NOTLAR.TXT.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", D)
        Dim F As GENEL_ORTALAMA_HESAPLAMA_DT = Nothing, Before As List(Of String) = Nothing
        UI.Answer(Sub()
                      F = CType(Open("GENEL_ORTALAMA_HESAPLAMA_DT"), GENEL_ORTALAMA_HESAPLAMA_DT)
                      F.Button1.PerformClick()
                      F.Button2.PerformClick()
                      Before = Rows(F.DataGridView1)
                      F.KAYDETToolStripMenuItem.PerformClick()
                  End Sub)
        Dim Bytes = IO.File.ReadAllBytes(IO.Path.Combine(D, "NOTLAR.TXT"))
        ' EF BB BF is the UTF-8 byte order mark, so the file must be written as UTF-8 with a BOM.
        Assert.Equal({&HEF, &HBB, &HBF}, Bytes.Take(3).Select(Function(b) CInt(b)))
        Dim Lines = IO.File.ReadAllLines(IO.Path.Combine(D, "NOTLAR.TXT")).Where(Function(l) l.Trim() <> "").ToList()
        Assert.Equal(33, Lines.Count)
        ' Blank lines are dropped before counting. Each of the 33 lines must split on tabs into
        ' exactly 7 fields.
        Assert.All(Lines, Sub(l) Assert.Equal(7, l.Split(vbTab).Length))
        UI.Answer(Sub()
                      ' Clearing the bound table before the open makes the final comparison show
                      ' rows read from the file, not rows left in memory.
                      CType(F.DataGridView1.DataSource, DataTable).Rows.Clear()
                      F.AÇToolStripMenuItem.PerformClick()
                      Assert.Equal(Before, Rows(F.DataGridView1))
                      F.Close()
                  End Sub)
    End Sub

    <Fact>
    Public Sub Arasinav_every_topic_fills_the_link_list()
        UI.Run(Sub()
                   Dim F = CType(Open("ARASINAV"), ARASINAV)
                   Assert.Equal(27, F.ListBox1.Items.Count)
                   ' Topics are visited from last to first. ListView1 is cleared each time, so the
                   ' count reflects only the current selection.
                   For I = F.ListBox1.Items.Count - 1 To 0 Step -1
                       F.ListView1.Items.Clear()
                       F.ListBox1.SelectedIndex = I
                       Assert.True(F.ListView1.Items.Count > 1, CStr(F.ListBox1.Items(I)))
                   Next
                   F.ListBox1.SelectedItem = "VB NET UYGULAMALARI(YOUTUBE-TT)"
                   ' Selecting a topic by its exact text fills ListView1 with a known number of
                   ' links for that topic.
                   Assert.Equal(29, F.ListView1.Items.Count)
                   F.ListBox1.SelectedItem = "HTML Tutorial(www.w3schools.com)"
                   Assert.Equal(89, F.ListView1.Items.Count)
                   ' Item 1's second column holds an address starting with "http".
                   Assert.StartsWith("http", F.ListView1.Items(1).SubItems(1).Text)
                   F.Close()
               End Sub)
    End Sub

    ' KOPYALA with an empty list and SEÇİLENLERİ_KOPYALA with no row selected copy nothing, without an error.
    <Fact>
    Public Sub Arasinav_copy_with_nothing_to_copy_does_nothing()
        Dim Texts = UI.Answer(Sub()
                                  Dim F = CType(Open("ARASINAV"), ARASINAV)
                                  Try
                                      F.ListBox1.SelectedIndex = 0
                                      ' No ListView item is selected, so the copy of selected
                                      ' items has nothing to take.
                                      F.ListView1.SelectedItems.Clear()
                                      Act.Menu(F.ListView1, F.ContextMenuStrip1, "SEÇİLENLERİ_KOPYALA")
                                      F.ListView1.Items.Clear()
                                      Act.Menu(F.ListView1, F.ContextMenuStrip1, "KOPYALA")
                                  Finally
                                      F.Close()
                                  End Try
                              End Sub)
        ' No text is produced by either copy, so nothing was shown and no error surfaced.
        Assert.Empty(Texts)
    End Sub
End Class
