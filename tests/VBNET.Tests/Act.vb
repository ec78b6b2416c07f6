Imports System.Reflection

' Test helpers of the HTML/links and system/net/office tests: a form opened from the menu, a mouse button on a
' control (the program's menus open on MouseDown/MouseUp), its pop-up list and context menus, and modal forms that
' UI.Answer does not answer (file dialogs, WEBBROWSER11, the colour table).
Friend Module Act
    ''' <summary>Opens form Name from the main menu, as a user does (inside UI.Run).</summary>
    Sub Open(Name As String)
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
    End Sub

    Sub Press(C As Control, Button As MouseButtons, Optional Up As Boolean = False)
        Dim M = GetType(Control).GetMethod(If(Up, "OnMouseUp", "OnMouseDown"), BindingFlags.NonPublic Or BindingFlags.Instance)
        M.Invoke(C, New Object() {New MouseEventArgs(Button, 1, 1, 1, 0)})
    End Sub

    ''' <summary>Right button up on Owner opens the program's "KOMUTLAR" pop-up list; Entry is picked with the left
    ''' button (Nothing: the list is closed). Returns the list's entries.</summary>
    Function PopUp(Owner As Control, Entry As String) As List(Of String)
        Press(Owner, MouseButtons.Right, True)
        Dim F = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Text = "KOMUTLAR")
        Dim LB = F.Controls.OfType(Of ListBox)().First()
        Dim Items = LB.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToList()
        If Entry Is Nothing Then
            F.Dispose()
        Else
            LB.SelectedItem = Entry
            Press(LB, MouseButtons.Left, True)
        End If
        Return Items
    End Function

    ''' <summary>Right button down on Owner opens its context menu Strip; Entry is clicked.</summary>
    Sub Menu(Owner As Control, Strip As ContextMenuStrip, Entry As String)
        Press(Owner, MouseButtons.Right)
        Dim Item = Strip.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = Entry)
        Strip.Close()
        Item.PerformClick()
    End Sub

    ''' <summary>Runs Action on the UI thread; each modal form it opens is handed, in turn, to the next handler,
    ''' which closes it. A modal form past the handlers is closed and fails the test with its text.</summary>
    Sub Modal(Action As Action, ParamArray Handlers() As Action(Of Form))
        Dim Err As Exception = Nothing
        UI.Run(Sub()
                   Dim N As Integer = 0
                   Dim Busy As Boolean = False
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 50}
                   AddHandler Tmr.Tick, Sub()
                                            If Busy Then Exit Sub
                                            Dim F = UI.Dialogs().FirstOrDefault()
                                            If F Is Nothing Then Exit Sub
                                            If N >= Handlers.Length Then
                                                If Err Is Nothing Then Err = New Exception("Unexpected dialog: " & UI.Text(F))
                                                F.Close()
                                                Exit Sub
                                            End If
                                            Busy = True
                                            N += 1
                                            Try
                                                Handlers(N - 1)(F)
                                            Catch ex As Exception
                                                If Err Is Nothing Then Err = ex
                                                F.Close()
                                            End Try
                                            Busy = False
                                        End Sub
                   Tmr.Start()
                   Try
                       Action()
                   Finally
                       Tmr.Dispose()
                       If Err IsNot Nothing Then Throw New Exception(Err.ToString(), Err)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Answers Mono's file dialog with a full path and its accept button.</summary>
    Function FileName(Path As String) As Action(Of Form)
        Return Sub(F)
                   UI.AllControls(F).OfType(Of ComboBox)().First(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                   F.AcceptButton.PerformClick()
               End Sub
    End Function

    Function TempDir() As String
        Dim D = IO.Path.Combine(IO.Path.GetTempPath(), "vbnet-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(D)
        Return D
    End Function
End Module
