' Each function builds a Visual Basic or VBA code sample as a Collection of one-element String
' arrays and returns it. The first entry is the sample's title, which repeats the function name,
' and every later entry is one source line, so the text can be joined back into code in order.
' None of the functions runs its sample or touches any form state. Embedded quotes are doubled
' once for this file's literals, so the stored text holds the sample exactly as it would be typed.
' Several samples share the registry values DIZIN1 and DIZIN2 under the same key to remember
' folders between runs.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores a VBA macro that turns the active sheet into a SQL script named after the sheet and
    ''' then opens that script. Row 1 is read as column names and rows 2 to the last used row as
    ''' data. For a sheet X with headers A and B and three used rows, it writes DROP, then CREATE
    ''' with `A` VARCHAR(100), `B` VARCHAR(100), PRIMARY KEY (`A`), then INSERT INTO `X`(`A`,`B`)
    ''' VALUES, then ("a2","b2"), and finally ("a3","b3").
    ''' </summary>
    Public Function EXCEL_MYSQL_KAYDET()
        Dim kod As New Collection
        kod.Add({"EXCEL_MYSQL_KAYDET"})
        kod.Add({"Sub EXCEL_MYSQL_KAYDET()"})
        kod.Add({"On Error Resume Next"})
        kod.Add({"DOSYA = ActiveSheet.Name & "".SQL"""})
        kod.Add({"tablo = ActiveSheet.Name"})
        kod.Add({"Dim SUTUNLAR As New Collection"})
        kod.Add({"For C = 1 To Excel.ActiveSheet.UsedRange.Columns.Count"})
        ' Header cells that are blank after trimming are left out of the column list.
        kod.Add({"If Trim(Cells(1, C)) <> """" Then"})
        kod.Add({"SUTUNLAR.Add (Excel.ActiveSheet.Cells(1, C))"})
        kod.Add({"End If"})
        kod.Add({"Next"})
        kod.Add({""})
        kod.Add({"Open DOSYA For Output As #1"})
        kod.Add({""})
        kod.Add({"Print #1, ""DROP TABLE IF EXISTS `"" & tablo & ""`;"""})
        kod.Add({"Print #1, ""CREATE TABLE `"" & tablo & ""` ("""})
        kod.Add({""})
        kod.Add({"For r = 1 To SUTUNLAR.Count"})
        ' Each column line ends in a comma, and the PRIMARY KEY line that follows closes the list,
        ' so the last column needs no special case.
        kod.Add({"Print #1, ""`"" & SUTUNLAR(r) & ""`"" & "" "" & ""VARCHAR(100),"""})
        kod.Add({"Next"})
        ' The first collected header becomes the primary key, so the sample expects the first
        ' column's values to be unique.
        kod.Add({"Print #1, ""PRIMARY KEY (`"" & SUTUNLAR(1) & ""`)"""})
        kod.Add({""})
        kod.Add({"Print #1, "") ENGINE=myisam DEFAULT CHARSET=utf8;"""})
        kod.Add({"Print #1, ""SET autocommit=1;"""})
        ' SUTUNTEXT first holds the column-list header line and is printed before the data loop
        ' reuses it.
        kod.Add({"SUTUNTEXT = ""INSERT INTO "" & ""`"" & tablo & ""`"" & ""(""" _
            })
        kod.Add({"For C = 1 To SUTUNLAR.Count"})
        kod.Add({"If C = 1 Then"})
        kod.Add({"SUTUNTEXT = SUTUNTEXT & ""`"" & Excel.ActiveSheet.Cells(1, C) & ""`"""})
        kod.Add({"Else"})
        kod.Add({"SUTUNTEXT = SUTUNTEXT & "","" & ""`"" & Excel.ActiveSheet.Cells(1, C) & ""`"""})
        kod.Add({"End If"})
        kod.Add({"Next C"})
        kod.Add({"SUTUNTEXT = SUTUNTEXT & "") VALUES"""})
        kod.Add({"Print #1, SUTUNTEXT"})
        kod.Add({""})
        kod.Add({"For r = 2 To Excel.ActiveSheet.UsedRange.Rows.Count"})
        kod.Add({""})
        kod.Add({"For C = 1 To SUTUNLAR.Count"})
        kod.Add({"If C <> 1 Then"})
        kod.Add({"SUTUNTEXT = SUTUNTEXT & "","" & """""""" & Excel.ActiveSheet.Cells(r, C) & """""""""})
        kod.Add({"Else"})
        ' The first column resets SUTUNTEXT, so each row's value list starts fresh instead of
        ' appending to the previous row. In VBA, four quotes make a single quote character, so
        ' every value is wrapped in double quotes.
        kod.Add({"SUTUNTEXT = """""""" & Excel.ActiveSheet.Cells(r, C) & """""""""})
        kod.Add({"End If"})
        kod.Add({"Next C"})
        ' Only the last used row is printed without a trailing comma, which ends the multi-row
        ' VALUES list.
        kod.Add({"If r <> Excel.ActiveSheet.UsedRange.Rows.Count Then"})
        kod.Add({"Print #1, ""("" & SUTUNTEXT & "")"" & "","""})
        kod.Add({"Else"})
        kod.Add({"Print #1, ""("" & SUTUNTEXT & "")"""})
        kod.Add({"End If"})
        kod.Add({"Next r"})
        kod.Add({""})
        kod.Add({"Close"})
        ' The script path is built from CurDir, because the file was opened by its bare
        ' sheet-based name relative to the current directory.
        kod.Add({"Shell ""EXPLORER "" & CurDir & ""\"" & DOSYA, vbMaximizedFocus"})
        kod.Add({""})
        kod.Add({"End Sub"})
        Return kod
    End Function

    ''' <summary>
    ''' Stores a routine that empties an output folder, sets registry autosave options for a PDF
    ''' printer, prints PrintDocument1 twice under two document names, and then opens the folder in
    ''' Explorer.
    ''' </summary>
    Public Function YAZDIR_PDF()
        Dim kod As New Collection
        kod.Add({"YAZDIR_PDF"})
        kod.Add({"Private Sub YAZDIR_PDF()"})
        ' Kill runs only when the folder holds files, so the earlier check avoids calling it on an
        ' empty folder.
        kod.Add({"If IO.Directory.GetFiles(""c:\1\"").Length <> 0 Then Kill(""c:\1\*.*"")"})
        kod.Add({"My.Computer.FileSystem.CreateDirectory(""C:\1\2\3"")"})
        ' The four registry values must be written before Print is called, because the printer
        ' reads its autosave settings when a job arrives.
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""UseAutosave"", ""1"")"})
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""UseAutosaveDirectory"", ""1"")"})
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""AutosaveDirectory"", ""C:\1\"")"})
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program"", ""AutosaveFilename"", ""<Title>"")"})
        kod.Add({"PrintDocument1.PrinterSettings.PrinterName = ""PDFCreator"""})
        kod.Add({"PrintDocument1.DefaultPageSettings.Landscape = True"})
        kod.Add({"PrintDocument1.DocumentName = ""1.PDF"""})
        kod.Add({"PrintDocument1.Print()"})
        kod.Add({"PrintDocument1.DocumentName = ""2.PDF"""})
        kod.Add({"PrintDocument1.Print()"})
        kod.Add({"Shell(""explorer c:\1\"", AppWinStyle.MaximizedFocus)"})
        kod.Add({"End Sub"})
        Return kod
    End Function

    ''' <summary>
    ''' Stores a form sample that opens a Jet database with ADODB and appends one record to the
    ''' PERSONEL table. It then writes an HTML input tag built from the first field's name. A code
    ''' comment inside it notes the ADO library reference the sample needs.
    ''' </summary>
    Public Function ADODB_Connection()
        Dim kod As New Collection
        kod.Add({"ADODB_Connection"})
        kod.Add({"REM Microsoft Activex Data Object 6.0 Library :REFERENCES DE EKLENİR:"})
        kod.Add({"Public Class Form1"})
        kod.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        kod.Add({"Dim cnn As New ADODB.Connection"})
        kod.Add({"cnn.Open(""Provider='Microsoft.Jet.OLEDB.4.0';"" & ""Data Source= '"" & ""VT.mdb"" & ""';"")"})
        kod.Add({"Dim Rs As New ADODB.Recordset"})
        ' A keyset cursor with optimistic locking is used so that AddNew and Update can change the
        ' table.
        kod.Add({"Rs.Open(""PERSONEL"", cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)"})
        kod.Add({"Rs.AddNew()"})
        kod.Add({"Rs.Fields(0).Value = ""DDD2"""})
        kod.Add({"Rs.Update()"})
        kod.Add({"Rs.Close()"})
        kod.Add({"Console.Write(""<td> <input type=""""submit"""" name="""""" & Rs.Fields(0).Name & """""" value="""""" & ""x.value"" & """"""></td>"")"})
        kod.Add({"End Sub"})
        kod.Add({""})
        kod.Add({"Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click"})
        kod.Add({"Shell(""EXPLORER "" & Application.StartupPath, AppWinStyle.MaximizedFocus)"})
        kod.Add({"End Sub"})
        kod.Add({"End Class"})
        Return kod
    End Function

    ''' <summary>
    ''' Stores a file-open routine that starts in the last folder remembered in the registry, or the
    ''' startup folder if none is stored. It saves the chosen file's folder back to the registry and
    ''' loads the file into RichTextBox1.
    ''' </summary>
    Public Function OpenFileDialog1_DOSYA_AÇ()
        Dim kod As New Collection
        kod.Add({"OpenFileDialog1_DOSYA_AÇ"})
        kod.Add({"OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", Application.StartupPath & ""\"")"})
        kod.Add({"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        kod.Add({"OpenFileDialog1.FileName = ""DOSYA.TXT"""})
        ' Cancelling the dialog exits before the registry is changed or anything is read.
        kod.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", IO.Path.GetDirectoryName(OpenFileDialog1.FileName))"})
        kod.Add({""})
        kod.Add({"Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName))"})
        kod.Add({"RichTextBox1.Text = Join(DOSYA1.ToArray, vbCrLf)"})
        Return kod
    End Function

    ''' <summary>
    ''' Stores a routine that uses OpenFileDialog to pick a folder instead of a file. Turning off
    ''' name validation and the file-exists check lets the placeholder name be accepted, and
    ''' GetDirectoryName then keeps only the folder that was browsed to.
    ''' </summary>
    Public Function OpenFileDialog1_DİZİN_SEÇİMİ()
        Dim kod As New Collection
        kod.Add({"OpenFileDialog1_DİZİN_SEÇİMİ"})
        kod.Add({"OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", Application.StartupPath & ""\"")"})
        kod.Add({"OpenFileDialog1.ValidateNames = False"})
        kod.Add({"OpenFileDialog1.CheckFileExists = False"})
        kod.Add({"OpenFileDialog1.CheckPathExists = True"})
        kod.Add({"OpenFileDialog1.FileName = "" DİZİN SEÇİNİZ..."""})
        kod.Add({"OpenFileDialog1.Title = "" DİZİN SEÇİNİZ..."""})
        kod.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", IO.Path.GetDirectoryName(OpenFileDialog1.FileName))"})
        Return kod
    End Function

    ''' <summary>
    ''' Combines the folder picker with a save dialog. The open side remembers its folder in DIZIN1
    ''' and the save side in DIZIN2, so each dialog returns to its own last folder. Cancelling the
    ''' first dialog skips the second one.
    ''' </summary>
    Public Function OpenFileDialog_SaveFileDialog_DİZİNDEN_AÇ_DİZİNE_KAYDET()
        Dim kod As New Collection
        kod.Add({"OpenFileDialog_SaveFileDialog_DİZİNDEN_AÇ_DİZİNE_KAYDET"})
        kod.Add({"OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", Application.StartupPath & ""\"")"})
        kod.Add({"OpenFileDialog1.ValidateNames = False"})
        kod.Add({"OpenFileDialog1.CheckFileExists = False"})
        kod.Add({"OpenFileDialog1.CheckPathExists = True"})
        kod.Add({"OpenFileDialog1.FileName = "" DİZİN SEÇİNİZ..."""})
        kod.Add({"OpenFileDialog1.Title = "" DİZİN SEÇİNİZ..."""})
        kod.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN1"", IO.Path.GetDirectoryName(OpenFileDialog1.FileName))"})
        kod.Add({""})
        kod.Add({"SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN2"", Application.StartupPath & ""\"")"})
        kod.Add({"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        kod.Add({"SaveFileDialog1.FileName = ""DOSYA.TXT"""})
        kod.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        kod.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\VB1"", ""DIZIN2"", IO.Path.GetDirectoryName(SaveFileDialog1.FileName))"})
        kod.Add({""})
        Return kod
    End Function

    ''' <summary>
    ''' Stores a sample that builds a DataTable with an auto-increment id column and binds it to
    ''' DataGridView1.
    ''' </summary>
    Public Function DataTable_AutoIncrement()
        Dim kod As New Collection
        kod.Add({"DataTable_AutoIncrement"})
        kod.Add({"Dim dt As New DataTable()"})
        kod.Add({"dt.Columns.Add(""id"", GetType(Double))"})
        kod.Add({"dt.Columns(0).AutoIncrement = True"})
        ' With seed 1 and the default step of 1, passing Nothing for id in the four Rows.Add calls
        ' gives the rows ids 1, 2, 3 and 4.
        kod.Add({"dt.Columns(0).AutoIncrementSeed = 1"})
        kod.Add({""})
        kod.Add({"dt.Columns.Add(""ad soyad"", GetType(String))"})
        kod.Add({"dt.Columns.Add(""ülke adı"", GetType(String))"})
        kod.Add({""})
        kod.Add({"dt.Rows.Add(Nothing, ""Jack Sample"", ""United States"")"})
        kod.Add({"dt.Rows.Add(Nothing, ""Amir Example"", ""India"")"})
        kod.Add({"dt.Rows.Add(Nothing, ""Claire Demo"", ""France"")"})
        kod.Add({"dt.Rows.Add(Nothing, ""Ivan Testov"", ""Russia"")"})
        kod.Add({"DataGridView1.DataSource = dt"})

        Return kod
    End Function
End Class
