' Five functions each return one entry of a snippet library. Each entry is a VB Collection whose
' first item is a one-element string array holding the entry's name, followed by one array per
' line of sample code. The sample lines are only stored as text: nothing here runs them, writes to
' the registry or touches Excel. Doubled quotes in the literals become single quotes in the stored
' text, and empty strings mark blank lines between sample routines. The functions declare no
' return type, so callers receive the Collection typed as Object.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds three sample routines: one creates a dated output folder and points PDFCreator
    ''' autosave at it, one switches autosave off again, and one is a folder-creation helper.
    ''' </summary>
    Public Function REGISTRY_PDF_CREATER()
        Dim AL As New Collection

        ' The first item is the entry title, and it equals the function name, as in every function
        ' of this class.
        AL.Add(New String() {"REGISTRY_PDF_CREATER"})

        AL.Add(New String() {"Sub REGISTRY_PDF_CREATER_YAZICI_AÇ()"})
        AL.Add(New String() {"Dim DIZIN As String"})
        ' The stored text concatenates StartupPath, \ÇIKTI\ÇIKTI- and Now formatted as yyyy-MM-dd,
        ' so each day gets its own folder.
        AL.Add(New String() {"DIZIN = Application.StartupPath & ""\ÇIKTI\ÇIKTI-"" & Now.ToString(""yyyy-MM-dd"")"})
        AL.Add(New String() {"IO.Directory.CreateDirectory(DIZIN)"})
        AL.Add(New String() {"Shell(""EXPLORER "" & DIZIN, vbMaximizedFocus)"})

        AL.Add(New String() {"Dim WshShell"})
        AL.Add(New String() {"WshShell = CreateObject(""WScript.Shell"")"})
        ' The sample writes string values under HKCU through WScript.Shell RegWrite. This routine
        ' sets UseAutosave to "1", while the closing routine below writes "0" and leaves the other
        ' three values as they are here.
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""UseAutosave"", ""1"", ""REG_SZ"")"})
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""UseAutosaveDirectory"", ""1"", ""REG_SZ"")"})
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""AutosaveDirectory"", DIZIN, ""REG_SZ"")"})
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""AutosaveFilename"", ""<Title>"", ""REG_SZ"")"})
        AL.Add(New String() {"End Sub"})
        AL.Add(New String() {""})

        ' DIZIN is rebuilt with the same expression, so the opening and closing routines name the
        ' same folder only when both run on the same day.
        AL.Add(New String() {"Sub REGISTRY_PDF_CREATER_YAZICI_KAPAT()"})
        AL.Add(New String() {"Dim DIZIN As String"})
        AL.Add(New String() {"DIZIN = Application.StartupPath & ""\ÇIKTI\ÇIKTI-"" & Now.ToString(""yyyy-MM-dd"")"})

        AL.Add(New String() {"Dim WshShell"})
        AL.Add(New String() {"WshShell = CreateObject(""WScript.Shell"")"})
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""UseAutosave"", ""0"", ""REG_SZ"")"})
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""UseAutosaveDirectory"", ""1"", ""REG_SZ"")"})
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""AutosaveDirectory"", DIZIN, ""REG_SZ"")"})
        AL.Add(New String() {"WshShell.RegWrite(""HKCU\SOFTWARE\PDFCreator\Program\"" & ""AutosaveFilename"", ""<Title>"", ""REG_SZ"")"})
        AL.Add(New String() {"End Sub"})
        AL.Add(New String() {""})

        ' The sample helper splits the path on backslashes, creates each missing level in order,
        ' then opens Explorer on the full path.
        AL.Add(New String() {"Sub IO_Directory_CreateDirectory(FOLDER)"})
        AL.Add(New String() {"REM ***VB600***"})
        AL.Add(New String() {"Dim D1, D2, G1, FS"})
        AL.Add(New String() {"D1 = Split(FOLDER, ""\"")"})
        AL.Add(New String() {"FS = CreateObject(""Scripting.FileSystemObject"")"})
        AL.Add(New String() {"D2 = """""})
        AL.Add(New String() {"For R = 0 To UBound(D1)"})
        ' D2 grows by one segment and a trailing backslash per pass. For C:\A\B it checks C:\,
        ' then C:\A\, then C:\A\B\.
        AL.Add(New String() {"D2 = D2 & D1(R) & ""\"""})
        AL.Add(New String() {"If FS.FolderExists(D2) = False Then FS.CreateFolder(D2)"})
        AL.Add(New String() {"Next"})
        AL.Add(New String() {"G1 = Shell(""EXPLORER "" & D2, vbMaximizedFocus)"})
        AL.Add(New String() {"End Sub"})
        Return AL
    End Function

    ''' <summary>
    ''' This is the same folder helper as the last routine in the PDF entry, stored as its own
    ''' entry, and it assigns the FileSystemObject with SET.
    ''' </summary>
    Public Function IO_Directory_CreateDirectory()
        Dim AL As New Collection

        AL.Add(New String() {"IO_Directory_CreateDirectory"})
        AL.Add(New String() {"Sub IO_Directory_CreateDirectory(FOLDER)"})
        AL.Add(New String() {"Dim D1, D2, G1, FS"})
        AL.Add(New String() {"D1 = Split(FOLDER, ""\"")"})
        AL.Add(New String() {"SET FS = CreateObject(""Scripting.FileSystemObject"")"})
        AL.Add(New String() {"D2 = """""})
        AL.Add(New String() {"For R = 0 To UBound(D1)"})
        AL.Add(New String() {"D2 = D2 & D1(R) & ""\"""})
        AL.Add(New String() {"If FS.FolderExists(D2) = False Then FS.CreateFolder(D2)"})
        AL.Add(New String() {"Next"})
        AL.Add(New String() {"G1 = Shell(""EXPLORER "" & D2, vbMaximizedFocus)"})
        AL.Add(New String() {"End Sub"})
        Return AL
    End Function

    ''' <summary>
    ''' The sample pairs a workbook selection-change handler with a routine that rebuilds an HTML
    ''' select list in column E of the active sheet.
    ''' </summary>
    Public Function EXCEL_SELECT1()
        Dim AL As New Collection

        AL.Add(New String() {"EXCEL_SELECT1"})

        AL.Add(New String() {"Private Sub Workbook_SheetSelectionChange(ByVal Sh As Object, ByVal Target As Range)"})
        AL.Add(New String() {"EXCEL_SELECT1"})
        AL.Add(New String() {"End Sub"})
        AL.Add(New String() {""})
        AL.Add(New String() {"Sub EXCEL_SELECT1()"})
        AL.Add(New String() {"Excel.Range(""E:E"").ClearContents"})
        AL.Add(New String() {"Excel.ActiveSheet.Cells(1, 5) = ""<select name="""""" & Excel.ActiveSheet.Name & """""" style=""""width: 500px"""">"""})
        ' The loop runs one row past the used range, so it reaches an empty column-A cell and
        ' writes the closing tag. Option R lands in row R+1 because row 1 holds the opening tag.
        AL.Add(New String() {"For R = 1 To Excel.ActiveSheet.UsedRange.Rows.Count + 1"})
        AL.Add(New String() {"V1 = Excel.ActiveSheet.Cells(R, 1)"})
        AL.Add(New String() {"V2 = Excel.ActiveSheet.Cells(R, 2)"})
        ' A blank label in column B falls back to column A, so the pair "x","" yields <option
        ' value="x">x</option>.
        AL.Add(New String() {"If V2 = """" Then V2 = V1"})
        AL.Add(New String() {"If Excel.ActiveSheet.Cells(R, 1) = """" Then"})
        AL.Add(New String() {"Excel.ActiveSheet.Cells(R + 1, 5) = ""</select>"""})
        AL.Add(New String() {"Exit For"})
        AL.Add(New String() {"End If"})
        AL.Add(New String() {"Excel.ActiveSheet.Cells(R + 1, 5) = ""<option value="""""" & V1 & """""">"" & V2 & ""</option>"""})
        AL.Add(New String() {"Next"})
        AL.Add(New String() {"Range(""A:Z"").ColumnWidth = 8"})
        AL.Add(New String() {"Excel.Columns.AutoFit"})
        AL.Add(New String() {"End Sub"})
        Return AL
    End Function

    ''' <summary>
    ''' The sample saves two text boxes under HKEY_CURRENT_USER\SOFTWARE plus the product name,
    ''' keyed by form name, and reads them back.
    ''' </summary>
    Public Function REGISTRY_SETVALUE_GETVALUE()
        Dim AL As New Collection

        AL.Add(New String() {"REGISTRY_SETVALUE_GETVALUE"})

        AL.Add(New String() {"Sub REGISTRY_SETVALUE()"})
        AL.Add(New String() {"On Error Resume Next"})
        AL.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""TextBox1.Text"", TextBox1.Text)"})
        AL.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""TextBox2.Text"", TextBox2.Text)"})
        AL.Add(New String() {"End Sub"})
        AL.Add(New String() {""})

        AL.Add(New String() {"Sub REGISTRY_GETVALUE()"})
        ' "25" and "2" are the defaults GetValue returns when nothing has been saved yet.
        AL.Add(New String() {"TextBox1.Text = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""TextBox1.Text"", ""25"")"})
        AL.Add(New String() {"TextBox2.Text = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""TextBox2.Text"", ""2"")"})
        AL.Add(New String() {"End Sub"})
        AL.Add(New String() {""})

        ' The stored form-close handler calls the save routine, so the text box values are written
        ' each time the form closes.
        AL.Add(New String() {"Private Sub FORM1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed"})
        AL.Add(New String() {"REGISTRY_SETVALUE()"})
        AL.Add(New String() {"End Sub"})
        Return AL
    End Function

    ''' <summary>
    ''' This entry holds two worksheet formulas rather than VB code. Each formula produces a line of
    ''' text of the form RANGE(address)="value".
    ''' </summary>
    Public Function EXCEL_BAŞLIKLARI_YAZAN_PROGRAM_HAZIRLAMA()
        Dim AL As New Collection

        AL.Add(New String() {"EXCEL_BAŞLIKLARI_YAZAN_PROGRAM_HAZIRLAMA"})

        AL.Add(New String() {"REM ***EXCELDE SÜTUN BAŞLIKLARINI YAZAN PROGRAM HAZIRLAMA***"})
        ' The row argument is the formula's own row minus one, so the formula reads the cell
        ' directly above it, such as a column header.
        AL.Add(New String() {"=""RANGE(""&ADRES(SATIR()-1;SÜTUN())&"")=""""""&DOLAYLI(ADRES(SATIR()-1;SÜTUN()))&"""""""""})
        AL.Add(New String() {""})

        AL.Add(New String() {"REM ***EXCELDE SATIR BAŞLIKLARINI YAZAN PROGRAM HAZIRLAMA***"})
        ' The same pattern uses a column offset instead, reading the cell one column to the left,
        ' such as a row header.
        AL.Add(New String() {"=""RANGE(""&ADRES(SATIR();SÜTUN()-1)&"")=""""""&DOLAYLI(ADRES(SATIR();SÜTUN()-1))&"""""""""})

        Return AL
    End Function


End Class
