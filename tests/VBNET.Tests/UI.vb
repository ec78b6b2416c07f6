Imports System.Reflection
Imports System.Threading

' Test helper: runs test code on one long-lived UI thread (default instances, My.Forms, are kept per thread),
' and answers the modal dialogs (MsgBox, InputBox) that a job opens, recording their texts.
Public NotInheritable Class UI
    Private Shared Host As Control

    Shared Sub New()
        Dim Ready As New ManualResetEvent(False)
        Dim C As Control = Nothing
        Dim T As New Thread(Sub()
                                C = New Control()
                                Dim H As IntPtr = C.Handle
                                Ready.Set()
                                Application.Run()
                            End Sub)
        T.SetApartmentState(ApartmentState.STA)
        T.IsBackground = True
        T.Start()
        Ready.WaitOne()
        Host = C
    End Sub

    ''' <summary>The program's default instances (My.Forms) as the UI thread sees them: use inside Run.</summary>
    Friend Shared ReadOnly Property Forms As VBNET.My.MyProject.MyForms
        Get
            Return VBNET.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs Action on the UI thread; an exception in it fails the test.</summary>
    Public Shared Sub Run(Action As Action)
        Dim Err As Exception = Nothing
        Host.Invoke(Sub()
                        Try
                            Action()
                        Catch ex As Exception
                            Err = ex
                        End Try
                    End Sub)
        If Err IsNot Nothing Then Throw New Exception(Err.ToString(), Err)
    End Sub

    ''' <summary>Runs Action on the UI thread and answers each modal dialog it opens, in turn, with the next answer:
    ''' an InputBox gets the answer typed in and OK; a message box gets the button whose text is the answer
    ''' (the first button when the answer is "" or the answers have run out). Returns the dialogs' texts.</summary>
    Public Shared Function Answer(Action As Action, ParamArray Answers() As String) As List(Of String)
        Dim Texts As New List(Of String)
        Run(Sub()
                Dim N As Integer = 0
                Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 30}
                AddHandler Tmr.Tick, Sub()
                                         For Each F As Form In Application.OpenForms
                                             If Not F.Modal OrElse Not F.Visible Then Continue For
                                             Dim A As String = If(N < Answers.Length, Answers(N), "")
                                             N += 1
                                             Dim Field = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                             Dim Buttons = AllControls(F).OfType(Of Button)().ToList()
                                             If Field IsNot Nothing Then
                                                 Texts.Add(CStr(Field.GetValue(F)))
                                                 Dim B = Buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = A)
                                                 If B Is Nothing Then B = Buttons.First()
                                                 B.PerformClick()
                                             Else
                                                 Texts.Add(String.Join(" ", AllControls(F).OfType(Of Label)().Select(Function(x) x.Text)))
                                                 Dim TB = AllControls(F).OfType(Of TextBox)().FirstOrDefault()
                                                 If TB IsNot Nothing Then TB.Text = A
                                                 If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else Buttons.First().PerformClick()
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
                End Try
            End Sub)
        Return Texts
    End Function

    Public Shared Function AllControls(Parent As Control) As IEnumerable(Of Control)
        Dim L As New List(Of Control)
        For Each C As Control In Parent.Controls
            L.Add(C)
            L.AddRange(AllControls(C))
        Next
        Return L
    End Function
End Class
