Imports System.Reflection
Imports System.Threading

' Test helper: runs test code on one long-lived UI thread (default instances, My.Forms, are kept per thread),
' and answers the modal dialogs (MsgBox, InputBox) that a job opens, recording their texts.
Public NotInheritable Class UI
    Private Shared Host As Control = NewHost()

    Private Shared Function NewHost() As Control
        Dim Ready As New ManualResetEvent(False)
        Dim C As Control = Nothing
        ' Ready is set even when the control cannot be made (no display): the tests then fail instead of waiting.
        Dim T As New Thread(Sub()
                                Try
                                    C = New Control()
                                    Dim H As IntPtr = C.Handle
                                Finally
                                    Ready.Set()
                                End Try
                                Application.Run()
                            End Sub)
        T.SetApartmentState(ApartmentState.STA)
        T.IsBackground = True
        T.Start()
        Ready.WaitOne()
        Return C
    End Function

    ''' <summary>The program's default instances (My.Forms) as the UI thread sees them: use inside Run.</summary>
    Friend Shared ReadOnly Property Forms As VBNET.My.MyProject.MyForms
        Get
            Return VBNET.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs Action on the UI thread; an exception in it fails the test. After 120 s the test fails with the
    ''' texts of the modal dialogs then open, which are closed; a UI thread stuck even then (a deadlock) is left
    ''' behind and the next tests get a new one.</summary>
    Public Shared Sub Run(Action As Action)
        Dim Err As Exception = Nothing
        Dim Work As Action = Sub()
                                 Try
                                     Action()
                                 Catch ex As Exception
                                     Err = ex
                                 End Try
                             End Sub
        If Not Host.InvokeRequired Then
            Work()
        Else
            Dim R = Host.BeginInvoke(Work)
            If Not R.AsyncWaitHandle.WaitOne(120000) Then
                Dim Texts = String.Join(" | ", Dialogs().Select(AddressOf Text))
                Host.BeginInvoke(Sub() Dialogs().ForEach(Sub(F) F.Close()))
                If Not R.AsyncWaitHandle.WaitOne(10000) Then
                    ' The stuck thread's forms leave Application.OpenForms, where the tests look for dialogs.
                    CType(GetType(ReadOnlyCollectionBase).GetProperty("InnerList", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Application.OpenForms), ArrayList).Clear()
                    Host = NewHost()
                End If
                Throw New TimeoutException("The test's action did not return in 120 s. Open dialogs: " & Texts)
            End If
        End If
        If Err IsNot Nothing Then Throw New Exception(Err.ToString(), Err)
    End Sub

    ''' <summary>The visible modal forms.</summary>
    Friend Shared Function Dialogs() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal AndAlso F.Visible).ToList()
    End Function

    ''' <summary>A dialog's text: a message box's text, else its title and labels.</summary>
    Friend Shared Function Text(F As Form) As String
        Dim Field = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Field IsNot Nothing Then Return CStr(Field.GetValue(F))
        Return String.Join(" ", {F.Text}.Concat(AllControls(F).OfType(Of Label)().Select(Function(x) x.Text)))
    End Function

    ''' <summary>Runs Action on the UI thread and answers each modal dialog it opens, in turn, with the next answer:
    ''' an InputBox gets the answer typed in and OK (a file dialog gets its accept button); a message box gets the button
    ''' whose text is the answer (the first button when the answer is "" or the answers have run out). Returns the
    ''' dialogs' texts. Any other modal form is closed and fails the test with its text.</summary>
    Public Shared Function Answer(Action As Action, ParamArray Answers() As String) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Other As String = Nothing
        Run(Sub()
                Dim N As Integer = 0
                Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 30}
                AddHandler Tmr.Tick, Sub()
                                         For Each F As Form In Dialogs()
                                             Dim A As String = If(N < Answers.Length, Answers(N), "")
                                             N += 1
                                             Dim Field = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                             Dim Buttons = AllControls(F).OfType(Of Button)().ToList()
                                             Dim TB = AllControls(F).OfType(Of TextBox)().FirstOrDefault()
                                             If Field IsNot Nothing Then
                                                 Texts.Add(CStr(Field.GetValue(F)))
                                                 Dim B = Buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = A)
                                                 If B Is Nothing Then B = Buttons.First()
                                                 B.PerformClick()
                                             ElseIf TB IsNot Nothing OrElse F.AcceptButton IsNot Nothing Then
                                                 Texts.Add(String.Join(" ", AllControls(F).OfType(Of Label)().Select(Function(x) x.Text)))
                                                 If TB IsNot Nothing Then TB.Text = A
                                                 If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else Buttons.First().PerformClick()
                                             Else
                                                 If Other Is Nothing Then Other = Text(F)
                                                 F.Close()
                                             End If
                                             Exit For
                                         Next
                                     End Sub
                Tmr.Start()
                Try
                    Action()
                Finally
                    Tmr.Stop()
                    Tmr.Dispose()
                    If Other IsNot Nothing Then Throw New Exception("Unexpected dialog: " & Other)
                End Try
            End Sub)
        Return Texts
    End Function

    ''' <summary>Asserts that every row of G is as tall as its text cells' font line plus the cell border and padding
    ''' (4 px): Mono draws no text in a cell whose row is lower than that. Cells past the columns (Mono keeps a read
    ''' row's extra values so) are not drawn.</summary>
    Friend Shared Sub RowsFitFont(G As DataGridView)
        Assert.NotEmpty(G.Rows.Cast(Of DataGridViewRow)())
        For Each R As DataGridViewRow In G.Rows
            For Each C In R.Cells.OfType(Of DataGridViewTextBoxCell)().Where(Function(x) x.OwningColumn IsNot Nothing AndAlso x.OwningColumn.Visible)
                Dim Need = TextRenderer.MeasureText("Ag", C.InheritedStyle.Font).Height + 4
                Assert.True(R.Height >= Need, String.Format("{0} row {1}: {2} px, its font needs {3} px", G.Name, R.Index, R.Height, Need))
            Next
        Next
    End Sub

    Public Shared Function AllControls(Parent As Control) As IEnumerable(Of Control)
        Dim L As New List(Of Control)
        For Each C As Control In Parent.Controls
            L.Add(C)
            L.AddRange(AllControls(C))
        Next
        Return L
    End Function
End Class
