''' <summary>
''' Bulk renaming form. Each grid row holds a name in column 0 and its parent folder in column 1.
''' Every rename builds the full path as column 1 &amp; "\" &amp; column 0, so both cells must stay
''' in step with the disk.
''' </summary>
Public Class ADDEGISTIR_DIZIN
    ''' <summary>
    ''' Runs for every key pressed while the form is active. Only Escape is acted on. Any other key
    ''' passes through to whichever control has focus, so grid editing and typing in the text boxes
    ''' work normally.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is set on the form, so Escape reaches this handler from any control and ends
        ' the whole application.
        If e.KeyCode = Keys.Escape Then End
    End Sub
    ''' <summary>
    ''' Fills the grid when the form first opens, using the program's own folder as the working
    ''' folder. Here column 1 gets Application.StartupPath directly, while the other reload blocks
    ''' derive it from each path that was found. Both come from the same listed folder, so each row
    ''' still pairs a real parent with a real child name.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Every failing statement in this method is skipped and the next one runs. If the startup
        ' folder cannot be listed, the grid is simply left empty.
        On Error Resume Next
        ' DIZIN_SEÇ.Text holds the working folder for the whole form. Every reload, the Explorer
        ' button and every rename pass read it back from here, so the value stored now decides
        ' which folder all later buttons act on.
        DIZIN_SEÇ.Text = Application.StartupPath
        ' Clearing first means the grid only shows the current listing. Without it, a second fill
        ' would append duplicate rows, and the renaming loops would then try to rename the same
        ' folder twice.
        DataGridView1.Rows.Clear()
        ' GetDirectories returns the full paths of the immediate subfolders only. Files and deeper
        ' folders are not listed. The result is not sorted here, so the first row order is
        ' whatever the file system returns.
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            ' GetFileName takes the last segment of a folder path. For "C:\Work\Rapor 2020" it
            ' yields "Rapor 2020", which goes to column 0, while the parent goes to column 1.
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), Application.StartupPath)
        Next
        ' Columns are sized to the longest name and path so both cells stay fully readable.
        DataGridView1.AutoResizeColumns()
        ' Resizing rows raises RowHeightChanged for each row whose height changes, and that
        ' handler applies the minimum height. This call therefore has to come after the rows
        ' exist.
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Raises a row to a floor of one text line plus 4 pixels. "Ag" combines a capital with a
    ''' descender, so the measurement covers a full line. Example: if the font measures 15 pixels
    ''' high, the floor is 19, so a row set to 17 becomes 19 and a row of 22 stays 22. When Height
    ''' is assigned inside the handler, a repeated call finds a height that already meets the floor
    ''' and assigns the same value.
    ''' </summary>
    Private Sub DataGridView1_RowHeightChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView1.RowHeightChanged
        ' Mono's AutoResizeRows makes the rows lower than the cell font needs, and Mono then draws
        ' no text in them: a row is kept at least as tall as the font. .NET's rows already are.
        e.Row.Height = Math.Max(e.Row.Height, TextRenderer.MeasureText("Ag", DataGridView1.DefaultCellStyle.Font).Height + 4)
    End Sub
    ''' <summary>
    ''' Search and replace over every folder name in the grid. For each row, the old path is rebuilt
    ''' from the two cells. The new path swaps TextBox2's text for TextBox3's inside the name only.
    ''' Column 1 is reused unchanged, so this button never moves a folder to another parent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' AllowUserToAddRows is off, so there is no blank new-row placeholder and every index up
        ' to Count - 1 is a real entry.
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Declared without a type, so both are Object. The & operator still produces strings,
            ' and the <> test below compares them as text.
            Dim X1, X2
            ' Example: column 1 "C:\Work" and column 0 "Rapor 2020" give "C:\Work\Rapor 2020".
            X1 = DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value
            ' Replace changes every occurrence, not just the first. With TextBox2 "Rapor" and
            ' TextBox3 "Belge", "Rapor 2020 Rapor" becomes "Belge 2020 Belge".
            X2 = DataGridView1.Item(1, I).Value & "\" & Replace(DataGridView1.Item(0, I).Value, TextBox2.Text, TextBox3.Text)
            ' This method has no error handler. A failed rename throws and stops the loop, and
            ' folders renamed before it keep their new names.
            ' A name that does not change is not passed to Rename.
            If X1 <> X2 Then
                ' The Visual Basic Rename works on folders as well as files. X1 and X2 share the
                ' same parent, so only the folder's name changes. Under the default binary
                ' comparison, Replace is case-sensitive: with TextBox2 "rapor", a folder called
                ' "Rapor" is left alone. When TextBox2 is empty, Visual Basic's Replace returns
                ' the name unchanged, X1 equals X2, and no rename happens.
                Rename(X1, X2)
            End If
        Next
        ' The grid is rebuilt from disk because the old names no longer exist. Any manual ordering
        ' done with the up and down buttons is lost here.
        DataGridView1.Rows.Clear()
        ' The listing is read again from DIZIN_SEÇ.Text rather than built from the X2 values. The
        ' grid therefore shows exactly what exists on disk afterwards, including folders that
        ' appeared from elsewhere in the meantime.
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            ' From here on, column 1 comes from GetDirectoryName of each found path, which is the
            ' listed folder itself. Every row again pairs a real parent with its child's name.
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        ' Sizes are recomputed because the new names can be longer or shorter than the old ones.
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Renames only the folder in the current row, to the exact text in TextBox1. The
    ''' CurrentCellChanged handler fills TextBox1 with the current name, so the user edits a copy of
    ''' the existing name. The parent cell is reused, so the folder stays where it is.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With this handler active, a missing current row, a name the file system rejects or an
        ' existing target each set Err instead of raising. The check after Rename then turns that
        ' into a quiet exit.
        On Error Resume Next
        Dim X1, X2
        ' Example: column 1 "C:\Work" and column 0 "Rapor" give X1 "C:\Work\Rapor". With TextBox1
        ' "Rapor Son", X2 becomes "C:\Work\Rapor Son".
        X1 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & "\" & DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        X2 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & "\" & TextBox1.Text
        ' There is no X1 <> X2 test here, unlike Button1. If TextBox1 still holds the unchanged
        ' name, Rename receives the same path twice. Any error it raises is caught by the check
        ' that follows.
        Rename(X1, X2)
        ' A failed rename (name taken, empty box) leaves the cell as the disk has it.
        If Err.Number <> 0 Then Exit Sub
        ' The cell is updated in place, so only this row changes and the rest of the grid keeps
        ' its order.
        DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value = TextBox1.Text
    End Sub
    ''' <summary>
    ''' Opens the working folder in Windows Explorer, maximized and focused. The folder shown is
    ''' whatever DIZIN_SEÇ.Text holds now, not the folder in the current row. Shell returns the ID
    ''' of the started process, which is kept in RETURN_VALUE.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The path is quoted so Explorer receives a folder with spaces as a single argument.
        Dim RETURN_VALUE = Shell("EXPLORER """ & DIZIN_SEÇ.Text & """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Typing even one character in TextBox2 therefore discards whatever had been typed in
    ''' TextBox3.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Copying the search text into the replacement box makes the replacement start from the
        ' same text. Button1 does nothing until TextBox3 is edited.
        TextBox3.Text = TextBox2.Text
    End Sub
    ''' <summary>
    ''' Lets the user change the working folder through a file dialog. After the dialog is
    ''' confirmed, the grid is rebuilt from the new folder the same way the other reload blocks do.
    ''' The new folder stays in DIZIN_SEÇ.Text for later renames and for the Explorer button.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' This handler is needed for the read of row 0 below. Without it, an empty grid would
        ' raise an error there and the dialog would never open.
        On Error Resume Next
        OpenFileDialog1.Title = "ÇALIŞMAK İSTEDİĞİNİZ BİR DİZİNDE DOSYA SEÇİNİZ..."
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        ' This overwrites the startup path with the first row's folder. When the grid is empty,
        ' reading row 0 fails, the error is skipped, and the startup path stays.
        OpenFileDialog1.InitialDirectory = DataGridView1.Item(1, 0).Value
        ' A filter string is pairs of display text and pattern separated by "|". Both parts are
        ' "*.*" here, so the dialog offers one choice that shows all files.
        OpenFileDialog1.Filter = "*.*|*.*"
        ' Prefills the file name box, so the user may only need to browse to a folder and confirm.
        OpenFileDialog1.FileName = "PROGRAM.TXT"
        ' Cancelling or closing the dialog returns before anything changes, so the working folder
        ' and the grid keep their previous state.
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        ' The user picks any file, and only that file's folder is used.
        DIZIN_SEÇ.Text = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)

        ' This is the same reload as after each rename pass. On this path it switches the grid to
        ' the new folder, and any order set with the move buttons is dropped.
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Puts a running number in front of every folder name, in grid order, using RAKAM as the
    ''' number mask. Each name is first cleaned, then gets Format(row + 1) and a dash. The parent
    ''' path from column 1 is reused, so folders stay in place.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' With this handler, a failed rename for one row is skipped and the loop goes on with the
        ' next row. The reload at the end still runs.
        On Error Resume Next
        ' In Visual Basic .NET the single As String applies to all four names, so A, B, C and D
        ' are all strings.
        Dim A, B, C, D As String
        ' These characters are removed from each name one at a time. Each entry is a single
        ' character removed wherever it appears, so the order of the entries does not change the
        ' result.
        Dim KALDIR() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!"}
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            ' A is the folder's current full path, kept for the Rename call after B has been
            ' rebuilt several times.
            A = DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value
            ' Numbering follows the grid's row order, so the up and down buttons decide who gets
            ' which number.
            B = IO.Path.GetFileName(DataGridView1.Item(0, I).Value)
            ' GetExtension on a folder name returns the text from the last dot, dot included, or
            ' an empty string when there is no dot. Example: "Proje v1.2" gives ".2". Digits are
            ' stripped from "Proje v1" only, and the name is rebuilt as "Proje v.2" before
            ' numbering.
            D = IO.Path.GetExtension(DataGridView1.Item(0, I).Value)
            ' Digits, "-" and "!" are stripped before numbering, so running this again replaces
            ' the old prefix instead of stacking a second one.
            C = Trim(Replace(B, D, ""))
            ' Each pass removes every occurrence of one character. After the twelve passes,
            ' "05-Rapor!" ends up as "Rapor".
            For Each Karakter As String In KALDIR
                C = Replace(C, Karakter, "")
            Next
            ' This is a single pass, so three spaces become two.
            B = Replace(C & D, "  ", " ")
            ' RAKAM is a Format mask. With "000", the third row (I = 2) named "05-Rapor" becomes
            ' "003-Rapor". Numbers past 999 take more digits: Format(1000, "000") = "1000".
            B = Format(I + 1, RAKAM.Text) & "-" & B
            ' The parent cell is put back in front. Trim removes any spaces left at the ends of
            ' the new name.
            B = DataGridView1.Item(1, I).Value & "\" & Trim(B)
            ' There is no equality check before this call. A folder that already has the computed
            ' name gives the same path twice, and the handler absorbs any error Rename raises for
            ' it.
            Rename(A, B)
        Next
        ' Rebuilds the grid so column 0 shows the numbered names. The numbers were given in the
        ' old row order, but the reloaded rows come back in file-system order.
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Strips digits, dashes, "!" and parentheses from every folder name, removing the numbers that
    ''' Button5 and Button14 add. The parent from column 1 is reused, and the result is trimmed
    ''' before it is compared with the old path.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        On Error Resume Next
        Dim A, B As String
        ' Example: "003-Rapor (2)" loses its digits, dashes and brackets and trims to "Rapor".
        ' When two names reduce to the same text, the second rename fails, the error is skipped,
        ' and that folder keeps its name.
        Dim KALDIR() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!", "(", ")", "-"}
        ' The whole name is cleaned, including any text after a dot, so "Rapor.v2" becomes
        ' "Rapor.v".
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            A = DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value
            B = DataGridView1.Item(0, I).Value
            For Each Karakter As String In KALDIR
                B = Replace(B, Karakter, "")
            Next
            ' A name made only of removed characters, such as "2020", trims to an empty string. B
            ' is then just the parent followed by a backslash, so that rename fails and the
            ' handler skips it.
            B = DataGridView1.Item(1, I).Value & "\" & Trim(B)
            ' A name that was already clean is not passed to Rename, because renaming a path to
            ' itself raises an error.
            If A <> B Then
                Rename(A, B)
            End If
        Next
        ' Reloads from disk so the grid shows the cleaned names, including any folder whose rename
        ' was skipped under its old name.
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Copies the selected row's name into all three text boxes whenever the current cell moves.
    ''' TextBox1 is then ready for a single rename, and TextBox2 and TextBox3 start from the full
    ''' name for Button1.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        On Error Resume Next
        ' CurrentRow is Nothing while the grid is empty. The resulting errors are skipped, and the
        ' boxes keep their text.
        TextBox1.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        ' Assigning TextBox2 fires its TextChanged handler, which copies the name into TextBox3
        ' once before the next line sets it again to the same text.
        TextBox2.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        TextBox3.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
    End Sub
    ''' <summary>
    ''' Reloads the grid from the working folder without renaming anything. This drops any manual
    ''' ordering and picks up changes made on disk by other programs. This method has no error
    ''' handler, so a folder that can no longer be read raises an exception here.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Worked example: rows Alfa, Beta, Gamma with Beta current at index 1. The loop swaps both
    ''' columns of rows 0 and 1, giving Beta, Alfa, Gamma, and the current cell moves to row 0,
    ''' still on Beta. Button5 and Button14 later number rows in this order.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Only grid cells are swapped, never anything on disk. Each column swaps with the row
        ' above, then the selection follows the moved item.
        If DataGridView1.CurrentRow.Index = 0 Then Exit Sub
        ' KAYIT is untyped and holds one cell value at a time during the three-step swap.
        Dim KAYIT
        ' Every column is swapped, so each name moves together with its own parent path and the
        ' pair stays valid for renaming.
        For I = 0 To DataGridView1.ColumnCount - 1
            KAYIT = DataGridView1.Item(I, DataGridView1.CurrentRow.Index - 1).Value
            ' CurrentRow.Index is read again on each line. Writing cell values does not move the
            ' current cell, so the index stays the same through the loop.
            DataGridView1.Item(I, DataGridView1.CurrentRow.Index - 1).Value = DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value
            DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value = KAYIT
        Next
        ' Moving the current cell raises CurrentCellChanged, which refills the text boxes with the
        ' moved name.
        DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index - 1)
    End Sub
    ''' <summary>
    ''' Example: with Beta at index 1 of Alfa, Beta, Gamma, the result is Alfa, Gamma, Beta, with
    ''' Beta still selected at index 2.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' This is the mirror of Button9. The last row cannot move down.
        If DataGridView1.CurrentRow.Index = DataGridView1.Rows.Count - 1 Then Exit Sub
        Dim KAYIT
        For I = 0 To DataGridView1.ColumnCount - 1
            KAYIT = DataGridView1.Item(I, DataGridView1.CurrentRow.Index + 1).Value
            DataGridView1.Item(I, DataGridView1.CurrentRow.Index + 1).Value = DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value
            DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value = KAYIT
        Next
        ' The last row was excluded above, so index + 1 is always a real row when this line runs.
        DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index + 1)
    End Sub
    ''' <summary>
    ''' Replaces Turkish letters in every folder name with plain ASCII letters and keeps their case.
    ''' Example: "Çalışma Ödev" becomes "Calisma Odev". This method has no error handler. If, for
    ''' instance, "Calisma Odev" already exists, Rename throws and the pass ends before the reload.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim A, B As String
        ' The table maps Turkish letters to ASCII. Both cases are listed because Replace matches
        ' case exactly as written.
        Dim REPLACE_DIZI As New Collection
        ' Each entry is a two-element array of source letter and replacement. No replacement
        ' letter is also a source letter, so the order of the twelve entries does not change the
        ' result.
        REPLACE_DIZI.Add(New String() {"Ğ", "G"})
        REPLACE_DIZI.Add(New String() {"Ü", "U"})
        REPLACE_DIZI.Add(New String() {"Ş", "S"})
        REPLACE_DIZI.Add(New String() {"İ", "I"})
        REPLACE_DIZI.Add(New String() {"Ö", "O"})
        REPLACE_DIZI.Add(New String() {"Ç", "C"})
        REPLACE_DIZI.Add(New String() {"ğ", "g"})
        REPLACE_DIZI.Add(New String() {"ü", "u"})
        REPLACE_DIZI.Add(New String() {"ş", "s"})
        REPLACE_DIZI.Add(New String() {"ı", "i"})
        REPLACE_DIZI.Add(New String() {"ö", "o"})
        REPLACE_DIZI.Add(New String() {"ç", "c"})
        ' Each row is handled on its own. A row whose name has no listed letter and no spaces at
        ' its ends produces the same path and is passed over.
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            A = DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value
            B = DataGridView1.Item(0, I).Value
            ' A Visual Basic Collection is indexed from 1, so V runs from 1 to Count. Item(V)
            ' returns an Object, and the (0) and (1) indexes on it are resolved at run time.
            For V = 1 To REPLACE_DIZI.Count
                B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))
            Next
            ' Trim also drops spaces at either end. A name whose only change is a trailing space
            ' is therefore renamed even when it has no Turkish letters.
            B = DataGridView1.Item(1, I).Value & "\" & Trim(B)
            ' A name that does not change is not passed to Rename.
            If A <> B Then
                Rename(A, B)
            End If
        Next
        ' The reload shows the transliterated names as they now exist on disk.
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Converts every folder name to upper-case ASCII in three steps: map the Turkish letters,
    ''' upper-case the name, then map again any letters that upper-casing produced. Example under
    ''' Turkish culture: "Çiçek bahçesi" becomes "Cicek bahcesi", then "CİCEK BAHCESİ", then "CICEK
    ''' BAHCESI". This method has no error handler, so a failed rename throws.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim A, B As String
        Dim REPLACE_DIZI As New Collection
        REPLACE_DIZI.Add(New String() {"Ğ", "G"})
        REPLACE_DIZI.Add(New String() {"Ü", "U"})
        REPLACE_DIZI.Add(New String() {"Ş", "S"})
        REPLACE_DIZI.Add(New String() {"İ", "I"})
        REPLACE_DIZI.Add(New String() {"Ö", "O"})
        REPLACE_DIZI.Add(New String() {"Ç", "C"})
        REPLACE_DIZI.Add(New String() {"ğ", "g"})
        REPLACE_DIZI.Add(New String() {"ü", "u"})
        REPLACE_DIZI.Add(New String() {"ş", "s"})
        REPLACE_DIZI.Add(New String() {"ı", "i"})
        REPLACE_DIZI.Add(New String() {"ö", "o"})
        REPLACE_DIZI.Add(New String() {"ç", "c"})
        ' Rows are processed in grid order, and each row's result depends only on its own name.
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            A = DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value
            B = DataGridView1.Item(0, I).Value
            For V = 1 To REPLACE_DIZI.Count
                B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))
            Next
            ' UCase follows the current culture. Under Turkish, "i" becomes "İ", so the table runs
            ' again: "liste" becomes "LİSTE", then "LISTE".
            B = UCase(B)
            For V = 1 To REPLACE_DIZI.Count
                B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))
            Next
            B = DataGridView1.Item(1, I).Value & "\" & Trim(B)
            ' A name that does not change is not passed to Rename.
            If A <> B Then
                ' <> compares the text exactly, so a change of case alone, such as "Rapor" to
                ' "RAPOR", counts as a difference and reaches Rename.
                Rename(A, B)
            End If
        Next
        ' Rebuilds the grid from disk so column 0 shows the upper-case names.
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Converts every folder name to lower-case ASCII in the same three steps as Button12, with
    ''' LCase in the middle. Example under Turkish culture: "ÖDEV DOSYASI" becomes "ODEV DOSYASI",
    ''' then "odev dosyası", then "odev dosyasi".
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim A, B As String
        Dim REPLACE_DIZI As New Collection
        REPLACE_DIZI.Add(New String() {"Ğ", "G"})
        REPLACE_DIZI.Add(New String() {"Ü", "U"})
        REPLACE_DIZI.Add(New String() {"Ş", "S"})
        REPLACE_DIZI.Add(New String() {"İ", "I"})
        REPLACE_DIZI.Add(New String() {"Ö", "O"})
        REPLACE_DIZI.Add(New String() {"Ç", "C"})
        REPLACE_DIZI.Add(New String() {"ğ", "g"})
        REPLACE_DIZI.Add(New String() {"ü", "u"})
        REPLACE_DIZI.Add(New String() {"ş", "s"})
        REPLACE_DIZI.Add(New String() {"ı", "i"})
        REPLACE_DIZI.Add(New String() {"ö", "o"})
        REPLACE_DIZI.Add(New String() {"ç", "c"})
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            A = DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value
            B = DataGridView1.Item(0, I).Value
            For V = 1 To REPLACE_DIZI.Count
                B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))
            Next
            ' Under Turkish culture LCase turns "I" into "ı", and the second pass folds it back to
            ' "i".
            B = LCase(B)
            For V = 1 To REPLACE_DIZI.Count
                B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))
            Next
            ' The trimmed, lower-case name is joined back to the same parent, so the folder only
            ' changes its name.
            B = DataGridView1.Item(1, I).Value & "\" & Trim(B)
            ' A name that does not change is not passed to Rename.
            If A <> B Then
                Rename(A, B)
            End If
        Next
        ' Rebuilds the grid from disk so column 0 shows the lower-case names.
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Appends a running number to every folder name, in grid order, after removing digits, dashes,
    ''' "!" and parentheses. The number comes from the row position, not from the file system, so
    ''' reordering with the move buttons changes which folder gets which suffix.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        On Error Resume Next
        Dim A, B As String
        ' This is the same character list as Button6, so the suffix written here is removed again
        ' by that button.
        Dim KALDIR() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!", "(", ")", "-"}
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            A = DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value
            B = DataGridView1.Item(0, I).Value
            For Each Karakter As String In KALDIR
                B = Replace(B, Karakter, "")
            Next
            ' The suffix uses the fixed mask "-000" and ignores RAKAM. For example, row 4 named
            ' "Rapor" becomes "Rapor-004". Digits are stripped first, so a re-run replaces the old
            ' suffix.
            B = DataGridView1.Item(1, I).Value & "\" & Trim(B) & Format(I + 1, "-000")
            ' A name already in its final form, such as "Rapor-004" in row 4, strips to "Rapor"
            ' and is rebuilt as the same path, so no rename is tried. A name made only of removed
            ' characters, like "2020" in row 1, becomes "-001".
            If A <> B Then
                Rename(A, B)
            End If
        Next
        ' Reloads from disk so the grid shows the suffixed names. Manual row order is lost, so the
        ' next run numbers the rows in file-system order.
        DataGridView1.Rows.Clear()
        For Each oFIL As String In IO.Directory.GetDirectories(DIZIN_SEÇ.Text)
            DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    ''' <summary>
    ''' Renames the files inside every folder listed in the grid. Each file's base name loses
    ''' digits, dashes and "!", is transliterated and upper-cased, and then gets "-" and a counter
    ''' formatted with RAKAM. The original extension is put back at the end. The grid is not
    ''' reloaded afterwards because no folder name changes.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        On Error Resume Next
        Dim REPLACE_DIZI As New Collection
        ' SIRALAMA is filled completely before any file is touched, so the set of folders is fixed
        ' by the grid as it stands when the button is pressed.
        Dim SIRALAMA As New Collection
        ' Unlike Button6 and Button14, this list has no parentheses, so they stay in the file
        ' names.
        Dim KALDIR() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!"}
        REPLACE_DIZI.Add(New String() {"Ğ", "G"})
        REPLACE_DIZI.Add(New String() {"Ü", "U"})
        REPLACE_DIZI.Add(New String() {"Ş", "S"})
        REPLACE_DIZI.Add(New String() {"İ", "I"})
        REPLACE_DIZI.Add(New String() {"Ö", "O"})
        REPLACE_DIZI.Add(New String() {"Ç", "C"})
        REPLACE_DIZI.Add(New String() {"ğ", "g"})
        REPLACE_DIZI.Add(New String() {"ü", "u"})
        REPLACE_DIZI.Add(New String() {"ş", "s"})
        REPLACE_DIZI.Add(New String() {"ı", "i"})
        REPLACE_DIZI.Add(New String() {"ö", "o"})
        REPLACE_DIZI.Add(New String() {"ç", "c"})
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            ' This takes the folder paths in grid order. Only the files inside those folders are
            ' renamed; the folders themselves keep their names.
            SIRALAMA.Add(DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value)
        Next
        ' All five are untyped Objects. The string functions below convert them as needed.
        Dim EK, EXTEK, DOSYA, EKTEK, DIZIN
        Dim SAY
        ' Folders are visited in grid order. The counter restarts for each folder, so the order
        ' between folders does not change any file's new name.
        For Each DOSYA In SIRALAMA
            ' The counter restarts at 1 for every folder.
            SAY = 1
            ' GetFiles returns a finished array, so renamed files are not enumerated again. Only
            ' the top level of each folder is included, in the order GetFiles returns, not grid
            ' order.
            For Each FIL As String In IO.Directory.GetFiles(DOSYA)
                ' DIZIN is the folder part of the file's own path, which is the folder being
                ' processed.
                DIZIN = IO.Path.GetDirectoryName(FIL)
                EK = IO.Path.GetFileName(FIL)
                ' EXTEK keeps the dot and the extension's original case, for example ".PDF" from
                ' "Rapor2.PDF". A file with no dot gets an empty extension, and Visual Basic's
                ' Replace then returns the name unchanged.
                EXTEK = (IO.Path.GetExtension(EK))
                ' Every occurrence of the extension text is removed, not only the trailing one:
                ' "a.txt.txt" leaves "a".
                EKTEK = Replace(EK, EXTEK, "")
                ' Karakter is untyped, and each pass removes every occurrence of one listed
                ' character from the base name only, since the extension was taken out first.
                For Each Karakter In KALDIR
                    EKTEK = Replace(EKTEK, Karakter, "")
                Next
                ' This first pass maps lower-case Turkish letters before the case change, so each
                ' becomes its ASCII letter and is then upper-cased normally.
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                ' UCase follows the current culture, as in Button12, which is why the table runs
                ' once more afterwards.
                EKTEK = UCase(EKTEK)
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                ' Example with RAKAM "000": the third file "ödev2.pdf" becomes "ODEV-003.pdf". The
                ' extension keeps its original case.
                EKTEK = (EKTEK & "-" & Format(SAY, RAKAM.Text) & EXTEK)
                ' The new full path uses the same folder, so the file stays in place and only its
                ' name changes.
                EK = DIZIN & "\" & EKTEK
                ' If the new name already exists, the error is skipped and the file keeps its
                ' name. SAY still advances, so that number is left unused.
                Rename(FIL, EK)
                ' Example with RAKAM "00": three files in one folder get 01, 02 and 03, in the
                ' order GetFiles returned them.
                SAY += 1
            Next
        Next
        ' The message appears whenever the loops finish, even if some renames were skipped by the
        ' handler.
        MsgBox("ADLANDIRMA TAMAMLANDI")
    End Sub
    ''' <summary>
    ''' Runs the same file pass as Button15, but puts the counter in front: the RAKAM-formatted
    ''' number, a dash, the cleaned upper-case name, then the extension. Example with RAKAM "000":
    ''' "ödev2.pdf" as the third file becomes "003-ODEV.pdf".
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        On Error Resume Next
        Dim REPLACE_DIZI As New Collection
        Dim SIRALAMA As New Collection
        Dim KALDIR() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!"}
        REPLACE_DIZI.Add(New String() {"Ğ", "G"})
        REPLACE_DIZI.Add(New String() {"Ü", "U"})
        REPLACE_DIZI.Add(New String() {"Ş", "S"})
        REPLACE_DIZI.Add(New String() {"İ", "I"})
        REPLACE_DIZI.Add(New String() {"Ö", "O"})
        REPLACE_DIZI.Add(New String() {"Ç", "C"})
        REPLACE_DIZI.Add(New String() {"ğ", "g"})
        REPLACE_DIZI.Add(New String() {"ü", "u"})
        REPLACE_DIZI.Add(New String() {"ş", "s"})
        REPLACE_DIZI.Add(New String() {"ı", "i"})
        REPLACE_DIZI.Add(New String() {"ö", "o"})
        REPLACE_DIZI.Add(New String() {"ç", "c"})
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            SIRALAMA.Add(DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value)
        Next
        Dim EK, EXTEK, DOSYA, EKTEK, DIZIN
        Dim SAY
        For Each DOSYA In SIRALAMA
            SAY = 1
            For Each FIL As String In IO.Directory.GetFiles(DOSYA)
                DIZIN = IO.Path.GetDirectoryName(FIL)
                EK = IO.Path.GetFileName(FIL)
                EXTEK = (IO.Path.GetExtension(EK))
                EKTEK = Replace(EK, EXTEK, "")
                For Each Karakter In KALDIR
                    EKTEK = Replace(EKTEK, Karakter, "")
                Next
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                EKTEK = UCase(EKTEK)
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                ' Format applies the RAKAM mask to the counter. With mask "0000", the 12th file
                ' starts with "0012-".
                EKTEK = (Format(SAY, RAKAM.Text) & "-" & EKTEK & EXTEK)
                ' This extra pass also covers the number text and the extension, which the earlier
                ' passes did not touch.
                For K = 1 To REPLACE_DIZI.Count
                    ' Example: "plan.çiz" as file 1 becomes "001-PLAN.çiz" before this pass and
                    ' "001-PLAN.ciz" after it, because the extension's letters are mapped too.
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                EK = DIZIN & "\" & EKTEK
                ' Errors from Rename, such as an existing target, are skipped by the handler, and
                ' that file keeps its old name.
                Rename(FIL, EK)
                SAY += 1
            Next
        Next
        MsgBox("ADLANDIRMA TAMAMLANDI")
    End Sub
    ''' <summary>
    ''' The lower-case counterpart of Button16: number first, then the cleaned lower-case name and
    ''' the original extension. Nothing is mapped after the new name is built, so Turkish letters in
    ''' the extension stay. Example: "plan.çiz" as file 1 becomes "001-plan.çiz".
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        On Error Resume Next
        Dim REPLACE_DIZI As New Collection
        Dim SIRALAMA As New Collection
        Dim KALDIR() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!"}
        REPLACE_DIZI.Add(New String() {"Ğ", "G"})
        REPLACE_DIZI.Add(New String() {"Ü", "U"})
        REPLACE_DIZI.Add(New String() {"Ş", "S"})
        REPLACE_DIZI.Add(New String() {"İ", "I"})
        REPLACE_DIZI.Add(New String() {"Ö", "O"})
        REPLACE_DIZI.Add(New String() {"Ç", "C"})
        REPLACE_DIZI.Add(New String() {"ğ", "g"})
        REPLACE_DIZI.Add(New String() {"ü", "u"})
        REPLACE_DIZI.Add(New String() {"ş", "s"})
        REPLACE_DIZI.Add(New String() {"ı", "i"})
        REPLACE_DIZI.Add(New String() {"ö", "o"})
        REPLACE_DIZI.Add(New String() {"ç", "c"})
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            SIRALAMA.Add(DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value)
        Next
        Dim EK, EXTEK, DOSYA, EKTEK, DIZIN
        Dim SAY
        For Each DOSYA In SIRALAMA
            SAY = 1
            For Each FIL As String In IO.Directory.GetFiles(DOSYA)
                DIZIN = IO.Path.GetDirectoryName(FIL)
                EK = IO.Path.GetFileName(FIL)
                EXTEK = (IO.Path.GetExtension(EK))
                EKTEK = Replace(EK, EXTEK, "")
                For Each Karakter In KALDIR
                    EKTEK = Replace(EKTEK, Karakter, "")
                Next
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                ' LCase follows the current culture. Under Turkish, an "I" left by the first pass
                ' becomes "ı", and the next pass maps it back: "İNDİR" becomes "INDIR", then
                ' "ındır", then "indir".
                EKTEK = LCase(EKTEK)
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                ' Same as Button16 but lower case: "Ödev2.pdf" as file 1 becomes "001-odev.pdf".
                EKTEK = (Format(SAY, RAKAM.Text) & "-" & EKTEK & EXTEK)
                EK = DIZIN & "\" & EKTEK
                Rename(FIL, EK)
                SAY += 1
            Next
        Next
        MsgBox("ADLANDIRMA TAMAMLANDI")
    End Sub
    ''' <summary>
    ''' The lower-case counterpart of Button15: cleaned lower-case name, a dash, the number, then
    ''' the original extension. As in Button18, the extension is not transliterated.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        On Error Resume Next
        Dim REPLACE_DIZI As New Collection
        Dim SIRALAMA As New Collection
        Dim KALDIR() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!"}
        REPLACE_DIZI.Add(New String() {"Ğ", "G"})
        REPLACE_DIZI.Add(New String() {"Ü", "U"})
        REPLACE_DIZI.Add(New String() {"Ş", "S"})
        REPLACE_DIZI.Add(New String() {"İ", "I"})
        REPLACE_DIZI.Add(New String() {"Ö", "O"})
        REPLACE_DIZI.Add(New String() {"Ç", "C"})
        REPLACE_DIZI.Add(New String() {"ğ", "g"})
        REPLACE_DIZI.Add(New String() {"ü", "u"})
        REPLACE_DIZI.Add(New String() {"ş", "s"})
        REPLACE_DIZI.Add(New String() {"ı", "i"})
        REPLACE_DIZI.Add(New String() {"ö", "o"})
        REPLACE_DIZI.Add(New String() {"ç", "c"})
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            SIRALAMA.Add(DataGridView1.Item(1, I).Value & "\" & DataGridView1.Item(0, I).Value)
        Next
        Dim EK, EXTEK, DOSYA, EKTEK, DIZIN
        Dim SAY
        For Each DOSYA In SIRALAMA
            ' Each folder starts again at 1, so two folders can both contain a file numbered 001.
            SAY = 1
            For Each FIL As String In IO.Directory.GetFiles(DOSYA)
                DIZIN = IO.Path.GetDirectoryName(FIL)
                EK = IO.Path.GetFileName(FIL)
                EXTEK = (IO.Path.GetExtension(EK))
                EKTEK = Replace(EK, EXTEK, "")
                For Each Karakter In KALDIR
                    EKTEK = Replace(EKTEK, Karakter, "")
                Next
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                EKTEK = LCase(EKTEK)
                For K = 1 To REPLACE_DIZI.Count
                    EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))
                Next
                ' Same as Button15 but lower case: "Ödev2.pdf" as file 1 becomes "odev-001.pdf".
                EKTEK = (EKTEK & "-" & Format(SAY, RAKAM.Text) & EXTEK)
                EK = DIZIN & "\" & EKTEK
                ' Errors from Rename, such as an existing target, are skipped by the handler, and
                ' that file keeps its old name while the counter moves on.
                Rename(FIL, EK)
                SAY += 1
            Next
        Next

        ' The message is shown after all listed folders have been processed, whether or not every
        ' file was renamed.
        MsgBox("ADLANDIRMA TAMAMLANDI")
    End Sub

    ''' <summary>
    ''' Builds a colored RTF listing of the form's rename handlers and shows it in KOD_GÖSTER_RTF.
    ''' The text is fixed in the string literals below and is not read from the class at run time. A
    ''' change to any handler above appears in the listing only if the matching lines here are
    ''' edited too.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The RTF listing of this class: \cf1 keywords, \cf2 plain text, \cf4 string literals.
        Dim generator As New System.Text.StringBuilder
        ' The header's first brace opens the RTF group that the last appended line closes. The
        ' font table declares two fonts, and the listing text selects \f0 two lines below.
        generator.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Arial;}}")
        ' Color table entries are numbered from 0, and the empty entry before the first semicolon
        ' is entry 0. \cf1 therefore selects the first listed color, pure blue, and \cf2 selects
        ' black.
        generator.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        ' \fs19 sets the size in half-points, so the text is 9.5 points before any zoom. \cf2
        ' makes black the starting color for plain text.
        generator.AppendLine("\viewkind4\uc1\pard\cf2\f0\fs19 ")
        ' Every line ends with \par so RTF starts a new paragraph. RTF readers ignore the line
        ' break that AppendLine adds, so it only keeps the built string readable.
        generator.AppendLine("\cf1 Public\cf2  \cf1 Class\cf2  ADDEGISTIR_DIZIN\par")
        ' The leading spaces inside each string are the indentation shown in the listing.
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_KeyDown(\cf1 ByVal\cf2  sender \cf1 As\cf2  \cf1 Object\cf2 , \cf1 ByVal\cf2  e \cf1 As\cf2  System.Windows.Forms.KeyEventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .KeyDown\par")
        generator.AppendLine("  \cf1 If\cf2  e.KeyCode = Keys.Escape \cf1 Then\cf2  \cf1 End\cf2\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .Load\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  DIZIN_SE\u199?.Text = Application.StartupPath\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), Application.StartupPath)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   \cf1 Dim\cf2  X1, X2\par")
        ' A backslash is an ordinary character in a Visual Basic string, so "\\" reaches the RTF
        ' as two backslashes, which RTF reads as one literal backslash. The doubled quotes become
        ' single quotes in the built string.
        generator.AppendLine("   X1 = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   X2 = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & Replace(DataGridView1.Item(0, I).Value, TextBox2.Text, TextBox3.Text)\par")
        generator.AppendLine("   \cf1 If\cf2  X1 <> X2 \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(X1, X2)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button2.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  X1, X2\par")
        generator.AppendLine("  X1 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("  X2 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & \cf4 ""\\""\cf2  & TextBox1.Text\par")
        generator.AppendLine("  Rename(X1, X2)\par")
        generator.AppendLine("  \cf1 If\cf2  Err.Number <> 0 \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value = TextBox1.Text\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button3_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button3.Click\par")
        ' The quote-heavy literal collapses to the same quoted Shell argument that Button3
        ' contains, so the listing shows it as written in the source.
        generator.AppendLine("  \cf1 Dim\cf2  RETURN_VALUE = Shell(\cf4 ""EXPLORER """"""\cf2  & DIZIN_SE\u199?.Text & \cf4 """"""""\cf2 , AppWinStyle.MaximizedFocus)\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TextBox2_TextChanged(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  TextBox2.TextChanged\par")
        generator.AppendLine("  TextBox3.Text = TextBox2.Text\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button4_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button4.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  OpenFileDialog1.Title = \cf4 ""\u199?ALI\u350?MAK \u304?STED\u304?\u286?\u304?N\u304?Z B\u304?R D\u304?Z\u304?NDE DOSYA SE\u199?\u304?N\u304?Z...""\cf2\par")
        generator.AppendLine("  OpenFileDialog1.InitialDirectory = Application.StartupPath\par")
        generator.AppendLine("  OpenFileDialog1.InitialDirectory = DataGridView1.Item(1, 0).Value\par")
        generator.AppendLine("  OpenFileDialog1.Filter = \cf4 ""*.*|*.*""\cf2\par")
        generator.AppendLine("  OpenFileDialog1.FileName = \cf4 ""PROGRAM.TXT""\cf2\par")
        generator.AppendLine("  \cf1 If\cf2  OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK \cf1 Then\cf2\par")
        generator.AppendLine("   \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  DIZIN_SE\u199?.Text = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button5_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button5.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  A, B, C, D \cf1 As\cf2  \cf1 String\cf2\par")
        ' Braces are special in RTF, so the array initializer's braces are escaped as \{ and \}.
        ' An unescaped brace would open or close an RTF group and break the document's structure.
        generator.AppendLine("  \cf1 Dim\cf2  KALDIR() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 \}\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   A = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   B = IO.Path.GetFileName(DataGridView1.Item(0, I).Value)\par")
        generator.AppendLine("   D = IO.Path.GetExtension(DataGridView1.Item(0, I).Value)\par")
        generator.AppendLine("   C = Trim(Replace(B, D, \cf4 """"\cf2 ))\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  Karakter \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  KALDIR\par")
        generator.AppendLine("    C = Replace(C, Karakter, \cf4 """"\cf2 )\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = Replace(C & D, \cf4 ""  ""\cf2 , \cf4 "" ""\cf2 )\par")
        generator.AppendLine("   B = Format(I + 1, RAKAM.Text) & \cf4 ""-""\cf2  & B\par")
        generator.AppendLine("   B = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & Trim(B)\par")
        generator.AppendLine("   Rename(A, B)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button6_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button6.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  A, B \cf1 As\cf2  \cf1 String\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  KALDIR() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 , \cf4 ""(""\cf2 , \cf4 "")""\cf2 , \cf4 ""-""\cf2 \}\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   A = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   B = DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  Karakter \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  KALDIR\par")
        generator.AppendLine("    B = Replace(B, Karakter, \cf4 """"\cf2 )\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & Trim(B)\par")
        generator.AppendLine("   \cf1 If\cf2  A <> B \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(A, B)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DataGridView1_CurrentCellChanged(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  DataGridView1.CurrentCellChanged\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  TextBox1.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("  TextBox2.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("  TextBox3.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button8_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button8.Click\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button9_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button9.Click\par")
        generator.AppendLine("  \cf1 If\cf2  DataGridView1.CurrentRow.Index = 0 \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  KAYIT\par")
        generator.AppendLine("  \cf1 For\cf2  I = 0 \cf1 To\cf2  DataGridView1.ColumnCount - 1\par")
        generator.AppendLine("   KAYIT = DataGridView1.Item(I, DataGridView1.CurrentRow.Index - 1).Value\par")
        generator.AppendLine("   DataGridView1.Item(I, DataGridView1.CurrentRow.Index - 1).Value = DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("   DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value = KAYIT\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index - 1)\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button10_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button10.Click\par")
        generator.AppendLine("  \cf1 If\cf2  DataGridView1.CurrentRow.Index = DataGridView1.Rows.Count - 1 \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  KAYIT\par")
        generator.AppendLine("  \cf1 For\cf2  I = 0 \cf1 To\cf2  DataGridView1.ColumnCount - 1\par")
        generator.AppendLine("   KAYIT = DataGridView1.Item(I, DataGridView1.CurrentRow.Index + 1).Value\par")
        generator.AppendLine("   DataGridView1.Item(I, DataGridView1.CurrentRow.Index + 1).Value = DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("   DataGridView1.Item(I, DataGridView1.CurrentRow.Index).Value = KAYIT\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index + 1)\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button11_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button11.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  A, B \cf1 As\cf2  \cf1 String\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  REPLACE_DIZI \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   A = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   B = DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   \cf1 For\cf2  V = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("    B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & Trim(B)\par")
        generator.AppendLine("   \cf1 If\cf2  A <> B \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(A, B)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button12_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button12.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  A, B \cf1 As\cf2  \cf1 String\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  REPLACE_DIZI \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   A = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   B = DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   \cf1 For\cf2  V = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("    B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = UCase(B)\par")
        generator.AppendLine("   \cf1 For\cf2  V = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("    B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & Trim(B)\par")
        generator.AppendLine("   \cf1 If\cf2  A <> B \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(A, B)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button13_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button13.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  A, B \cf1 As\cf2  \cf1 String\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  REPLACE_DIZI \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   A = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   B = DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   \cf1 For\cf2  V = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("    B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = LCase(B)\par")
        generator.AppendLine("   \cf1 For\cf2  V = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("    B = Replace(B, REPLACE_DIZI.Item(V)(0), REPLACE_DIZI.Item(V)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & Trim(B)\par")
        generator.AppendLine("   \cf1 If\cf2  A <> B \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(A, B)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button14_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button14.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  A, B \cf1 As\cf2  \cf1 String\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  KALDIR() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 , \cf4 ""(""\cf2 , \cf4 "")""\cf2 , \cf4 ""-""\cf2 \}\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   A = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   B = DataGridView1.Item(0, I).Value\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  Karakter \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  KALDIR\par")
        generator.AppendLine("    B = Replace(B, Karakter, \cf4 """"\cf2 )\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   B = DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & Trim(B) & Format(I + 1, \cf4 ""-000""\cf2 )\par")
        generator.AppendLine("   \cf1 If\cf2  A <> B \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(A, B)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  oFIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetDirectories(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("   DataGridView1.Rows.Add(IO.Path.GetFileName(oFIL), IO.Path.GetDirectoryName(oFIL))\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        ' The file-renaming handlers follow in the order Button15, Button16, Button18, Button17,
        ' the same order as in the class.
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button15_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button15.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  REPLACE_DIZI \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  SIRALAMA \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  KALDIR() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 \}\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   SIRALAMA.Add(DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  EK, EXTEK, DOSYA, EKTEK, DIZIN\par")
        generator.AppendLine("  \cf1 Dim\cf2  SAY\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  DOSYA \cf1 In\cf2  SIRALAMA\par")
        generator.AppendLine("   SAY = 1\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  FIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetFiles(DOSYA)\par")
        generator.AppendLine("    DIZIN = IO.Path.GetDirectoryName(FIL)\par")
        generator.AppendLine("    EK = IO.Path.GetFileName(FIL)\par")
        generator.AppendLine("    EXTEK = (IO.Path.GetExtension(EK))\par")
        generator.AppendLine("    EKTEK = Replace(EK, EXTEK, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  Karakter \cf1 In\cf2  KALDIR\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, Karakter, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = UCase(EKTEK)\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = (EKTEK & \cf4 ""-""\cf2  & Format(SAY, RAKAM.Text) & EXTEK)\par")
        generator.AppendLine("    EK = DIZIN & \cf4 ""\\""\cf2  & EKTEK\par")
        generator.AppendLine("    Rename(FIL, EK)\par")
        generator.AppendLine("    SAY += 1\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  MsgBox(\cf4 ""ADLANDIRMA TAMAMLANDI""\cf2 )\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button16_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button16.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  REPLACE_DIZI \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  SIRALAMA \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  KALDIR() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 \}\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   SIRALAMA.Add(DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  EK, EXTEK, DOSYA, EKTEK, DIZIN\par")
        generator.AppendLine("  \cf1 Dim\cf2  SAY\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  DOSYA \cf1 In\cf2  SIRALAMA\par")
        generator.AppendLine("   SAY = 1\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  FIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetFiles(DOSYA)\par")
        generator.AppendLine("    DIZIN = IO.Path.GetDirectoryName(FIL)\par")
        generator.AppendLine("    EK = IO.Path.GetFileName(FIL)\par")
        generator.AppendLine("    EXTEK = (IO.Path.GetExtension(EK))\par")
        generator.AppendLine("    EKTEK = Replace(EK, EXTEK, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  Karakter \cf1 In\cf2  KALDIR\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, Karakter, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = UCase(EKTEK)\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = (Format(SAY, RAKAM.Text) & \cf4 ""-""\cf2  & EKTEK & EXTEK)\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EK = DIZIN & \cf4 ""\\""\cf2  & EKTEK\par")
        generator.AppendLine("    Rename(FIL, EK)\par")
        generator.AppendLine("    SAY += 1\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  MsgBox(\cf4 ""ADLANDIRMA TAMAMLANDI""\cf2 )\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button18_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button18.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  REPLACE_DIZI \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  SIRALAMA \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  KALDIR() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 \}\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   SIRALAMA.Add(DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  EK, EXTEK, DOSYA, EKTEK, DIZIN\par")
        generator.AppendLine("  \cf1 Dim\cf2  SAY\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  DOSYA \cf1 In\cf2  SIRALAMA\par")
        generator.AppendLine("   SAY = 1\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  FIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetFiles(DOSYA)\par")
        generator.AppendLine("    DIZIN = IO.Path.GetDirectoryName(FIL)\par")
        generator.AppendLine("    EK = IO.Path.GetFileName(FIL)\par")
        generator.AppendLine("    EXTEK = (IO.Path.GetExtension(EK))\par")
        generator.AppendLine("    EKTEK = Replace(EK, EXTEK, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  Karakter \cf1 In\cf2  KALDIR\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, Karakter, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = LCase(EKTEK)\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = (Format(SAY, RAKAM.Text) & \cf4 ""-""\cf2  & EKTEK & EXTEK)\par")
        generator.AppendLine("    EK = DIZIN & \cf4 ""\\""\cf2  & EKTEK\par")
        generator.AppendLine("    Rename(FIL, EK)\par")
        generator.AppendLine("    SAY += 1\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  MsgBox(\cf4 ""ADLANDIRMA TAMAMLANDI""\cf2 )\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button17_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button17.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  REPLACE_DIZI \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  SIRALAMA \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  \cf1 Dim\cf2  KALDIR() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 \}\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  REPLACE_DIZI.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  I \cf1 As\cf2  \cf1 Integer\cf2  = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   SIRALAMA.Add(DataGridView1.Item(1, I).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, I).Value)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  EK, EXTEK, DOSYA, EKTEK, DIZIN\par")
        generator.AppendLine("  \cf1 Dim\cf2  SAY\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  DOSYA \cf1 In\cf2  SIRALAMA\par")
        generator.AppendLine("   SAY = 1\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  FIL \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  IO.Directory.GetFiles(DOSYA)\par")
        generator.AppendLine("    DIZIN = IO.Path.GetDirectoryName(FIL)\par")
        generator.AppendLine("    EK = IO.Path.GetFileName(FIL)\par")
        generator.AppendLine("    EXTEK = (IO.Path.GetExtension(EK))\par")
        generator.AppendLine("    EKTEK = Replace(EK, EXTEK, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 For\cf2  \cf1 Each\cf2  Karakter \cf1 In\cf2  KALDIR\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, Karakter, \cf4 """"\cf2 )\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = LCase(EKTEK)\par")
        generator.AppendLine("    \cf1 For\cf2  K = 1 \cf1 To\cf2  REPLACE_DIZI.Count\par")
        generator.AppendLine("     EKTEK = Replace(EKTEK, REPLACE_DIZI.Item(K)(0), REPLACE_DIZI.Item(K)(1))\par")
        generator.AppendLine("    \cf1 Next\cf2\par")
        generator.AppendLine("    EKTEK = (EKTEK & \cf4 ""-""\cf2  & Format(SAY, RAKAM.Text) & EXTEK)\par")
        generator.AppendLine("    EK = DIZIN & \cf4 ""\\""\cf2  & EKTEK\par")
        generator.AppendLine("    Rename(FIL, EK)\par")
        generator.AppendLine("    SAY += 1\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  MsgBox(\cf4 ""ADLANDIRMA TAMAMLANDI""\cf2 )\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        generator.AppendLine("\par")
        ' This brace balances the one that opens the header, ending the RTF document.
        generator.AppendLine("}")

        ' Assigning Rtf makes the RichTextBox parse the built text. Text it does not accept as RTF
        ' raises ArgumentException, and this method has no error handler.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = generator.ToString
        ' A ZoomFactor of 1.5 displays the 9.5-point text at about 14 points without changing the
        ' stored RTF.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5F
        ' Prefills the save dialog with the form's Name plus ".DOC". For a form named
        ' ADDEGISTIR_DIZIN that gives "ADDEGISTIR_DIZIN.DOC".
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' FORM_CALL receives the same form name that was used for the file name.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' KOD_GÖSTER_RTF is used through its default instance, so clicking again while it is open
        ' refills and shows the same window. Show is modeless, so this method returns at once.
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
