' Turns the lines of RTB01_KAYNAK into Visual Basic source text that rebuilds those lines at run
' time, shows that source in RTB02_KOD and copies it to the clipboard. Button4 and Button9 rebuild
' the shared ContextMenuStrip1 on each mouse press and wire each item to one generator, so
' choosing an item runs that generator against the current source box. Most generators escape each
' line into a string literal by doubling its quotes. They assemble the output through an ArrayList
' joined with CRLF or through a StringBuilder. DOSYA_ADI_DUZELT_TÜRKÇE turns each line into a sub
' name for the command-menu generators.
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empty; the menu opens from MouseDown, which handles both the left and the right button.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

    End Sub

    ''' <summary>
    ''' Runs on a left or a right press. The menu is cleared and refilled each time, and each new
    ''' item is tied to its generator by taking the last item right after Add. MousePosition is in
    ''' screen coordinates, which is what Show(x, y) expects.
    ''' </summary>
    Private Sub Button4_MouseDown(sender As Object, e As MouseEventArgs) Handles Button4.MouseDown
        If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("H1_01 (HAFIZAYA ALMA)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.H1_01
            ContextMenuStrip1.Items.Add("H1_02 (HAFIZAYA ALMA)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.H1_02
            ContextMenuStrip1.Items.Add("H1_03 (HAFIZAYA ALMA)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.H1_03
            ContextMenuStrip1.Items.Add("H1_SB (HAFIZAYA ALMA)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.H1_SB
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Emits a HAFIZAYA_YAZ sub that stores each line as a one-element array in a Collection and
    ''' appends element 0 of each to the clipboard. Collection is 1-based, hence the generated FOR
    ''' from 1 to C1.COUNT. The generated text joins the lines with no separator.
    ''' </summary>
    Private Sub H1_01()
        Dim AT As New ArrayList
        AT.Add("SUB HAFIZAYA_YAZ()")
        AT.Add("DIM C1 AS NEW COLLECTION")
        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            ' Trimmed, then ten passes replace double spaces with one. Each pass halves a run,
            ' rounding up, so a run of up to 1024 spaces ends as one: 5 → 3 → 2 → 1.
            Dim YAZI = Trim(RTB01_KAYNAK.Lines(S))
            For L = 1 To 10
                YAZI = Replace(YAZI, "  ", " ")
            Next
            ' Doubling quotes keeps the text valid inside a generated literal: the line say "hi"
            ' is emitted as "say ""hi""".
            YAZI = Replace(YAZI, """", """""")
            AT.Add("C1.ADD ({" & """" & YAZI & """" & "})")
        Next
        AT.Add("Clipboard.Clear()")
        AT.Add("FOR L=1 TO C1.COUNT")
        AT.Add("Clipboard.SetText(Clipboard.GetText & C1(L)(0))")
        AT.Add("NEXT")
        AT.Add("MsgBox(""PROGRAM HAFIZAYA ALINDI"")")
        AT.Add("END SUB")
        ' The box copy ends with a CRLF; the clipboard copy does not.
        RTB02_KOD.Text = Join(AT.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(AT.ToArray, vbCrLf))

    End Sub
    ''' <summary>
    ''' Emits one Clipboard.SetText per line, each appending the line and vbCrLf to the current
    ''' clipboard text. The emitted Clear before them makes the result start empty.
    ''' </summary>
    Private Sub H1_02()
        Dim AT As New ArrayList
        AT.Add("SUB HAFIZAYA_YAZ()")
        AT.Add("Clipboard.Clear()")

        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            Dim YAZI = Trim(RTB01_KAYNAK.Lines(S))
            For L = 1 To 10
                YAZI = Replace(YAZI, "  ", " ")
            Next
            YAZI = Replace(YAZI, """", """""")
            ' For the line a b this emits Clipboard.SetText(Clipboard.GetText &"a b"& vbCrLf).
            AT.Add("Clipboard.SetText(Clipboard.GetText &""" & YAZI & """& vbCrLf)")
        Next
        AT.Add("MsgBox(""PROGRAM HAFIZAYA ALINDI"")")
        AT.Add("END SUB")
        RTB02_KOD.Text = Join(AT.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(AT.ToArray, vbCrLf))


    End Sub
    ''' <summary>
    ''' The generated sub collects the lines in an ArrayList and sets the clipboard once, joined by
    ''' CRLF plus a final CRLF. Here both the box and the clipboard copy end with CRLF.
    ''' </summary>
    Private Sub H1_03()
        Dim AT As New ArrayList
        AT.Add("SUB HAFIZAYA_YAZ()")
        AT.Add(" Dim A1 As New ArrayList")

        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            Dim YAZI = Trim(RTB01_KAYNAK.Lines(S))
            For L = 1 To 10
                YAZI = Replace(YAZI, "  ", " ")
            Next
            YAZI = Replace(YAZI, """", """""")
            AT.Add(" A1.Add (""" & YAZI & """)")
        Next
        AT.Add("Clipboard.SetText(Join(A1.ToArray, vbCrLf) & vbCrLf)")
        AT.Add("MsgBox(""PROGRAM HAFIZAYA ALINDI"")")
        AT.Add("END SUB")

        RTB02_KOD.Text = Join(AT.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(AT.ToArray, vbCrLf) & vbCrLf)

    End Sub
    ''' <summary>
    ''' Builds through a StringBuilder, where AppendLine ends every emitted line, END SUB included.
    ''' Source lines are not trimmed here, so leading spaces survive, but the space collapsing still
    ''' reduces any run of them to one.
    ''' </summary>
    Private Sub H1_SB()
        Dim AT As New System.Text.StringBuilder
        AT.AppendLine("SUB HAFIZAYA_YAZ()")
        AT.AppendLine("Dim SB As New System.Text.StringBuilder")

        For Each it In RTB01_KAYNAK.Lines
            Dim YAZI As String = it
            For L = 1 To 10
                YAZI = Replace(YAZI, "  ", " ")
            Next
            YAZI = Replace(YAZI, """", """""")
            AT.AppendLine("SB.AppendLine(" & """" & YAZI & """" & ")")
        Next
        AT.AppendLine("Clipboard.SetText(SB.ToString)")
        AT.AppendLine("MsgBox(""PROGRAM HAFIZAYA ALINDI"")")
        AT.AppendLine("END SUB")

        RTB02_KOD.Text = AT.ToString
        Clipboard.SetText(AT.ToString)

    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

    End Sub
    ''' <summary>
    ''' Same rebuild as Button4's menu, here listing five ListBox generators.
    ''' </summary>
    Private Sub Button9_MouseDown(sender As Object, e As MouseEventArgs) Handles Button9.MouseDown
        If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ListBox1_Items_Add")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.ListBox1_Items_Add
            ContextMenuStrip1.Items.Add("ListBox1_DataSource")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.ListBox1_DataSource
            ContextMenuStrip1.Items.Add("LB_FARESAĞ_GÖSTER")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.LB_FARESAĞ_GÖSTER
            ContextMenuStrip1.Items.Add("FILE_ListBox1_ITEMS_ADD")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.FILE_ListBox1_ITEMS_ADD
            ContextMenuStrip1.Items.Add("ListBox1_KOMUT_ÇALIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Me.ListBox1_KOMUT_ÇALIŞTIR

            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Emits four parts: a ListBox fill sub, a SelectedIndexChanged handler, a dispatcher comparing
    ''' ListBox1.Text with each line, and one empty sub per line named by DOSYA_ADI_DUZELT_TÜRKÇE.
    ''' Picking an item then calls its sub.
    ''' </summary>
    Sub ListBox1_KOMUT_ÇALIŞTIR()
        Dim L1 As New ArrayList
        L1.AddRange(RTB01_KAYNAK.Lines)
        ' Walking backward lets RemoveAt run without shifting entries not yet visited. IndexOf
        ' returns the first match, so a smaller index marks a later copy: a, blank, a, b leaves a,
        ' b. Copies are compared before trimming, so "a" and "a " both stay.
        For L = L1.Count - 1 To 0 Step -1
            If Trim(L1(L)) = "" OrElse L1.IndexOf(L1(L)) < L Then L1.RemoveAt(L)
        Next

        Dim ANA_KOD As New System.Text.StringBuilder

        ANA_KOD.AppendLine("Sub ListBox1_ITEMS()")
        ANA_KOD.AppendLine("Dim A1 As New ArrayList")
        For L = 0 To L1.Count - 1
            ANA_KOD.AppendLine("A1.Add(""" & Replace(Trim(L1(L)), """", """""") & """)")
        Next
        ANA_KOD.AppendLine("ListBox1.DataSource = A1.ToArray")
        ANA_KOD.AppendLine("If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0")
        ANA_KOD.AppendLine("End Sub")
        ANA_KOD.AppendLine()

        ANA_KOD.AppendLine("Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged")
        ANA_KOD.AppendLine("KOMUT_ÇALIŞTIR()")
        ANA_KOD.AppendLine("End Sub")
        ANA_KOD.AppendLine()

        ANA_KOD.AppendLine("Sub KOMUT_ÇALIŞTIR()")
        For L = 0 To L1.Count - 1
            ' The compared text is trimmed and quote-doubled; the called name comes from the raw
            ' line through DOSYA_ADI_DUZELT_TÜRKÇE.
            ANA_KOD.AppendLine("If ListBox1.Text = " & """" & Replace(Trim(L1(L)), """", """""") & """" & " Then " & DOSYA_ADI_DUZELT_TÜRKÇE(L1(L)))
        Next
        ANA_KOD.AppendLine("End Sub")
        ANA_KOD.AppendLine()

        For L = 0 To L1.Count - 1
            ANA_KOD.AppendLine("Sub " & DOSYA_ADI_DUZELT_TÜRKÇE(L1(L)) & "()")
            ANA_KOD.AppendLine("End Sub")
        Next

        RTB02_KOD.Text = ANA_KOD.ToString
        Clipboard.SetText(ANA_KOD.ToString)
    End Sub
    ''' <summary>
    ''' Empty input returns empty. Hyphens and spaces become underscores, and characters outside
    ''' digits, Turkish and English letters, underscore and space are removed. Leading digits,
    ''' hyphens, underscores and spaces are then stripped one at a time. Example: 1-2 Kayıt Aç! →
    ''' 1_2_Kayıt_Aç! → 1_2_Kayıt_Aç → Kayıt_Aç.
    ''' </summary>
    Public Function DOSYA_ADI_DUZELT_TÜRKÇE(DOSYAADI As String) As String

        If DOSYAADI = "" Then Return ""
        DOSYAADI = Replace(DOSYAADI, "-", "_")
        DOSYAADI = Replace(DOSYAADI, " ", "_")


        Dim IZINZVERILENLER() As Char = "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_ ".ToArray

        For Each IT In DOSYAADI.ToArray
            ' Replace removes every occurrence of the character at once, so later visits to the
            ' same character find nothing left.
            If IZINZVERILENLER.Contains(IT) = False Then DOSYAADI = Replace(DOSYAADI, IT, "")
        Next
        For L = 1 To 3
            DOSYAADI = Replace(DOSYAADI, " ", " ")
        Next
        DOSYAADI = Trim(DOSYAADI)


        Dim RAKLAR() As Char = " 0123456789-_".ToCharArray
        ' The bound is taken once from the starting length, which is enough to strip every
        ' character. A text made only of such characters, like 123, shrinks to 3 and then returns
        ' empty. Each strip also cuts the text to 64 characters, so the cap applies only when a
        ' leading character was removed.
        For L = 1 To DOSYAADI.Length
            If RAKLAR.Contains(Mid(DOSYAADI, 1, 1)) = True Then
                If DOSYAADI.ToString.Length = 1 Then DOSYAADI = "" : Return DOSYAADI
                If DOSYAADI.ToString.Length > 1 Then DOSYAADI = Mid(DOSYAADI, 2, DOSYAADI.ToString.Length) : DOSYAADI = Mid(DOSYAADI, 1, 64)
            Else
                Exit For
            End If
        Next

        Return DOSYAADI

    End Function
    ''' <summary>
    ''' Asks for a suffix (default LB01) and emits a right-click command popup for a form. The
    ''' output has a MouseUp handler, a K1_ function listing the distinct non-blank lines, a
    ''' KOMUTÇALIŞTIR_ dispatcher, a popup builder, and one stub sub per line. The suffix goes into
    ''' every generated identifier, so several popups can live in one form under different suffixes.
    ''' </summary>
    Public Sub LB_FARESAĞ_GÖSTER()
        ' A cancelled InputBox returns an empty string, which leaves the generated names without a
        ' suffix.
        Dim ISİM As String = InputBox("LISTBOX ADI", "MENÜ İSMİ TANIMLAMA", "LB01")

        Dim K1 As New ArrayList
        ' Lines are kept untrimmed and compared exactly; Contains keeps them in first-seen order.
        For L = 0 To RTB01_KAYNAK.Lines.Count - 1
            If RTB01_KAYNAK.Lines(L).Trim <> "" Then
                If K1.Contains(RTB01_KAYNAK.Lines(L)) = False Then K1.Add(RTB01_KAYNAK.Lines(L))
            End If
        Next

        Dim TASARIM As New System.Text.StringBuilder
        TASARIM.AppendLine("Private Sub NESNE_MOUSEUP_" & ISİM & "(sender As Object, e As MouseEventArgs) Handles Me.MouseUp")
        TASARIM.AppendLine("If e.Button = MouseButtons.Right Then")
        TASARIM.AppendLine("FARESAĞ_FORM_LİSTBOX_" & ISİM & "_GÖSTER(K1_" & ISİM & ")")
        TASARIM.AppendLine("End If")
        TASARIM.AppendLine("End Sub")
        TASARIM.AppendLine("Function K1_" & ISİM & "() As ArrayList")

        TASARIM.AppendLine("Dim A1 As New ArrayList")
        For Each it In K1
            TASARIM.AppendLine("A1.Add(" & """" & Replace(it, """", """""") & """" & ")")
        Next

        TASARIM.AppendLine("Return A1")
        TASARIM.AppendLine("End Function")


        TASARIM.AppendLine("Sub KOMUTÇALIŞTIR_" & ISİM & "(sender As ListBox)")
        TASARIM.AppendLine("If sender.SelectedIndex = -1 Then Exit Sub")
        TASARIM.AppendLine("Dim A1 As ArrayList = K1_" & ISİM & "()")
        TASARIM.AppendLine("Dim KOMUT As String = sender.Text")
        Dim D_ADI As String = ""
        For L = 0 To K1.Count - 1
            D_ADI = DOSYA_ADI_DUZELT_TÜRKÇE(K1(L))
            ' The dispatcher compares the selected text with the raw line, matching what K1_ put
            ' into the list.
            TASARIM.AppendLine("If KOMUT = """ & Replace(K1(L), """", """""") & """" & " Then " & D_ADI & "()")
        Next
        TASARIM.AppendLine("End Sub")

        ' The popup form is held in a field so the generated Deactivate, MouseUp and KeyDown
        ' handlers dispose the same instance.
        TASARIM.AppendLine("Public F1_" & ISİM & " As Form")
        TASARIM.AppendLine("Dim LSTBX1_" & ISİM & " As New ListBox")
        TASARIM.AppendLine("Sub FARESAĞ_FORM_LİSTBOX_" & ISİM & "_GÖSTER(A1 As ArrayList)")
        TASARIM.AppendLine("REM SEÇME MENÜSÜNÜ HAZIRLA")
        TASARIM.AppendLine("Dim LSTBX1_" & ISİM & " As New ListBox")
        TASARIM.AppendLine("LSTBX1_" & ISİM & ".Font = New Font(""ARIAL"", 14)")
        TASARIM.AppendLine("F1_" & ISİM & " = New Form")
        TASARIM.AppendLine("F1_" & ISİM & ".AutoScaleMode = AutoScaleMode.None")
        TASARIM.AppendLine("F1_" & ISİM & ".ShowIcon = False")
        TASARIM.AppendLine("F1_" & ISİM & ".ControlBox = False")
        TASARIM.AppendLine("F1_" & ISİM & ".Text = ""KOMUTLAR""")
        TASARIM.AppendLine("F1_" & ISİM & ".WindowState = FormWindowState.Normal")
        TASARIM.AppendLine("LSTBX1_" & ISİM & ".Parent = F1_" & ISİM)
        TASARIM.AppendLine("LSTBX1_" & ISİM & ".Dock = DockStyle.Fill")

        TASARIM.AppendLine("REM GENİŞLİĞİ AYARLAMA")
        ' The generated width is the widest item measured with the list font on a scratch bitmap,
        ' plus 40. Items measuring 120 and 180 give a form 220 wide.
        TASARIM.AppendLine("Dim CIZ_BMP As New Bitmap(Me.Width, Me.Height)")
        TASARIM.AppendLine("Dim CIZ As Graphics = Graphics.FromImage(CIZ_BMP)")
        TASARIM.AppendLine("Dim LB_GENİŞLİK As Integer = 0")
        TASARIM.AppendLine("For L = 0 To A1.Count - 1")
        TASARIM.AppendLine("LB_GENİŞLİK = Math.Max(LB_GENİŞLİK, CIZ.MeasureString(A1(L), LSTBX1_" & ISİM & ".Font).Width)")
        TASARIM.AppendLine("Next")
        TASARIM.AppendLine("F1_" & ISİM & ".Width = LB_GENİŞLİK + 40")
        TASARIM.AppendLine("")


        TASARIM.AppendLine("REM YÜKSEKLİĞİ VE YERLEŞTİRMEYİ AYARLAMA")
        ' Height is the item count times the height of "A", plus 50, capped at the host form's
        ' height. After placement it is held within the first screen's working area, shifted up or
        ' left to fit, and moved to top 10 if it starts above 0.
        TASARIM.AppendLine("F1_" & ISİM & ".Height = Math.Min(A1.Count * CIZ.MeasureString(""A"", LSTBX1_" & ISİM & ".Font).Height + 50, Me.Height)")
        TASARIM.AppendLine("CIZ.Dispose() : CIZ_BMP.Dispose()")
        TASARIM.AppendLine("")
        TASARIM.AppendLine("Dim S1 As Size = Screen.AllScreens(0).WorkingArea.Size")
        ' The popup opens with its left edge at the cursor and its middle at the cursor's height.
        TASARIM.AppendLine("Dim p1 As New Point(Control.MousePosition.X, Control.MousePosition.Y - F1_" & ISİM & ".Height \ 2)")
        TASARIM.AppendLine("F1_" & ISİM & ".StartPosition = FormStartPosition.Manual")
        TASARIM.AppendLine("F1_" & ISİM & ".Location = p1")
        TASARIM.AppendLine("If F1_" & ISİM & ".Height > S1.Height - 100 Then F1_" & ISİM & ".Height = S1.Height")
        TASARIM.AppendLine("If F1_" & ISİM & ".Top + F1_" & ISİM & ".Height > S1.Height Then F1_" & ISİM & ".Top = S1.Height - F1_" & ISİM & ".Height")
        TASARIM.AppendLine("If F1_" & ISİM & ".Left + F1_" & ISİM & ".Width > S1.Width Then F1_" & ISİM & ".Left = S1.Width - F1_" & ISİM & ".Width")
        TASARIM.AppendLine("If F1_" & ISİM & ".Top < 0 Then F1_" & ISİM & ".Top = 10")
        TASARIM.AppendLine("")
        ' Deactivate disposes the popup when focus leaves. MouseUp and Enter dispose it before
        ' running the chosen command, and Escape disposes it. With nothing selected, no command
        ' runs.
        TASARIM.AppendLine("AddHandler LSTBX1_" & ISİM & ".MouseUp, AddressOf LSTBX1_" & ISİM & "_MouseUp")
        TASARIM.AppendLine("AddHandler LSTBX1_" & ISİM & ".KeyDown, AddressOf LSTBX1_" & ISİM & "_KeyDown")
        TASARIM.AppendLine("AddHandler F1_" & ISİM & ".Deactivate, AddressOf F1_" & ISİM & "_Deactivate")
        TASARIM.AppendLine("LSTBX1_" & ISİM & ".DataSource = A1.ToArray")
        ' Clearing the selection after binding means no item starts selected, so a MouseUp that
        ' selects nothing is ignored.
        TASARIM.AppendLine("LSTBX1_" & ISİM & ".ClearSelected()")
        TASARIM.AppendLine("F1_" & ISİM & ".Show()")
        TASARIM.AppendLine("F1_" & ISİM & ".Select()")
        TASARIM.AppendLine("End Sub")
        TASARIM.AppendLine("Sub F1_" & ISİM & "_Deactivate(sender As Form, e As EventArgs)")
        TASARIM.AppendLine("F1_" & ISİM & ".Dispose()")
        TASARIM.AppendLine("End Sub")
        TASARIM.AppendLine("Sub LSTBX1_" & ISİM & "_MouseUp(sender As ListBox, e As EventArgs)")
        TASARIM.AppendLine("If sender.SelectedIndex = -1 Then Exit Sub")
        TASARIM.AppendLine("F1_" & ISİM & ".Dispose()")
        TASARIM.AppendLine("KOMUTÇALIŞTIR_" & ISİM & "(sender)")
        TASARIM.AppendLine("End Sub")
        TASARIM.AppendLine("Sub LSTBX1_" & ISİM & "_KeyDown(sender As ListBox, e As KeyEventArgs)")
        TASARIM.AppendLine("If e.KeyCode = Windows.Forms.Keys.Escape Then F1_" & ISİM & ".Dispose()")
        TASARIM.AppendLine("If sender.SelectedIndex = -1 Then Exit Sub")
        TASARIM.AppendLine("If e.KeyCode = Windows.Forms.Keys.Enter Then")
        TASARIM.AppendLine("F1_" & ISİM & ".Dispose()")
        TASARIM.AppendLine("KOMUTÇALIŞTIR_" & ISİM & "(sender)")
        TASARIM.AppendLine("End If")
        TASARIM.AppendLine("End Sub")
        ' Each stub only shows its computed name in a MsgBox.
        For Each it In K1
            TASARIM.AppendLine("Sub " & DOSYA_ADI_DUZELT_TÜRKÇE(it) & "()")
            TASARIM.AppendLine("MsgBox(""" & DOSYA_ADI_DUZELT_TÜRKÇE(it) & """" & ")")
            TASARIM.AppendLine("End Sub")
        Next
        Clipboard.SetText(TASARIM.ToString)
        RTB02_KOD.Text = TASARIM.ToString

    End Sub

    ''' <summary>
    ''' Every source line, blank ones included, becomes a trimmed, quote-doubled Add. The generated
    ''' sub binds the array as DataSource and selects the first item only when one exists.
    ''' </summary>
    Public Sub ListBox1_DataSource()
        Dim AT As New System.Text.StringBuilder
        AT.AppendLine("Sub ListBox1_ITEMS()")
        AT.AppendLine("Dim A1 As New ArrayList")

        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            AT.AppendLine("A1.Add(""" & Replace(Trim(RTB01_KAYNAK.Lines(S)), """", """""") & """)")
        Next
        AT.AppendLine("ListBox1.DataSource = A1.ToArray")
        AT.AppendLine("If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0")
        AT.AppendLine("End Sub")
        RTB02_KOD.Text = AT.ToString
        Clipboard.SetText(AT.ToString)
    End Sub
    ''' <summary>
    ''' The generated sub clears Items and refills them with one AddRange call; lines are trimmed
    ''' before being written into the literals.
    ''' </summary>
    Public Sub ListBox1_Items_AddRange()
        Dim AT As New System.Text.StringBuilder
        AT.AppendLine("Sub ListBox1_ITEMS()")
        AT.AppendLine("Dim A1 As New ArrayList")

        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            AT.AppendLine("A1.Add(""" & Trim(RTB01_KAYNAK.Lines(S)) & """)")
        Next
        AT.AppendLine("ListBox1.Items.Clear()")
        AT.AppendLine("ListBox1.Items.AddRange(A1.ToArray)")
        AT.AppendLine("If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0")
        AT.AppendLine("End Sub")

        RTB02_KOD.Text = AT.ToString
        Clipboard.SetText(AT.ToString)

    End Sub

    ''' <summary>
    ''' Emits one Items.Add per line after clearing the list, then selects index 0.
    ''' </summary>
    Private Sub ListBox1_Items_Add()
        Dim AT As New ArrayList
        AT.Add("Sub ListBox1_ADD()")
        AT.Add("ListBox1.Items.Clear()")
        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            Dim YAZI = Trim(RTB01_KAYNAK.Lines(S))
            YAZI = Replace(YAZI, """", """""")
            ' Each tab in the line is replaced by a closing quote, & vbTab & and an opening quote.
            YAZI = Replace(YAZI, vbTab, """ & vbTab & """)
            ' Example: the line a, tab, "b" becomes ListBox1.Items.Add ("a" & vbTab & """b""").
            AT.Add("ListBox1.Items.Add (""" & YAZI & """" & ")")
        Next
        AT.Add("ListBox1.SelectedIndex = 0")
        AT.Add("End Sub")
        RTB02_KOD.Text = Join(AT.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(AT.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Produces the same output as ListBox1_Items_Add, but reads the lines from a chosen text file
    ''' and has no tab handling.
    ''' </summary>
    Private Sub FILE_ListBox1_ITEMS_ADD()
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "SIRALA.TXT"
        ' Cancelling the dialog leaves both the box and the clipboard untouched.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then ELSE EXIT SUB

        Dim SİL1 As New Collection
        ' Uses file number 1; FileClose with no argument closes every file opened through
        ' FileOpen. Lines go into a 1-based Collection, hence the loop from 1.
        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)

        Do While Not EOF(1)
            SİL1.Add(LineInput(1))
        Loop
        FileClose()

        Dim AT As New ArrayList
        AT.Add("Sub LISTBOX1_ADD()")
        AT.Add("ListBox1.Items.Clear()")
        For L = 1 To SİL1.Count
            Dim YAZI = Trim(SİL1(L))
            YAZI = Replace(YAZI, """", """""")
            AT.Add("ListBox1.Items.Add (""" & YAZI & """" & ")")
        Next
        AT.Add("ListBox1.SelectedIndex = 0")
        AT.Add("End Sub")

        RTB02_KOD.Text = Join(AT.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(AT.ToArray, vbCrLf))
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click

    End Sub
End Class
