Imports System.IO
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

''' <summary>
''' Each Fact drives one or two of the program's forms through their controls, then checks what they
''' leave behind: grid cells, list items, files, registry values, stored mails or HTTP bodies. PATH
''' and the default web proxy are changed for the process and put back in Finally blocks.
''' </summary>
Public Class SystemNetTests
    ''' <summary>
    ''' Returns the values of column Col as strings, top to bottom. The grid's blank new-row
    ''' placeholder is left out, so a grid that lets users add rows does not yield an extra empty
    ''' entry.
    ''' </summary>
    Private Shared Function Cells(G As DataGridView, Col As Integer) As String()
        Return G.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(Col).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Joins each item's text with its first subitem as "text | subitem". Every item must have at
    ''' least one subitem, or SubItems(1) throws.
    ''' </summary>
    Private Shared Function Items(L As ListView) As String()
        Return L.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " | " & i.SubItems(1).Text).ToArray()
    End Function

    ''' <summary>
    ''' OnKeyUp is protected, so it is reached through reflection. Invoking it runs the control's
    ''' KeyUp handlers as a real key release would, with no window focus needed.
    ''' </summary>
    Private Shared Sub KeyUp(C As Control, Key As Keys)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {New KeyEventArgs(Key)})
    End Sub

    <Fact>
    Public Sub ADDEGISTIR_numbers_and_unnumbers_the_files_of_a_folder()
        Dim D = TempDir()
        For Each N In {"ağaç-3.jpg", "Çiçek (2).png", "kitap.txt"}
            File.WriteAllText(Path.Combine(D, N), N)
        Next
        ' Gives the name each file must carry once the numbering prefix is taken off. Turkish
        ' letters are folded to ASCII capitals and the "-3" is dropped. "(2)" is removed but
        ' leaves a space before the extension.
        Dim Plain As New Dictionary(Of String, String) From {{"ağaç-3.jpg", "AGAC.jpg"}, {"Çiçek (2).png", "CICEK .png"}, {"kitap.txt", "KITAP.txt"}}
        Dim Expected As New List(Of String)
        UI.Run(Sub()
                   Open("ADDEGISTIR")
                   Dim F = UI.Forms.ADDEGISTIR
                   F.DIZIN_SEÇ.Text = D
                   F.Button8.PerformClick()
                   Dim Order = Cells(F.DataGridView1, 0)
                   ' The grid must list exactly the three files. Both sides are sorted, so the
                   ' grid's own order is ignored here.
                   Assert.Equal(Plain.Keys.OrderBy(Function(x) x), Order.OrderBy(Function(x) x))
                   ' A file's number comes from its grid row, so Expected follows the row order
                   ' read back. For example, kitap.txt in row 1 must become 002-KITAP.txt.
                   For I = 0 To Order.Length - 1
                       Expected.Add((I + 1).ToString("000") & "-" & Plain(Order(I)))
                   Next
                   ' Button5 renames on disk, and the folder must then hold exactly the numbered
                   ' names.
                   F.Button5.PerformClick()
                   Assert.Equal(Expected.OrderBy(Function(x) x), Directory.GetFiles(D).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x))
                   ' Button6 strips the numbers again. The space left before .png in the numbered
                   ' name must be gone afterwards as well.
                   F.Button6.PerformClick()
                   Assert.Equal({"AGAC.jpg", "CICEK.png", "KITAP.txt"}, Directory.GetFiles(D).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x))
                   ' Renaming must neither add nor drop grid rows.
                   Assert.Equal(3, Cells(F.DataGridView1, 0).Length)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ADDEGISTIR_DIZIN_lists_subfolders_and_numbers_the_files_in_them()
        ' Two subfolders and one loose file at the top level; only the "kitap" subfolder holds
        ' files to number.
        Dim D = TempDir()
        Directory.CreateDirectory(Path.Combine(D, "ağaç-3"))
        Directory.CreateDirectory(Path.Combine(D, "kitap"))
        File.WriteAllText(Path.Combine(D, "kitap", "şiir-1.txt"), "")
        File.WriteAllText(Path.Combine(D, "kitap", "Öykü.doc"), "")
        File.WriteAllText(Path.Combine(D, "x.txt"), "")
        Modal(Sub()
                  Open("ADDEGISTIR_DIZIN")
                  ' Button4 is handed a file inside D, and the next check expects D's subfolders
                  ' as rows.
                  UI.Forms.ADDEGISTIR_DIZIN.Button4.PerformClick()
              End Sub, FileName(Path.Combine(D, "x.txt")))
        Dim Texts = UI.Answer(Sub()
                                  Dim F = UI.Forms.ADDEGISTIR_DIZIN
                                  ' Only the two subfolders appear as rows; the loose file x.txt
                                  ' does not.
                                  Assert.Equal({"ağaç-3", "kitap"}, Cells(F.DataGridView1, 0).OrderBy(Function(x) x))
                                  F.Button16.PerformClick()
                              End Sub)
        ' The numbering pass reports completion in a single message and shows nothing else.
        Assert.Equal({"ADLANDIRMA TAMAMLANDI"}, Texts)
        ' Prefix and name are checked separately because which file takes 001 depends on order.
        ' "şiir-1.txt" must become SIIR.txt with the "-1" dropped, and "Öykü.doc" must become
        ' OYKU.doc. Each sits behind a four-character prefix such as "002-".
        Dim Names = Directory.GetFiles(Path.Combine(D, "kitap")).Select(Function(x) Path.GetFileName(x)).ToArray()
        Assert.Equal({"OYKU.doc", "SIIR.txt"}, Names.Select(Function(x) x.Substring(4)).OrderBy(Function(x) x))
        Assert.Equal({"001-", "002-"}, Names.Select(Function(x) x.Substring(0, 4)).OrderBy(Function(x) x))
        ' DİZİN ADINI DEĞİŞTİR to a taken name or an empty box renames nothing, and the row keeps the name on disk.
        UI.Run(Sub()
                   Dim F = UI.Forms.ADDEGISTIR_DIZIN
                   ' Makes the ağaç-3 row the current one, so it is the folder the rename targets.
                   F.DataGridView1.CurrentCell = F.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "ağaç-3").Cells(0)
                   ' First the other folder's existing name, then an empty box; neither may change
                   ' a row.
                   For Each N In {"kitap", ""}
                       F.TextBox1.Text = N
                       F.Button2.PerformClick()
                       Assert.Equal({"ağaç-3", "kitap"}, Cells(F.DataGridView1, 0).OrderBy(Function(x) x))
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ADDEGISTIR_and_ADDEGISTIR_DIZIN_rename_past_names_that_do_not_change()
        ' The same steps run against the file form and the folder form; only what is created on
        ' disk differs.
        For Each N In {"ADDEGISTIR", "ADDEGISTIR_DIZIN"}
            Dim D = TempDir()
            For Each X In {"ağaç", "kitap"}
                If N = "ADDEGISTIR" Then File.WriteAllText(Path.Combine(D, X), "") Else Directory.CreateDirectory(Path.Combine(D, X))
            Next
            UI.Run(Sub()
                       Open(N)
                       ' Controls are looked up by name on whichever form is open and returned as
                       ' Object. The calls below therefore bind late and work on both forms
                       ' without a cast.
                       Dim C As Func(Of String, Object) = Function(x) Application.OpenForms(N).Controls(x)
                       C("DIZIN_SEÇ").Text = D
                       C("Button8").PerformClick()
                       UI.RowsFitFont(C("DataGridView1"))
                       ' Button11 must turn "ağaç" into plain ASCII "agac", both on disk and in
                       ' the grid.
                       C("Button11").PerformClick()
                       Assert.Equal({"agac", "kitap"}, Cells(C("DataGridView1"), 0).OrderBy(Function(x) x))
                       ' TextBox2 holds the text to find and TextBox3 its replacement. Only the
                       ' letter case differs, yet the entry must end up as AGAC on disk.
                       C("TextBox2").Text = "agac"
                       C("TextBox3").Text = "AGAC"
                       C("Button1").PerformClick()
                       Assert.Equal({"AGAC", "kitap"}, Directory.GetFileSystemEntries(D).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x))
                       Assert.Equal({"AGAC", "kitap"}, Cells(C("DataGridView1"), 0).OrderBy(Function(x) x))
                       ' BÜYÜK HARF meets AGAC, KÜÇÜK HARF and the numbering buttons their own names on a second run
                       ' (rows sorted as by a click on the header, the numbers follow the rows).
                       For Each B In If(N = "ADDEGISTIR", {"Button12", "Button14", "Button14", "Button13", "Button13", "Button5", "Button5"}, {"Button12", "Button13", "Button13"})
                           ' Sorting by the name column before each click keeps the rows
                           ' alphabetical. That puts agac in row 0, so numbering yields 001-AGAC
                           ' and 002-KITAP.
                           C("DataGridView1").Sort(C("DataGridView1").Columns(0), ComponentModel.ListSortDirection.Ascending)
                           ' Each repeated press meets the names its previous press produced. It
                           ' must leave them as they are: no second prefix, no failure.
                           C(B).PerformClick()
                       Next
                       ' The expected end state is numbered capitals for files and lower-case
                       ' names for folders. Disk and grid must agree.
                       Dim Names = If(N = "ADDEGISTIR", {"001-AGAC", "002-KITAP"}, {"agac", "kitap"})
                       Assert.Equal(Names, Directory.GetFileSystemEntries(D).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x))
                       Assert.Equal(Names, Cells(C("DataGridView1"), 0).OrderBy(Function(x) x))
                       Application.OpenForms(N).Close()
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub ADDEGISTIR_and_ADDEGISTIR_DIZIN_show_their_listing()
        For Each N In {"ADDEGISTIR", "ADDEGISTIR_DIZIN"}
            UI.Run(Sub()
                       Open(N)
                       ' Button7 opens KOD_GÖSTER_RTF. Its first line must be the class header of
                       ' the form that opened it.
                       CType(Application.OpenForms(N).Controls("Button7"), Button).PerformClick()
                       Assert.Equal("Public Class " & N, UI.Forms.KOD_GÖSTER_RTF.RichTextBox1.Lines(0))
                       UI.Forms.KOD_GÖSTER_RTF.Close()
                       Application.OpenForms(N).Close()
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub ADDEGISTIR_GOZAT_hands_explorer_the_folder_as_typed()
        ' A wrapper first on PATH runs the stand-in next on PATH and keeps what it prints.
        Dim D = TempDir()
        ' The script writes the inner command's output to this file.
        Dim Note = Path.Combine(D, "shown")
        ' Builds a shell script named EXPLORER. ${PATH#*:} cuts everything up to the first colon,
        ' dropping D from its own PATH, so the inner EXPLORER call resolves to the next match
        ' instead of calling itself. Output goes to a .tmp file that is then moved into place, so
        ' Note only ever appears with its full content.
        File.WriteAllText(Path.Combine(D, "EXPLORER"), "#!/bin/sh" & vbLf & "PATH=${PATH#*:}" & vbLf & "EXPLORER ""$@"" > """ & Note & ".tmp"" && mv """ & Note & ".tmp"" """ & Note & """" & vbLf)
        ' Shell waits for chmod (third argument True), so the script is executable before the form
        ' can run it.
        Shell("chmod +x """ & Path.Combine(D, "EXPLORER") & """", AppWinStyle.Hide, True)
        Dim OldPath = Environment.GetEnvironmentVariable("PATH")
        ' D goes first so this EXPLORER is found before any other.
        Environment.SetEnvironmentVariable("PATH", D & ":" & OldPath)
        Try
            UI.Run(Sub()
                       Open("ADDEGISTIR")
                       ' A Windows-style path with backslashes, which must reach the command
                       ' unchanged.
                       UI.Forms.ADDEGISTIR.DIZIN_SEÇ.Text = "C:\resimler\120"
                       UI.Forms.ADDEGISTIR.Button3.PerformClick()
                       UI.Forms.ADDEGISTIR.Close()
                   End Sub)
            ' The result may appear after the form has returned, so it is polled: up to 100 checks
            ' 100 ms apart, about 10 seconds.
            For I = 1 To 100
                If File.Exists(Note) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Exactly the typed path as the single printed line, followed by the newline that the
            ' printing adds.
            Assert.Equal("C:\resimler\120" & vbLf, File.ReadAllText(Note))
        Finally
            ' PATH is process-wide; restoring it keeps later tests from finding the script.
            Environment.SetEnvironmentVariable("PATH", OldPath)
        End Try
    End Sub

    <Fact>
    Public Sub REGISTRY_GET_keeps_the_typed_key_and_points_the_registry_editor_at_it()
        ' The typed key is the key under which the form keeps TextBox1's text (see the read
        ' below), so the stored value reads back as this same string.
        Const K = "HKEY_CURRENT_USER\SOFTWARE\VBNET\REGISTRY_GET"
        UI.Run(Sub()
                   Open("REGISTRY_GET")
                   Dim F = UI.Forms.REGISTRY_GET
                   F.TextBox1.Text = K
                   ' Typing alone must store the text; no button is pressed before this read.
                   Assert.Equal(K, Registry.GetValue(K, "TextBox1.Text", Nothing))
                   F.Button4.PerformClick()
                   ' Button4 sets the registry editor's remembered location, its LastKey value, to
                   ' the typed key.
                   Assert.Equal(K, Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", Nothing))
                   F.Button2.PerformClick()
                   ' Button2 sets a fixed location instead, with "Bilgisayar\" in front and the
                   ' program key in lower case.
                   Assert.Equal("Bilgisayar\HKEY_CURRENT_USER\SOFTWARE\vbnet", Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", Nothing))
                   F.Close()
                   ' A fresh instance must refill TextBox1 from the stored value.
                   Open("REGISTRY_GET")
                   Assert.Equal(K, UI.Forms.REGISTRY_GET.TextBox1.Text)
                   UI.Forms.REGISTRY_GET.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub REGISTRY_STARTUP_lists_the_run_keys_and_a_chosen_key()
        Const Run = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        ' The 64-bit view of HKLM is opened explicitly. The value then lands in the Run key a
        ' 64-bit reader sees, not in a redirected 32-bit copy.
        Dim HLM = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64).CreateSubKey(Run)
        Dim HCU = Registry.CurrentUser.CreateSubKey(Run)
        ' A third key, whose value must show up in the third list.
        Dim PDF = Registry.CurrentUser.CreateSubKey("SOFTWARE\PDFCreator\Program")
        HLM.SetValue("DemoHLM", "C:\a.exe")
        HCU.SetValue("DemoHCU", "C:\b.exe")
        PDF.SetValue("AutosaveDirectory", "C:\PDF")
        Try
            UI.Run(Sub()
                       Open("REGISTRY_STARTUP")
                       Dim F = UI.Forms.REGISTRY_STARTUP
                       ' ListView1 shows the machine-wide Run key, ListView2 the per-user one and
                       ' ListView3 the chosen key, each as "name | value".
                       Assert.Contains("DemoHLM | C:\a.exe", Items(F.ListView1))
                       Assert.Contains("DemoHCU | C:\b.exe", Items(F.ListView2))
                       Assert.Contains("AutosaveDirectory | C:\PDF", Items(F.ListView3))
                       ' The form must open on its third tab.
                       Assert.Equal(2, F.TabControl1.SelectedIndex)
                       ' The clipboard holds the key path on its first line and name-TAB-value
                       ' lines after it. Splitting on CR and LF with empty entries removed copes
                       ' with CRLF endings.
                       Dim Lines = Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                       Assert.Equal("SOFTWARE\PDFCreator\Program", Lines(0))
                       Assert.Contains("AutosaveDirectory" & vbTab & "C:\PDF", Lines)
                       F.Close()
                   End Sub)
        Finally
            ' Only the values written above are removed; the keys that CreateSubKey opened or made
            ' stay in place.
            HLM.DeleteValue("DemoHLM")
            HCU.DeleteValue("DemoHCU")
            PDF.DeleteValue("AutosaveDirectory")
        End Try
    End Sub

    <Fact>
    Public Sub CACLS_writes_the_permission_script_for_a_folder()
        UI.Run(Sub()
                   Open("CACLS")
                   Dim F = UI.Forms.CACLS
                   F.TextBox1.Text = "E:\11\22"
                   ' Entry 1 gives the ownership script. TAKEOWN and cacls each run on the folder
                   ' itself (\.) and on its contents (\*), then one recursive icacls owner change
                   ' follows, all with the path quoted. Blank lines are filtered out before
                   ' comparing.
                   F.ComboBox1.SelectedIndex = 1
                   Assert.Equal({"@TAKEOWN /f ""E:\11\22""\.", "@TAKEOWN /f ""E:\11\22""\*", "@ECHO Y| cacls ""E:\11\22""\. /C /G everyone:F", "@ECHO Y| cacls ""E:\11\22""\* /C /G everyone:F", "icacls ""E:\11\22"" /setowner ""Everyone"" /T /C"},
                                F.TextBox2.Lines.Where(Function(x) x <> "").ToArray())
                   ' Entry 4 gives a page-file script that does not use the typed folder at all.
                   F.ComboBox1.SelectedIndex = 4
                   Assert.Equal({"C:", "cd\", "wmic pagefileset where name=""c:\\pagefile.sys"" set InitialSize=400,MaximumSize=1000"}, F.TextBox2.Lines.Where(Function(x) x <> "").ToArray())
                   ' Button1 moves the box one level up: E:\11\22 becomes E:\11.
                   F.Button1.PerformClick()
                   Assert.Equal("E:\11", F.TextBox1.Text)
                   ' TEXT_AYIKLA turns spaces and the hyphen into underscores. A dot directly
                   ' followed by a slash becomes a single underscore.
                   Assert.Equal("HP_Inc_Model_15_ab", F.TEXT_AYIKLA("HP Inc./Model 15-ab"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub POSTA_GONDER2_mails_each_task_to_its_teacher_through_the_local_server()
        Const Box = "/var/lib/vbnet-smtp/mail"
        ' Lists the files already in the mail folder, so that only mails written by this run are
        ' counted.
        Dim Before = Directory.GetFiles(Box)
        Dim D = TempDir()
        ' The address list ships in the program's folder; under the test runner that folder is the runner's.
        Dim Lst = Path.Combine(Application.StartupPath, "DATA", "HOCA.LST")
        ' The list is copied in only when missing, and only a copy made here is deleted
        ' afterwards.
        Dim Placed = Not File.Exists(Lst)
        If Placed Then
            Directory.CreateDirectory(Path.GetDirectoryName(Lst))
            ' The copy's source is the DATA folder relative to the current directory.
            File.Copy(Path.Combine("DATA", "HOCA.LST"), Lst)
        End If
        For Each N In {"hoca1.pdf", "hoca2.pdf", "x.doc"}
            File.WriteAllText(Path.Combine(D, N), N)
        Next
        Try
            Modal(Sub()
                      Open("POSTA_GONDER2")
                      Dim F = UI.Forms.POSTA_GONDER2
                      F.TB01_SmtpServer_Credentials.Text = "office@school.example"
                      F.TB05_mail_From.Text = "office@school.example"
                      F.TB02_Sifre.Text = "gizli"
                      F.TB03_SmtpServer_Host.Text = "localhost"
                      F.TB04_SmtpServer_Port.Text = "587"
                      ' Loading tasks fills column 1 with file names and column 2 with the address
                      ' matched to each file.
                      Menu(F.DataGridView1, F.ContextMenuStrip1, "GÖREVLERİ_YÜKLE")
                  End Sub, FileName(Path.Combine(D, "hoca1.pdf")))
        Finally
            If Placed Then File.Delete(Lst)
        End Try
        Dim Texts = UI.Answer(Sub()
                                  Dim F = UI.Forms.POSTA_GONDER2
                                  ' The subject starts with the academic year, which begins in September.
                                  Dim Y = Today.Year - If(Today.Month < 9, 1, 0)
                                  Assert.StartsWith(Y & "/" & (Y + 1) & " ", F.TB06_txtsubject.Text)
                                  ' Maps column 1 (file) to column 2 (address). Two rows with the
                                  ' same file name would make ToDictionary throw.
                                  Dim Rows = F.DataGridView1.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) CStr(r.Cells(1).Value), Function(r) CStr(r.Cells(2).Value))
                                  Assert.Equal("hoca1@school.example", Rows("hoca1.pdf"))
                                  Assert.Equal("hoca2@school.example", Rows("hoca2.pdf"))
                                  ' A file with no matching teacher gets an empty address.
                                  Assert.Equal("", Rows("x.doc"))
                                  F.TabControl1.SelectedTab = F.TabPage2
                                  ' Button6 sends. Column 3 must read EVET for the two addressed
                                  ' rows and stay blank elsewhere.
                                  F.Button6.PerformClick()
                                  Assert.Equal({"EVET", "EVET"}, Cells(F.DataGridView1, 3).Where(Function(x) x <> "").ToArray())
                              End Sub)
        ' One notice before sending and a count of two afterwards.
        Assert.Equal({"Görevler gönderilecektir...", "2 adet görev gönderildi..."}, Texts)
        Dim Mails = Directory.GetFiles(Box).Except(Before).Select(Function(x) File.ReadAllText(x)).ToArray()
        ' Two task mails plus one more, sent to the sender's own address.
        Assert.Equal(3, Mails.Length)
        Assert.All(Mails, Sub(M) Assert.StartsWith("X-Auth-Login: office@school.example", M))
        ' Line index 2 of each stored mail is its X-Rcpt-To header. Substring(11) skips
        ' "X-Rcpt-To: ", which is eleven characters, leaving the recipient.
        Assert.Equal({"hoca1@school.example", "hoca2@school.example", "office@school.example"}, Mails.Select(Function(M) M.Split({vbCrLf}, StringSplitOptions.None)(2).Substring(11)).OrderBy(Function(x) x))
        ' The first teacher's mail must carry that teacher's own file as its attachment.
        Assert.Contains("filename=hoca1.pdf", Mails.First(Function(M) M.Contains("X-Rcpt-To: hoca1@")))
        UI.Run(Sub() UI.Forms.POSTA_GONDER2.Close())
    End Sub

    ''' <summary>
    ''' P/Invoke into libX11's XSetInputFocus, used below to give a window the input focus directly.
    ''' </summary>
    <DllImport("libX11")>
    Private Shared Function XSetInputFocus(Display As IntPtr, Window As IntPtr, RevertTo As Integer, Time As IntPtr) As Integer
    End Function

    <Fact>
    Public Sub POSTA_GONDER2_loads_the_addresses_of_a_list_column_and_leaves_the_forms_usable()
        Dim D = TempDir()
        Dim Lst = Path.Combine(D, "EMAIL.LST")
        ' Three lines: a valid address in the third tab-separated field, a third field that is not
        ' an address, and a line with no tabs at all.
        File.WriteAllLines(Lst, {"ALİ" & vbTab & "VELİ" & vbTab & "ali@school.example", "AYŞE" & vbTab & "x" & vbTab & "yok", "KISA"}, System.Text.Encoding.Default)
        Modal(Sub()
                  Open("POSTA_GONDER2")
                  Menu(UI.Forms.POSTA_GONDER2.DataGridView1, UI.Forms.POSTA_GONDER2.ContextMenuStrip1, "EPOSTA_YÜKLE")
              End Sub, FileName(Lst), Sub(Box)
                                          ' Chooses column 3, the field holding the addresses.
                                          UI.AllControls(Box).OfType(Of RichTextBox)().First(Function(x) x.Name = "RTB1").Text = "3"
                                          ' The answer buttons hide the active form: with no window manager the box gets the X input focus here.
                                          Dim X11 = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
                                          ' The display handle is a private static field of the
                                          ' X11 driver type in the Windows Forms assembly, read
                                          ' through reflection. It is passed along with the box's
                                          ' own handle.
                                          XSetInputFocus(X11.GetField("DisplayHandle", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Box.Handle, 2, IntPtr.Zero)
                                          UI.AllControls(Box).OfType(Of Button)().First(Function(b) b.Text = "EVET").PerformClick()
                                      End Sub)
        UI.Run(Sub()
                   Dim F = UI.Forms.POSTA_GONDER2
                   ' Only the valid address is kept; the non-address and the short line add no
                   ' row.
                   Assert.Equal({"ali@school.example"}, Cells(F.DataGridView1, 2))
                   ' Once the box is answered, neither the form nor the main menu may be left
                   ' disabled.
                   Assert.True(F.Enabled AndAlso UI.Forms.ANAMENU.Enabled)
                   ' EPOSTA_YAPIŞTIR keeps the hyphens of the pasted addresses.
                   Clipboard.SetText("ali-veli@school-x.example, ayse@school.example")
                   Menu(F.DataGridView1, F.ContextMenuStrip1, "EPOSTA_YAPIŞTIR")
                   ' The pasted text is split at the comma, and the space after it does not end up
                   ' in the second address.
                   Assert.Equal({"ali-veli@school-x.example", "ayse@school.example"}, Cells(F.DataGridView1, 2))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub POSTA_GONDER2_needs_a_password_and_marks_a_failed_send()
        Dim Texts = UI.Answer(Sub()
                                  Open("POSTA_GONDER2")
                                  Dim F = UI.Forms.POSTA_GONDER2
                                  ' An empty password must stop sending with a single warning.
                                  F.TB02_Sifre.Text = ""
                                  F.TabControl1.SelectedTab = F.TabPage2
                                  F.Button6.PerformClick()
                              End Sub)
        Assert.Equal({"ŞİFRE GİRİLMEDİ!!!"}, Texts)
        ' The port box is the one used: nothing listens on port 1.
        Texts = UI.Answer(Sub()
                              Dim F = UI.Forms.POSTA_GONDER2
                              F.TB02_Sifre.Text = "gizli"
                              F.TB03_SmtpServer_Host.Text = "localhost"
                              F.TB04_SmtpServer_Port.Text = "1"
                              ' One hand-built row; columns 1 to 3 hold the file, the address and
                              ' the send status.
                              F.DataGridView1.Rows.Clear()
                              F.DataGridView1.Rows.Add("", "a.pdf", "hoca1@school.example", "")
                              F.TabControl1.SelectedTab = F.TabPage2
                              F.Button6.PerformClick()
                              ' A failed send marks its row HAYIR.
                              Assert.Equal("HAYIR", F.DataGridView1(3, 0).Value)
                          End Sub)
        ' After the failure, the third message asks whether to continue, and the final count stays
        ' at zero.
        Assert.Equal("GÖNDERİMLERE DEVAM EDİLSİN Mİ?", Texts(2))
        Assert.Equal("0 adet görev gönderildi...", Texts.Last())
        ' An empty grid: the summary goes out without a file.
        Texts = UI.Answer(Sub()
                              Dim F = UI.Forms.POSTA_GONDER2
                              F.DataGridView1.Rows.Clear()
                              ' With no rows, the last message still reports zero tasks.
                              F.Button6.PerformClick()
                              F.Close()
                          End Sub)
        Assert.Equal("0 adet görev gönderildi...", Texts.Last())
    End Sub

    <Fact>
    Public Sub LOGIN_keeps_the_user_and_gives_back_the_password()
        UI.Run(Sub()
                   Open("LOGIN")
                   Dim F = UI.Forms.LOGIN
                   F.TB01_USER.Text = "AHMET"
                   ' Releasing a key in the box is what saves it; T stands for any typed key.
                   KeyUp(F.TB01_USER, Keys.T)
                   F.TB02_SIFRE.Text = "gizli123"
                   KeyUp(F.TB02_SIFRE, Keys.D3)
                   ' The password is kept under the program's own key in HKCU, not as typed but as
                   ' Base64. FromBase64String throws on anything else, which fails the test.
                   Dim Stored = CStr(Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "TB02_SIFRE.Text", ""))
                   Assert.NotEqual("gizli123", Stored)
                   Convert.FromBase64String(Stored)
                   F.Close()
                   ' Reopening must refill both boxes, with the password turned back into its
                   ' typed form.
                   Open("LOGIN")
                   F = UI.Forms.LOGIN
                   Assert.Equal("AHMET", F.TB01_USER.Text)
                   Assert.Equal("gizli123", F.TB02_SIFRE.Text)
                   ' Button1 hands the password to the shared LOGIN.ŞİFRE and hides the form.
                   F.Button1.PerformClick()
                   Assert.Equal("gizli123", VBNET.LOGIN.ŞİFRE)
                   Assert.False(F.Visible)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GOREVYAZ_rotates_the_tasks_week_by_week()
        UI.Run(Sub()
                   Open("GOREVYAZ")
                   Dim F = UI.Forms.GOREVYAZ
                   ' Three weeks become columns and four students become rows.
                   F.NumericUpDown1.Value = 3
                   F.NumericUpDown2.Value = 4
                   F.DateTimePicker1.Value = New Date(2026, 12, 14)
                   F.GÖREVLERİ_HAZIRLA.PerformClick()
                   Dim G = F.DataGridView1
                   ' Columns 0 and 1 are fixed. Week columns start at index 2, and their headers
                   ' step seven days apart in dd.MM.yy form.
                   Assert.Equal({"14.12.26", "21.12.26", "28.12.26"}, G.Columns.Cast(Of DataGridViewColumn)().Skip(2).Select(Function(c) c.HeaderText))
                   Assert.Equal({"ÖĞR01", "ÖĞR02", "ÖĞR03", "ÖĞR04"}, Cells(G, 1))
                   Dim Tasks = Cells(F.DataGridView2, 1)
                   ' The generated task list has 20 entries.
                   Assert.Equal(20, Tasks.Length)
                   ' Some start task O: student R has task O + R in the first week, one further each week.
                   Assert.True(Enumerable.Range(0, 20).Any(Function(O) Enumerable.Range(0, 4).All(Function(R) Enumerable.Range(2, 3).All(Function(C) CStr(G(C, R).Value) = Tasks((O + C - 2 + R) Mod 20)))))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GOREVYAZ_saves_the_roster_as_a_windows_1254_page()
        Dim P = Path.Combine(TempDir(), "G.DOC")
        Modal(Sub()
                  Open("GOREVYAZ")
                  UI.Forms.GOREVYAZ.GÖREVLERİ_HAZIRLA.PerformClick()
                  UI.Forms.GOREVYAZ.Button1.PerformClick()
              End Sub, FileName(P))
        UI.Run(Sub() UI.Forms.GOREVYAZ.Close())
        ' The saved bytes are decoded as code page 1254. ÖĞR01 would not be found as text if the
        ' page had been written as UTF-8.
        Dim S = System.Text.Encoding.GetEncoding(1254).GetString(File.ReadAllBytes(P))
        ' The page must declare this charset itself.
        Assert.Contains("charset=windows-1254", S)
        Assert.Contains("T.C. Örnek Meslek Okulu", S)
        Assert.Contains("ÖĞR01", S)
    End Sub

    <Fact>
    Public Sub GOREVYAZ_gives_the_tasks_to_the_names_it_opened()
        Dim Names = Path.Combine(TempDir(), "ISIM.TXT")
        ' Each line is a number, a tab and a name, ending in CRLF.
        File.WriteAllText(Names, "1" & vbTab & "Ali Veli" & vbCrLf & "2" & vbTab & "Can Kaya" & vbCrLf)
        Modal(Sub()
                  Open("GOREVYAZ")
                  UI.Forms.GOREVYAZ.AÇToolStripMenuItem.PerformClick()
              End Sub, FileName(Names))
        UI.Run(Sub()
                   Dim F = UI.Forms.GOREVYAZ
                   F.NumericUpDown1.Value = 3
                   F.GÖREVLERİ_HAZIRLA.PerformClick()
                   ' The opened names replace the default student names.
                   Assert.Equal({"Ali Veli", "Can Kaya"}, Cells(F.DataGridView1, 1))
                   ' Two fixed columns plus one per week: 2 + 3 = 5.
                   Assert.Equal(5, F.DataGridView1.ColumnCount)
                   ' The last week column holds a task for every student.
                   Assert.DoesNotContain("", Cells(F.DataGridView1, 4))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GOREVYAZ_opens_the_names_it_saved_and_then_the_tasks()
        Dim D = TempDir()
        Dim Names = Path.Combine(D, "ISIM.TXT"), Tasks = Path.Combine(D, "GOREV.TXT")
        ' The four file names are used in click order: names saved, tasks saved, names opened,
        ' tasks opened. Each open therefore reads what was just saved.
        Modal(Sub()
                  Open("GOREVYAZ")
                  Dim F = UI.Forms.GOREVYAZ
                  F.GÖREVLERİ_HAZIRLA.PerformClick()
                  F.KAYDETToolStripMenuItem.PerformClick()
                  F.GÖREVLERİKAYDETToolStripMenuItem.PerformClick()
                  F.AÇToolStripMenuItem.PerformClick()
                  F.GÖREVLERİAÇToolStripMenuItem.PerformClick()
              End Sub, FileName(Names), FileName(Tasks), FileName(Names), FileName(Tasks))
        UI.Run(Sub()
                   Dim F = UI.Forms.GOREVYAZ
                   ' Opening the names leaves only the two fixed columns; the week columns are not
                   ' rebuilt.
                   Assert.Equal(2, F.DataGridView1.ColumnCount)
                   Assert.Equal("ÖĞR01", F.DataGridView1(1, 0).Value)
                   ' All 20 saved tasks come back.
                   Assert.Equal(20, Cells(F.DataGridView2, 1).Length)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MESAJ_stays_open_as_its_timer_ticks_and_a_key_is_typed_in_its_box()
        UI.Run(Sub()
                   Open("MESAJ")
                   Dim F = UI.Forms.MESAJ
                   ' Pumps messages for 2.5 seconds, letting the timer tick while the form is
                   ' shown.
                   Dim Till = Now.AddSeconds(2.5)
                   While Now < Till
                       Application.DoEvents()
                   End While
                   ' OnKeyDown is reached through reflection, as KeyUp above does for key
                   ' releases.
                   GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.RichTextBox1, {New KeyEventArgs(Keys.A)})
                   Assert.True(F.Visible)
                   ' Closing MESAJ ends the program (End): its timer is stopped and the form disposed instead.
                   F.Timer1.Enabled = False
                   F.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub MESAJ_leaves_the_top_when_always_on_top_is_turned_off_and_keeps_its_timer_after_a_cancelled_picture()
        ' Always-on-top is stored as False, so the menu item reads "(False)" when the form opens.
        Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\vbnet", "ÜSTTE", False)
        Modal(Sub()
                  Open("MESAJ")
                  Dim F = UI.Forms.MESAJ
                  ' The caption shows the current state. Clicking "(False)" turns it on and
                  ' relabels the item "(True)".
                  Menu(F.RichTextBox1, F.ContextMenuStrip1, "HER ZAMAN ÜSTTE (False)")
                  Assert.True(F.TopMost)
                  Menu(F.RichTextBox1, F.ContextMenuStrip1, "HER ZAMAN ÜSTTE (True)")
                  Assert.False(F.TopMost)
                  ' Each picture item opens a dialog that is closed without a choice, and the
                  ' timer must still be running afterwards.
                  For Each Item In {"RESİM DEĞİŞTİR", "RESİM İLAVE ET"}
                      Menu(F.RichTextBox1, F.ContextMenuStrip1, Item)
                      Assert.True(F.Timer1.Enabled, Item)
                  Next
                  F.Timer1.Enabled = False
                  F.Dispose()
              End Sub, Sub(D) D.Close(), Sub(D) D.Close())
    End Sub

    <Fact>
    Public Sub MESAJ_opens_a_text_file_picked_through_all_files_and_refuses_it_as_a_picture()
        Dim T = Path.Combine(TempDir(), "NOT.TXT")
        File.WriteAllText(T, "plain text")
        Dim Msg As String = Nothing
        Modal(Sub()
                  Open("MESAJ")
                  Dim F = UI.Forms.MESAJ
                  ' The file has a .TXT name and plain content, and the open command must still
                  ' load it. TrimEnd drops a trailing line break.
                  Menu(F.RichTextBox1, F.ContextMenuStrip1, "AÇ(RTF)")
                  Assert.Equal("plain text", F.RichTextBox1.Text.TrimEnd())
                  ' The same text file offered as a picture must be refused with a message, and
                  ' the timer keeps running.
                  Menu(F.RichTextBox1, F.ContextMenuStrip1, "RESİM İLAVE ET")
                  Assert.True(F.Timer1.Enabled)
                  F.Timer1.Enabled = False
                  F.Dispose()
              End Sub, FileName(T), FileName(T), Sub(D)
                                                     ' The message is kept so it can be checked once the
                                                     ' form is gone.
                                                     Msg = UI.Text(D)
                                                     D.Close()
                                                 End Sub)
        Assert.Equal("RESİM DOSYASI DEĞİL", Msg)
    End Sub

    <Fact>
    Public Sub MESAJ_measuring_drawings_keep_no_8000_px_bitmap()
        ' Each drawing: its colour (cancelled), angle, length and text.
        Dim Typed = Function(T As String) CType(Sub(D As Form)
                                                    ' Puts T into the dialog's first TextBox and
                                                    ' confirms with its AcceptButton, so each answered
                                                    ' dialog needs both.
                                                    UI.AllControls(D).OfType(Of TextBox)().First().Text = T
                                                    D.AcceptButton.PerformClick()
                                                End Sub, Action(Of Form))
        Dim H As New List(Of Action(Of Form))
        ' Four drawings, each answered with a cancelled colour dialog, then 30, 200 and a caption:
        ' 16 handlers in order.
        For I = 1 To 4
            H.AddRange({Sub(D) D.Close(), Typed("30"), Typed("200"), Typed("VB NET")})
        Next
        ' VmRSS in /proc/self/status is the resident memory in kB; integer division by 1024 gives
        ' MB.
        Dim Rss As Func(Of Long) = Function() CLng(File.ReadAllLines("/proc/self/status").First(Function(x) x.StartsWith("VmRSS:")).Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)(1)) \ 1024
        Modal(Sub()
                  Open("MESAJ")
                  Dim F = UI.Forms.MESAJ
                  Dim MB = Rss()
                  ' ÖLÇÜ, ÖLÇÜ_SOL and a click on its drawing, which draws it again, and ÖLÇÜ_SAG.
                  F.ÖLÇÜ()
                  F.ÖLÇÜ_SOL()
                  GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Controls("CIZIM"), {EventArgs.Empty})
                  F.ÖLÇÜ_SAG()
                  ' One 8000 × 8000 bitmap at 4 bytes per pixel takes 256,000,000 bytes, about 244
                  ' MB. Growth under 200 MB therefore means none of the four drawings kept such a
                  ' bitmap.
                  Assert.True(Rss() - MB < 200, (Rss() - MB) & " MB more")
                  ' Redrawing must replace the CIZIM control, not add a second one.
                  Assert.Equal(1, F.Controls.Find("CIZIM", False).Length)
                  F.Timer1.Enabled = False
                  F.Dispose()
              End Sub, H.ToArray())
    End Sub

    <Fact>
    Public Sub WAV_opens_without_the_windows_media_folder_and_lists_the_wav_files_of_a_chosen_one()
        Dim D = TempDir()
        For Each N In {"chimes.wav", "ding.WAV", "note.txt"}
            File.WriteAllText(Path.Combine(D, N), "")
        Next
        Modal(Sub()
                  Open("WAV")
                  ' The default folder is shown in the label even on a machine where it does not
                  ' exist.
                  Assert.Equal("C:\WINDOWS\MEDIA", UI.Forms.WAV.Label1.Text)
                  ' The folder dialog starts where the user has gone to.
                  UI.Forms.WAV.FolderBrowserDialog1.SelectedPath = D
                  UI.Forms.WAV.KLASÖRDEĞİŞTİRToolStripMenuItem.PerformClick()
              End Sub, Sub(F) F.AcceptButton.PerformClick())
        UI.Run(Sub()
                   ' Only .wav files appear, matched regardless of case since ding.WAV is listed;
                   ' note.txt is left out.
                   Assert.Equal({"chimes.wav", "ding.WAV"}, UI.Forms.WAV.ListBox1.Items.Cast(Of String)().OrderBy(Function(x) x))
                   UI.Forms.WAV.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub KURULUM_VBNET_lists_the_installers_of_a_folder_by_size()
        Dim D = TempDir()
        ' New Byte(10239) holds 10,240 bytes because the upper bound is inclusive; b.exe gets
        ' 5,120.
        File.WriteAllBytes(Path.Combine(D, "a.exe"), New Byte(10239) {})
        File.WriteAllBytes(Path.Combine(D, "b.exe"), New Byte(5119) {})
        File.WriteAllText(Path.Combine(D, "c.txt"), "")
        Modal(Sub()
                  Open("KURULUM_VBNET")
                  ' Button7 is handed a path inside D, and the listing below expects D's
                  ' installers.
                  UI.Forms.KURULUM_VBNET.Button7.PerformClick()
              End Sub, FileName(Path.Combine(D, "x")))
        UI.Run(Sub()
                   Dim L = UI.Forms.KURULUM_VBNET.ListView1
                   ' Smallest first, sizes in bytes with a dot as the thousands separator; c.txt
                   ' is not listed.
                   Assert.Equal({"b.exe | 5.120", "a.exe | 10.240"}, Items(L))
                   ' Every listed installer starts out checked.
                   Assert.True(L.Items.Cast(Of ListViewItem)().All(Function(i) i.Checked))
                   UI.Forms.KURULUM_VBNET.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub EXCEL_WORD_snippet_lands_in_the_box_and_on_the_clipboard()
        UI.Run(Sub()
                   Open("EXCEL_WORD")
                   Dim F = UI.Forms.EXCEL_WORD
                   ' Selecting the entry alone must fill the box and put the same snippet on the
                   ' clipboard, tab-separated header included.
                   F.ListBox1.SelectedItem = "EXCEL_CARİ_TAKİP"
                   For Each S In {F.RichTextBox1.Text, Clipboard.GetText()}
                       Assert.Contains("BORÇ" & vbTab & "ÖDEME" & vbTab & "TOP BORÇ" & vbTab & "TOP ÖDEME" & vbTab & "KALAN", S)
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub EXCEL_WORD_a_clicked_link_opens()
        UI.Run(Sub()
                   Open("EXCEL_WORD")
                   Dim F = UI.Forms.EXCEL_WORD
                   ' OnLinkClicked is protected and reached through reflection. The test only
                   ' needs the link handling to raise no exception.
                   GetType(RichTextBox).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.RichTextBox1, {New LinkClickedEventArgs("https://x.example/makro")})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub WEBBROWSER11_shows_the_page_it_is_given()
        UI.Run(Sub()
                   Open("WEBBROWSER11")
                   Dim F = UI.Forms.WEBBROWSER11
                   F.WebBrowser1.DocumentText = "<html><body>MERHABA <b>D&uuml;nya</b></body></html>"
                   ' The page text is read from the TextBox inside the browser. The bold part ends
                   ' up on its own line, and the entity is decoded to ü.
                   Assert.Equal("MERHABA" & vbCrLf & "Dünya", UI.AllControls(F).OfType(Of TextBox)().First().Text)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VBNET_POST_MESAJ_tells_when_the_server_is_unreachable()
        Dim Texts = UI.Answer(Sub()
                                  Open("VBNET_POST_MESAJ")
                                  Dim F = UI.Forms.VBNET_POST_MESAJ
                                  F.TextBox1.Text = "Ahmet Kaya"
                                  ' Both buttons run with no server reachable: three messages come
                                  ' up, none empty, and the browser text stays empty.
                                  F.Button1.PerformClick()
                                  F.Button2.PerformClick()
                                  Assert.Equal("", UI.AllControls(F.WebBrowser1).OfType(Of TextBox)().First().Text)
                                  F.Close()
                              End Sub)
        Assert.Equal(3, Texts.Count)
        Assert.All(Texts, Sub(T) Assert.NotEqual("", T))
    End Sub

    <Fact>
    Public Sub VBNET_POST_MESAJ_posts_the_fields_and_shows_the_reply()
        ' Port 0 lets the system pick a free port, read back below from LocalEndpoint.
        Dim Server = Net.Sockets.TcpListener.Create(0)
        Server.Start()
        Dim Bodies As New Concurrent.ConcurrentQueue(Of String)
        ' Serves one request per connection. The head is read byte by byte up to the blank line,
        ' and Content-Length gives the body size. The body is queued and a fixed 8-byte reply goes
        ' back with Connection: close.
        Dim Serve As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      Using C = Server.AcceptTcpClient(), S = C.GetStream()
                                                          Dim Head As New Text.StringBuilder
                                                          Do Until Head.ToString().EndsWith(vbCrLf & vbCrLf)
                                                              Head.Append(ChrW(S.ReadByte()))
                                                          Loop
                                                          Dim Length = CInt(Text.RegularExpressions.Regex.Match(Head.ToString(), "Content-Length: (\d+)").Groups(1).Value)
                                                          Dim Body(Length - 1) As Byte
                                                          For I = 0 To Length - 1 : Body(I) = CByte(S.ReadByte()) : Next
                                                          Bodies.Enqueue(Text.Encoding.UTF8.GetString(Body))
                                                          Dim Reply = Text.Encoding.UTF8.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 8" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "MESAJLAR")
                                                          S.Write(Reply, 0, Reply.Length)
                                                      End Using
                                                  Loop
                                              Catch ex As Net.Sockets.SocketException
                                              End Try
                                          End Sub) With {.IsBackground = True}
        ' The thread runs until Server.Stop makes AcceptTcpClient throw a SocketException, which
        ' is caught to end the loop. As a background thread it cannot hold the process open.
        Serve.Start()
        Dim Before = Net.WebRequest.DefaultWebProxy
        ' Every web request is routed through the listener as proxy, whatever host the form names.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://localhost:" & CType(Server.LocalEndpoint, Net.IPEndPoint).Port)
        Try
            Dim Texts = UI.Answer(Sub()
                                      Open("VBNET_POST_MESAJ")
                                      Dim F = UI.Forms.VBNET_POST_MESAJ
                                      F.TextBox1.Text = "Ahmet Kaya"
                                      F.TextBox3.Text = "Soru & cevap"
                                      F.Button1.PerformClick()
                                      Assert.Equal("MESAJLAR", UI.AllControls(F.WebBrowser1).OfType(Of TextBox)().First().Text)
                                      F.Close()
                                  End Sub)
            ' A successful post raises no messages.
            Assert.Empty(Texts)
            ' Body 1 is the form post. Fields are split at & and =, and values are URL-decoded, so
            ' an encoded & inside a value survives the split. Keys are not decoded, so "AD SOYAD"
            ' must arrive with a literal space.
            Dim Fields = Bodies.ToArray()(1).Split("&"c).Select(Function(x) x.Split("="c)).ToDictionary(Function(x) x(0), Function(x) Net.WebUtility.UrlDecode(x.Last()))
            Assert.Equal({"Ahmet Kaya", "Soru & cevap", ""}, {Fields("AD SOYAD"), Fields("SORU1"), Fields("SORU2")})
            ' The third request's entire body is T1=12.
            Assert.Equal("T1=12", Bodies.ToArray()(2))
        Finally
            ' The proxy is restored before the listener stops, so later tests do not go through a
            ' closed port.
            Net.WebRequest.DefaultWebProxy = Before
            Server.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub VBNET_POST_MESAJ_opens_the_edit_page()
        Dim Texts = UI.Answer(Sub()
                                  Open("VBNET_POST_MESAJ")
                                  UI.Forms.VBNET_POST_MESAJ.Button3.PerformClick()
                                  UI.Forms.VBNET_POST_MESAJ.Close()
                              End Sub)
        ' Button3 raises exactly one message.
        Assert.Equal(1, Texts.Count)
    End Sub
End Class
