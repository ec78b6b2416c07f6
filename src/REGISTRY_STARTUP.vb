' Reads registry keys into lists, shows their values in three ListView tabs, and opens related
' folders or the Registry Editor. Form1_Load sizes the controls, fills the path text boxes, then
' calls REG_LOCALMACHINE_RUN_LIST, REG_CURRENTUSER_RUN_LIST and REG_ÖZEL. Each of these builds an
' ArrayList whose entry 0 holds the key path and whose later entries hold name/value pairs, then
' copies the pairs into ListView1, ListView2 or ListView3. A right click on any list rebuilds
' ContextMenuStrip1, whose items call the folder, temp-cleanup and Registry Editor helpers. Those
' helpers write a LastKey value under the current user's Regedit applet key before starting the
' editor.
Imports System.IO
Imports Microsoft.Win32
''' <summary>
''' Most readers below return the same shape: index 0 is a one-element ArrayList holding the key
''' path, and every later index is a two-element ArrayList of value name and value data. The display
''' loops depend on this when they skip index 0 and read O(0) and O(1).
''' </summary>
Public Class REGISTRY_STARTUP

    ''' <summary>
    ''' Returns a flat list rather than pairs. Index 0 is the Fonts key path as a plain string, and
    ''' each later entry is only the data of one value turned into text, so the value names are
    ''' dropped. The key is opened through Registry.LocalMachine with the process's default view.
    ''' </summary>
    Function REG_FONTS() As ArrayList
        Dim A1 As New ArrayList
        A1.Add("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts")
        ' The key must exist. OpenSubKey returns Nothing for a missing key, and the GetValueNames
        ' call below would then raise an exception that nothing in this method catches.
        Dim FontKey As RegistryKey = _
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts")

        ' Values come in the order the registry returns them; nothing here sorts them, so list
        ' positions after index 0 carry no meaning beyond that order.
        For Each ValueName As String In FontKey.GetValueNames()
            Dim Value As Object = FontKey.GetValue(ValueName) 'Get the value (data) of the specified value name.
            If Value IsNot Nothing Then 'Make sure it exists.
                ' ToString gives readable text only for string and number data. A multi-string or
                ' binary value turns into its .NET type name, such as "System.String[]", instead
                ' of its contents.
                A1.Add(Value.ToString())
            End If
        Next
        ' Close runs only when the loop finishes, so an exception inside the loop leaves the key
        ' handle to be released later by the garbage collector.
        FontKey.Close()
        Return A1
    End Function

    ''' <summary>
    ''' Builds the header-plus-pairs list for the machine-wide Run key. For example, if Run holds
    ''' one value named App with data app.exe, the result is
    ''' {{"SOFTWARE\Microsoft\Windows\CurrentVersion\Run"}, {"App", "app.exe"}}.
    ''' </summary>
    Function REG_HLM_RUN() As ArrayList
        Dim A1 As New ArrayList
        ' The header is wrapped in its own one-element ArrayList, so any consumer that reads O(1)
        ' must first skip index 0.
        A1.Add(New ArrayList({"SOFTWARE\Microsoft\Windows\CurrentVersion\Run"}))
        ' Registry64 opens the 64-bit view on a 64-bit system even from a 32-bit process, so
        ' entries redirected into the WOW6432Node branch are not listed. On a 32-bit system the
        ' same call gives the 32-bit view.
        Dim baseKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64)

        ' ReadWriteSubTree requests write access as well as read, even though only reads follow.
        ' Opening HKEY_LOCAL_MACHINE that way normally needs elevated rights, and if they are
        ' missing the open raises an exception that is not caught here.
        Dim key As RegistryKey = baseKey.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", RegistryKeyPermissionCheck.ReadWriteSubTree)
        For Each ValueName As String In key.GetValueNames()
            ' DEGER takes the value name and Value below takes its data, and that order becomes
            ' O(0) and O(1) of the pair.
            Dim DEGER As Object = ValueName
            Dim Value As Object = key.GetValue(ValueName) 'Get the value (data) of the specified value name.
            ' A name listed by GetValueNames can disappear before GetValue reads it, and GetValue
            ' then returns Nothing, so such names produce no pair at all instead of a pair with an
            ' empty second slot.
            If Value IsNot Nothing Then 'Make sure it exists.
                A1.Add(New ArrayList({DEGER, Value}))
            End If
        Next
        key.Close()

        Return A1
    End Function

    ''' <summary>
    ''' Lists the current user's Run key in the header-plus-pairs shape. OpenSubKey with only a name
    ''' opens the key read-only through the default view, so no extra rights are needed.
    ''' </summary>
    Function REG_HCU_RUN() As ArrayList
        Dim A1 As New ArrayList
        A1.Add(New ArrayList({"SOFTWARE\Microsoft\Windows\CurrentVersion\Run"}))
        ' The header says SOFTWARE while this open uses Software. Registry key names are not
        ' case-sensitive, so both name the same key, but any code that compares the header text
        ' with other paths has to ignore case as well.
        Dim FontKey As RegistryKey = _
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")

        For Each ValueName As String In FontKey.GetValueNames()
            Dim DEGER As Object = ValueName
            Dim Value As Object = FontKey.GetValue(ValueName) 'Get the value (data) of the specified value name.
            If Value IsNot Nothing Then 'Make sure it exists.
                A1.Add(New ArrayList({DEGER, Value}))
            End If
        Next
        FontKey.Close()
        Return A1
    End Function

    ''' <summary>
    ''' There is no As clause, so the function returns Object holding the path string. With
    ''' ApplicationData at C:\Users\someone\AppData\Roaming, it returns
    ''' C:\Users\someone\AppData\Roaming\Microsoft\Windows\Start Menu\Programs\Startup\ including
    ''' the trailing backslash.
    ''' </summary>
    Function GÖZAT_STARTUP()
        'BAŞLANGIÇ KLASÖRÜ
        Dim SB As New System.Text.StringBuilder
        SB.Append(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        SB.Append("\Microsoft\Windows\Start Menu\Programs\Startup\")
        ' Shell starts Explorer maximized and returns without waiting for it. When the context
        ' menu runs this function, the returned path is discarded.
        Shell("EXPLORER " & SB.ToString, AppWinStyle.MaximizedFocus)
        Return SB.ToString
    End Function

    ''' <summary>
    ''' GetTempPath already ends with a directory separator, so the returned string matches
    ''' tempfolder exactly. The StringBuilder adds nothing beyond that copy.
    ''' </summary>
    Function GÖZAT_TEMP()
        'TEMP KLASÖRÜ
        Dim tempfolder As String = IO.Path.GetTempPath
        Dim SB As New System.Text.StringBuilder
        SB.Append(tempfolder)
        Shell("EXPLORER " & tempfolder, AppWinStyle.MaximizedFocus)
        Return SB.ToString
    End Function

    ''' <summary>
    ''' Fills ListView1 from a full path that begins with the hive name. Form1_Load calls it with
    ''' the default argument, not with TextBox1.Text. For example, the default T1 becomes
    ''' SOFTWARE\Microsoft\Windows\CurrentVersion\Run once the hive prefix is removed.
    ''' </summary>
    Sub REG_LOCALMACHINE_RUN_LIST(Optional T1 As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        ' InStr is 1-based and returns 0 only when the text is absent, so a prefix found anywhere
        ' in T1 passes this test. The comparison is case-sensitive under the default binary
        ' compare, so hkey_local_machine\ in lower case makes the method return without touching
        ' ListView1.
        If InStr(T1, "HKEY_LOCAL_MACHINE\") = 0 Then Exit Sub
        Dim A1 As New ArrayList
        ' Replace removes every occurrence of the prefix, not just the leading one, and the
        ' stripped result is what gets opened.
        A1.Add(New ArrayList({Replace(T1, "HKEY_LOCAL_MACHINE\", "")}))
        ' Uses the same 64-bit view as REG_HLM_RUN, so this tab and that function see the same
        ' keys.
        Dim baseKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64)

        ' A1(0)(0) is the stripped path stored as the header, so the header and the opened key
        ' always match. Only read access is requested here.
        Dim key As RegistryKey = baseKey.OpenSubKey(A1(0)(0), RegistryKeyPermissionCheck.ReadSubTree)
        For Each ValueName As String In key.GetValueNames()
            Dim DEGER As Object = ValueName
            Dim Value As Object = key.GetValue(ValueName) 'Get the value (data) of the specified value name.
            If Value IsNot Nothing Then 'Make sure it exists.
                A1.Add(New ArrayList({DEGER, Value}))
            End If
        Next
        key.Close()

        ' Columns are cleared and added again on each call, so repeated calls never stack extra
        ' columns. Existing items are not cleared here, so a second call adds its rows after the
        ' ones already shown.
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True  'makes it selects the entire row
            ' Both widths are in pixels. The first column receives the value name O(0) and the
            ' second the data O(1).
            .Columns.Add("ADI", 400)
            .Columns.Add("DEĞER", 800)
        End With
        ' ToArray takes a snapshot to iterate. IndexOf compares ArrayList references because
        ' ArrayList keeps reference equality, and every pair was created as a new ArrayList, so
        ' only the header at position 0 is skipped, even when two pairs hold identical text.
        For Each O As ArrayList In A1.ToArray
            If A1.IndexOf(O) <> 0 Then ListView1.Items.Add(New ListViewItem({O(0), O(1)}))
        Next
    End Sub

    ''' <summary>
    ''' Same flow as REG_LOCALMACHINE_RUN_LIST, but for the current user hive and ListView2. The key
    ''' is opened read-only through Registry.CurrentUser with the default view, so redirection
    ''' follows the process's own bitness.
    ''' </summary>
    Sub REG_CURRENTUSER_RUN_LIST(Optional T1 As String = "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        If InStr(T1, "HKEY_CURRENT_USER\") = 0 Then Exit Sub
        Dim A1 As New ArrayList
        A1.Add(New ArrayList({Replace(T1, "HKEY_CURRENT_USER\", "")}))
        ' If the stripped path names no existing key, SUBKEY is Nothing. The loop then raises an
        ' exception, which reaches Form1_Load because this method has no handler.
        Dim SUBKEY As RegistryKey = Registry.CurrentUser.OpenSubKey(A1(0)(0))

        For Each ValueName As String In SUBKEY.GetValueNames()
            Dim DEGER As Object = ValueName
            Dim Value As Object = SUBKEY.GetValue(ValueName) 'Get the value (data) of the specified value name.
            If Value IsNot Nothing Then 'Make sure it exists.
                A1.Add(New ArrayList({DEGER, Value}))
            End If
        Next
        SUBKEY.Close()

        ' As with ListView1, only the columns are rebuilt; rows from an earlier call remain in
        ' ListView2.
        ListView2.Columns.Clear()
        With ListView2
            .View = View.Details
            .FullRowSelect = True  'makes it selects the entire row
            .Columns.Add("ADI", 400)
            .Columns.Add("DEĞER", 800)
        End With
        For Each O As ArrayList In A1.ToArray
            If A1.IndexOf(O) <> 0 Then ListView2.Items.Add(New ListViewItem({O(0), O(1)}))
        Next
    End Sub

    ''' <summary>
    ''' Lists the key named in TextBox3 into ListView3 and copies the same data to the clipboard. It
    ''' runs the local-machine branch when the text starts with HKEY_LOCAL_MACHINE\ and the
    ''' current-user branch when it starts with HKEY_CURRENT_USER\. If the text starts with neither,
    ''' both the list and the clipboard stay as they were, and only the tab switch happens.
    ''' </summary>
    Sub REG_ÖZEL()
        ' With On Error GoTo HATA, a failing statement jumps to HATA, which shows the error. The
        ' tab switch at the end still runs when the key cannot be opened or read, and no error
        ' reaches the caller.
        On Error GoTo HATA
        ' The text box is read once, so a change made while the method runs has no effect until
        ' the next call.
        Dim T1 As String = TextBox3.Text
        ' Requiring position 1 is stricter than the test in the other list methods, which accepts
        ' the prefix anywhere. A path such as Bilgisayar\HKEY_LOCAL_MACHINE\SOFTWARE matches
        ' neither branch here.
        If InStr(T1, "HKEY_LOCAL_MACHINE\") = 1 Then
            Dim A1 As New ArrayList
            A1.Add(New ArrayList({Replace(T1, "HKEY_LOCAL_MACHINE\", "")}))
            Dim baseKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64)

            ' Read-only access is enough for the listing, so this branch does not need write
            ' rights on the machine hive.
            Dim key As RegistryKey = baseKey.OpenSubKey(A1(0)(0), RegistryKeyPermissionCheck.ReadSubTree)
            For Each ValueName As String In key.GetValueNames()
                Dim DEGER As Object = ValueName
                Dim Value As Object = key.GetValue(ValueName) 'Get the value (data) of the specified value name.
                If Value IsNot Nothing Then 'Make sure it exists.
                    A1.Add(New ArrayList({DEGER, Value}))
                End If
            Next
            key.Close()

            ListView3.Columns.Clear()
            With ListView3
                .View = View.Details
                .FullRowSelect = True  'makes it selects the entire row
                .Columns.Add("ADI", 400)
                .Columns.Add("DEĞER", 800)
            End With
            ' Items are cleared before they are added, so each run replaces the rows in ListView3
            ' instead of appending to them.
            ListView3.Items.Clear()
            For Each O As ArrayList In A1.ToArray
                If A1.IndexOf(O) <> 0 Then ListView3.Items.Add(New ListViewItem({O(0), O(1)}))
            Next

            ' The clipboard text has one line per ArrayList entry, each ending with a line break.
            ' The first line is the stripped key path alone, and each later line is name, tab,
            ' data. For a key holding one value named Path, that gives SOFTWARE\X on the first
            ' line and Path, a tab and the data on the second.
            Dim SB As New System.Text.StringBuilder
            For Each O As ArrayList In A1.ToArray
                ' Join with a tab separator gives the header only its path, because that array has
                ' one element, and gives each pair a single tab between name and data.
                SB.AppendLine(Join(O.ToArray, vbTab))
            Next
            ' SetText rejects an empty string, but SB always contains at least the header line and
            ' its line break, so that case cannot happen here. A clipboard failure jumps to HATA
            ' like any other error in this method.
            Clipboard.SetText(SB.ToString)
        End If

        ' This is a separate If rather than ElseIf. Because only one hive name can begin the text,
        ' at most one of the two branches runs.
        If InStr(T1, "HKEY_CURRENT_USER\") = 1 Then
            Dim A1 As New ArrayList
            ' Stripping leaves a path relative to HKEY_CURRENT_USER, which is the form OpenSubKey
            ' on Registry.CurrentUser expects.
            A1.Add(New ArrayList({Replace(T1, "HKEY_CURRENT_USER\", "")}))
            ' Unlike the HKEY_LOCAL_MACHINE branch, keys under HKEY_CURRENT_USER are opened
            ' through the default view.
            Dim SUBKEY As RegistryKey = Registry.CurrentUser.OpenSubKey(A1(0)(0))

            ' A missing key leaves SUBKEY as Nothing, and the failure here jumps to HATA, so the
            ' list and the clipboard keep their earlier contents.
            For Each ValueName As String In SUBKEY.GetValueNames()
                Dim DEGER As Object = ValueName
                Dim Value As Object = SUBKEY.GetValue(ValueName) 'Get the value (data) of the specified value name.
                If Value IsNot Nothing Then 'Make sure it exists.
                    A1.Add(New ArrayList({DEGER, Value}))
                End If
            Next
            SUBKEY.Close()

            ' Column setup is repeated in this branch, so whichever branch runs leaves ListView3
            ' with exactly the two columns.
            ListView3.Columns.Clear()
            With ListView3
                .View = View.Details
                .FullRowSelect = True  'makes it selects the entire row
                .Columns.Add("ADI", 400)
                .Columns.Add("DEĞER", 800)
            End With
            ListView3.Items.Clear()
            For Each O As ArrayList In A1.ToArray
                If A1.IndexOf(O) <> 0 Then ListView3.Items.Add(New ListViewItem({O(0), O(1)}))
            Next

            Dim SB As New System.Text.StringBuilder
            For Each O As ArrayList In A1.ToArray
                SB.AppendLine(Join(O.ToArray, vbTab))
            Next
            ' The clipboard receives the same header and tab-separated pair lines as in the
            ' local-machine branch.
            Clipboard.SetText(SB.ToString)
        End If

        ' Index 2 is the third tab page. REGEDİT also maps index 2 to TextBox3, so after this call
        ' the editor shortcut opens the path this method just read.
        TabControl1.SelectedIndex = 2
        ' Exit Sub keeps the normal path from falling into the HATA lines below.
        Exit Sub
HATA:
        ' Err.Description holds the message of the statement that failed. After the box is
        ' dismissed, the method still switches the tab and then ends.
        MsgBox(Err.Description)
        TabControl1.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Sizes the controls once at load. Each width or height is the container size minus the
    ''' control's own offset minus a 50-pixel margin. For example, with Me.Width at 1200 and
    ''' TabControl1.Left at 10, TabControl1.Width becomes 1140; a list with Left at 6 then gets 1140
    ''' − 6 − 50 = 1084.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "REGISTRY_STARTUP İZLEME PROGRAMI"
        TabControl1.Width = Me.Width - TabControl1.Left - 50
        TabControl1.Height = Me.Height - TabControl1.Top - 50
        ' The tab control is sized first because all the list and text box sizes below are
        ' computed from TabControl1.Width and Height.
        ListView1.Width = TabControl1.Width - ListView1.Left - 50
        ListView1.Height = TabControl1.Height - ListView1.Top - 50
        ListView2.Width = TabControl1.Width - ListView2.Left - 50
        ListView2.Height = TabControl1.Height - ListView2.Top - 50
        ListView3.Width = TabControl1.Width - ListView3.Left - 50
        ListView3.Height = TabControl1.Height - ListView3.Top - 50
        TextBox1.Width = TabControl1.Width - TextBox1.Left - 50
        ' TextBox1 and TextBox2 supply the Registry Editor path for tabs 0 and 1 in REGEDİT. The
        ' two list methods called below use their own default arguments instead of these texts.
        TextBox1.Text = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        TextBox2.Width = TabControl1.Width - TextBox2.Left - 50
        TextBox2.Text = "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        TextBox3.Width = TabControl1.Width - TextBox2.Left - 50
        ' TextBox3 must hold its path before REG_ÖZEL runs, because that method reads the text box
        ' rather than taking an argument.
        TextBox3.Text = "HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"

        ' The order places REG_ÖZEL last, so the window opens on the third tab. An exception from
        ' either of the first two calls stops the load handler before REG_ÖZEL runs.
        REG_LOCALMACHINE_RUN_LIST()
        REG_CURRENTUSER_RUN_LIST()
        REG_ÖZEL()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' One handler serves all three lists and reacts only to the right button. The menu is rebuilt
    ''' on every right click: Items.Clear drops the old items together with the handlers attached to
    ''' them, so each new item ends up with exactly one Click handler.
    ''' </summary>
    Private Sub ListView1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown, ListView2.MouseDown, ListView3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()

            ' Items.Count − 1 in the next line addresses the item just added. Every AddHandler
            ' must directly follow its Add so that each handler attaches to the right item.
            ContextMenuStrip1.Items.Add("GÖZAT_STARTUP")
            ' GÖZAT_STARTUP takes no parameters and returns a value, and Visual Basic's relaxed
            ' delegate conversion still lets it serve as a Click handler. The returned path is
            ' ignored.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖZAT_STARTUP

            ContextMenuStrip1.Items.Add("GÖZAT_TEMP")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖZAT_TEMP
            ' Clicking this item runs DELETE_TEMP, which removes the user's temp folder contents
            ' and then opens that folder.
            ContextMenuStrip1.Items.Add("DELETE_TEMP")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DELETE_TEMP
            ' REGEDİT chooses which text box path to send to the editor from the tab selected at
            ' the moment of the click.
            ContextMenuStrip1.Items.Add("REGEDİT (GÖZAT)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf REGEDİT

            ContextMenuStrip1.Items.Add("REGEDIT_UNINSTALL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf REGEDIT_UNINSTALL

            ContextMenuStrip1.Items.Add("REGEDIT_VBNET")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf REGEDIT_VBNET

            ' This item runs REGEDIT_FEATURETESTCONTROL, which writes under HKEY_LOCAL_MACHINE and
            ' then opens the editor at that key.
            ContextMenuStrip1.Items.Add("REGEDIT_FEATURETESTCONTROL (LENOVA Z500 EKRAN PARLAKLIĞI")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf REGEDIT_FEATURETESTCONTROL

            ' Running REG_ÖZEL from the menu reads TextBox3 again, refreshes ListView3, copies to
            ' the clipboard and switches to tab 2. Its own error handler shows any failure.
            ContextMenuStrip1.Items.Add("REG_ÖZEL(KOPYALA)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf REG_ÖZEL

            ' Control.MousePosition is in screen coordinates, which is what this Show overload
            ' expects, so the menu appears at the pointer whichever list was clicked.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Returns the same header-plus-pairs list as REG_HLM_RUN, opening the same key through the
    ''' same 64-bit view with the same access request.
    ''' </summary>
    Function REG_HKEY_LOCAL_MACHINE_LIST() As ArrayList
        Dim A1 As New ArrayList
        A1.Add(New ArrayList({"SOFTWARE\Microsoft\Windows\CurrentVersion\Run"}))
        Dim baseKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64)

        Dim key As RegistryKey = baseKey.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", RegistryKeyPermissionCheck.ReadWriteSubTree)
        For Each ValueName As String In key.GetValueNames()
            Dim DEGER As Object = ValueName
            Dim Value As Object = key.GetValue(ValueName) 'Get the value (data) of the specified value name.
            If Value IsNot Nothing Then 'Make sure it exists.
                A1.Add(New ArrayList({DEGER, Value}))
            End If
        Next
        key.Close()

        Return A1
    End Function



    ''' <summary>
    ''' KONUM is a path relative to HKEY_CURRENT_USER with no hive prefix, and it is stored
    ''' unchanged as the header. A missing key makes OpenSubKey return Nothing, so the loop then
    ''' raises an exception that reaches the caller.
    ''' </summary>
    Function REG_HKEY_CURRENT_USER_LIST(Optional KONUM As String = "SOFTWARE\PDFCreator\Program") As ArrayList
        Dim A1 As New ArrayList
        A1.Add(New ArrayList({KONUM}))
        Dim FontKey As RegistryKey = _
        Registry.CurrentUser.OpenSubKey(KONUM)

        For Each ValueName As String In FontKey.GetValueNames()
            Dim DEGER As Object = ValueName
            Dim Value As Object = FontKey.GetValue(ValueName) 'Get the value (data) of the specified value name.
            If Value IsNot Nothing Then 'Make sure it exists.
                A1.Add(New ArrayList({DEGER, Value}))
            End If
        Next
        FontKey.Close()
        Return A1
    End Function

    ''' <summary>
    ''' Fills ListView3 from a fixed current-user path through REG_HKEY_CURRENT_USER_LIST. Unlike
    ''' REG_ÖZEL, it does not clear the existing rows, copy to the clipboard or switch tabs.
    ''' </summary>
    Sub REGEDİT_ÖZEL()
        Dim A3 As ArrayList = REG_HKEY_CURRENT_USER_LIST("SOFTWARE\PDFCreator\Program")
        ListView3.Columns.Clear()
        With ListView3
            .View = View.Details
            .FullRowSelect = True  'makes it selects the entire row
            .Columns.Add("ADI", 400)
            .Columns.Add("DEĞER", 800)
        End With
        For Each O As ArrayList In A3.ToArray
            If A3.IndexOf(O) <> 0 Then ListView3.Items.Add(New ListViewItem({O(0), O(1)}))
        Next
    End Sub
    ''' <summary>
    ''' The Registry Editor reopens at the key stored in its LastKey value, so this method writes
    ''' that value and then launches the editor. My.Computer.Registry.SetValue creates the Regedit
    ''' applet key if it is missing and stores the text as a string value.
    ''' </summary>
    Sub REGEDIT_UNINSTALL()
        My.Computer.Registry.SetValue( _
         "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
         "Bilgisayar\HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")

        ' The editor starts through Explorer from a fixed Windows folder path, and Shell returns
        ' as soon as the process has started.
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Same two steps as REGEDIT_UNINSTALL, pointing LastKey at a current-user path under SOFTWARE.
    ''' </summary>
    Sub REGEDIT_VBNET()
        My.Computer.Registry.SetValue( _
        "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
         "Bilgisayar\HKEY_CURRENT_USER\SOFTWARE\vbnet")
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub


    ''' <summary>
    ''' Both writes use the same value name, so the second replaces the first. The string "f048" is
    ''' written first; then the DWORD 61512 overwrites it. 61512 equals 0xF048, since 15 × 4096 + 4
    ''' × 16 + 8 = 61512. The value that remains is therefore a DWORD. Writing under
    ''' HKEY_LOCAL_MACHINE needs rights the process may lack, and a failure propagates to the menu
    ''' click because nothing here catches it.
    ''' </summary>
    Sub REGEDIT_FEATURETESTCONTROL()

        My.Computer.Registry.SetValue( _
         "HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4d36e968-e325-11ce-bfc1-08002be10318}\0000", "FeatureTestControl", _
         "f048")
        'REG_DWORD
        My.Computer.Registry.SetValue( _
            "HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4d36e968-e325-11ce-bfc1-08002be10318}\0000", "FeatureTestControl", _
            61512, RegistryValueKind.DWord) 'f048 AŞAĞIDA DEĞERİ

        ' The message appears only after both writes have succeeded, because an exception from
        ' either write ends the method before this line.
        MsgBox("FeatureTestControl=""f048""" & vbCrLf & " OLARAK DEĞİŞTİRİLDİ...")

        ' LastKey is set to the key just changed, so the editor opens where the new value can be
        ' seen.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
         "Bilgisayar\HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4d36e968-e325-11ce-bfc1-08002be10318}\0000")

        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub


    ''' <summary>
    ''' Unlike the Uninstall and vbnet helpers, this LastKey text starts directly with the hive name
    ''' and has no Bilgisayar\ prefix.
    ''' </summary>
    Sub REGEDİT_HLM_RUN()
        My.Computer.Registry.SetValue( _
            "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
            "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Picks the path from the text box that matches the selected tab: index 0 uses TextBox1, 1
    ''' uses TextBox2 and 2 uses TextBox3. For any other index nothing is written, and the editor
    ''' opens at whatever LastKey already held. With tab 1 selected and the load-time text, LastKey
    ''' becomes HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Run.
    ''' </summary>
    Sub REGEDİT()

        If TabControl1.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue( _
            "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
            TextBox1.Text)
        End If

        If TabControl1.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue( _
            "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
            TextBox2.Text)
        End If

        If TabControl1.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue( _
            "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
            TextBox3.Text)
        End If
        ' The editor launches whichever branch ran, including when no branch ran.
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Points LastKey at the Regedit applet key itself, so the editor opens on the key that holds
    ''' LastKey.
    ''' </summary>
    Sub REGEDİT_LASTKEY()
        My.Computer.Registry.SetValue( _
            "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
            "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit")

        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Writes the same LastKey text and starts the same editor as REGEDIT_UNINSTALL.
    ''' </summary>
    Sub GÖZAT_UNINSTALL()
        My.Computer.Registry.SetValue( _
         "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
         "Bilgisayar\HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")

        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Writes the same LastKey text and starts the same editor as REGEDIT_VBNET.
    ''' </summary>
    Sub GÖZAT_VBNET()
        My.Computer.Registry.SetValue( _
         "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
         "Bilgisayar\HKEY_CURRENT_USER\SOFTWARE\vbnet")
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Deletes the current user's temp folder together with everything inside it, makes sure the
    ''' folder exists again, and then shows it in Explorer.
    ''' </summary>
    Sub DELETE_TEMP()
        'TEMP DOSYALARI VE DİZİNLERİ SİLME
        Dim tempfolder As String = IO.Path.GetTempPath
        Try
            ' The recursive delete stops with an exception at the first file or folder it cannot
            ' remove, for example one held open by another process. Items already removed stay
            ' removed, and the empty Catch below hides the exception.
            IO.Directory.Delete(tempfolder, True)
            ' This check runs only when the delete succeeded, so the temp path exists again before
            ' Explorer opens it. When the delete failed, the folder was never fully removed, so no
            ' recreation is needed.
            If Not IO.Directory.Exists(tempfolder) Then
                IO.Directory.CreateDirectory(tempfolder)
            End If
        Catch ex As Exception

        End Try
        ' Explorer opens on both the success and the failure path, because this line sits after
        ' the Try block.
        Shell("EXPLORER " & tempfolder, AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Stores TextBox1's text as a value named TextBox1.Text under a current-user key named after
    ''' this form. SetValue creates that key on first use.
    ''' </summary>
    Sub REGISTRY_SETVALUE()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, _
                                      "TextBox1.Text", TextBox1.Text)
    End Sub
    ''' <summary>
    ''' Registry.GetValue returns the third argument when the key exists but the value does not, and
    ''' returns Nothing when the key itself is missing. Assigning Nothing leaves the window title
    ''' empty.
    ''' </summary>
    Sub REGISTRY_GETVALUE()
        Me.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, _
                              "TextBox1.Text", "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & TextBox1.Name)
    End Sub


    ''' <summary>
    ''' Builds a fixed RTF document showing a colored listing of this class, then hands it to
    ''' KOD_GÖSTER_RTF. The listing is literal text, so editing the methods above does not change
    ''' what this button shows.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim SB As New System.Text.StringBuilder
        ' {\rtf1 opens the document group that the final } closes. The font table declares f0 to
        ' f3, and the \f0, \f1 and \f2 switches in later lines choose among them.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The color table begins with an empty entry, which \cf0 selects. In the listing, \cf1
        ' wraps keywords, \cf4 type names, \cf5 string literals and \cf6 comments, while \cf3
        ' returns to plain text.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        ' \pard starts default paragraph formatting, \highlight2 sets the background from the
        ' color table, and \fs19 gives 9.5-point text because RTF font sizes count half-points.
        ' Every listing line ends with \par.
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Imports\cf3  System.IO\par")
        SB.AppendLine("\cf1 Imports\cf3  Microsoft.Win32\par")
        SB.AppendLine("\cf1 Public\cf3  \cf1 Class\cf3  \cf4 REGISTRY_STARTUP\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  REG_FONTS() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        ' Two layers of escaping apply. In the Visual Basic literal, "" yields one quote
        ' character, and in RTF, \\ yields one backslash, so this line displays the path with
        ' single backslashes inside quotes.
        SB.AppendLine("  A1.Add(\cf5 ""SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Fonts""\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  FontKey \cf1 As\cf3  \cf4 RegistryKey\cf3  = _\par")
        SB.AppendLine("   Registry.LocalMachine.OpenSubKey(\cf5 ""SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Fonts""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  FontKey.GetValueNames()\par")
        SB.AppendLine("   \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = FontKey.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("    A1.Add(Value.ToString())\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  FontKey.Close()\par")
        SB.AppendLine("  \cf1 Return\cf3  A1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  REG_HLM_RUN() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        ' Bare braces would open and close RTF groups, so the braces of the array literal are
        ' written as \{ and \} to appear as text.
        SB.AppendLine("  A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{\cf5 ""SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3\}))\par")
        SB.AppendLine("  \cf1 Dim\cf3  baseKey = \cf4 RegistryKey\cf3 .OpenBaseKey(\cf4 RegistryHive\cf3 .LocalMachine, \cf4 RegistryView\cf3 .Registry64)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  key \cf1 As\cf3  \cf4 RegistryKey\cf3  = baseKey.OpenSubKey(\cf5 ""SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3 , \cf4 RegistryKeyPermissionCheck\cf3 .ReadWriteSubTree)\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  key.GetValueNames()\par")
        SB.AppendLine("   \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = key.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("    A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  key.Close()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Return\cf3  A1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  REG_HCU_RUN() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{\cf5 ""SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3\}))\par")
        SB.AppendLine("  \cf1 Dim\cf3  FontKey \cf1 As\cf3  \cf4 RegistryKey\cf3  = _\par")
        SB.AppendLine("   Registry.CurrentUser.OpenSubKey(\cf5 ""Software\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  FontKey.GetValueNames()\par")
        SB.AppendLine("   \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = FontKey.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("    A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  FontKey.Close()\par")
        SB.AppendLine("  \cf1 Return\cf3  A1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        ' \'hh inserts one character by its hex code in the document's code page. \f1 switches
        ' font around that character, and \f0 switches back.
        SB.AppendLine(" \cf1 Function\cf3  G\f1\'d6\f0 ZAT_STARTUP()\par")
        SB.AppendLine("  \cf6 REM BA\f2\'aa\f0 LANGI\f1\'c7\f0  KLAS\f1\'d6\f0 R\f1\'dc\cf3\f0\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("  SB.Append(\cf4 Environment\cf3 .GetFolderPath(\cf4 Environment\cf3 .\cf4 SpecialFolder\cf3 .ApplicationData))\par")
        SB.AppendLine("  SB.Append(\cf5 ""\\Microsoft\\Windows\\Start Menu\\Programs\\Startup\\""\cf3 )\par")
        SB.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & SB.ToString, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 Return\cf3  SB.ToString\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  G\f1\'d6\f0 ZAT_TEMP()\par")
        SB.AppendLine("  \cf6 REM TEMP KLAS\f1\'d6\f0 R\f1\'dc\cf3\f0\par")
        SB.AppendLine("  \cf1 Dim\cf3  tempfolder \cf1 As\cf3  \cf1 String\cf3  = IO.\cf4 Path\cf3 .GetTempPath\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("  SB.Append(tempfolder)\par")
        SB.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & tempfolder, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 Return\cf3  SB.ToString\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  REG_LOCALMACHINE_RUN_LIST(\cf1 Optional\cf3  T1 \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3 )\par")
        SB.AppendLine("  \cf1 If\cf3  InStr(T1, \cf5 ""HKEY_LOCAL_MACHINE\\""\cf3 ) = 0 \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{Replace(T1, \cf5 ""HKEY_LOCAL_MACHINE\\""\cf3 , \cf5 """"\cf3 )\}))\par")
        SB.AppendLine("  \cf1 Dim\cf3  baseKey = \cf4 RegistryKey\cf3 .OpenBaseKey(\cf4 RegistryHive\cf3 .LocalMachine, \cf4 RegistryView\cf3 .Registry64)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  key \cf1 As\cf3  \cf4 RegistryKey\cf3  = baseKey.OpenSubKey(A1(0)(0), \cf4 RegistryKeyPermissionCheck\cf3 .ReadWriteSubTree)\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  key.GetValueNames()\par")
        SB.AppendLine("   \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = key.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("    A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  key.Close()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  ListView1.Columns.Clear()\par")
        SB.AppendLine("  \cf1 With\cf3  ListView1\par")
        SB.AppendLine("   .View = \cf4 View\cf3 .Details\par")
        SB.AppendLine("   .FullRowSelect = \cf1 True\cf3\par")
        SB.AppendLine("   .Columns.Add(\cf5 ""ADI""\cf3 , 400)\par")
        SB.AppendLine("   .Columns.Add(\cf5 ""DE\f2\u286?\f0 ER""\cf3 , 800)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 With\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  A1.ToArray\par")
        SB.AppendLine("   \cf1 If\cf3  A1.IndexOf(O) <> 0 \cf1 Then\cf3  ListView1.Items.Add(\cf1 New\cf3  \cf4 ListViewItem\cf3 (\{O(0), O(1)\}))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REG_CURRENTUSER_RUN_LIST(\cf1 Optional\cf3  T1 \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3 )\par")
        SB.AppendLine("  \cf1 If\cf3  InStr(T1, \cf5 ""HKEY_CURRENT_USER\\""\cf3 ) = 0 \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{Replace(T1, \cf5 ""HKEY_CURRENT_USER\\""\cf3 , \cf5 """"\cf3 )\}))\par")
        SB.AppendLine("  \cf1 Dim\cf3  SUBKEY \cf1 As\cf3  \cf4 RegistryKey\cf3  = Registry.CurrentUser.OpenSubKey(A1(0)(0))\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  SUBKEY.GetValueNames()\par")
        SB.AppendLine("   \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = SUBKEY.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("    A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  SUBKEY.Close()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  ListView2.Columns.Clear()\par")
        SB.AppendLine("  \cf1 With\cf3  ListView2\par")
        SB.AppendLine("   .View = \cf4 View\cf3 .Details\par")
        SB.AppendLine("   .FullRowSelect = \cf1 True\cf3\par")
        SB.AppendLine("   .Columns.Add(\cf5 ""ADI""\cf3 , 400)\par")
        SB.AppendLine("   .Columns.Add(\cf5 ""DE\f2\u286?\f0 ER""\cf3 , 800)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 With\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  A1.ToArray\par")
        SB.AppendLine("   \cf1 If\cf3  A1.IndexOf(O) <> 0 \cf1 Then\cf3  ListView2.Items.Add(\cf1 New\cf3  \cf4 ListViewItem\cf3 (\{O(0), O(1)\}))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  REG_\f1\'d6\f0 ZEL()\par")
        SB.AppendLine("  \cf1 Dim\cf3  T1 \cf1 As\cf3  \cf1 String\cf3  = TextBox3.Text\par")
        SB.AppendLine("  \cf1 If\cf3  InStr(T1, \cf5 ""HKEY_LOCAL_MACHINE\\""\cf3 ) = 1 \cf1 Then\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{Replace(T1, \cf5 ""HKEY_LOCAL_MACHINE\\""\cf3 , \cf5 """"\cf3 )\}))\par")
        SB.AppendLine("   \cf1 Dim\cf3  baseKey = \cf4 RegistryKey\cf3 .OpenBaseKey(\cf4 RegistryHive\cf3 .LocalMachine, \cf4 RegistryView\cf3 .Registry64)\par")
        SB.AppendLine("\par")
        SB.AppendLine("   \cf1 Dim\cf3  key \cf1 As\cf3  \cf4 RegistryKey\cf3  = baseKey.OpenSubKey(A1(0)(0), \cf4 RegistryKeyPermissionCheck\cf3 .ReadWriteSubTree)\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  key.GetValueNames()\par")
        SB.AppendLine("    \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("    \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = key.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("    \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("     A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   key.Close()\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ListView3.Columns.Clear()\par")
        SB.AppendLine("   \cf1 With\cf3  ListView3\par")
        SB.AppendLine("    .View = \cf4 View\cf3 .Details\par")
        SB.AppendLine("    .FullRowSelect = \cf1 True\cf3\par")
        SB.AppendLine("    .Columns.Add(\cf5 ""ADI""\cf3 , 400)\par")
        SB.AppendLine("    .Columns.Add(\cf5 ""DE\f2\u286?\f0 ER""\cf3 , 800)\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 With\cf3\par")
        SB.AppendLine("   ListView3.Items.Clear()\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  A1.ToArray\par")
        SB.AppendLine("    \cf1 If\cf3  A1.IndexOf(O) <> 0 \cf1 Then\cf3  ListView3.Items.Add(\cf1 New\cf3  \cf4 ListViewItem\cf3 (\{O(0), O(1)\}))\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  A1.ToArray\par")
        SB.AppendLine("    SB.AppendLine(Join(O.ToArray, vbTab))\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   \cf4 Clipboard\cf3 .SetText(SB.ToString)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  InStr(T1, \cf5 ""HKEY_CURRENT_USER\\""\cf3 ) = 1 \cf1 Then\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{Replace(T1, \cf5 ""HKEY_CURRENT_USER\\""\cf3 , \cf5 """"\cf3 )\}))\par")
        SB.AppendLine("   \cf1 Dim\cf3  SUBKEY \cf1 As\cf3  \cf4 RegistryKey\cf3  = Registry.CurrentUser.OpenSubKey(A1(0)(0))\par")
        SB.AppendLine("\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  SUBKEY.GetValueNames()\par")
        SB.AppendLine("    \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("    \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = SUBKEY.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("    \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("     A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   SUBKEY.Close()\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ListView3.Columns.Clear()\par")
        SB.AppendLine("   \cf1 With\cf3  ListView3\par")
        SB.AppendLine("    .View = \cf4 View\cf3 .Details\par")
        SB.AppendLine("    .FullRowSelect = \cf1 True\cf3\par")
        SB.AppendLine("    .Columns.Add(\cf5 ""ADI""\cf3 , 400)\par")
        SB.AppendLine("    .Columns.Add(\cf5 ""DE\f2\u286?\f0 ER""\cf3 , 800)\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 With\cf3\par")
        SB.AppendLine("   ListView3.Items.Clear()\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  A1.ToArray\par")
        SB.AppendLine("    \cf1 If\cf3  A1.IndexOf(O) <> 0 \cf1 Then\cf3  ListView3.Items.Add(\cf1 New\cf3  \cf4 ListViewItem\cf3 (\{O(0), O(1)\}))\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("   \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  A1.ToArray\par")
        SB.AppendLine("    SB.AppendLine(Join(O.ToArray, vbTab))\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   \cf4 Clipboard\cf3 .SetText(SB.ToString)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \par")
        SB.AppendLine("  TabControl1.SelectedIndex = 2\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  \cf1 Me\cf3 .Text = \cf5 ""REGISTRY_STARTUP \f2\u304?\f0 ZLEME PROGRAMI""\cf3\par")
        SB.AppendLine("  TabControl1.Width = \cf1 Me\cf3 .Width - TabControl1.Left - 50\par")
        SB.AppendLine("  TabControl1.Height = \cf1 Me\cf3 .Height - TabControl1.Top - 50\par")
        SB.AppendLine("  ListView1.Width = TabControl1.Width - ListView1.Left - 50\par")
        SB.AppendLine("  ListView1.Height = TabControl1.Height - ListView1.Top - 50\par")
        SB.AppendLine("  ListView2.Width = TabControl1.Width - ListView2.Left - 50\par")
        SB.AppendLine("  ListView2.Height = TabControl1.Height - ListView2.Top - 50\par")
        SB.AppendLine("  ListView3.Width = TabControl1.Width - ListView3.Left - 50\par")
        SB.AppendLine("  ListView3.Height = TabControl1.Height - ListView3.Top - 50\par")
        SB.AppendLine("  TextBox1.Width = TabControl1.Width - TextBox1.Left - 50\par")
        SB.AppendLine("  TextBox1.Text = \cf5 ""HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3\par")
        SB.AppendLine("  TextBox2.Width = TabControl1.Width - TextBox2.Left - 50\par")
        SB.AppendLine("  TextBox2.Text = \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3\par")
        SB.AppendLine("  TextBox3.Width = TabControl1.Width - TextBox2.Left - 50\par")
        SB.AppendLine("  TextBox3.Text = \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\PDFCreator\\Program""\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  REG_LOCALMACHINE_RUN_LIST()\par")
        SB.AppendLine("  REG_CURRENTUSER_RUN_LIST()\par")
        SB.AppendLine("  REG_\f1\'d6\f0 ZEL()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListView1_SelectedIndexChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  ListView1.SelectedIndexChanged\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  ListView1.MouseDown, ListView2.MouseDown, ListView3.MouseDown\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""G\f1\'d6\f0 ZAT_STARTUP""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  G\f1\'d6\f0 ZAT_STARTUP\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""G\f1\'d6\f0 ZAT_TEMP""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  G\f1\'d6\f0 ZAT_TEMP\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""DELETE_TEMP""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DELETE_TEMP\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""REGED\f2\u304?\f0 T (G\f1\'d6\f0 ZAT)""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  REGED\f2\u304?\f0 T\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""REGEDIT_UNINSTALL""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  REGEDIT_UNINSTALL\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""REGEDIT_VBNET""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  REGEDIT_VBNET\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""REG_\f1\'d6\f0 ZEL(KOPYALA)""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  REG_\f1\'d6\f0 ZEL\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Function\cf3  REG_HKEY_LOCAL_MACHINE_LIST() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{\cf5 ""SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3\}))\par")
        SB.AppendLine("  \cf1 Dim\cf3  baseKey = \cf4 RegistryKey\cf3 .OpenBaseKey(\cf4 RegistryHive\cf3 .LocalMachine, \cf4 RegistryView\cf3 .Registry64)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  key \cf1 As\cf3  \cf4 RegistryKey\cf3  = baseKey.OpenSubKey(\cf5 ""SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3 , \cf4 RegistryKeyPermissionCheck\cf3 .ReadWriteSubTree)\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  key.GetValueNames()\par")
        SB.AppendLine("   \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = key.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("    A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  key.Close()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Return\cf3  A1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  REG_HKEY_CURRENT_USER_LIST(\cf1 Optional\cf3  KONUM \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""SOFTWARE\\PDFCreator\\Program""\cf3 ) \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{KONUM\}))\par")
        SB.AppendLine("  \cf1 Dim\cf3  FontKey \cf1 As\cf3  \cf4 RegistryKey\cf3  = _\par")
        SB.AppendLine("   Registry.CurrentUser.OpenSubKey(KONUM)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  ValueName \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  FontKey.GetValueNames()\par")
        SB.AppendLine("   \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 Object\cf3  = ValueName \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 Dim\cf3  Value \cf1 As\cf3  \cf1 Object\cf3  = FontKey.GetValue(ValueName) \cf6 'Get the value (data) of the specified value name.\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Value \cf1 IsNot\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  \cf6 'Make sure it exists.\cf3\par")
        SB.AppendLine("    A1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{DEGER, Value\}))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  FontKey.Close()\par")
        SB.AppendLine("  \cf1 Return\cf3  A1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGED\f2\u304?\f0 T_\f1\'d6\f0 ZEL()\par")
        SB.AppendLine("  \cf1 Dim\cf3  A3 \cf1 As\cf3  \cf4 ArrayList\cf3  = REG_HKEY_CURRENT_USER_LIST(\cf5 ""SOFTWARE\\PDFCreator\\Program""\cf3 )\par")
        SB.AppendLine("  ListView3.Columns.Clear()\par")
        SB.AppendLine("  \cf1 With\cf3  ListView3\par")
        SB.AppendLine("   .View = \cf4 View\cf3 .Details\par")
        SB.AppendLine("   .FullRowSelect = \cf1 True\cf3\par")
        SB.AppendLine("   .Columns.Add(\cf5 ""ADI""\cf3 , 400)\par")
        SB.AppendLine("   .Columns.Add(\cf5 ""DE\f2\u286?\f0 ER""\cf3 , 800)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 With\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  A3.ToArray\par")
        SB.AppendLine("   \cf1 If\cf3  A3.IndexOf(O) <> 0 \cf1 Then\cf3  ListView3.Items.Add(\cf1 New\cf3  \cf4 ListViewItem\cf3 (\{O(0), O(1)\}))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGEDIT_UNINSTALL()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   \cf5 ""Bilgisayar\\HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Uninstall""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGEDIT_VBNET()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("  \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   \cf5 ""Bilgisayar\\HKEY_CURRENT_USER\\SOFTWARE\\vbnet""\cf3 )\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGED\f2\u304?\f0 T_HLM_RUN()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   \cf5 ""HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run""\cf3 )\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGED\f2\u304?\f0 T()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  TabControl1.SelectedIndex = 0 \cf1 Then\cf3\par")
        SB.AppendLine("   \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("    \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   TextBox1.Text)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  TabControl1.SelectedIndex = 1 \cf1 Then\cf3\par")
        SB.AppendLine("   \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("    \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   TextBox2.Text)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  TabControl1.SelectedIndex = 2 \cf1 Then\cf3\par")
        SB.AppendLine("   \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("    \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   TextBox3.Text)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGED\f2\u304?\f0 T_LASTKEY()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  G\f1\'d6\f0 ZAT_UNINSTALL()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   \cf5 ""Bilgisayar\\HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Uninstall""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  G\f1\'d6\f0 ZAT_VBNET()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        SB.AppendLine("  \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        SB.AppendLine("   \cf5 ""Bilgisayar\\HKEY_CURRENT_USER\\SOFTWARE\\vbnet""\cf3 )\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DELETE_TEMP()\par")
        SB.AppendLine("  \cf6 REM T\f1\'dc\f0 M DOSYALARI VE D\f2\u304?\f0 Z\f2\u304?\f0 NLER\f2\u304?\f0  S\f2\u304?\f0 LME\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  tempfolder \cf1 As\cf3  \cf1 String\cf3  = IO.\cf4 Path\cf3 .GetTempPath\par")
        SB.AppendLine("  \cf1 Try\cf3\par")
        SB.AppendLine("   IO.\cf4 Directory\cf3 .Delete(tempfolder, \cf1 True\cf3 )\par")
        SB.AppendLine("   \cf1 If\cf3  \cf1 Not\cf3  IO.\cf4 Directory\cf3 .Exists(tempfolder) \cf1 Then\cf3\par")
        SB.AppendLine("    IO.\cf4 Directory\cf3 .CreateDirectory(tempfolder)\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Catch\cf3  ex \cf1 As\cf3  \cf4 Exception\cf3\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 Try\cf3\par")
        SB.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & tempfolder, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGISTRY_SETVALUE()\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, _\par")
        SB.AppendLine("                                \cf5 ""TextBox1.Text""\cf3 , TextBox1.Text)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGISTRY_GETVALUE()\par")
        SB.AppendLine("  \cf1 Me\cf3 .Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, _\par")
        SB.AppendLine("                        \cf5 ""TextBox1.Text""\cf3 , \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & TextBox1.Name)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Resets paragraph, color, highlight and font to close the listing. The } on the next line
        ' balances the group opened by {\rtf1. If the braces did not balance, assigning the text
        ' to Rtf would raise an exception.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Assigning Rtf parses the whole string at once and replaces any earlier content of that
        ' RichTextBox, so repeated clicks show one listing, not an accumulation.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' A ZoomFactor of 1.8 scales the displayed text to 180 percent and lies within the range
        ' RichTextBox accepts.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        ' Only the suggested file name is set here; the save dialog is not opened by this method.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' FORM_CALL receives this form's Name before Show, so its value is already in place when
        ' the other form is displayed.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' KOD_GÖSTER_RTF is used through its Visual Basic default instance, so every click reuses
        ' the same window while it is open. Show does not wait for that window to close.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
