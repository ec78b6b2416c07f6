' Loads, edits, cleans and saves a list of field names kept in column 0 of the DG1_ALANLAR grid,
' and turns that list into generated code text. Tab-separated text files fill the grid through
' Button2 and receive its contents back through Button3. A right-click on the grid rebuilds a
' context menu that reaches the row, case, primary-key and generator actions. Two name cleaners
' share one allowed-character set: one rewrites the whole grid in place, and the other returns a
' single cleaned, underscore-joined name for the table-code generator. Generated text goes to the
' clipboard and into a temporary maximized window.
Imports System.IO
Imports System.Security.AccessControl
Imports System.Text

Partial Public Class MYSQL
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "txt|*.txt|*.*|*.*"
        ' The dialog suggests a file named after the current ComboBox1 text, so each choice there
        ' maps to its own saved list.
        OpenFileDialog1.FileName = ComboBox1.Text & ".txt"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            DG1_ALANLAR.Rows.Clear()
            Dim LINE() As String = System.IO.File.ReadAllLines(OpenFileDialog1.FileName)
            For Each LN As String In LINE
                ' Each line becomes one row, and its tab-separated pieces fill the columns from
                ' left to right, so "id<TAB>int" fills the first two cells.
                DG1_ALANLAR.Rows.Add(Split(LN, vbTab))
            Next
            DG1_ALANLAR.AutoResizeColumns()
            For Each RW As DataGridViewRow In DG1_ALANLAR.Rows
                RW.Height = 30
            Next
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "txt|*.txt|*.*|*.*"
        SaveFileDialog1.FileName = ComboBox1.Text & ".txt"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' File number 1 is opened for output, which replaces any existing file. The
            ' FileClose() call with no arguments later closes every file opened this way.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Write)
            For Each RW As DataGridViewRow In DG1_ALANLAR.Rows
                For Each CL As DataGridViewCell In RW.Cells
                    ' The first cell is written bare and every later cell is written with a
                    ' leading tab, so each line matches the tab-split format Button2 reads back.
                    If CL.ColumnIndex = 0 Then
                        Print(1, CL.Value)
                    End If
                    If CL.ColumnIndex <> 0 Then
                        Print(1, vbTab & CL.Value)
                    End If
                Next
                PrintLine(1, "")
            Next
            FileClose()
            ' After saving, Explorer is launched on the saved file.
            Shell("explorer """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
        End If
    End Sub

    Sub DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()
        Dim DGV As DataGridView = DG1_ALANLAR
        Dim LIS As New ArrayList
        For Each RW As DataGridViewRow In DGV.Rows
            ' Underscores become spaces here so they pass the character filter and the space rules
            ' below treat them as word gaps.
            LIS.Add(Replace(RW.Cells(0).Value, "_", Chr(32)))
        Next
        On Error Resume Next
        Dim TURKCE As Char() = Chr(32) & New String("0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_".ToArray)
        Dim NEW_LIS As New ArrayList
        For Each TB As String In LIS
            ' An empty name stops the routine before the grid is cleared, so the grid keeps its
            ' old rows.
            If TB Is Nothing Then
                Exit Sub
            End If
            For Each CH As Char In TB.ToArray
                ' Any character outside the allowed set is removed everywhere in the name, not
                ' only at the position where it was found.
                If TURKCE.Contains(CH) = False Then
                    TB = Replace(TB, CH, "")
                End If
            Next
            ' Unlike DOSYA_ADI_DUZELT_TÜRKÇE, pairs of spaces are deleted rather than merged. For
            ' example, "a  b" becomes "ab", while a single space in "a b" stays.
            For i As Integer = 1 To 3
                TB = Replace(TB, Chr(32) & Chr(32), "")
            Next
            TB = Trim(TB)
            If TB <> "" Then
                ' Duplicates are found with an exact, case-sensitive match, so "Ad" and "ad" both
                ' survive.
                If NEW_LIS.Contains(TB) = False Then
                    NEW_LIS.Add(TB)
                End If
            End If
        Next
        Dim TESTCHR As Char() = "0123456789-_"

        For i As Integer = 0 To NEW_LIS.Count - 1
            Dim CĞL As Integer = NEW_LIS(i).ToString.Length
            ' Each pass strips one leading digit or underscore, with one pass per original
            ' character. For example, "12ab" becomes "2ab" and then "ab". The 64-character cut
            ' applies only on a pass that strips a character.
            For c As Integer = 1 To CĞL
                If TESTCHR.Contains(Mid(NEW_LIS(i), 1, 1)) Then
                    If NEW_LIS(i).ToString.Length = 1 Then
                        NEW_LIS(i) = ""
                    End If
                    If NEW_LIS(i).ToString.Length > 1 Then
                        NEW_LIS(i) = Mid(NEW_LIS(i), 2, NEW_LIS(i).ToString.Length)
                        NEW_LIS(i) = Mid(NEW_LIS(i), 1, 64)
                    End If
                End If
            Next
        Next
        DGV.Rows.Clear()
        ' The grid is rebuilt with only the surviving names, so names emptied by stripping are
        ' dropped.
        For Each TB In NEW_LIS
            If Trim(TB) <> "" Then
                DGV.Rows.Add(TB)
            End If
        Next
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub
    ''' <summary>
    ''' Cleans one name and returns it. For example, "3. Müşteri  Listesi" loses the dot and its
    ''' double space is merged. The remaining spaces become underscores, giving "3_Müşteri_Listesi".
    ''' The leading "3" and "_" are then stripped, leaving "Müşteri_Listesi". TABLOADI must not be
    ''' Nothing.
    ''' </summary>
    Public Function DOSYA_ADI_DUZELT_TÜRKÇE(TABLOADI As String) As String
        Dim TURKCE As Char() = Chr(32) & New String("0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_".ToArray)

        Dim TABLOADI_ARR As Char() = TABLOADI.ToArray
        For Each CH As Char In TABLOADI_ARR
            If TURKCE.Contains(CH) = False Then
                TABLOADI = Replace(TABLOADI, CH, "")
            End If
        Next

        ' Each pass halves runs of spaces, so after three passes any run of up to eight spaces
        ' becomes one.
        For i As Integer = 1 To 3
            TABLOADI = Replace(TABLOADI, Chr(32) & Chr(32), Chr(32))
        Next
        TABLOADI = Trim(TABLOADI)
        TABLOADI = Replace(TABLOADI, Chr(32), "_")

        Dim TESTCHR As Char() = "0123456789-_"
        For i As Integer = 0 To TABLOADI.Length - 1
            ' Stripping stops at the first character that is not a digit, hyphen or underscore. A
            ' last remaining single character is kept even if it is in that set.
            If TESTCHR.Contains(Mid(TABLOADI, 1, 1)) Then
                If TABLOADI.ToString.Length > 1 Then
                    TABLOADI = Mid(TABLOADI, 2, TABLOADI.ToString.Length)
                    TABLOADI = Mid(TABLOADI, 1, 64)
                End If
            Else
                Exit For
            End If
        Next
        Return TABLOADI
    End Function
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TB2_TABLO_ADI.Text <> "" Then Clipboard.SetText(TB2_TABLO_ADI.Text)
        CM_SAVE_MYSQL()
    End Sub

    Private Sub DG1_ALANLAR_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG1_ALANLAR.CellContentClick
    End Sub

    Private Sub DG1_ALANLAR_MouseDown(sender As Object, e As MouseEventArgs) Handles DG1_ALANLAR.MouseDown
        If e.Button = MouseButtons.Right Then
            With ContextMenuStrip1
                ' The menu is cleared and rebuilt on every right-click, so each new item gets
                ' exactly one handler.
                .Items.Clear()
                .Items.Add("PRIMARY_KEY TANIMLA")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf PRIMARY_KEY_TANIMLA
                .Items.Add("PRIMARY_KEY SİL")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf PRIMARY_KEY_SİL

                .Items.Add("BAĞLANTI FONKSİYONU HAZIRLA")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf BAĞLANTI_FONKSİYONU_HAZIRLA
                .Items.Add("TABLO_FONKSİYONU_HAZIRLA")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf TABLO_FONKSİYONU_HAZIRLA
                .Items.Add("KOPYALA")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_KOPYALA

                .Items.Add("YAPIŞTIR")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_ALANLAR_YAPISTIR

                .Items.Add("küçük harf")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_KUCUK_HARF
                .Items.Add("Küçük harf")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_KUCUK_HARF2
                .Items.Add("BÜYÜK HARF")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_BUYUK_HARF
                .Items.Add("ADLARI DÜZELT")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE

                .Items.Add("SATIR EKLE")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_SATIR_EKLE
                .Items.Add("ALTA SATIR EKLE")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_ALTA_SATIR_EKLE
                .Items.Add("SATIR SİL")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_SATIR_SİL
                .Items.Add("SEÇİLİ SATIRLARI SİL")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_SEÇİLİ_SATIRLARI_SİL
                .Items.Add("SATIRLARI SİL")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf CM_DG1_SATIRLARI_SİL

                .Items.Add("SAVE_MDB")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf SAVE_MDB

                .Items.Add("KULLANICI_BİLGİLERİNİ_RESETLE1")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf KULLANICI_BİLGİLERİNİ_RESETLE1
                .Items.Add("KULLANICI_BİLGİLERİNİ_RESETLE2_XAMP")
                AddHandler .Items(.Items.Count - 1).Click, AddressOf KULLANICI_BİLGİLERİNİ_RESETLE2_XAMP


                ' MousePosition is in screen coordinates, which is how the menu is placed at the
                ' pointer.
                .Show(MousePosition.X, MousePosition.Y)
            End With
        End If
    End Sub

    Public Sub TABLO_FONKSİYONU_HAZIRLA()
        Dim LIS As New ArrayList
        For Each RW As DataGridViewRow In DG1_ALANLAR.Rows
            LIS.Add(RW.Cells(0).Value)
        Next
        Dim GEL As New Form()
        GEL.Text = "BİLGİ"
        GEL.Size = Screen.PrimaryScreen.WorkingArea.Size
        GEL.StartPosition = FormStartPosition.CenterScreen
        GEL.WindowState = FormWindowState.Maximized
        Dim RT1 As New RichTextBox
        GEL.Controls.Add(RT1)
        RT1.Dock = DockStyle.Fill

        Dim SB As New StringBuilder
        ' The generated sub rebuilds the grid with today's names. It needs at least one row
        ' because the first row's name becomes the primary key.
        SB.AppendLine("Private Sub TABLO00_" & DOSYA_ADI_DUZELT_TÜRKÇE(TB2_TABLO_ADI.Text) & "()")
        SB.AppendLine("Dim DGV As DataGridView = DG1_ALANLAR")
        SB.AppendLine("TB2_TABLO_ADI.Text = """ & DOSYA_ADI_DUZELT_TÜRKÇE(TB2_TABLO_ADI.Text) & """")
        SB.AppendLine("TB4_PRIMARY_KEY.Text = """ & Replace(DG1_ALANLAR(0, 0).Value, " ", "_") & """")
        SB.AppendLine("DGV.RowTemplate.MinimumHeight = 32")
        SB.AppendLine("DGV.Columns(0).HeaderText = """ & ComboBox1.Text & """")
        SB.AppendLine("DGV.Rows.Clear()")
        For Each TB In LIS
            ' Each name is emitted verbatim inside a quoted string literal in the generated code.
            SB.AppendLine("DGV.Rows.Add(""" & TB & """)")
        Next
        SB.AppendLine("DGV.AutoResizeColumns()")
        SB.AppendLine("End Sub")

        Clipboard.SetText(SB.ToString)
        RT1.Text = SB.ToString
        RT1.ZoomFactor = 2
        Clipboard.SetText(SB.ToString)
        GEL.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        GEL.Dispose()
    End Sub

    Public Sub BAĞLANTI_FONKSİYONU_HAZIRLA()
        Dim SB As New StringBuilder
        Dim LIS As New ArrayList
        For Each RW As DataGridViewRow In DG1_ALANLAR.Rows
            LIS.Add(RW.Cells(0).Value)
        Next

        Dim GEL As New Form()
        GEL.Text = "BİLGİ"
        GEL.Size = Screen.PrimaryScreen.WorkingArea.Size
        GEL.StartPosition = FormStartPosition.CenterScreen
        GEL.WindowState = FormWindowState.Maximized
        Dim RT1 As New RichTextBox
        GEL.Controls.Add(RT1)
        RT1.Dock = DockStyle.Fill

        SB.AppendLine("Function VT() as String")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        ' The doubled quotes produce a generated line like SB.Append("$VERITABANI=""mydb"";"),
        ' which at run time appends $VERITABANI="mydb"; to the string.
        SB.AppendLine("SB.Append(""$VERITABANI=""""" & TB1_VERI_TABANI_ADI.Text & """"";"")")
        SB.AppendLine("SB.Append(""$TABLO=""""" & TB2_TABLO_ADI.Text & """"";"")")
        SB.AppendLine("SB.Append(""$USERNAME=""""" & TB3_KULLANICI_ADI.Text & """"";"")")
        SB.AppendLine("SB.Append(""$USERSIFRE=""""" & TB4_SIFRE.Text & """"";"")")
        SB.AppendLine("Return Sb.ToString")
        SB.AppendLine("End Function")

        Clipboard.SetText(SB.ToString)
        RT1.Text = SB.ToString
        RT1.ZoomFactor = 2
        Clipboard.SetText(SB.ToString)
        GEL.ShowDialog()
        GEL.Dispose()
    End Sub
    ''' <summary>
    ''' Deletes every row that has at least one selected cell.
    ''' </summary>
    Sub CM_DG1_SEÇİLİ_SATIRLARI_SİL()
        Dim LIS As New ArrayList
        For Each CL As DataGridViewCell In DG1_ALANLAR.SelectedCells
            If LIS.Contains(CL.RowIndex) = False Then
                LIS.Add(CL.RowIndex)
            End If
        Next
        LIS.Sort()
        ' Rows are removed from the highest index down, so each removal leaves the indices still
        ' to be removed unchanged.
        LIS.Reverse()
        For Each IND In LIS
            DG1_ALANLAR.Rows.RemoveAt(IND)
        Next
    End Sub

    Sub PRIMARY_KEY_TANIMLA()
        Dim TNM As String
        ' Reads column 0 of the current row, so a current row must exist.
        TNM = Me.DG1_ALANLAR(0, DG1_ALANLAR.CurrentRow.Index).Value
        TNM = Replace(TNM, " ", "_")
        TB4_PRIMARY_KEY.Text = TNM
    End Sub
    Sub PRIMARY_KEY_SİL()
        TB4_PRIMARY_KEY.Text = ""
    End Sub

    ''' <summary>
    ''' Sets the user, password and database fields first, then refills all nine output boxes from
    ''' their builder functions.
    ''' </summary>
    Sub KULLANICI_BİLGİLERİNİ_RESETLE1()
        TB3_KULLANICI_ADI.Text = "weldaria_User1"
        TB4_SIFRE.Text = "<DB_PASSWORD_1>"
        TB1_VERI_TABANI_ADI.Text = "weldaria_db"
        RT1_SQL.Text = SB_MYSQL_SQL()
        RT2_INDEX_HTML.Text = SB_INDEX_HTML()
        RT3_EKLEFORM_PHP.Text = SB_MYSQL_EKLEFORM_PHP()
        RT4_OKU_PHP.Text = SB_MYSQL_OKU_PHP()
        RT5_UPMY_PHP.Text = SB_MYSQL_UPMY_PHP()
        RT6_TABLOEKLE_PHP.Text = SB_MYSQL_TABLE_EKLE()
        RT7_TABLOSİL_PHP.Text = SB_MYSQL_TABLE_SİL()
        RT8_htaccess.Text = SB_MYSQL_HTACCESS()
        RT9_VBNET.Text = SB_MYSQL_VBNET()
    End Sub

    ''' <summary>
    ''' Follows the same order as KULLANICI_BİLGİLERİNİ_RESETLE1, but with the second set of fixed
    ''' connection values.
    ''' </summary>
    Sub KULLANICI_BİLGİLERİNİ_RESETLE2_XAMP()
        TB3_KULLANICI_ADI.Text = "weldaria1_Vbnet1"
        TB4_SIFRE.Text = "<DB_PASSWORD_2>"
        TB1_VERI_TABANI_ADI.Text = "weldaria1_db"
        RT1_SQL.Text = SB_MYSQL_SQL()
        RT2_INDEX_HTML.Text = SB_INDEX_HTML()
        RT3_EKLEFORM_PHP.Text = SB_MYSQL_EKLEFORM_PHP()
        RT4_OKU_PHP.Text = SB_MYSQL_OKU_PHP()
        RT5_UPMY_PHP.Text = SB_MYSQL_UPMY_PHP()
        RT6_TABLOEKLE_PHP.Text = SB_MYSQL_TABLE_EKLE()
        RT7_TABLOSİL_PHP.Text = SB_MYSQL_TABLE_SİL()
        RT8_htaccess.Text = SB_MYSQL_HTACCESS()
        RT9_VBNET.Text = SB_MYSQL_VBNET()
    End Sub

End Class
