''' <summary>
''' Lists the files of one folder in a grid and renames them, either in bulk or one at a time. Every
''' load clears DataGridView1 and refills it through a late-bound Scripting.FileSystemObject, one
''' row per file: the name goes in column 0 and the folder in column 1, and the folder is read from
''' DIZIN_SEÇ. Each bulk rename walks the rows in grid order, derives a new name from column 0,
''' renames the file when its path changes, then reloads from disk, which resets any order set with
''' the move buttons. Selecting a row fills the text boxes that the single rename and the
''' search-and-replace rename read.
''' </summary>
Public Class ADDEGISTIR
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is set on the form, so Escape closes the program even while a control has
        ' focus. End stops it at once, without the usual form closing.
        If e.KeyCode = Keys.Escape Then
            End
        End If
    End Sub
    ''' <summary>
    ''' Fills the grid once, from the startup folder. On Error Resume Next covers the whole method,
    ''' so a folder that cannot be read leaves the grid empty when the form opens, with no error
    ''' shown. Column 1 takes Application.StartupPath directly, which is the same value just written
    ''' into DIZIN_SEÇ.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any failing line is skipped and the next one runs.
        On Error Resume Next
        ' DIZIN_SEÇ is set before the folder is opened, because GETFOLDER reads its path from this
        ' box, and so do every later reload and Button3.
        DIZIN_SEÇ.Text = Application.StartupPath
        ' Clearing first means a reload never appends a second copy of each file's row.
        DataGridView1.Rows.Clear()
        ' CreateObject binds the COM object late, so GETFOLDER and getfilename are looked up by
        ' name at run time and their mixed case does not matter. A mistyped member fails only when
        ' its line runs.
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        ' The Files collection of the folder holds only files, so subfolders never get a row.
        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        ' dosya has no type, so it is Object, and each item of the loop is a COM file object that
        ' getfilename turns into its bare name.
        Dim dosya

        For Each dosya In folder.Files
            ' Column 0 holds the bare file name and column 1 holds the folder. Every rename builds
            ' its path as folder & "\" & name.
            DataGridView1.Rows.Add(FSO.getfilename(dosya), Application.StartupPath)
        Next

        ' Columns are sized to their widest entry first, then rows are sized. Row height changes
        ' made by AutoResizeRows raise RowHeightChanged, which the handler below uses to keep a
        ' minimum height.
        Me.DataGridView1.AutoResizeColumns()
        ' Sizing runs once, after all rows are added rather than once per row, so a large folder
        ' is measured a single time.
        Me.DataGridView1.AutoResizeRows()

    End Sub

    ''' <summary>
    ''' Assigning e.Row.Height raises this event again. Math.Max never lowers a row, so the repeat
    ''' finds the row tall enough and changes nothing. If "Ag" measures 15 pixels high, no row ends
    ''' under 19, and a taller row is left alone.
    ''' </summary>
    Private Sub DataGridView1_RowHeightChanged(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView1.RowHeightChanged
        ' Mono's AutoResizeRows makes the rows lower than the cell font needs, and Mono then draws
        ' no text in them: a row is kept at least as tall as the font. .NET's rows already are.
        e.Row.Height = Math.Max(e.Row.Height, TextRenderer.MeasureText("Ag", DataGridView1.DefaultCellStyle.Font).Height + 4)
    End Sub

    ''' <summary>
    ''' Search and replace over every row: in each name in column 0, every occurrence of the text in
    ''' TextBox2 becomes the text in TextBox3, matched case-sensitively. With TextBox2 "IMG" and
    ''' TextBox3 "foto", "IMG_1.jpg" becomes "foto_1.jpg", and so does every other row that holds
    ''' "IMG". Editing TextBox2 clears TextBox3, so after a search text is typed, the found text is
    ''' removed unless TextBox3 is filled in again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Old names come from the grid, not from disk, so the rows must still match the files. A
        ' file renamed elsewhere since the last load makes Rename fail for its row.
        For sayi = 0 To DataGridView1.Rows.Count - 1
            ' Each path joins the folder in column 1 and the name with "\". A folder that already
            ' ends in a backslash, as a drive root does, gives a doubled one.
            Dim DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & "\" & DataGridView1.Item(0, sayi).Value
            ' An empty TextBox2 leaves every name as it is, because Replace with an empty search
            ' text returns its input unchanged. Only the name goes through Replace, never the
            ' folder in column 1.
            Dim DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & "\" & Replace(DataGridView1.Item(0, sayi).Value, TextBox2.Text, TextBox3.Text)
            ' A file whose name does not change is not renamed.
            If DOSYAADI_YOLU <> DEGISECEK_DOSYAADI_YOLU Then
                ' There is no error handler here, so a Rename that throws, for example because the
                ' new name already exists, ends the handler. Rows before it are already renamed on
                ' disk and the reload below is skipped, so the grid keeps showing the old names.
                Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)
            End If
        Next

        ' The grid is rebuilt from disk, so rows show the names the files really have after
        ' renaming.
        DataGridView1.Rows.Clear()
        ' The reload uses whatever folder DIZIN_SEÇ holds now. That can differ from column 1 if
        ' the box was edited after the last load.
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            ' Unlike Form1_Load, column 1 takes DIZIN_SEÇ.Text here, so a folder chosen through
            ' Button4 or typed for Button8 is kept in the rows.
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Renames only the file in the current row, to the text in TextBox1, which selecting the row
    ''' filled with its old name. It needs a current row: with an empty grid, CurrentRow is Nothing
    ''' and this line throws.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim DOSYAADI_YOLU = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & "\" & DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        ' TextBox1 is the whole new name, extension included. Typing "b" for "a.txt" gives a file
        ' called "b" with no extension.
        Dim DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & "\" & TextBox1.Text
        ' Rename runs even when the name is unchanged. With no error handler, a failure ends the
        ' handler before the cell below is updated, so the grid and the disk stay in step.
        Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)
        ' Only this cell is updated instead of reloading the folder, so the row keeps its place.
        DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value = TextBox1.Text

    End Sub

    ''' <summary>
    ''' Opens the current folder in Windows Explorer through Shell, which starts the program and
    ''' returns its process ID. The path comes from DIZIN_SEÇ, not from the grid, so a folder that
    ''' was typed but not yet loaded is the one that opens.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The path is quoted so that folders with spaces reach Explorer as one argument. Style 3
        ' opens it maximized with focus.
        Dim Sonuc = Shell("EXPLORER """ & DIZIN_SEÇ.Text & """", 3)
    End Sub

    ''' <summary>
    ''' This handler also fires when the grid handler sets TextBox2 in code, not only when the user
    ''' types.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' Whenever the search text changes, the replacement is emptied. The grid handler relies on
        ' this order when it fills both boxes.
        TextBox3.Text = ""
    End Sub

    ''' <summary>
    ''' Picks the working folder by letting the user choose any file in it, then reloads the grid
    ''' from there. On Error Resume Next covers the dialog setup as well as the reload.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        OpenFileDialog1.Title = "ÇALIŞMAK İSTEDİĞİNİZ BİR DİZİNDE DOSYA SEÇİNİZ..."
        ' This is the fallback when the grid has no rows.
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        ' This overrides the startup folder with the folder of the first row. If the grid is
        ' empty, the error is skipped and the startup folder stays.
        OpenFileDialog1.InitialDirectory = DataGridView1.Item(1, 0).Value
        ' With "*.*|*.*" the filter's label and pattern are the same, so every file is listed and
        ' the label reads "*.*".
        OpenFileDialog1.Filter = "*.*|*.*"
        ' The dialog needs a file pick, so a default name is filled in.
        OpenFileDialog1.FileName = "PROGRAM.TXT"
        ' Cancel returns before DIZIN_SEÇ changes, so the folder and the grid stay as they were.
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Only the folder of the picked file is used. The file itself is ignored.
        DIZIN_SEÇ.Text = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' From here the steps are the same as in Form1_Load, except that column 1 takes the new
        ' DIZIN_SEÇ text.
        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        ' Rows follow the order in which the FileSystemObject enumerates the files, and the grid
        ' keeps that order until a move button changes it.
        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()

    End Sub

    ''' <summary>
    ''' Number-prefix rename. For each row, the base name loses digits, "-", "!" and parentheses,
    ''' the listed Turkish letters become plain Latin ones, and the result is uppercased. Then the
    ''' row's 1-based place, formatted with the pattern in RAKAM, and a "-" go in front. The
    ''' extension is split off first and put back unchanged.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Each of these strings is removed wherever it appears in the base name, with one Replace
        ' per entry.
        Dim DENECEK_KARAKTERLER() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!", "(", ")"}
        ' Each item is a two-element array: index 0 is the letter to find and index 1 is its plain
        ' replacement. A Collection counts from 1, which is why the loops over it run from 1 to
        ' Count.
        Dim DENECEK_KARAKTERLER2 As New Collection
        DENECEK_KARAKTERLER2.Add(New String() {"Ğ", "G"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ü", "U"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ş", "S"})
        DENECEK_KARAKTERLER2.Add(New String() {"İ", "I"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ö", "O"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ç", "C"})
        DENECEK_KARAKTERLER2.Add(New String() {"ğ", "g"})
        DENECEK_KARAKTERLER2.Add(New String() {"ü", "u"})
        DENECEK_KARAKTERLER2.Add(New String() {"ş", "s"})
        DENECEK_KARAKTERLER2.Add(New String() {"ı", "i"})
        DENECEK_KARAKTERLER2.Add(New String() {"ö", "o"})
        DENECEK_KARAKTERLER2.Add(New String() {"ç", "c"})
        ' The loop bound is read once, before any rename. Renaming adds or removes no rows, so
        ' every row is visited exactly once.
        For sayi = 0 To DataGridView1.Rows.Count - 1
            Dim DOSYAADI_YOLU As String = DataGridView1.Item(1, sayi).Value & "\" & DataGridView1.Item(0, sayi).Value

            ' Column 0 holds a bare name, so GetFileName returns it unchanged.
            Dim DOSYAADI = IO.Path.GetFileName(DataGridView1.Item(0, sayi).Value)
            ' GetExtension returns the last dot and what follows it, or an empty string if there
            ' is no dot. Replace on the next line removes every copy of that text, not only the
            ' last one: "a.txt.txt" gives the base "a" and ends with a single ".txt". With no
            ' extension, Replace gets an empty search text and keeps the whole name as the base.
            Dim DOSYA_UZANTI = IO.Path.GetExtension(DataGridView1.Item(0, sayi).Value)
            ' This is the base name without the extension, trimmed before characters are removed.
            Dim DEGISECEK_VALUE As String = Trim(Replace(DOSYAADI, DOSYA_UZANTI, ""))

            ' Digits, "-", "!" and parentheses are removed anywhere in the base name, so existing
            ' numbering does not stack up on repeated runs.
            For Each DENECEK_KARAKTERLER_JJ As String In DENECEK_KARAKTERLER
                ' For "ağaç (2)-3" the digits go first, then "-", then the parentheses, which
                ' leaves "ağaç " with a trailing space.
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER_JJ, "")
            Next

            ' First pass: each listed letter becomes its plain one, so "ağaç" becomes "agac"
            ' before any case change.
            For sayix = 1 To DENECEK_KARAKTERLER2.Count
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))
            Next
            ' UCase acts only on the base name. The extension is joined afterwards as it was, so
            ' ".jpg" stays lower case.
            DEGISECEK_VALUE = UCase(DEGISECEK_VALUE)
            ' UCase follows the current culture, so under Turkish rules "i" turns into "İ". This
            ' second pass maps such letters back to plain ones, so the result stays ASCII for the
            ' listed letters.
            For sayix = 1 To DENECEK_KARAKTERLER2.Count
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))
            Next


            ' Each pair of spaces left by removed characters becomes one.
            DOSYAADI = Replace(DEGISECEK_VALUE & DOSYA_UZANTI, "  ", " ")
            ' Numbers follow the grid row order, starting at 1, so reordering rows with the up and
            ' down buttons changes which file gets which number. For example, "ağaç-3.jpg" in the
            ' first row with RAKAM "000" becomes "001-AGAC.jpg".
            DOSYAADI = Format(sayi + 1, RAKAM.Text) & "-" & DOSYAADI
            ' Format pads the row number by the pattern in RAKAM: with "000", row 1 gives "001",
            ' row 12 gives "012" and row 1000 gives "1000". Trim removes spaces only at the two
            ' ends of the whole name, so "ağaç (2)-3.jpg" in row 1 ends as "001-AGAC .jpg" and
            ' keeps the space before the extension. The single double-space Replace above turns a
            ' run of three spaces into two.
            Dim DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & "\" & Trim(DOSYAADI)
            ' A file whose name does not change is not renamed.
            If DOSYAADI_YOLU <> DEGISECEK_DOSYAADI_YOLU Then
                ' No error handler is set, so a Rename that throws, for example because the target
                ' name is already taken, stops the loop. Rows before it stay renamed on disk and
                ' the reload below does not run, so the grid still lists the old names.
                Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)
            End If
        Next

        ' After the reload, rows follow the order in which the folder lists the files, not the
        ' order that was used for numbering.
        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Strips numbering: digits, "-" and "!" leave the base name and the extension is put back as
    ''' it was, so the prefixes from Button5 and the suffixes from Button14 both come off. Case and
    ''' Turkish letters are left unchanged.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' A rename that fails, such as when two names reduce to the same target, is skipped and
        ' the loop goes on with the next row.
        On Error Resume Next
        Dim DENECEK_KARAKTERLER() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!"}
        For sayi = 0 To DataGridView1.Rows.Count - 1

            Dim DOSYAADI_YOLU As String = DataGridView1.Item(1, sayi).Value & "\" & DataGridView1.Item(0, sayi).Value
            Dim DEGISECEK_VALUE As String = DataGridView1.Item(0, sayi).Value

            Dim DOSYAADI = IO.Path.GetFileName(DataGridView1.Item(0, sayi).Value)
            ' Taking the extension off first protects its characters: "track01.mp3" becomes
            ' "track.mp3", and the "3" of ".mp3" is kept.
            Dim DOSYA_UZANTI = IO.Path.GetExtension(DataGridView1.Item(0, sayi).Value)
            ' A base made only of removed characters, such as "123-45" in "123-45.txt", leaves
            ' nothing, and the target becomes the folder followed by ".txt".
            DEGISECEK_VALUE = Trim(Replace(DOSYAADI, DOSYA_UZANTI, ""))

            ' Every digit, "-" and "!" in the base name is removed, not only a leading number. For
            ' example, "001-AGAC.jpg" becomes "AGAC.jpg". Parentheses are kept here.
            For Each DENECEK_KARAKTERLER_JJ As String In DENECEK_KARAKTERLER
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER_JJ, "")
            Next

            ' From here on, DEGISECEK_VALUE holds the full target path, not just a name.
            DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & "\" & Trim(DEGISECEK_VALUE)
            ' The extension is added after Trim, so for "a 1.txt" the base "a " is trimmed to "a"
            ' and the target is "a.txt".
            DEGISECEK_VALUE = DEGISECEK_VALUE & DOSYA_UZANTI
            ' A file whose name does not change is not renamed.
            If DOSYAADI_YOLU <> DEGISECEK_VALUE Then
                ' If "a1.txt" and "a2.txt" are listed and "a.txt" does not exist yet, the first
                ' becomes "a.txt", and the second then fails, is skipped and keeps its name.
                Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)
            End If
        Next

        ' The reload runs even after skipped failures, so the grid shows what each file is now
        ' called.
        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Keeps the three text boxes in step with the selected row. Button2 reads TextBox1, and
    ''' Button1 reads TextBox2 and TextBox3.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        On Error Resume Next
        ' The current row is Nothing while the grid is being cleared or refilled.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' TextBox1 gets the name alone, without the folder, because Button2 joins it to column 1
        ' itself.
        TextBox1.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        ' TextBox2 must be set before TextBox3, because changing TextBox2 clears TextBox3 through
        ' its TextChanged handler.
        TextBox2.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        ' Both boxes now hold the same whole name, so clicking Button1 right after a selection
        ' replaces the name with itself and renames nothing. TextBox2 has to be cut down to a
        ' fragment first.
        TextBox3.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value

    End Sub

    ''' <summary>
    ''' If the typed folder does not exist, GETFOLDER fails and the error is skipped.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The folder is read from the text box, so a typed path can be loaded here.
        On Error Resume Next
        ' Clearing comes before the folder is opened, so a failed load shows no rows rather than
        ' the previous folder's rows.
        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Moves the current row one place up. It needs a current row: with an empty grid, CurrentRow
    ''' is Nothing and the first check throws, because no error handler is set.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        ' The first row cannot move up.
        If DataGridView1.CurrentRow.Index = 0 Then Exit Sub
        ' Every column is swapped, so the folder in column 1 travels with the name and each row
        ' still points at its own file. With the row at index 3 current, the rows at indexes 2 and
        ' 3 trade contents.
        For sayi = 0 To DataGridView1.ColumnCount - 1
            ' CurrentRow.Index is read again on each pass. Writing cell values does not move the
            ' current cell, so it names the same row throughout the loop.
            Dim Sonuc = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index - 1).Value
            ' Only the grid values are swapped. No file is renamed, but the new order decides the
            ' numbering.
            DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index - 1).Value = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value
            ' Sonuc was read before the upper cell was overwritten, and it now goes into the
            ' current row, which completes the swap for this column.
            DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value = Sonuc

        Next
        ' The current row index is unchanged after the swap. Moving the current cell makes the
        ' selection follow the moved row and refills the text boxes.
        DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index - 1)
    End Sub

    ''' <summary>
    ''' Moves the current row one place down, mirroring Button9: every cell is swapped with the row
    ''' below and the selection follows. Like Button9, it needs a current row.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' The last row cannot move down.
        If DataGridView1.CurrentRow.Index = DataGridView1.Rows.Count - 1 Then Exit Sub
        ' Row order feeds the numbers of Button5 and Button14, which take each file's number from
        ' its place in the grid.
        For sayi = 0 To DataGridView1.ColumnCount - 1
            Dim Sonuc = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index + 1).Value
            DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index + 1).Value = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value
            ' As in Button9, the saved value of the lower row completes the swap for this column.
            DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value = Sonuc

        Next
        ' Following the row keeps repeated clicks moving the same file: three clicks take a file
        ' from the first row to the fourth.
        DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index + 1)

    End Sub

    ''' <summary>
    ''' Transliterates the listed Turkish letters in every file name and changes nothing else:
    ''' "Çiçek Ağacı.PNG" becomes "Cicek Agaci.PNG". Running it again finds nothing left to replace,
    ''' so no file is renamed.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' These are the same twelve pairs as in Button5, six capitals then six small letters, each
        ' applied by one Replace over the whole name.
        Dim DENECEK_KARAKTERLER As New Collection
        DENECEK_KARAKTERLER.Add(New String() {"Ğ", "G"})
        DENECEK_KARAKTERLER.Add(New String() {"Ü", "U"})
        DENECEK_KARAKTERLER.Add(New String() {"Ş", "S"})
        DENECEK_KARAKTERLER.Add(New String() {"İ", "I"})
        DENECEK_KARAKTERLER.Add(New String() {"Ö", "O"})
        DENECEK_KARAKTERLER.Add(New String() {"Ç", "C"})
        DENECEK_KARAKTERLER.Add(New String() {"ğ", "g"})
        DENECEK_KARAKTERLER.Add(New String() {"ü", "u"})
        DENECEK_KARAKTERLER.Add(New String() {"ş", "s"})
        DENECEK_KARAKTERLER.Add(New String() {"ı", "i"})
        DENECEK_KARAKTERLER.Add(New String() {"ö", "o"})
        DENECEK_KARAKTERLER.Add(New String() {"ç", "c"})
        ' Each row is handled on its own, because the new name depends only on that row's name.
        ' Row order matters only when two names map to the same target.
        For sayi = 0 To DataGridView1.Rows.Count - 1

            ' The old path is built before any change, so the comparison below sees the name
            ' exactly as listed.
            Dim DOSYAADI_YOLU As String = DataGridView1.Item(1, sayi).Value & "\" & DataGridView1.Item(0, sayi).Value

            Dim DEGISECEK_VALUE As String = DataGridView1.Item(0, sayi).Value


            ' Each pass replaces every copy of one letter, so a name with several "ş" needs only
            ' one pass for all of them.
            For sayix = 1 To DENECEK_KARAKTERLER.Count
                ' The whole name, including the extension, is transliterated. Case is not changed.
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))
            Next
            ' Trim acts on the whole name, so a file named " a.txt" also counts as changed and is
            ' renamed to "a.txt", even with no Turkish letter in it.
            DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & "\" & Trim(DEGISECEK_VALUE)
            ' A file whose name does not change is not renamed.
            If DOSYAADI_YOLU <> DEGISECEK_VALUE Then
                ' Without an error handler, a target that already exists, such as "Cicek.txt"
                ' beside "Çicek.txt", makes Rename throw. The loop ends there and the grid is not
                ' reloaded.
                Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)
            End If
        Next

        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Uppercases file names after transliterating them: "çiçek.jpg" becomes "CICEK.JPG" and "Ağaç
    ''' Resmi.png" becomes "AGAC RESMI.PNG". Unlike Button5, it removes no characters and adds no
    ''' number.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim DENECEK_KARAKTERLER As New Collection
        DENECEK_KARAKTERLER.Add(New String() {"Ğ", "G"})
        DENECEK_KARAKTERLER.Add(New String() {"Ü", "U"})
        DENECEK_KARAKTERLER.Add(New String() {"Ş", "S"})
        DENECEK_KARAKTERLER.Add(New String() {"İ", "I"})
        DENECEK_KARAKTERLER.Add(New String() {"Ö", "O"})
        DENECEK_KARAKTERLER.Add(New String() {"Ç", "C"})
        DENECEK_KARAKTERLER.Add(New String() {"ğ", "g"})
        DENECEK_KARAKTERLER.Add(New String() {"ü", "u"})
        DENECEK_KARAKTERLER.Add(New String() {"ş", "s"})
        DENECEK_KARAKTERLER.Add(New String() {"ı", "i"})
        DENECEK_KARAKTERLER.Add(New String() {"ö", "o"})
        DENECEK_KARAKTERLER.Add(New String() {"ç", "c"})
        For sayi = 0 To DataGridView1.Rows.Count - 1

            Dim DOSYAADI_YOLU As String = DataGridView1.Item(1, sayi).Value & "\" & DataGridView1.Item(0, sayi).Value

            Dim DEGISECEK_VALUE As String = DataGridView1.Item(0, sayi).Value


            For sayix = 1 To DENECEK_KARAKTERLER.Count
                ' Transliterating before UCase turns small Turkish letters into plain ones first,
                ' so "ş" becomes "s" and then "S".
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))
            Next
            ' The whole name, including the extension, is uppercased.
            DEGISECEK_VALUE = UCase(DEGISECEK_VALUE)
            ' A second pass after UCase, because under Turkish culture rules "i" becomes "İ". This
            ' maps it back to "I".
            For sayix = 1 To DENECEK_KARAKTERLER.Count
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))
            Next


            ' As in Button11, Trim makes leading or trailing spaces count as a change.
            DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & "\" & Trim(DEGISECEK_VALUE)
            ' A file whose name does not change is not renamed.
            If DOSYAADI_YOLU <> DEGISECEK_VALUE Then
                ' No error handler is set, so a Rename that throws ends the loop, leaving earlier
                ' rows renamed and the grid not reloaded.
                Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)
            End If
        Next

        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Lowercases file names after transliterating them: "ÇİÇEK.JPG" becomes "cicek.jpg" and
    ''' "Ağaç.PNG" becomes "agac.png". Nothing is removed and nothing is numbered.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim DENECEK_KARAKTERLER As New Collection
        DENECEK_KARAKTERLER.Add(New String() {"Ğ", "G"})
        DENECEK_KARAKTERLER.Add(New String() {"Ü", "U"})
        DENECEK_KARAKTERLER.Add(New String() {"Ş", "S"})
        DENECEK_KARAKTERLER.Add(New String() {"İ", "I"})
        DENECEK_KARAKTERLER.Add(New String() {"Ö", "O"})
        DENECEK_KARAKTERLER.Add(New String() {"Ç", "C"})
        DENECEK_KARAKTERLER.Add(New String() {"ğ", "g"})
        DENECEK_KARAKTERLER.Add(New String() {"ü", "u"})
        DENECEK_KARAKTERLER.Add(New String() {"ş", "s"})
        DENECEK_KARAKTERLER.Add(New String() {"ı", "i"})
        DENECEK_KARAKTERLER.Add(New String() {"ö", "o"})
        DENECEK_KARAKTERLER.Add(New String() {"ç", "c"})
        For sayi = 0 To DataGridView1.Rows.Count - 1

            Dim DOSYAADI_YOLU As String = DataGridView1.Item(1, sayi).Value & "\" & DataGridView1.Item(0, sayi).Value

            Dim DEGISECEK_VALUE As String = DataGridView1.Item(0, sayi).Value


            ' The first pass also turns "İ" into "I", so every dotted or dotless i reaches LCase
            ' as a plain capital or small letter.
            For sayix = 1 To DENECEK_KARAKTERLER.Count
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))
            Next
            ' LCase follows the current culture, so under Turkish rules "I" turns into "ı". The
            ' second pass maps it back to "i".
            DEGISECEK_VALUE = LCase(DEGISECEK_VALUE)
            For sayix = 1 To DENECEK_KARAKTERLER.Count
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))
            Next


            ' Trim acts on the whole name here too, so surrounding spaces also count as a change.
            DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & "\" & Trim(DEGISECEK_VALUE)
            ' A file whose name does not change is not renamed.
            If DOSYAADI_YOLU <> DEGISECEK_VALUE Then
                ' A failing Rename has no handler here and ends the loop before the reload.
                Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)
            End If
        Next

        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Number-suffix rename: the base name is cleaned exactly as in Button5, and the row number
    ''' follows it after a "-" instead of coming first. The same character list and letter pairs are
    ''' built again here, local to this handler.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim DENECEK_KARAKTERLER() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", "!", "(", ")"}
        Dim DENECEK_KARAKTERLER2 As New Collection
        DENECEK_KARAKTERLER2.Add(New String() {"Ğ", "G"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ü", "U"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ş", "S"})
        DENECEK_KARAKTERLER2.Add(New String() {"İ", "I"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ö", "O"})
        DENECEK_KARAKTERLER2.Add(New String() {"Ç", "C"})
        DENECEK_KARAKTERLER2.Add(New String() {"ğ", "g"})
        DENECEK_KARAKTERLER2.Add(New String() {"ü", "u"})
        DENECEK_KARAKTERLER2.Add(New String() {"ş", "s"})
        DENECEK_KARAKTERLER2.Add(New String() {"ı", "i"})
        DENECEK_KARAKTERLER2.Add(New String() {"ö", "o"})
        DENECEK_KARAKTERLER2.Add(New String() {"ç", "c"})
        ' Running this twice with the same row order renames nothing, because the suffix is made
        ' of digits and "-", so the cleaning strips it and rebuilds the same name. A Button5
        ' result such as "001-AGAC.jpg" in row 1 turns into "AGAC-001.jpg".
        For sayi = 0 To DataGridView1.Rows.Count - 1
            Dim DOSYAADI_YOLU As String = DataGridView1.Item(1, sayi).Value & "\" & DataGridView1.Item(0, sayi).Value

            Dim DOSYAADI = IO.Path.GetFileName(DataGridView1.Item(0, sayi).Value)
            Dim DOSYA_UZANTI = IO.Path.GetExtension(DataGridView1.Item(0, sayi).Value)
            ' As in Button5, every copy of the extension text is removed from the name to get the
            ' base.
            Dim DEGISECEK_VALUE As String = Trim(Replace(DOSYAADI, DOSYA_UZANTI, ""))

            For Each DENECEK_KARAKTERLER_JJ As String In DENECEK_KARAKTERLER
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER_JJ, "")
            Next

            ' This first transliteration pass runs on the cleaned base only, so the suffix and the
            ' extension never go through it.
            For sayix = 1 To DENECEK_KARAKTERLER2.Count
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))
            Next
            DEGISECEK_VALUE = UCase(DEGISECEK_VALUE)
            For sayix = 1 To DENECEK_KARAKTERLER2.Count
                DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))
            Next
            ' The number goes after the name instead of before it. For example, "ağaç-3.jpg" in
            ' the first row with RAKAM "000" becomes "AGAC-001.jpg".
            DEGISECEK_VALUE = DEGISECEK_VALUE & "-" & Format(sayi + 1, RAKAM.Text)


            ' Spaces left inside the base survive: "ağaç (2).jpg" in row 1 with "000" becomes
            ' "AGAC -001.jpg", with the space now before the dash.
            DOSYAADI = Replace(DEGISECEK_VALUE & DOSYA_UZANTI, "  ", " ")

            Dim DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & "\" & Trim(DOSYAADI)
            ' A file whose name does not change is not renamed.
            If DOSYAADI_YOLU <> DEGISECEK_DOSYAADI_YOLU Then
                ' As in Button5, a Rename that throws stops the loop and the reload is skipped.
                Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)
            End If
        Next

        DataGridView1.Rows.Clear()
        Dim FSO = CreateObject("Scripting.FileSystemObject")

        Dim folder As Object

        folder = FSO.GETFOLDER(DIZIN_SEÇ.Text)

        Dim dosya

        For Each dosya In folder.Files
            DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SEÇ.Text)
        Next

        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Shows the source of this class as colored RTF in the KOD_GÖSTER_RTF form. The text is fixed,
    ''' with one AppendLine per source line, so editing a handler above does not change the listing;
    ''' its lines here change only when they are edited themselves.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' The RTF listing of this class: \cf1 keywords, \cf2 plain text, \cf4 string literals.
        Dim generator As New System.Text.StringBuilder
        ' The header opens the one outer group that the final "}" closes, and it sets an ANSI code
        ' page and a table of two fonts; the text uses \f0. Any "{" added in a line must be closed
        ' in RTF or escaped as \{.
        generator.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset162 Arial;}}")
        ' The leading ";" is entry 0, the default color, so \cf1 is pure blue, \cf2 is black and
        ' \cf4 is a dark red.
        generator.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        generator.AppendLine("\viewkind4\uc1\pard\cf2\f0\fs19 ")
        ' A control word ends at a space or at the next backslash. In "\cf2  \cf1" the first space
        ' ends \cf2 and the second is printed, so this line reads "Public Class ADDEGISTIR". RTF
        ' ignores the line breaks that AppendLine adds; only \par ends a line.
        generator.AppendLine("\cf1 Public\cf2  \cf1 Class\cf2  ADDEGISTIR\par")
        ' Leading spaces are printed, which gives the listing one space of indentation per nesting
        ' level.
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_KeyDown(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  KeyEventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .KeyDown\par")
        generator.AppendLine("  \cf1 If\cf2  e.KeyCode = Keys.Escape \cf1 Then\cf2\par")
        generator.AppendLine("   \cf1 End\cf2\par")
        generator.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  DIZIN_SE\u199?.Text = Application.StartupPath\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        ' A doubled quote in a VB string is one quote, so each "" here prints a single " around
        ' the literal in the listing.
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        ' A bare \par prints one of the source's blank lines.
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), Application.StartupPath)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        ' VB does not escape backslashes, so \\ reaches the RTF as written, and RTF prints it as
        ' one backslash: the listing shows "\" between the quotes.
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & Replace(DataGridView1.Item(0, sayi).Value, TextBox2.Text, TextBox3.Text)\par")
        generator.AppendLine("   \cf1 If\cf2  DOSYAADI_YOLU <> DEGISECEK_DOSYAADI_YOLU \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button2.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  DOSYAADI_YOLU = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("  \cf1 Dim\cf2  DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value & \cf4 ""\\""\cf2  & TextBox1.Text\par")
        generator.AppendLine("  Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)\par")
        generator.AppendLine("  DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value = TextBox1.Text\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button3_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button3.Click\par")
        ' The six quotes after EXPLORER become three in the RTF text and the eight at the end
        ' become four, the same runs that the source line of Button3 holds.
        generator.AppendLine("  \cf1 Dim\cf2  Sonuc = Shell(\cf4 ""EXPLORER """"""\cf2  & DIZIN_SE\u199?.Text & \cf4 """"""""\cf2 , 3)\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  TextBox2_TextChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  TextBox2.TextChanged\par")
        generator.AppendLine("  TextBox3.Text = \cf4 """"\cf2\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button4_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button4.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        ' The dialog title is written with one escape per non-ASCII letter, so the listing shows
        ' the same caption that Button4 sets.
        generator.AppendLine("  OpenFileDialog1.Title = \cf4 ""\u199?ALI\u350?MAK \u304?STED\u304?\u286?\u304?N\u304?Z B\u304?R D\u304?Z\u304?NDE DOSYA SE\u199?\u304?N\u304?Z...""\cf2\par")
        generator.AppendLine("  OpenFileDialog1.InitialDirectory = Application.StartupPath\par")
        generator.AppendLine("  OpenFileDialog1.InitialDirectory = DataGridView1.Item(1, 0).Value\par")
        generator.AppendLine("  OpenFileDialog1.Filter = \cf4 ""*.*|*.*""\cf2\par")
        generator.AppendLine("  OpenFileDialog1.FileName = \cf4 ""PROGRAM.TXT""\cf2\par")
        generator.AppendLine("  \cf1 If\cf2  OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  DIZIN_SE\u199?.Text = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button5_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button5.Click\par")
        ' \{ and \} print literal braces. An unescaped brace would open or close an RTF group
        ' instead of showing the array initializer.
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 , \cf4 ""(""\cf2 , \cf4 "")""\cf2 \}\par")
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER2 \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI_YOLU \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI = IO.Path.GetFileName(DataGridView1.Item(0, sayi).Value)\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYA_UZANTI = IO.Path.GetExtension(DataGridView1.Item(0, sayi).Value)\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_VALUE \cf1 As\cf2  \cf1 String\cf2  = Trim(Replace(DOSYAADI, DOSYA_UZANTI, \cf4 """"\cf2 ))\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  DENECEK_KARAKTERLER_JJ \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  DENECEK_KARAKTERLER\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER_JJ, \cf4 """"\cf2 )\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER2.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   DEGISECEK_VALUE = UCase(DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER2.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        ' Only the one space right after a control word is swallowed, and here it follows \cf4, so
        ' both spaces between the quotes are printed.
        generator.AppendLine("   DOSYAADI = Replace(DEGISECEK_VALUE & DOSYA_UZANTI, \cf4 ""  ""\cf2 , \cf4 "" ""\cf2 )\par")
        generator.AppendLine("   DOSYAADI = Format(sayi + 1, RAKAM.Text) & \cf4 ""-""\cf2  & DOSYAADI\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & Trim(DOSYAADI)\par")
        generator.AppendLine("   \cf1 If\cf2  DOSYAADI_YOLU <> DEGISECEK_DOSYAADI_YOLU \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button6_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button6.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 \}\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI_YOLU \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_VALUE \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI = IO.Path.GetFileName(DataGridView1.Item(0, sayi).Value)\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYA_UZANTI = IO.Path.GetExtension(DataGridView1.Item(0, sayi).Value)\par")
        generator.AppendLine("   DEGISECEK_VALUE = Trim(Replace(DOSYAADI, DOSYA_UZANTI, \cf4 """"\cf2 ))\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  DENECEK_KARAKTERLER_JJ \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  DENECEK_KARAKTERLER\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER_JJ, \cf4 """"\cf2 )\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & Trim(DEGISECEK_VALUE)\par")
        generator.AppendLine("   DEGISECEK_VALUE = DEGISECEK_VALUE & DOSYA_UZANTI\par")
        generator.AppendLine("   \cf1 If\cf2  DOSYAADI_YOLU <> DEGISECEK_VALUE \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        ' This bare \par leaves a blank line between two handlers in the listing.
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DataGridView1_CurrentCellChanged(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  DataGridView1.CurrentCellChanged\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  \cf1 If\cf2  DataGridView1.CurrentRow \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  TextBox1.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("  TextBox2.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("  TextBox3.Text = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button8_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button8.Click\par")
        generator.AppendLine("  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button9_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button9.Click\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 If\cf2  DataGridView1.CurrentRow.Index = 0 \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.ColumnCount - 1\par")
        generator.AppendLine("   \cf1 Dim\cf2  Sonuc = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index - 1).Value\par")
        generator.AppendLine("   DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index - 1).Value = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("   DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value = Sonuc\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index - 1)\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button10_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button10.Click\par")
        generator.AppendLine("  \cf1 If\cf2  DataGridView1.CurrentRow.Index = DataGridView1.Rows.Count - 1 \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.ColumnCount - 1\par")
        generator.AppendLine("   \cf1 Dim\cf2  Sonuc = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index + 1).Value\par")
        generator.AppendLine("   DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index + 1).Value = DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value\par")
        generator.AppendLine("   DataGridView1.Item(sayi, DataGridView1.CurrentRow.Index).Value = Sonuc\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("  DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.CurrentRow.Index + 1)\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button11_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button11.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI_YOLU \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_VALUE \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & Trim(DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 If\cf2  DOSYAADI_YOLU <> DEGISECEK_VALUE \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button12_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button12.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI_YOLU \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_VALUE \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   DEGISECEK_VALUE = UCase(DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & Trim(DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 If\cf2  DOSYAADI_YOLU <> DEGISECEK_VALUE \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button13_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button13.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI_YOLU \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_VALUE \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   DEGISECEK_VALUE = LCase(DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER(sayix)(0), DENECEK_KARAKTERLER(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   DEGISECEK_VALUE = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & Trim(DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 If\cf2  DOSYAADI_YOLU <> DEGISECEK_VALUE \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(DOSYAADI_YOLU, DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button14_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button14.Click\par")
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER() \cf1 As\cf2  \cf1 String\cf2  = \{\cf4 ""0""\cf2 , \cf4 ""1""\cf2 , \cf4 ""2""\cf2 , \cf4 ""3""\cf2 , \cf4 ""4""\cf2 , \cf4 ""5""\cf2 , \cf4 ""6""\cf2 , \cf4 ""7""\cf2 , \cf4 ""8""\cf2 , \cf4 ""9""\cf2 , \cf4 ""-""\cf2 , \cf4 ""!""\cf2 , \cf4 ""(""\cf2 , \cf4 "")""\cf2 \}\par")
        generator.AppendLine("  \cf1 Dim\cf2  DENECEK_KARAKTERLER2 \cf1 As\cf2  \cf1 New\cf2  Collection\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u286?""\cf2 , \cf4 ""G""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u220?""\cf2 , \cf4 ""U""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u350?""\cf2 , \cf4 ""S""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u304?""\cf2 , \cf4 ""I""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u214?""\cf2 , \cf4 ""O""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u199?""\cf2 , \cf4 ""C""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u287?""\cf2 , \cf4 ""g""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u252?""\cf2 , \cf4 ""u""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u351?""\cf2 , \cf4 ""s""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u305?""\cf2 , \cf4 ""i""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u246?""\cf2 , \cf4 ""o""\cf2 \})\par")
        generator.AppendLine("  DENECEK_KARAKTERLER2.Add(\cf1 New\cf2  \cf1 String\cf2 () \{\cf4 ""\u231?""\cf2 , \cf4 ""c""\cf2 \})\par")
        generator.AppendLine("  \cf1 For\cf2  sayi = 0 \cf1 To\cf2  DataGridView1.Rows.Count - 1\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI_YOLU \cf1 As\cf2  \cf1 String\cf2  = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & DataGridView1.Item(0, sayi).Value\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYAADI = IO.Path.GetFileName(DataGridView1.Item(0, sayi).Value)\par")
        generator.AppendLine("   \cf1 Dim\cf2  DOSYA_UZANTI = IO.Path.GetExtension(DataGridView1.Item(0, sayi).Value)\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_VALUE \cf1 As\cf2  \cf1 String\cf2  = Trim(Replace(DOSYAADI, DOSYA_UZANTI, \cf4 """"\cf2 ))\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  \cf1 Each\cf2  DENECEK_KARAKTERLER_JJ \cf1 As\cf2  \cf1 String\cf2  \cf1 In\cf2  DENECEK_KARAKTERLER\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER_JJ, \cf4 """"\cf2 )\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER2.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   DEGISECEK_VALUE = UCase(DEGISECEK_VALUE)\par")
        generator.AppendLine("   \cf1 For\cf2  sayix = 1 \cf1 To\cf2  DENECEK_KARAKTERLER2.Count\par")
        generator.AppendLine("    DEGISECEK_VALUE = Replace(DEGISECEK_VALUE, DENECEK_KARAKTERLER2(sayix)(0), DENECEK_KARAKTERLER2(sayix)(1))\par")
        generator.AppendLine("   \cf1 Next\cf2\par")
        generator.AppendLine("   DEGISECEK_VALUE = DEGISECEK_VALUE & \cf4 ""-""\cf2  & Format(sayi + 1, RAKAM.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("   DOSYAADI = Replace(DEGISECEK_VALUE & DOSYA_UZANTI, \cf4 ""  ""\cf2 , \cf4 "" ""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("   \cf1 Dim\cf2  DEGISECEK_DOSYAADI_YOLU = DataGridView1.Item(1, sayi).Value & \cf4 ""\\""\cf2  & Trim(DOSYAADI)\par")
        generator.AppendLine("   \cf1 If\cf2  DOSYAADI_YOLU <> DEGISECEK_DOSYAADI_YOLU \cf1 Then\cf2\par")
        generator.AppendLine("    Rename(DOSYAADI_YOLU, DEGISECEK_DOSYAADI_YOLU)\par")
        generator.AppendLine("   \cf1 End\cf2  \cf1 If\cf2\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  DataGridView1.Rows.Clear()\par")
        generator.AppendLine("  \cf1 Dim\cf2  FSO = CreateObject(\cf4 ""Scripting.FileSystemObject""\cf2 )\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  folder \cf1 As\cf2  \cf1 Object\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  folder = FSO.GETFOLDER(DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Dim\cf2  dosya\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 For\cf2  \cf1 Each\cf2  dosya \cf1 In\cf2  folder.Files\par")
        generator.AppendLine("   DataGridView1.Rows.Add(FSO.getfilename(dosya), DIZIN_SE\u199?.Text)\par")
        generator.AppendLine("  \cf1 Next\cf2\par")
        generator.AppendLine("\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeColumns()\par")
        generator.AppendLine("  \cf1 Me\cf2 .DataGridView1.AutoResizeRows()\par")
        generator.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        generator.AppendLine("\par")
        ' Closes the listed class, and the next \par adds a trailing blank line inside the
        ' document.
        generator.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        generator.AppendLine("\par")
        ' This brace closes the outer group opened in the header line, so the document ends
        ' balanced.
        generator.AppendLine("}")

        ' Setting Rtf parses the whole string into RichTextBox1 of KOD_GÖSTER_RTF and replaces
        ' what it held before, so opening the listing again rebuilds it from scratch.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = generator.ToString
        ' A ZoomFactor of 1.5 shows the listing at 150 percent of its 9.5-point size.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5F
        ' The save dialog proposes the form's name with ".DOC"; for a form still named like its
        ' class, that is "ADDEGISTIR.DOC".
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' KOD_GÖSTER_RTF gets this form's name in FORM_CALL before Show, so the value is set by
        ' the time that form appears.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is modeless, so this form stays usable while the listing is open.
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
