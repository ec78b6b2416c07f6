Imports Microsoft.VisualBasic
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.IO.DriveInfo
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient


Public Class CACLS
    Private Declare Function GetShortPathName Lib "kernel32.dll" Alias _
    "GetShortPathNameA" (ByVal lpszLongPath As String, _
    ByVal lpszShortPath As String, ByVal cchBuffer As Integer) As Integer

    ''' <summary>
    ''' Prints a nested container to the Debug output by mode. 1 is a zero-based array, 2 a
    ''' one-based Collection, 3 a Collection of arrays, 4 a Collection of Collections of arrays, 5
    ''' one level deeper still, and 6 a zero-based list read through Count. Errors are suppressed
    ''' and reported once, by number, at the end.
    ''' </summary>
    Public Sub DEBUG_CCCA_PRINT(C1, A1_C2_CA3_CCA4_CCCA5_AL6)
        On Error Resume Next
        If A1_C2_CA3_CCA4_CCCA5_AL6 = 1 Then
            For i = 0 To C1.LENGTH - 1
                If i = 0 Then Debug.Write(C1(i))
                If i > 0 Then Debug.Write(" | " & C1(i))
            Next
            Debug.Print(vbCrLf & UBound(C1) + 1 & " ADET ELEMAN VARDIR...")
            ' Mode 1 returns here, so an error in it never reaches the message box below.
            Exit Sub
        End If
        If A1_C2_CA3_CCA4_CCCA5_AL6 = 2 Then
            For i = 1 To C1.Count
                If i = 1 Then Debug.Write(C1(i))
                If i > 1 Then Debug.Write(" | " & C1(i))
            Next
            Debug.Print(vbLf & C1.COUNT & " ADET ELEMAN VARDIR...")
        End If
        If A1_C2_CA3_CCA4_CCCA5_AL6 = 3 Then
            For i = 1 To C1.Count
                For j = 0 To UBound(C1(i))
                    If j = 0 Then Debug.Write(C1(i)(j))
                    If j > 0 Then Debug.Write("|" & C1(i)(j))
                Next
                Debug.Print("")
            Next
            Debug.Print(C1.Count & " ADET SATIR VARDIR...")
        End If
        If A1_C2_CA3_CCA4_CCCA5_AL6 = 4 Then
            For I = 1 To C1.Count
                For J = 1 To C1(i).COUNT
                    For K = 0 To UBound(C1(I)(j))
                        If K = 0 Then Debug.Write(C1(I)(J)(K))
                        If K > 0 Then Debug.Write("|" & C1(I)(J)(K))
                    Next
                    Debug.Print("")
                Next
                Debug.Print(" " & C1(i).COUNT & " SATIR")
            Next
            Debug.Print(" " & C1.COUNT & " ADET GRUP VARDIR.")
        End If
        If A1_C2_CA3_CCA4_CCCA5_AL6 = 5 Then
            For L = 1 To C1.Count
                For K = 1 To C1(L).COUNT
                    For J = 1 To C1(L)(K).COUNT
                        For I = 0 To UBound(C1(L)(K)(J))
                            If I = 0 Then Debug.Write(C1(L)(K)(J)(I))
                            If I > 0 Then Debug.Write("|" & C1(L)(K)(J)(I))
                        Next
                        Debug.Print("")
                    Next
                    Debug.Print(" " & C1(L)(K).COUNT & " SATIR")
                Next
            Next
            Debug.Print(" " & C1.COUNT & " ADET GRUP VARDIR.")
        End If
        If A1_C2_CA3_CCA4_CCCA5_AL6 = 6 Then
            For i = 0 To C1.Count - 1
                If i = 0 Then Debug.Write(C1(i))
                If i > 0 Then Debug.Write(" | " & C1(i))
            Next
            Debug.Print(vbLf & C1.COUNT & " ADET ELEMAN VARDIR...")
        End If
        If Err.Number <> 0 Then MsgBox(Err.Number & " NOLU HATA OLUŞTU....")

    End Sub

    ''' <summary>
    ''' GetShortPathNameA writes a NUL-terminated result into the 255-space buffer, and the text
    ''' before the first NUL is kept. If nothing is written, InStr gives 0 and Substring throws. The
    ''' callers run under On Error Resume Next.
    ''' </summary>
    Private Function ShortPath(ByVal LongPath As String) As String
        Dim sNew As String = Space(255)
        GetShortPathName(LongPath, sNew, sNew.Length)
        Return sNew.Substring(0, InStr(sNew, Chr(0)) - 1)
    End Function

    Function TEXT_DOSTOWIN(METIN) 'CHR(ASC)  FUNCTIONU
        Dim CIKTI As String = ""
        Dim TMP1 As String = ""
        For I = 1 To Len(METIN)
            TMP1 = Mid(METIN, I, 1)
            If TMP1 = Chr(166) Then TMP1 = "Ğ"
            If TMP1 = Chr(154) Then TMP1 = "Ü"
            If TMP1 = Chr(158) Then TMP1 = "Ş"
            If TMP1 = Chr(152) Then TMP1 = "İ"
            If TMP1 = Chr(153) Then TMP1 = "Ö"
            If TMP1 = Chr(128) Then TMP1 = "Ç"
            If TMP1 = Chr(167) Then TMP1 = "ğ"
            If TMP1 = Chr(129) Then TMP1 = "ü"
            If TMP1 = Chr(159) Then TMP1 = "ş"
            If TMP1 = Chr(141) Then TMP1 = "ı"
            If TMP1 = Chr(148) Then TMP1 = "ö"
            If TMP1 = Chr(135) Then TMP1 = "ç"
            CIKTI += TMP1
        Next
        Return CIKTI
    End Function

    Function TEXT_WINTODOS(METIN)
        Dim CIKTI As String = ""
        Dim TMP1 As String = ""
        For I = 1 To Len(METIN)
            TMP1 = Mid(METIN, I, 1)
            If TMP1 = "Ğ" Then TMP1 = Chr(166)
            If TMP1 = "Ü" Then TMP1 = Chr(154)
            If TMP1 = "Ş" Then TMP1 = Chr(158)
            If TMP1 = "İ" Then TMP1 = Chr(152)
            If TMP1 = "Ö" Then TMP1 = Chr(153)
            If TMP1 = "Ç" Then TMP1 = Chr(128)
            If TMP1 = "ğ" Then TMP1 = Chr(167)
            If TMP1 = "ü" Then TMP1 = Chr(129)
            If TMP1 = "ş" Then TMP1 = Chr(159)
            If TMP1 = "ı" Then TMP1 = Chr(141)
            If TMP1 = "ö" Then TMP1 = Chr(148)
            If TMP1 = "ç" Then TMP1 = Chr(135)
            CIKTI += TMP1
        Next
        Return CIKTI
    End Function


    ''' <summary>
    ''' Splits TextBox1.Text at backslashes into growing prefixes, skipping the empty segments left
    ''' by doubled or trailing separators. For example, "E:\11\22\" gives "E:", "E:\11" and
    ''' "E:\11\22". The last item is the full folder.
    ''' </summary>
    Function DIZIN_EXPLODE(ByVal DIZIN As String)
        Dim C1 As New Collection : Dim SPLIT1() As String = Split(TextBox1.Text, "\") : C1.Clear()
        Dim TEMPDIR As String = SPLIT1(0)
        C1.Add(TEMPDIR)
        For I = 1 To UBound(SPLIT1)
            If Not (SPLIT1(I) = "") Then
                TEMPDIR += "\" & SPLIT1(I)
                C1.Add(TEMPDIR)
            End If
        Next
        Return C1
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TextBox3.Clear()
        OpenFileDialog1.InitialDirectory = TextBox1.Text
        ' With name and existence checks off and a placeholder file name, the file dialog works as
        ' a folder picker. The user opens the folder and presses OK, and GetDirectoryName below
        ' takes the folder part.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = "SEÇILECEK KLASÖRE GİRİNİZ..."
        OpenFileDialog1.Title = "Klasör seçimi"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        TextBox1.Text = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' Rebuilds the script for the new folder. TextBox1_TextChanged has normally already done
        ' this.
        ComboBox1_SelectedIndexChanged(sender, EventArgs.Empty)
        For i = 0 To System.IO.DriveInfo.GetDrives.Length - 1
            If Path.GetPathRoot(TextBox1.Text) = System.IO.DriveInfo.GetDrives(i).Name Then
                Label2.Text = DriveInfo.GetDrives(i).Name & "  (" & System.IO.DriveInfo.GetDrives(i).DriveFormat & ")"
            End If
        Next
    End Sub


    Function DIZINLER(ByVal DIZIN As String)
        DIZINLER = Directory.GetDirectories(DIZIN, "*.*", SearchOption.AllDirectories)
    End Function

    Function DOSYALAR(ByVal DIZIN As String)
        DOSYALAR = Directory.GetFiles(DIZIN, "*.*", SearchOption.AllDirectories)
    End Function

    ''' <summary>
    ''' Creates each missing level in turn. The drive segment is never added itself, so "C:\1\2"
    ''' creates "C:\1" and then "C:\1\2".
    ''' </summary>
    Public Sub DIZIN_OLUSTUR(Optional DIZIN = "C:\1\2\3\4")
        Dim C1 As New Collection : Dim SPLIT1() As String = Split(DIZIN, "\") : C1.Clear()
        Dim TEMPDIR As String = SPLIT1(0)
        Dim I As Integer
        For I = 1 To UBound(SPLIT1)
            If Not (SPLIT1(I) = "") Then
                TEMPDIR += "\" & SPLIT1(I) : C1.Add(TEMPDIR)
            End If
        Next
        For I = 1 To C1.Count
            If Not Directory.Exists(C1(I)) Then MkDir(C1(I))
        Next
    End Sub

    ''' <summary>
    ''' Returns the volume serial in hex. A drive that is not ready gives -1, which formats as
    ''' "FFFFFFFF".
    ''' </summary>
    Function GET_DriveSerialNumber(ByVal DISK) As String
        Dim returnValue As Integer
        With CreateObject("Scripting.FileSystemObject")
            With .GetDrive(.GetDriveName(DISK))
                If .IsReady Then
                    returnValue = .SerialNumber
                Else
                    returnValue = -1
                End If
            End With
        End With
        Return returnValue.ToString("X2")
    End Function

    ''' <summary>
    ''' Takes AdapterRAM, in bytes, from the first adapter that reports it and converts it to
    ''' gigabytes. For example, 2147483648 gives "2 Gb".
    ''' </summary>
    Private Function GET_GRAFICSCARD_MEMORY() As String
        Dim graphicsMemory As String
        Try
            Dim objMOS As New ManagementObjectSearcher("SELECT * FROM Win32_VideoController")
            For Each objMOB As ManagementObject In objMOS.Get()
                graphicsMemory = Convert.ToString(objMOB.GetPropertyValue("AdapterRAM"))
                If Not String.IsNullOrEmpty(graphicsMemory) Then
                    Exit For
                End If
            Next
        Catch e As ManagementException
            MessageBox.Show(e.Message)
        End Try
        Return (CDbl(graphicsMemory) / 1024 / 1024 / 1024) & " Gb"
    End Function

    ''' <summary>
    ''' Returns the MAC of the first IP-enabled adapter that has one, with colons turned into dashes
    ''' ("AA:BB" becomes "AA-BB"). It returns "" if there is none.
    ''' </summary>
    Private Shared Function GET_MacAddress() As String
        Dim query = "SELECT * FROM Win32_NetworkAdapterConfiguration where IPEnabled = true"
        For Each item As ManagementObject In New ManagementObjectSearcher(query).Get()
            Dim macAddress = CType(item("MacAddress"), String)
            If macAddress IsNot Nothing Then
                Return Replace(macAddress, ":", "-")
            End If
        Next item
        Return ""
    End Function

    ''' <summary>
    ''' Only the first processor instance is read.
    ''' </summary>
    Function GET_ISLEMCI()
        Dim pro As Object
        For Each location As Object In _
         GetObject("WinMgmts:").instancesof("Win32_Processor")
            pro = location.Name.ToString & "-" & location.CurrentClockSpeed.ToString & " Mhz"
            Exit For
        Next location
        Return pro
    End Function

    Private Function GET_GraphicsCardName() As String
        Dim graphicsCardName As String = String.Empty
        Try
            Dim objMOS As New ManagementObjectSearcher("SELECT * FROM Win32_VideoController")
            For Each objMOB As ManagementObject In objMOS.Get()
                graphicsCardName = objMOB.GetPropertyValue("Name").ToString()
                If Not String.IsNullOrEmpty(graphicsCardName) Then
                    Exit For
                End If
            Next
        Catch e As ManagementException
            MessageBox.Show(e.Message)
        End Try
        Return graphicsCardName
    End Function

    ''' <summary>
    ''' If the query returns several instances, the last one wins.
    ''' </summary>
    Function GET_manufacturerName()
        Dim searcher = New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
        Dim manufacturerName As String
        For Each queryObj In searcher.Get()
            manufacturerName = queryObj("manufacturer").ToString()
        Next
        Return manufacturerName
    End Function
    Function GET_model()
        Dim searcher = New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
        Dim modelName As String
        For Each queryObj In searcher.Get()
            modelName = queryObj("model").ToString()
        Next
        Return modelName
    End Function
    Function GET_WorkGroup()
        Dim searcher = New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
        Dim workgroup As String
        For Each queryObj In searcher.Get()
            workgroup = queryObj("WorkGroup").ToString()
        Next
        Return workgroup
    End Function
    Function GET_systemtype()
        Dim searcher = New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
        Dim systemtype As String
        For Each queryObj In searcher.Get()
            systemtype = queryObj("systemtype").ToString()
        Next
        Return systemtype
    End Function

    ''' <summary>
    ''' Turns each listed character into "_" and then collapses runs of underscores. Each pass
    ''' roughly halves a run, so five passes reduce a run of up to 32 to one. For example, "HP Inc."
    ''' becomes "HP_Inc_". The result is used as a folder and file name.
    ''' </summary>
    Function TEXT_AYIKLA(ByVal T1)
        Dim SAF As String = " /*+,.-#'!%{}[]<>|^" & Chr(34)
        For Each C1 As Char In SAF
            T1 = Replace(T1, C1, "_")
        Next
        For I = 1 To 5
            T1 = Replace(T1, "__", "_")
        Next
        Return T1
    End Function

    ''' <summary>
    ''' Each entry is a {label, value} pair, and Button5 reads items (0) and (1). On Error Resume
    ''' Next lets a failing query leave a value empty instead of stopping the list.
    ''' </summary>
    Private Function BILGISAYAR_BILGILERI() As Collection
        On Error Resume Next
        Dim C1 As New Collection
        Dim searcher = New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
        Dim manufacturerName As String
        Dim modelName As String
        Dim systemtype As String
        For Each queryObj In searcher.Get()
            manufacturerName = queryObj("manufacturer").ToString()
            modelName = queryObj("model").ToString()
            systemtype = queryObj("systemtype").ToString()
        Next
        C1.Add(New String() {"İMALATÇININ ADI", manufacturerName})
        C1.Add(New String() {"MODELİ", modelName})
        C1.Add(New Object() {"İŞLEMCİ ADI", GET_ISLEMCI()})
        C1.Add(New String() {"EKRAN KARTI ADI", GET_GraphicsCardName() & " / " & GET_GRAFICSCARD_MEMORY()})
        Dim allNetworkInterfaces = NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
        C1.Add(New String() {"BİLGİSAYAR MAK NO", GET_MacAddress()})
        C1.Add(New String() {"VERSİYON", My.Computer.Info.OSFullName})
        C1.Add(New String() {"SİSTEM TÜRÜ", systemtype})
        C1.Add(New String() {"KULLANICI ADI", System.Environment.UserName})
        C1.Add(New String() {"BİLGİSAYAR ADI", System.Environment.MachineName})
        C1.Add(New Object() {"GRUP ADI", GET_WorkGroup()})
        ' Bytes to gigabytes, rounded to 2 places: 8589934592 gives 8 GB.
        C1.Add(New String() {"BELLEK", Math.Round((My.Computer.Info.TotalPhysicalMemory) / 1024 / 1024 / 1024, 2) & " GB"})
        Dim p As Net.IPHostEntry = Dns.GetHostByName(System.Environment.MachineName)
        Dim ips() As Net.IPAddress = p.AddressList
        C1.Add(New String() {"IP", ips(0).ToString})
        ' GİB HARD SERİ NO ARAŞTIR
        Dim drs() As DriveInfo = DriveInfo.GetDrives()
        For Each dr As DriveInfo In drs
            If dr.IsReady Then
                If dr.DriveType = System.IO.DriveType.Fixed Then
                    ' Only ready, fixed drives are listed.
                    C1.Add(New String() {dr.Name & "(" & dr.DriveFormat & ") " & "(TİP:" & dr.DriveType & ") (" & GET_DriveSerialNumber(dr.RootDirectory) & ")", Math.Round(dr.TotalSize / 1024 / 1024 / 1024, 2) & "GB" & "  (" & dr.VolumeLabel & ")"})
                End If
            End If
        Next
        Return C1
    End Function
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        TextBox1.Text = Application.StartupPath
        TextBox1.Width = Me.Width - TextBox1.Left - 50
        TextBox2.Width = Me.Width - 50
        TextBox3.Width = Me.Width - 50

        TextBox3.Height = Me.Height - 50 - TextBox3.Top
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("OKUNABİLİR(R)")
        ComboBox1.Items.Add("YAZILABİLİR(F)")
        ComboBox1.Items.Add("HIBER.SYS (DOSYA AÇ)")
        ComboBox1.Items.Add("HIBER.SYS (DOSYA KAPAT)")
        ComboBox1.Items.Add("PAGEFILE.SYS (BOYUT DÜŞÜR 400 mb)")
        ComboBox1.Items.Add("PAGEFILE.SYS (BOYUT ARTTIR 3000 mb)")
        ComboBox1.Items.Add("DRIVER YEDEKLEME(WIN10)")
        ComboBox1.Items.Add("SINAMA MODU=OFF")
        ComboBox1.Items.Add("SINAMA MODU=ON")
        ComboBox1.Items.Add("NETWORK IP LİSTESİ")
        ComboBox1.Items.Add("IPCONFIG")
        ComboBox1.Items.Add("SİSTEM BİLGİSİ")
        ComboBox1.Items.Add("WINDOWS UPDATE SİL")
        ComboBox1.Items.Add("WINDOWS UPDATE AÇ")
        ComboBox1.Items.Add("WINDOWS UPDATE AÇ2")
        ComboBox1.Items.Add("ICONLARI YENILEME")
        ComboBox1.Items.Add("CACLS /?")
        ComboBox1.Items.Add("ICACLS /?")
        ComboBox1.Items.Add("DISKPART")
        ComboBox1.SelectedIndex = 0
        ' Index 0 pipes "E" and index 1 pipes "Y" into cacls' confirmation prompt. Changing the
        ' index also rebuilds the script, because ComboBox1_SelectedIndexChanged handles ComboBox2
        ' as well.
        ComboBox2.Items.Add("TÜRKÇE(E)")
        ComboBox2.Items.Add("İNGİLİZCE(Y)")
        ComboBox2.SelectedIndex = 0

        Dim startinfo As New ProcessStartInfo("cmd.exe")
        startinfo.CreateNoWindow = True
        startinfo.UseShellExecute = False
        startinfo.RedirectStandardInput = True
        startinfo.RedirectStandardOutput = True
        Dim pro As Process = Process.Start(startinfo)
        ' Input is closed straight after the command, so the prompt gets no answer. Its text is
        ' read only to tell which confirmation letter this Windows language expects.
        pro.StandardInput.WriteLine("cacls * /G everyone:F")
        pro.StandardInput.Close()
        ' A "Y/N" prompt switches the answer letter to "Y".
        If InStr(pro.StandardOutput.ReadToEnd, "Y/N") > 0 Then
            ComboBox2.SelectedIndex = 1
        End If
        pro.StandardOutput.Close()
        For i = 0 To System.IO.DriveInfo.GetDrives.Length - 1
            If Path.GetPathRoot(TextBox1.Text) = System.IO.DriveInfo.GetDrives(i).Name Then
                Label2.Text = DriveInfo.GetDrives(i).Name & "  (" & System.IO.DriveInfo.GetDrives(i).DriveFormat & ")"
            End If
        Next
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Shell("EXPLORER " & TextBox1.Text, AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Rebuilds TextBox2 from the selected entry. Entries that are not path based still go through
    ''' the path steps at the top. Errors there are skipped by On Error Resume Next.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        On Error Resume Next
        Dim SB As New System.Text.StringBuilder
        TextBox3.Clear()
        Dim COLL1 As Collection = DIZIN_EXPLODE(TextBox1.Text)
        ' The short form keeps spaces out of the path written into the script lines below. A path
        ' with no short form is written quoted instead.
        Dim DIZIN_SHORTPATH As String = ShortPath(COLL1(COLL1.Count))
        If DIZIN_SHORTPATH = "" Then DIZIN_SHORTPATH = Chr(34) & COLL1(COLL1.Count) & Chr(34)
        Dim CCA1 As String = "" : Dim CCA2 As String = "" : Dim CCA3 As String = ""
        ' /r makes TAKEOWN recurse and /T makes cacls cover the subtree. Both are used only when
        ' CheckBox1 is ticked.
        If CheckBox1.CheckState = CheckState.Checked Then CCA1 = " /r "
        If CheckBox1.CheckState = CheckState.Checked Then CCA2 = " /T "
        If CheckBox1.CheckState = CheckState.Unchecked Then CCA1 = ""
        If CheckBox1.CheckState = CheckState.Unchecked Then CCA2 = ""
        If ComboBox1.Text = "OKUNABİLİR(R)" Then
            If ComboBox2.SelectedIndex = 0 Then CCA3 = "E"
            If ComboBox2.SelectedIndex = 1 Then CCA3 = "Y"
            TextBox2.Clear()
            ' Ownership is taken first so that cacls can rewrite the ACLs. "\." is the folder
            ' itself and "\*" its contents.
            TextBox2.AppendText("@TAKEOWN /f " & DIZIN_SHORTPATH & "\." & CCA1)
            TextBox2.AppendText(vbCrLf & "@TAKEOWN /f " & DIZIN_SHORTPATH & "\*" & CCA1)
            ' /G without /E replaces the existing ACL, so the echoed letter confirms that prompt.
            TextBox2.AppendText(vbCrLf & "@ECHO " & CCA3 & "| cacls " & DIZIN_SHORTPATH & "\. " & CCA2 & "/C /G everyone:R")
            TextBox2.AppendText(vbCrLf & "@ECHO " & CCA3 & "| cacls " & DIZIN_SHORTPATH & "\* " & CCA2 & "/C /G everyone:R")

        End If
        If ComboBox1.Text = "YAZILABİLİR(F)" Then
            If ComboBox2.SelectedIndex = 0 Then CCA3 = "E"
            If ComboBox2.SelectedIndex = 1 Then CCA3 = "Y"
            TextBox2.Clear()
            TextBox2.AppendText("@TAKEOWN /f " & DIZIN_SHORTPATH & "\." & CCA1)
            TextBox2.AppendText(vbCrLf & "@TAKEOWN /f " & DIZIN_SHORTPATH & "\*" & CCA1)
            TextBox2.AppendText(vbCrLf & "@ECHO " & CCA3 & "| cacls " & DIZIN_SHORTPATH & "\. " & CCA2 & "/C /G everyone:F")
            TextBox2.AppendText(vbCrLf & "@ECHO " & CCA3 & "| cacls " & DIZIN_SHORTPATH & "\* " & CCA2 & "/C /G everyone:F")
            TextBox2.AppendText(vbCrLf & "icacls " & DIZIN_SHORTPATH & " /setowner " & Chr(34) & "Everyone" & Chr(34) & " /T /C")
        End If
        'HIBER .SYS (DOSYA KAPATMA) POWERCFG -H OFF
        If ComboBox1.Text = "HIBER.SYS (DOSYA KAPAT)" Then
            ' The script starts at the root of C: so that later commands run from a known
            ' directory.
            TextBox2.Text = "C:" & vbCrLf
            TextBox2.AppendText("cd\" & vbCrLf)
            TextBox2.AppendText("powercfg -h off")
        End If
        'HIBER .SYS (DOSYA AÇMA) POWERCFG -H ON
        If ComboBox1.Text = "HIBER.SYS (DOSYA AÇ)" Then
            TextBox2.Text = "C:" & vbCrLf
            TextBox2.AppendText("cd\" & vbCrLf)
            TextBox2.AppendText("powercfg -h on")
        End If
        If ComboBox1.Text = "PAGEFILE.SYS (BOYUT DÜŞÜR 400 mb)" Then
            TextBox2.Text = "C:" & vbCrLf
            TextBox2.AppendText("cd\" & vbCrLf)
            ' WQL needs the backslash doubled inside the quoted name. Sizes are in MB.
            TextBox2.AppendText("wmic pagefileset where name=" & Chr(34) & "c:\\" & "pagefile.sys" & Chr(34) & " set InitialSize=400,MaximumSize=1000")
        End If
        If ComboBox1.Text = "PAGEFILE.SYS (BOYUT ARTTIR 3000 mb)" Then
            TextBox2.Text = "C:" & vbCrLf
            TextBox2.AppendText("cd\" & vbCrLf)
            TextBox2.AppendText("wmic pagefileset where name=" & Chr(34) & "c:\\" & "pagefile.sys" & Chr(34) & " set InitialSize=3000,MaximumSize=5000")
        End If
        'SURUCU YEDEKLEMESI
        If ComboBox1.Text = "DRIVER YEDEKLEME(WIN10)" Then
            Dim CDX As Object = GET_manufacturerName() & "_" & GET_model()
            CDX = TEXT_AYIKLA(CDX)
            TextBox2.Text = "%SystemRoot%\system32\WindowsPowerShell\v1.0\powershell.exe /command " & Chr(34) & "Export-WindowsDriver -Online -Destination D:\DRIVERS_WIN10\" & CDX & Chr(34)
        End If
        'SİNAMA MODU OFF/ON
        If ComboBox1.Text = "SINAMA MODU=OFF" Then
            TextBox2.Text = "bcdedit -set TESTSIGNING OFF"
        End If
        If ComboBox1.Text = "SINAMA MODU=ON" Then
            TextBox2.Text = "bcdedit -set TESTSIGNING ON"
        End If
        'arp -a
        If ComboBox1.Text = "NETWORK IP LİSTESİ" Then
            TextBox2.Text = "ARP -A"
        End If
        If ComboBox1.Text = "SİSTEM BİLGİSİ" Then
            ' This entry is handled inside Button5 and never sent to cmd. The text is only a
            ' label.
            TextBox2.Text = "BİLGİSAYAR BİLGİSİ"
        End If
        'sc delete wuauserv
        If ComboBox1.Text = "WINDOWS UPDATE SİL" Then
            TextBox2.Text = "sc delete wuauserv"
        End If
        If ComboBox1.Text = "WINDOWS UPDATE AÇ" Then
            TextBox2.Text = "sc \\" & My.Computer.Name & " create " & Chr(34) & "Windows Update" & Chr(34) & " binpath= c:\windows\system32\wuauserv.exe "
        End If
        If ComboBox1.Text = "WINDOWS UPDATE AÇ2" Then
            TextBox2.Text = "sc \\" & My.Computer.Name & " create " & Chr(34) & "Windows Update" & Chr(34) & " binpath= " & Chr(34) & "C:\Windows\system32\svchost.exe -k netsvcs" & Chr(34) & " "
        End If
        If ComboBox1.Text = "ICONLARI YENILEME" Then
            SB = New System.Text.StringBuilder
            SB.AppendLine("REM ICONLARI YENILEME")
            SB.AppendLine("set iconcache=%localappdata%\IconCache.db")
            SB.AppendLine("ie4uinit.exe -ClearIconCache")
            SB.AppendLine("taskkill /IM explorer.exe /F")
            SB.AppendLine("del " & Chr(34) & "%iconcache%" & Chr(34) & " /A")
            SB.AppendLine("start explorer.exe")
            TextBox2.Text = SB.ToString
        End If

        If ComboBox1.Text = "IPCONFIG" Then
            SB = New System.Text.StringBuilder
            SB.AppendLine("IPCONFIG")
            TextBox2.Text = SB.ToString
        End If

        If ComboBox1.Text = "CACLS /?" Then
            SB = New System.Text.StringBuilder
            SB.AppendLine("CACLS /?")
            TextBox2.Text = SB.ToString
        End If
        If ComboBox1.Text = "ICACLS /?" Then
            SB = New System.Text.StringBuilder
            SB.AppendLine("ICACLS /?")
            TextBox2.Text = SB.ToString
        End If
        ' The reference commands go to TextBox3. TextBox2 gets only the warning, so Button5 never
        ' sends the disk commands to cmd.
        If ComboBox1.Text = "DISKPART" Then
            SB = New System.Text.StringBuilder
            SB.AppendLine("SHIFT+F10")
            SB.AppendLine("DISKPART")
            SB.AppendLine("")
            SB.AppendLine("LIST VOLUME")
            SB.AppendLine("LIST DISK")
            SB.AppendLine("SELECT DISK 2")
            SB.AppendLine("SELECT PARTITION 1")
            SB.AppendLine("DELETE PARTITION")
            SB.AppendLine("")
            SB.AppendLine("CLEAN")
            SB.AppendLine("CREATE PARTITION PRIMARY")
            SB.AppendLine("CREATE PARTITION PRIMARY SIZE=60000")
            SB.AppendLine("CREATE PARTITION LOGICAL SIZE=100000")
            SB.AppendLine("ACTIVE")
            SB.AppendLine("")
            SB.AppendLine("FORMAT FS=FAT32 QUICK")
            SB.AppendLine("FORMAT FS=NTFS QUICK")
            SB.AppendLine("")
            SB.AppendLine("ASSIGN")
            SB.AppendLine("ASSIGN LETTER=H")
            TextBox3.Text = SB.ToString
            SB = New System.Text.StringBuilder
            SB.AppendLine("ÖNEMLİ UYARI")
            SB.AppendLine("HATALI KULLANIMLAR DİSK BÖLÜMLERİNİ SİLEBİLİR!!!")
            TextBox2.Text = SB.ToString
        End If
    End Sub

    ''' <summary>
    ''' Icon cache, system info and driver backup are handled specially. Every other entry except
    ''' icon cache and system info is sent line by line to a hidden cmd.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        On Error Resume Next
        Dim DIZIN As String
        Dim CDX As String
        If ComboBox1.Text = "ICONLARI YENILEME" Then
            Dim SB As New System.Text.StringBuilder
            SB.Clear()
            SB.AppendLine("REM ICONLARI YENILEME")
            SB.AppendLine("set iconcache=%localappdata%\IconCache.db")
            SB.AppendLine("ie4uinit.exe -ClearIconCache")
            SB.AppendLine("taskkill /IM explorer.exe /F")
            SB.AppendLine("del " & Chr(34) & "%iconcache%" & Chr(34) & " /A")
            SB.AppendLine("start explorer.exe")
            TextBox2.Text = SB.ToString
            ' The icon-cache script is saved to the temp folder and opened through Explorer,
            ' because it ends Explorer itself.
            Dim FILENAME As String = Path.GetTempPath().ToString() & "iconclear.bat"
            FileOpen(1, FILENAME, OpenMode.Output)
            Print(1, SB.ToString) : FileClose()
            Shell("EXPLORER " & FILENAME, AppWinStyle.MaximizedFocus)
        Else
            If ComboBox1.Text = "SİSTEM BİLGİSİ" Then
                Dim CC1 As Collection = BILGISAYAR_BILGILERI()
                TextBox3.Clear()
                For i = 1 To CC1.Count
                    TextBox3.AppendText(CC1(i)(0) & ": " & CC1(i)(1) & vbCrLf)
                Next
            Else
                If ComboBox1.Text = "DRIVER YEDEKLEME(WIN10)" Then
                    DIZIN = GET_manufacturerName() & "_" & GET_model()
                    DIZIN = TEXT_AYIKLA(DIZIN)
                    ' The destination is read back from the generated PowerShell line after
                    ' "-Destination", with quotes removed and "\" added. The folder is created
                    ' before the export, and the machine info file is written first.
                    CDX = Trim(Split(TextBox2.Text, "-Destination")(1) & "\")
                    CDX = Replace(CDX, Chr(34), "")
                    DIZIN_OLUSTUR(CDX)
                    Dim CC1 As Collection = BILGISAYAR_BILGILERI()
                    FileOpen(1, CDX & DIZIN & ".TXT", OpenMode.Output)
                    For i = 1 To CC1.Count
                        PrintLine(1, CC1(i)(0) & vbTab & CC1(i)(1))
                    Next
                    FileClose()
                    Shell("EXPLORER " & CDX, AppWinStyle.MaximizedFocus)
                End If
                Me.Cursor = Cursors.WaitCursor


                ' Unchecking fires CheckedChanged. If the box was ticked, TextBox2 is rebuilt
                ' without /r and /T before its lines are sent.
                CheckBox1.CheckState = CheckState.Unchecked
                Dim startinfo As New ProcessStartInfo("cmd.exe")
                startinfo.CreateNoWindow = True
                startinfo.UseShellExecute = False
                startinfo.RedirectStandardInput = True
                startinfo.RedirectStandardOutput = True
                Dim pro As Process = Process.Start(startinfo)
                ' Blank lines are skipped. Closing input afterwards ends cmd, so ReadToEnd
                ' returns.
                For i = 0 To TextBox2.Lines.Length - 1
                    If Trim(TextBox2.Lines(i)) <> "" Then
                        pro.StandardInput.WriteLine(TextBox2.Lines(i).ToString)
                    End If
                Next
                pro.StandardInput.Close()
                ' cmd output is passed through TEXT_DOSTOWIN so the twelve Turkish letters it maps
                ' show correctly.
                TextBox3.Text = TEXT_DOSTOWIN(pro.StandardOutput.ReadToEnd)
                pro.StandardOutput.Close()
                If ComboBox1.Text = "DRIVER YEDEKLEME(WIN10)" Then
                    ' The command output is saved next to the info file as "_INF.TXT".
                    FileOpen(1, CDX & DIZIN & "_INF.TXT", OpenMode.Output)
                    For i = 0 To TextBox3.Lines.Length - 1
                        PrintLine(1, TextBox3.Lines(i))
                    Next
                    FileClose()
                End If
                Me.Cursor = Cursors.Default
            End If
        End If


    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ComboBox1_SelectedIndexChanged(sender, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Moves up one level. "E:\11\22" becomes "E:\11", and a bare drive stays unchanged.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim C1 As New Collection : C1 = DIZIN_EXPLODE(TextBox1.Text)
        If C1.Count < 2 Then Exit Sub
        TextBox1.Text = C1(C1.Count - 1)
    End Sub

    ''' <summary>
    ''' First gives full access to the current folder so the new subfolder can be created, then
    ''' makes the current folder read-only again. Finally it gives full access to the new folder,
    ''' whose script is rebuilt when TextBox1 changes. Every run also unchecks CheckBox1.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        On Error Resume Next
        Static KLASOR_EKLE As Integer = 1
        ' The trailing "\" makes K1 end in a separator, so K1 & D1 forms the new path.
        Dim K1 As String = Path.GetFullPath(TextBox1.Text & "\")
        Dim D1 As String = InputBox("EKLENECEK KLASÖR ADI", "UYARI", "YENI_DIZIN")
        If D1 = "" Then Exit Sub
        If Dir(K1 & "\" & D1, vbDirectory) <> "" Then MsgBox("DIZIN VAR") : Exit Sub
        ComboBox1.SelectedIndex = 1
        Button5_Click(sender, EventArgs.Empty)
        If Directory.Exists(K1) Then MkDir(K1 & "\" & D1)
        ComboBox1.SelectedIndex = 0
        Button5_Click(sender, EventArgs.Empty)
        ComboBox1.SelectedIndex = 1
        TextBox1.Text = K1 & D1
        Button5_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ComboBox1_SelectedIndexChanged(sender, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Writes the script to a temp "1.BAT" with "pause" added so the window stays open, then starts
    ''' it elevated through runas. A cancelled elevation throws and is shown in a message box.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim BAT_DOSYASI As String = Path.GetTempPath().ToString() & "1.BAT"
        FileOpen(1, BAT_DOSYASI, OpenMode.Output)
        For i = 0 To TextBox2.Lines.Length - 1
            PrintLine(1, TextBox2.Lines(i))
        Next
        PrintLine(1, "pause")
        ' FileClose() with no argument closes every file number, including #1 used here.
        FileClose()
        Try
            Dim p As New ProcessStartInfo
            p.UseShellExecute = True
            p.FileName = BAT_DOSYASI
            p.WorkingDirectory = ""
            p.Verb = "runas"
            Process.Start(p)
        Catch err As Exception
            MessageBox.Show(err.Message.ToString())
        End Try
    End Sub


    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Button3_Click(sender, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The menu is cleared and rebuilt on every right-click, so only one Click handler is attached
    ''' to the visible item.
    ''' </summary>
    Private Sub Button7_MouseDown(sender As Object, e As MouseEventArgs) Handles Button7.MouseDown
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("KAYDET (BAT)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() KOMUT01()
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Saves the script with "PAUSE" appended, in the system ANSI code page. The suggested name is
    ''' the last path segment, which is empty when TextBox1 ends in "\".
    ''' </summary>
    Sub KOMUT01()
        Dim B1 As New ArrayList
        SaveFileDialog1.Filter = "BAT|*.BAT|*.*|*.*"
        SaveFileDialog1.FileName = TextBox1.Text
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        B1 = New ArrayList(Split(TextBox1.Text, "\"))
        ' Split always returns at least one element, so B1(B1.Count - 1) exists.
        If B1.Count >= 0 Then SaveFileDialog1.FileName = B1(B1.Count - 1)
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim SB As New StringBuilder
        For Each satir As String In TextBox2.Lines
            SB.AppendLine(satir)
        Next
        SB.AppendLine("PAUSE")
        Dim objWriter As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        objWriter.WriteLine(SB.ToString)
        objWriter.Close()
        Shell("EXPLORER " & Path.GetDirectoryName(SaveFileDialog1.FileName) & "\", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub GÜNCELLEMEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GÜNCELLEMEToolStripMenuItem.Click
        Shell("EXPLORER " & "http://www.program-host.example/depo/cacls_usb_koruma/", AppWinStyle.MaximizedFocus)
    End Sub
End Class
