''' <summary>
''' Lists each Form subclass in the VBNET namespace except this menu, sorted by name, and on a
''' button click or double-click shows and activates the selected form's My.Forms instance.
''' </summary>
Public Class ANAMENU
    Public Sub New()
        InitializeComponent()
        For Each T As Type In GetType(ANAMENU).Assembly.GetTypes()
            If T.IsSubclassOf(GetType(Form)) AndAlso T IsNot GetType(ANAMENU) AndAlso T.Namespace = "VBNET" Then ListBox1.Items.Add(T.Name)
        Next
        ' Sorted is set after the loop, so it reorders the names already added.
        ListBox1.Sorted = True
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click, ListBox1.DoubleClick
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        ' By exact name: CallByName's case-blind lookup misses names with Turkish letters under Mono (BAŞARI_DGV).
        Dim FRM As Form = My.Forms.GetType().GetProperty(ListBox1.SelectedItem).GetValue(My.Forms)
        FRM.Show()
        FRM.Activate()
    End Sub
End Class
