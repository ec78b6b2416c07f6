Imports System.Reflection

' Test helpers of the HTML/links and system/net/office tests: a form opened from the menu, a mouse button on a
' control (the program's menus open on MouseDown/MouseUp), its pop-up list and context menus, modal forms that
' UI.Answer does not answer (file dialogs, WEBBROWSER11, the colour table), and Ctrl + mouse wheel or key as X input.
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

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (Name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (Display As IntPtr) As Integer
    Private Declare Function XSync Lib "libX11.so.6" (Display As IntPtr, Discard As Integer) As Integer
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (Display As IntPtr, Window As IntPtr, RevertTo As Integer, Time As IntPtr) As Integer
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (Display As IntPtr, Keysym As IntPtr) As Byte
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (Display As IntPtr, Screen As Integer, X As Integer, Y As Integer, Delay As IntPtr) As Integer
    Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (Display As IntPtr, Keycode As UInteger, Press As Integer, Delay As IntPtr) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (Display As IntPtr, Button As UInteger, Press As Integer, Delay As IntPtr) As Integer

    ''' <summary>Holds Ctrl and turns the mouse wheel Notches (up when positive) over the top left of C, as X input
    ''' (the program reads Control.ModifierKeys, which Mono takes from the X key events). Call outside UI.Run.</summary>
    Sub CtrlWheel(C As Control, Notches As Integer)
        Dim Turns As Integer = 0
        Dim Count As MouseEventHandler = Sub(o, e) Turns += 1
        UI.Run(Sub() AddHandler C.MouseWheel, Count)
        Try
            HoldCtrl(C, False, Sub(D, Await)
                            For I = 1 To Math.Abs(Notches)
                                XTestFakeButtonEvent(D, If(Notches > 0, 4UI, 5UI), 1, IntPtr.Zero)
                                XTestFakeButtonEvent(D, If(Notches > 0, 4UI, 5UI), 0, IntPtr.Zero)
                            Next
                            Await(Function() Turns = Math.Abs(Notches), "The wheel")
                        End Sub)
        Finally
            UI.Run(Sub() RemoveHandler C.MouseWheel, Count)
        End Try
    End Sub

    ''' <summary>Holds Ctrl, presses Key (a letter or digit) in C and keeps Ctrl down Hold ms longer, as X input. Call
    ''' outside UI.Run.</summary>
    Sub CtrlKey(C As Control, Key As Keys, Hold As Integer)
        Dim Seen As Boolean = False
        Dim Down As KeyEventHandler = Sub(o, e) If e.KeyCode = Key Then Seen = True
        UI.Run(Sub() AddHandler C.KeyDown, Down)
        Try
            HoldCtrl(C, True, Sub(D, Await)
                            Dim K = XKeysymToKeycode(D, New IntPtr(AscW(Char.ToLower(ChrW(Key)))))
                            XTestFakeKeyEvent(D, K, 1, IntPtr.Zero)
                            XTestFakeKeyEvent(D, K, 0, IntPtr.Zero)
                            Await(Function() Seen, Key.ToString())
                            Threading.Thread.Sleep(Hold)
                        End Sub)
        Finally
            UI.Run(Sub() RemoveHandler C.KeyDown, Down)
        End Try
    End Sub

    ''' <summary>Holds Ctrl over C, focused, while Inner sends its input to the display; Inner's second argument waits
    ''' till what it names has reached the program.</summary>
    Private Sub HoldCtrl(C As Control, Click As Boolean, Inner As Action(Of IntPtr, Action(Of Func(Of Boolean), String)))
        Dim P As Drawing.Point
        Dim Clicked As Boolean = False
        Dim Down As MouseEventHandler = Sub(o, e) Clicked = True
        UI.Run(Sub()
                   P = C.PointToScreen(New Drawing.Point(10, 10))
                   AddHandler C.MouseDown, Down
               End Sub)
        Dim D = XOpenDisplay(IntPtr.Zero)
        Dim Ctrl = XKeysymToKeycode(D, New IntPtr(&HFFE3))
        ' Mono reads Ctrl's state as it reads the X events, so each step waits (10 s at most) till the UI thread has seen it.
        Dim Await = Sub(Done As Func(Of Boolean), What As String)
                        XSync(D, 0)
                        Dim Till = Now.AddSeconds(10)
                        Do Until Done()
                            If Now > Till Then Throw New TimeoutException(What & " did not reach " & C.Name)
                            Threading.Thread.Sleep(50)
                        Loop
                    End Sub
        ' X's focus as a new X server has it, the window under the pointer (a window closed by an earlier test may have
        ' left it on none). The pointer's move takes X's focus from the window it leaves, and Mono then forgets its
        ' focused control; so the pointer moves first, and then C gets the focus, as after the user's click on C: key
        ' and wheel go to it.
        XSetInputFocus(D, New IntPtr(1), 1, IntPtr.Zero)
        XTestFakeMotionEvent(D, -1, P.X, P.Y, IntPtr.Zero)
        XSync(D, 0)
        Threading.Thread.Sleep(200)
        If Click Then
            ' The user's click on C: it also closes a menu left open, which Mono's message loop would hand the keys to.
            XTestFakeButtonEvent(D, 1UI, 1, IntPtr.Zero)
            XTestFakeButtonEvent(D, 1UI, 0, IntPtr.Zero)
            Await(Function() Clicked, "The click")
        End If
        UI.Run(Sub()
                   Application.DoEvents()
                   C.FindForm().Activate() : C.Focus()
               End Sub)
        XTestFakeKeyEvent(D, Ctrl, 1, IntPtr.Zero)
        Try
            Await(Function() Control.ModifierKeys = Keys.Control, "Ctrl")
            Inner(D, Await)
        Finally
            XTestFakeKeyEvent(D, Ctrl, 0, IntPtr.Zero)
            Await(Function() Control.ModifierKeys = Keys.None, "Ctrl's release")
            XCloseDisplay(D)
            UI.Run(Sub() RemoveHandler C.MouseDown, Down)
        End Try
    End Sub

    Function TempDir() As String
        Dim D = IO.Path.Combine(IO.Path.GetTempPath(), "vbnet-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(D)
        Return D
    End Function
End Module
