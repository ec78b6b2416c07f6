' Holds ready-made source snippets as data. Each public function builds a Collection whose first
' item is a title and whose other items are the snippet's lines, each wrapped in a one-element
' String array, and returns it. Nothing here runs the snippets; the text is only stored, so a
' doubled quote inside a literal becomes one quote in the returned line. One snippet is an Excel
' VBA macro, one is a WinForms help window, and two are VB6 launchers that start a program with
' the runas verb.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.IO.Ports
Imports System.Math
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Partial Public Class KODLAR
    Inherits Form

    ''' <summary>
    ''' Returns the Excel macro text; its title item repeats the Sub name. The function has no As
    ''' clause, so callers receive the Collection typed as Object.
    ''' </summary>
    Public Function EXCEL_ANKETLERİ_OKU()

        Dim KODLAR As New Collection
        KODLAR.Add({"EXCEL_ANKETLERİ_OKU"})
        KODLAR.Add({"Sub EXCEL_ANKETLERİ_OKU()"})
        KODLAR.Add({"Rem *** ANKET DOSYALARININ OLDUĞU DİZİNİN SEÇİMİ ***"})
        KODLAR.Add({"Dim DIZINSEC As FileDialog"})
        KODLAR.Add({"Dim DIZIN As String"})
        KODLAR.Add({"Set DIZINSEC = Application.FileDialog(msoFileDialogFolderPicker)"})
        KODLAR.Add({""})
        KODLAR.Add({"With DIZINSEC"})
        KODLAR.Add({".Title = ""Select A Target Folder"""})
        KODLAR.Add({".AllowMultiSelect = False"})
        ' .Show returns -1 only when a folder was picked, so Cancel leaves the macro before any
        ' file is touched. The appended backslash lets later code join file names onto the path.
        KODLAR.Add({"If .Show <> -1 Then Exit Sub 'İPTAL BUTONUNA BASILDIYSA KAPAT"})
        KODLAR.Add({"DIZIN = .SelectedItems(1) & ""\"""})
        KODLAR.Add({"End With"})
        KODLAR.Add({""})
        KODLAR.Add({"Rem *** DİZİNDEKİ EXCEL DOSYALARININ LİSTESİNİN ALINMASI (BU DOSYA HARİÇ) ***"})
        KODLAR.Add({"Dim DOSYALAR As New Collection"})
        KODLAR.Add({""})
        KODLAR.Add({"Set fs = CreateObject(""Scripting.FileSystemObject"")"})
        KODLAR.Add({"Set dc = fs.GETFOLDER(DIZIN)"})
        KODLAR.Add({"For Each D In dc.Files"})
        KODLAR.Add({"If UCase(fs.GetExtensionName(D)) = ""XLSX"" Or UCase(fs.GetExtensionName(D)) = ""XLS"" Then"})
        ' The macro's own workbook is skipped by name, so it doesn't read itself when it is saved
        ' in the chosen folder.
        KODLAR.Add({"If ActiveWorkbook.Name <> fs.getfilename(D) Then DOSYALAR.Add D"})
        KODLAR.Add({"End If"})
        KODLAR.Add({"Next"})
        KODLAR.Add({""})
        KODLAR.Add({"Rem *** TÜM DOSYALARDAN ANKET BİLGİLERİNİN ALINMASI ***"})
        KODLAR.Add({"Dim ANKETSONUCLARI As New Collection, DEGERLER As New Collection"})
        KODLAR.Add({"For D = 1 To DOSYALAR.Count"})
        KODLAR.Add({"Workbooks.Open DOSYALAR(D)"})
        KODLAR.Add({"For S = 1 To Excel.Sheets.Count"})
        KODLAR.Add({"Set DEGERLER = New Collection"})
        ' Rows 5 to 20 of column A give 16 values per sheet, and every sheet of every file becomes
        ' one Collection in ANKETSONUCLARI.
        KODLAR.Add({"For R = 5 To 20"})
        KODLAR.Add({"DEGERLER.Add Excel.Sheets.Item(S).Cells(R, 1).Value"})
        KODLAR.Add({"Next R"})
        KODLAR.Add({"ANKETSONUCLARI.Add DEGERLER"})
        KODLAR.Add({"Next S"})
        KODLAR.Add({"ActiveWorkbook.Close"})
        KODLAR.Add({"Next D"})
        KODLAR.Add({""})
        KODLAR.Add({"Rem *** ANKET BİLGİLERİNİN YENİ BİR EXCEL SAYFASINDA GÖSTERİLMESİ ***"})
        KODLAR.Add({"Dim a As Workbook"})
        KODLAR.Add({"Set YKITAP = Excel.Workbooks.Add"})
        KODLAR.Add({"Set YSAYFA = YKITAP.ActiveSheet"})
        KODLAR.Add({""})
        KODLAR.Add({"YSAYFA.Cells(1, 3) = ""YENİ SAYFADA RAPOR"""})
        KODLAR.Add({"For R = 1 To ANKETSONUCLARI.Count"})
        ' Row 1 holds the title in column C, so results start at row 2; result 3 lands on row 4.
        ' The column count comes from the first result. With no files the outer loop runs zero
        ' times, so that item is never read.
        KODLAR.Add({"For C = 1 To ANKETSONUCLARI(1).Count"})
        KODLAR.Add({"YSAYFA.Cells(R + 1, C) = ANKETSONUCLARI(R)(C)"})
        KODLAR.Add({"Next C"})
        KODLAR.Add({"Next R"})
        KODLAR.Add({""})
        KODLAR.Add({"YSAYFA.Columns().AutoFit"})
        KODLAR.Add({""})
        KODLAR.Add({"End Sub"})
        Return KODLAR

    End Function

    ''' <summary>
    ''' Returns a WinForms snippet that shows a maximized, topmost window filled by a RichTextBox.
    ''' The RichTextBox's Rtf is set from a StringBuilder before the window is shown.
    ''' </summary>
    Public Function YARDIM()

        Dim KODLAR As New Collection
        KODLAR.Add({"YARDIM"})
        KODLAR.Add({"Sub YARDIM()"})
        KODLAR.Add({"Dim F1 As New Form"})
        KODLAR.Add({"F1.Text = ""BİLGİ"""})
        KODLAR.Add({"F1.Size = New Size(8600, 500)"})
        KODLAR.Add({"F1.StartPosition = FormStartPosition.CenterScreen"})
        KODLAR.Add({"F1.WindowState = FormWindowState.Maximized"})
        KODLAR.Add({"Dim RTB1 As New RichTextBox"})
        KODLAR.Add({"F1.Controls.Add(RTB1)"})
        KODLAR.Add({"RTB1.Dock = DockStyle.Fill"})
        KODLAR.Add({""})
        KODLAR.Add({"Dim SB As New System.Text.StringBuilder"})
        KODLAR.Add({""})
        KODLAR.Add({"RTB1.Rtf = SB.ToString"})
        KODLAR.Add({"RTB1.ZoomFactor = 1.5"})
        KODLAR.Add({"F1.TopMost = True"})
        KODLAR.Add({"F1.Show()"})
        KODLAR.Add({"End Sub"})
        Return KODLAR

    End Function

    ''' <summary>
    ''' Returns a VB6 launcher form that stays hidden and imports AYARLAR.reg silently with regedit
    ''' /S. It waits 100 ms, starts PROGRAM.exe through ShellExecute with the runas verb while
    ''' passing on its own command line, and then ends.
    ''' </summary>
    Public Function VB6_RUN_PROGRAM_ADMIN()

        Dim KODLAR As New Collection
        KODLAR.Add({"VB6_RUN_PROGRAM_ADMIN"})
        KODLAR.Add({"Private Declare Function ShellExecute Lib ""shell32.dll"" Alias ""ShellExecuteA"" _"})
        KODLAR.Add({"(ByVal hWnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long"})
        KODLAR.Add({"Const SW_SHOWNORMAL = 1"})
        KODLAR.Add({"Private Declare Sub Sleep Lib ""kernel32"" (ByVal dwMilliseconds As Long)"})
        KODLAR.Add({""})
        KODLAR.Add({"Private Sub Form_Load()"})
        KODLAR.Add({"Me.Visible = False"})
        ' The quadrupled quotes here become doubled quotes in the VB6 text, which wrap the .reg
        ' name in quotes on the command line.
        KODLAR.Add({"Shell ""c:\Windows\regedit.exe /S """"AYARLAR.reg"""""""})
        KODLAR.Add({"Sleep 100"})
        KODLAR.Add({"ShellExecute 0, ""runas"", ""PROGRAM.exe"", Command, vbNullString, SW_SHOWNORMAL"})
        KODLAR.Add({"End"})
        KODLAR.Add({"End Sub"})
        KODLAR.Add({""})
        Return KODLAR

    End Function

    ''' <summary>
    ''' Returns a VB6 snippet that restarts itself elevated. The first copy sees no earlier
    ''' instance, captions itself NORMAL and relaunches its own EXE with runas. The relaunched copy
    ''' finds the first one still running, so PrevInstance is True and it captions itself ADMIN.
    ''' After 500 ms the NORMAL copy ends, leaving the elevated one.
    ''' </summary>
    Public Function VB6_START_PROGRAM_ADMIN()

        Dim KODLAR As New Collection
        KODLAR.Add({"VB6_START_PROGRAM_ADMIN"})
        KODLAR.Add({"Private Declare Function ShellExecute Lib ""shell32.dll"" Alias ""ShellExecuteA"" _"})
        KODLAR.Add({"(ByVal hWnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long"})
        KODLAR.Add({"Const SW_SHOWNORMAL = 1"})
        KODLAR.Add({"Private Declare Sub Sleep Lib ""kernel32"" (ByVal dwMilliseconds As Long)"})
        KODLAR.Add({""})
        KODLAR.Add({"Private Sub VB6_START_PROGRAM_ADMIN()"})
        KODLAR.Add({"If App.PrevInstance = False Then"})
        KODLAR.Add({"Me.Caption = ""NORMAL"""})
        KODLAR.Add({"ShellExecute 0, ""runas"", App.EXEName, Command, vbNullString, SW_SHOWNORMAL"})
        KODLAR.Add({"ElseIf App.PrevInstance = True Then"})
        KODLAR.Add({"Me.Caption = ""ADMIN"""})
        KODLAR.Add({"End If"})
        KODLAR.Add({""})
        KODLAR.Add({"Sleep 500"})
        KODLAR.Add({"If Me.Caption = ""NORMAL"" Then End"})
        KODLAR.Add({"End Sub"})
        KODLAR.Add({""})
        ' Form_Load runs the instance check as soon as the form loads.
        KODLAR.Add({"Private Sub Form_Load()"})
        KODLAR.Add({"VB6_START_PROGRAM_ADMIN"})
        KODLAR.Add({"End Sub"})
        Return KODLAR

    End Function

End Class
