''' <summary>
''' A form that keeps one registry path in a text box between runs and opens Registry Editor at
''' chosen keys. On load it maximizes itself, widens its inputs, puts one path in the combo box and
''' restores the text box from the registry. After that, each text change writes the box back under
''' a key named after the form. Every Regedit launcher writes Regedit's LastKey value first and then
''' starts REGEDIT.EXE, so the editor opens at that key. One button builds a coloured RTF listing of
''' the form's code and shows it in the KOD_GÖSTER_RTF form.
''' </summary>
Public Class REGISTRY_GET
    ''' <summary>
    ''' The widths are computed from Me.Width after WindowState is set, which leaves a 50-pixel
    ''' right margin. For example, a form 1366 wide with ComboBox1.Left at 120 gives 1366 - 120 - 50
    ''' = 1196.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        ComboBox1.Width = Me.Width - ComboBox1.Left - 50
        TextBox1.Width = Me.Width - TextBox1.Left - 50
        ComboBox1.Items.Clear()
        ' This path has the same root prefix as the strings written by REGEDIT_UNINSTALL and
        ' REGEDIT_VBNET, because Button3 writes the combo text unchanged as Regedit's LastKey.
        ComboBox1.Items.Add("Bilgisayar\HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName)
        ' Selecting index 0 makes ComboBox1.Text equal to the single item, so Button3 has a path
        ' even if the user never opens the list.
        ComboBox1.SelectedIndex = 0
        ' Assigning TextBox1.Text here fires TextChanged, which writes the loaded value straight
        ' back through REGISTRY_SETVALUE. If the value or its key is missing, REGISTRY_GETVALUE
        ' supplies the default path.
        REGISTRY_GETVALUE()
    End Sub

    ''' <summary>
    ''' The value is stored as "TextBox1.Text" under HKCU\SOFTWARE\VBNET\&lt;form name&gt;.
    ''' Registry.SetValue creates the key if it is missing, and keying by Me.Name gives each form
    ''' its own stored value.
    ''' </summary>
    Sub REGISTRY_SETVALUE()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, _
                                      "TextBox1.Text", TextBox1.Text)
    End Sub
    ''' <summary>
    ''' Registry.GetValue returns Nothing when the key is missing and returns the passed default,
    ''' Nothing here, when the value name is missing. In both cases If() falls back to a path built
    ''' from the product name. With product "App" and form "REGISTRY_GET" the fallback is
    ''' HKEY_CURRENT_USER\SOFTWARE\App\REGISTRY_GET.
    ''' </summary>
    Sub REGISTRY_GETVALUE()
        TextBox1.Text = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, _
                        "TextBox1.Text", Nothing), "HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName & "\" & Me.Name)

    End Sub

    ''' <summary>
    ''' Writing on every change keeps the stored value equal to the box after each keystroke, so
    ''' nothing extra has to be saved on close.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

        REGISTRY_SETVALUE()

    End Sub

    ''' <summary>
    ''' This points LastKey at Regedit's own settings key, so the editor opens showing the value
    ''' just written.
    ''' </summary>
    Sub REGEDIT_LASTKEY()
        My.Computer.Registry.SetValue( _
       "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
       "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit")
        ' LastKey must be written before the launch because Regedit reads it when it starts. Shell
        ' returns a process ID, which is ignored here.
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Opens Regedit at the machine-wide Uninstall key, using the same root-prefixed form as the
    ''' combo box item.
    ''' </summary>
    Sub REGEDIT_UNINSTALL()
        My.Computer.Registry.SetValue( _
       "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
       "Bilgisayar\HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Opens Regedit at HKCU\SOFTWARE\vbnet. Registry key names ignore case, so this is the parent
    ''' of the per-form keys REGISTRY_SETVALUE writes under VBNET.
    ''' </summary>
    Sub REGEDIT_VBNET()
        My.Computer.Registry.SetValue( _
               "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
                "Bilgisayar\HKEY_CURRENT_USER\SOFTWARE\vbnet")
        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        REGEDIT_UNINSTALL()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        REGEDIT_VBNET()
    End Sub

    ''' <summary>
    ''' Whatever text is in ComboBox1, whether the seeded item or something typed, becomes LastKey
    ''' as is.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        My.Computer.Registry.SetValue( _
      "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
       ComboBox1.Text)

        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' The box is saved first, then its text is used as LastKey. This lets the path typed in
    ''' TextBox1 double as the target key.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        REGISTRY_SETVALUE()
        My.Computer.Registry.SetValue( _
       "HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", _
       TextBox1.Text)

        Shell("explorer " & "C:\WINDOWS\REGEDIT.EXE", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        REGEDIT_LASTKEY()
    End Sub

    ''' <summary>
    ''' The RTF is built by hand. In the colour table, cf1 (blue) marks keywords, cf3 (black) plain
    ''' code, cf4 (teal) type names and cf5 (dark red) strings, with highlight2 giving a white
    ''' background. Each listing line ends with \par.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim sb As New System.Text.StringBuilder()
        ' The header sets the code page, font f0 (Consolas) for the listing and font f1 (Arial)
        ' for the closing empty paragraph.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        sb.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 REGISTRY_GET\cf3\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        sb.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        sb.AppendLine("  ComboBox1.Width = \cf1 Me\cf3 .Width - ComboBox1.Left - 50\par")
        sb.AppendLine("  TextBox1.Width = \cf1 Me\cf3 .Width - TextBox1.Left - 50\par")
        sb.AppendLine("  ComboBox1.Items.Clear()\par")
        ' Backslashes inside listed strings are doubled because RTF reads a single backslash as
        ' the start of a control word. Doubled VB quotes become single quotes in the output.
        sb.AppendLine("  ComboBox1.Items.Add(\cf5 ""Bilgisayar\\HKEY_CURRENT_USER\\SOFTWARE\\vbnet""\cf3 )\par")
        sb.AppendLine("  ComboBox1.SelectedIndex = 0\par")
        sb.AppendLine("  REGISTRY_GETVALUE()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf3  REGISTRY_SETVALUE()\par")
        sb.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, _\par")
        sb.AppendLine("                                \cf5 ""TextBox1.Text""\cf3 , TextBox1.Text)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf3  REGISTRY_GETVALUE()\par")
        sb.AppendLine("  TextBox1.Text = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, _\par")
        sb.AppendLine("                        \cf5 ""TextBox1.Text""\cf3 , \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  TextBox1_TextChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  TextBox1.TextChanged\par")
        sb.AppendLine("  REGISTRY_SETVALUE()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf3  REGEDIT_LASTKEY()\par")
        sb.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        sb.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        sb.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf3  REGEDIT_UNINSTALL()\par")
        sb.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        sb.AppendLine("   \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        sb.AppendLine("   \cf5 ""Bilgisayar\\HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Uninstall""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Sub\cf3  REGEDIT_VBNET()\par")
        sb.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        sb.AppendLine("  \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        sb.AppendLine("   \cf5 ""Bilgisayar\\HKEY_CURRENT_USER\\SOFTWARE\\vbnet""\cf3 )\par")
        sb.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        sb.AppendLine("  REGEDIT_UNINSTALL()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        sb.AppendLine("  REGEDIT_VBNET()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        sb.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        sb.AppendLine("\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        sb.AppendLine(" ComboBox1.Text)\par")
        sb.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        sb.AppendLine("  REGISTRY_SETVALUE()\par")
        sb.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue( _\par")
        sb.AppendLine("\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Applets\\Regedit""\cf3 , \cf5 ""LastKey""\cf3 , _\par")
        sb.AppendLine("TextBox1.Text)\par")
        sb.AppendLine("  Shell(\cf5 ""explorer ""\cf3  & \cf5 ""C:\\WINDOWS\\REGEDIT.EXE""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par")
        sb.AppendLine("  REGEDIT_LASTKEY()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' This resets colour and highlight to defaults and switches to f1 at a larger size before
        ' the final brace closes the document.
        sb.AppendLine("\pard\cf0\highlight0\f1\fs29\par")
        sb.AppendLine("}")
        sb.AppendLine("")
        ' Assigning Rtf parses the whole string, and text that is not valid RTF raises
        ' ArgumentException. The zoom then enlarges the monospaced listing.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6F
        ' Sets the default name offered when the listing form's save dialog opens.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's name to the listing form through its FORM_CALL member.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' The listing form is used through its default instance and shown modelessly, so this form
        ' stays usable while the listing is open.
        KOD_GÖSTER_RTF.Show()

    End Sub
End Class
