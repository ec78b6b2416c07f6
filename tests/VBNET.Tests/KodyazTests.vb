Imports System.IO
Imports System.Reflection

Public Class KodyazTests
    Private Const Sample As String = "AD" & vbTab & "NOT1" & vbTab & "NOT2" & vbLf & "ALİ" & vbTab & "45" & vbTab & "70" & vbLf & "AYŞE" & vbTab & "80" & vbTab & "65,5"

    ' Opens a form from the main menu as the user does and returns its default instance.
    Private Shared Function Open(Name As String) As Form
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
        Return Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = Name)
    End Function

    ' Presses a button (its menu opens on MouseDown) and clicks the menu item with the given text.
    Private Shared Sub Menu(F As VBNET.KODYAZ, B As Control, Item As String, Optional Button As MouseButtons = MouseButtons.Left)
        KodlarTests.Mouse(B, "OnMouseDown", Button, 0)
        Dim It = F.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = Item)
        F.ContextMenuStrip1.Close()
        It.PerformClick()
    End Sub

    ' Right-clicks the source box and chooses a command in its KOMUTLAR list.
    Private Shared Sub Komut(F As VBNET.KODYAZ, Name As String)
        KodlarTests.Mouse(F.RTB01_KAYNAK, "OnMouseUp", MouseButtons.Right, 0)
        Dim LB = UI.AllControls(F.F1_LB01).OfType(Of ListBox)().First()
        LB.SelectedItem = Name
        KodlarTests.Mouse(LB, "OnMouseUp", MouseButtons.Left, 0)
    End Sub

    ' Runs Action on the UI thread and hands each modal window it opens, in turn, to the next step;
    ' a window with no step left gets its accept button, else its first button, clicked.
    Private Shared Sub Modal(Action As Action, ParamArray Steps() As Action(Of Form))
        UI.Run(Sub()
                   Dim N As Integer = 0
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 50}
                   AddHandler Tmr.Tick, Sub()
                                            Dim F = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                            If F Is Nothing Then Exit Sub
                                            N += 1
                                            Tmr.Stop()
                                            ' The step runs after this tick, so a window it opens in turn is answered too.
                                            F.BeginInvoke(Sub()
                                                              Tmr.Start()
                                                              If N <= Steps.Length Then Steps(N - 1)(F) : Exit Sub
                                                              If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else UI.AllControls(F).OfType(Of Button)().First().PerformClick()
                                                          End Sub)
                                        End Sub
                   Tmr.Start()
                   Try
                       Action()
                   Finally
                       Tmr.Stop()
                       Tmr.Dispose()
                   End Try
               End Sub)
    End Sub

    Private Shared Function Click(Text As String) As Action(Of Form)
        Return Sub(F) UI.AllControls(F).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = Text).PerformClick()
    End Function

    ' Answers Mono's file dialog: types the path as the file name and presses Open / Save.
    Private Shared Function Pick(Path As String) As Action(Of Form)
        Return Sub(F)
                   UI.AllControls(F).OfType(Of ComboBox)().First(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                   UI.AllControls(F).OfType(Of Button)().First(Function(x) x.Text = "Open" OrElse x.Text = "Save").PerformClick()
               End Sub
    End Function


    <Fact>
    Public Sub Collection_builders_turn_the_source_lines_into_code()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   Assert.Equal(Sample.Split(vbLf), F.RTB01_KAYNAK.Lines)
                   Komut(F, "AYLAR")
                   Dim Aylar = F.RTB01_KAYNAK.Lines
                   Assert.Equal({13, "AY ADI", "OCAK", "ARALIK"}, {Aylar.Length, Aylar(0), Aylar(1), Aylar(12)})
                   Menu(F, F.Button32, "A1.AddRange ({""..."",""...""})")
                   Dim A1 = {"Function A1_Add()As ArrayList", "Dim A1 As New ArrayList"}.Concat(Aylar.Select(Function(x) "A1.AddRange ({""" & x & """})")).Concat({"Return A1", "End Function"})
                   Assert.Equal(String.Join(vbCrLf, A1), Clipboard.GetText())
                   Menu(F, F.Button1, "C1.Add (""..."")")
                   Dim C1 = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None)
                   Assert.Equal({"Function C1_ADD() As Collection", "C1.ADD (""OCAK"")", "End Function"}, {C1(0), C1(3), C1(16)})
                   Menu(F, F.Button33, "LİST_OF_STRING")
                   Assert.StartsWith("Function L1_Add()As List(Of String)" & Environment.NewLine & "Dim L1 As New List(Of String)" & Environment.NewLine & "L1.Add(""AY ADI"")", Clipboard.GetText())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Clipboard_builder_writes_a_sub_that_puts_the_lines_on_the_clipboard()
        UI.Run(Sub()
                   Dim F As VBNET.KODYAZ = Open("KODYAZ")
                   F.Button4.PerformClick()
                   Menu(F, F.Button4, "H1_01 (HAFIZAYA ALMA)")
                   Dim H1 = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None)
                   Assert.Equal({"SUB HAFIZAYA_YAZ()", "DIM C1 AS NEW COLLECTION", "C1.ADD ({""AD" & vbTab & "NOT1" & vbTab & "NOT2""})"}, H1.Take(3).ToArray())
                   Assert.Equal("END SUB", H1.Last())
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Every_control_loader_gives_code_on_the_sample()
        Dim F As VBNET.KODYAZ = Nothing
        Dim Bs As Button() = Nothing
        Dim Tablo As String = Path.Combine(Path.GetTempPath(), "KODYAZ_ORNEK.TXT")
        File.WriteAllText(Tablo, Sample.Replace(vbLf, vbCrLf), System.Text.Encoding.UTF8)
        ' A file dialog gets the sample table; any other window (menu name, find form) its default.
        Dim Answer As Action(Of Form) = Sub(D)
                                            If D.Text = "Open" Then Pick(Tablo)(D) Else If D.AcceptButton IsNot Nothing Then D.AcceptButton.PerformClick() Else Click("OK")(D)
                                        End Sub
        UI.Run(Sub()
                   F = Open("KODYAZ")
                   Bs = {F.Button2, F.Button22, F.Button10, F.Button9, F.Button18, F.Button11}
               End Sub)
        Dim Done As New List(Of String)
        For Each B In Bs
            Dim Items As String() = Nothing
            UI.Run(Sub()
                       KodlarTests.Mouse(B, "OnMouseDown", MouseButtons.Left, 0)
                       Items = F.ContextMenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(x) x.Text).ToArray()
                       F.ContextMenuStrip1.Close()
                   End Sub)
            For Each It In Items
                Modal(Sub()
                          F.RTB02_KOD.Text = ""
                          F.RTB01_KAYNAK.Text = Sample
                          Menu(F, B, It)
                          If F.RTB02_KOD.Text <> "" Then Done.Add(It)
                      End Sub, Answer, Answer)
            Next
        Next
        Assert.Equal(32, Done.Count)
        UI.Run(Sub() F.Close())
    End Sub
End Class
