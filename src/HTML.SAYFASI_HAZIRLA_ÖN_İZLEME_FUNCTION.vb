' Builds HTML pages and JavaScript helpers as text, shows them in the form's two rich text boxes,
' saves that text to disk and opens it, and pops up a command list beside the mouse. Page builders
' assemble a fixed page shell in a StringBuilder and may ask through InputBox for a count that
' sets how many numbered fields are emitted. The result replaces RichTextBox2 or RichTextBox1, and
' RENKLE2 is called after RichTextBox2 is filled. Preview, open and save routines share
' SaveFileDialog1.FileName as the current path, and the two file dialogs copy names to each other
' so later saves and previews reach the same file. The pop-up list rebuilds F1 and LB1 on every
' call and disposes F1 once the user picks an item, presses Escape or leaves it.
Imports System.Text
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

#Region "2) YARDIMCI PROGRAMLAR..."

#Region "21) HTML PROGRAMLARI..."

    ''' <summary>
    ''' Emits one select per question, named SORU01, SORU02 and so on. A cancelled InputBox returns
    ''' an empty string, which fails IsNumeric, so RichTextBox2 is left untouched. A count like
    ''' "2.5" passes IsNumeric and CInt rounds it to 2. A count of zero or less runs the loop no
    ''' times and gives a page with only the buttons.
    ''' </summary>
    Public Sub ANKET_SAYFASI_HAZIRLA()
        Dim SS = InputBox("SORU SAYISI", "ANKET SORU SAYISI TANIMLAMA", 10)
        If Not IsNumeric(SS) Then Return
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<head>")
        SB.AppendLine("<title> </title>")
        SB.AppendLine("<meta charset=""utf-8"" />")
        SB.AppendLine("</head>")
        SB.AppendLine("<body>")
        SB.AppendLine("")
        SB.AppendLine("<form action=""ekle.php"" method=""post"">")
        SB.AppendLine("")
        For SNO = 1 To CInt(SS)
            ' Format(SNO, "00") pads to two digits, so 7 gives "SORU07". Question 100 would give
            ' "SORU100".
            SB.AppendLine("<BR><BR><select name=""SORU" & Format(SNO, "00") & """ size=""1"">")
            ' The blank option comes first, so each select shows it by default and submits an
            ' empty value if the user never picks a score.
            SB.AppendLine("<option value=""""> </option>")
            SB.AppendLine("<option value=""5"">5 </option>")
            SB.AppendLine("<option value=""4"">4 </option>")
            SB.AppendLine("<option value=""3"">3 </option>")
            SB.AppendLine("<option value=""2"">2 </option>")
            SB.AppendLine("<option value=""1"">1 </option>")
            SB.AppendLine("<option value=""0"">0 </option>")
            SB.AppendLine("</select>")
            SB.AppendLine(Format(SNO, "00") & "- SORU" & Format(SNO, "00") & " ?")
            SB.AppendLine("")
        Next
        SB.AppendLine("<br> <input type=""reset"" value=""Clear"" />")
        SB.AppendLine("<input type=""submit"" value=""Send"" />")
        SB.AppendLine("</form>")
        SB.AppendLine("")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        SB.AppendLine("")
        ' The whole box content is replaced, not appended to. RENKLE2 runs only after the new text
        ' is in place.
        RichTextBox2.Text = SB.ToString
        RENKLE2()
    End Sub

    ''' <summary>
    ''' Builds a two-column table form with a label cell ALANnn and a text input TBnn per row. The
    ''' header is built before the count is asked for. If the answer is not numeric, the partly
    ''' built StringBuilder is dropped and RichTextBox2 keeps its old text.
    ''' </summary>
    Public Sub FORM_SAYFASI_HAZIRLAMA()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<head>")
        SB.AppendLine("<title> </title>")
        SB.AppendLine("<meta charset=""utf-8"" />")
        SB.AppendLine("</head>")
        SB.AppendLine("<body>")
        SB.AppendLine("")
        SB.AppendLine("<form action=""ekle.php"" method=""post"">")
        SB.AppendLine("<h3 style=color:red>Formu doldurunuz...</h3>")
        SB.AppendLine("")
        SB.AppendLine("<table width=""100%"" border=""0"" cellpadding=""1"" cellspacing=""0"">")
        ' This line is written inside an HTML comment, so the caption stays inactive in the
        ' produced page until the user edits it.
        SB.AppendLine("<!-- <caption style=text-align:left>Tablo Başlığı...</caption> HTML AÇIKLAMA SATIRLARI -->")
        SB.AppendLine("")
        Dim Cevap = InputBox("METİN KUTUSU SAYISI", "HTML FORM HAZIRLAMA YAZILIMI", 10)
        If Not IsNumeric(Cevap) Then Return
        ' For an answer of 3, rows ALAN01/TB01 through ALAN03/TB03 are produced.
        For S = 1 To CInt(Cevap)
            SB.AppendLine("<tr>")
            SB.AppendLine("<td style=text-align:right>ALAN" & Format(S, "00") & "</td>")
            SB.AppendLine("<td><input name=""TB" & Format(S, "00") & """ size=""40"" maxlength=""60"" /></td>")
            SB.AppendLine("</tr>")
            SB.AppendLine("")
        Next
        SB.AppendLine("</table>")
        SB.AppendLine("")
        SB.AppendLine("<br> <input type=""reset"" value=""Temizle"" />")
        SB.AppendLine("<input type=""submit"" value=""Kaydet"" />")
        SB.AppendLine("</form>")
        SB.AppendLine("")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        SB.AppendLine("")
        RichTextBox2.Text = SB.ToString
        RENKLE2()
    End Sub

    ''' <summary>
    ''' Builds a quiz page with five radio buttons per question, valued 1 to 5. The count is
    ''' converted once into SS and used as the loop bound.
    ''' </summary>
    Public Sub TEST_SINAVI_SAYFASI_HAZIRLA()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<head>")
        SB.AppendLine("<title> </title>")
        SB.AppendLine("<meta charset=""utf-8"" />")
        SB.AppendLine("</head>")
        SB.AppendLine("<body>")
        SB.AppendLine("")
        SB.AppendLine("<form action=""ekle.php"" method=""post"">")
        SB.AppendLine("")
        SB.AppendLine("<label style='color:RED'><BR><B>VBNET UYGULAMA SINAVI SORULARI</B></label>")

        Dim SSCevap = InputBox("SORU SAYISI", "UYGULAMA SINAVI SORU SAYISI TANIMLAMA", 10)
        If Not IsNumeric(SSCevap) Then Return
        Dim SS As Integer = CInt(SSCevap)
        For SNO = 1 To SS
            SB.AppendLine("<label style='color:BLUE'><BR><BR><B>" & Format(SNO, "00") & "</B>-SORU" & Format(SNO, "00") & "?</label>")
            ' All five radios of a question share the name SORUnn, so the browser lets only one of
            ' them be chosen and submits its value under that name.
            SB.AppendLine("<label><br><input type=""radio"" id=""SORU" & Format(SNO, "00") & """ name=""SORU" & Format(SNO, "00") & """ value=""1"">")
            ' The colon puts two statements on one line, writing the option text and the closing
            ' label on separate output lines.
            SB.AppendLine("MAVİ") : SB.AppendLine("</label>")
            SB.AppendLine("<label><br><input type=""radio"" id=""SORU" & Format(SNO, "00") & """ name=""SORU" & Format(SNO, "00") & """ value=""2"">")
            SB.AppendLine("YEŞİL") : SB.AppendLine("</label>")
            SB.AppendLine("<label><br><input type=""radio"" id=""SORU" & Format(SNO, "00") & """ name=""SORU" & Format(SNO, "00") & """ value=""3"">")
            SB.AppendLine("KIRMIZI") : SB.AppendLine("</label>")
            SB.AppendLine("<label><br><input type=""radio"" id=""SORU" & Format(SNO, "00") & """ name=""SORU" & Format(SNO, "00") & """ value=""4"">")
            SB.AppendLine("PEMBE") : SB.AppendLine("</label>")
            SB.AppendLine("<label><br><input type=""radio"" id=""SORU" & Format(SNO, "00") & """ name=""SORU" & Format(SNO, "00") & """ value=""5"">")
            SB.AppendLine("SARI") : SB.AppendLine("</label>")
            SB.AppendLine("")
        Next
        SB.AppendLine("<br> <input type=""reset"" value=""Clear"" />")
        SB.AppendLine("<input type=""submit"" value=""Send"" />")
        SB.AppendLine("</form>")
        SB.AppendLine("")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        SB.AppendLine("")
        RichTextBox2.Text = SB.ToString
        RENKLE2()
    End Sub

    ''' <summary>
    ''' Unlike the other page builders, this one fills RichTextBox1 and does not call RENKLE2. It
    ''' lays out fields T1 to T3 in a table, with reset and submit in the last row.
    ''' </summary>
    Public Sub HTML_YENİ()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<head>")
        SB.AppendLine("<title> </title>")
        SB.AppendLine("</head>")
        SB.AppendLine("<body>")
        SB.AppendLine("")
        SB.AppendLine("<form action=""ekle.php"" method=""post"">")
        SB.AppendLine("")
        SB.AppendLine("<table width=""50%"" border=""0"" cellpadding=""1"" cellspacing=""0""> <caption style=text-align:left;color:red;>BİLGİ GİRİŞİ...</caption>")
        SB.AppendLine(" <tr> <th style=text-align:right;>AD</th> <th style=text-align:left;><input name=""T1"" size=""40"" maxlength=""60"" /></th> </tr>")
        SB.AppendLine(" <tr> <th style=text-align:right;>SOYAD</th> <th style=text-align:left;><input name=""T2"" size=""40"" maxlength=""60"" /></th> </tr>")
        SB.AppendLine(" <tr> <th style=text-align:right;>EPOSTA</th> <th style=text-align:left;><input name=""T3"" size=""40"" maxlength=""60"" /></th> </tr>")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine(" <tr> <th style=text-align:right;><input type=""reset"" value=""TEMİZLE"" /></th>")
        SB.AppendLine(" <th style=text-align:left;><input type=""submit"" value=""KAYDET"" /></th> </tr>")
        SB.AppendLine("</table>")
        SB.AppendLine("")
        SB.AppendLine("<br> ")
        SB.AppendLine("</form>")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        RichTextBox1.Text = SB.ToString

    End Sub

    ''' <summary>
    ''' Pastes clipboard text at the caret, replacing any selection. It then rebuilds all of
    ''' RichTextBox2 with every line trimmed at both ends.
    ''' </summary>
    Public Sub YAPIŞTIR()
        RichTextBox2.SelectedText = Clipboard.GetText
        Dim SB As New System.Text.StringBuilder
        For satır As Integer = 0 To RichTextBox2.Lines.Count - 1
            ' Only the last line is appended without a line break, so repeated pastes add no
            ' trailing empty line. For lines "  a" and "b  " the result is "a", a break, then "b".
            If satır <> RichTextBox2.Lines.Count - 1 Then SB.AppendLine(Trim(RichTextBox2.Lines.GetValue(satır))) _
       Else SB.Append(Trim(RichTextBox2.Lines.GetValue(satır)))
        Next
        RichTextBox2.Text = SB.ToString
        RENKLE2()
    End Sub

    Public Sub ÖN_İZLEME()
        ' If no file with the current name exists, the user is asked to save first. When that
        ' save dialog is cancelled, nothing is written or opened.
        If Not System.IO.File.Exists(SaveFileDialog1.FileName) Then
            SAVE_AS()
            ' SAVE_AS sets the default name to the relative "index.html". After a cancelled dialog
            ' that name can still exist in the current directory, so the rooted-path test stops
            ' the write from going there.
            If System.IO.File.Exists(SaveFileDialog1.FileName) = False OrElse Not System.IO.Path.IsPathRooted(SaveFileDialog1.FileName) Then Exit Sub
        End If
        Dim SB As New System.Text.StringBuilder
        SB.Append(RichTextBox2.Text)
        ' The False argument overwrites the file. Encoding.Default is also the encoding OPEN reads
        ' with, so text keeps its characters when saved and reloaded.
        Dim SW As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()
        ' Starting the saved file path hands it to the program associated with its extension.
        System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Same steps as ÖN_İZLEME, but for RichTextBox1 through SAVE_AS1. Both use
    ''' SaveFileDialog1.FileName, so once either box is saved, both preview to that same path.
    ''' </summary>
    Public Sub ÖN_İZLEME1()
        If Not System.IO.File.Exists(SaveFileDialog1.FileName) Then
            SAVE_AS1()
            If System.IO.File.Exists(SaveFileDialog1.FileName) = False OrElse Not System.IO.Path.IsPathRooted(SaveFileDialog1.FileName) Then Exit Sub
        End If
        Dim SB As New System.Text.StringBuilder
        SB.Append(RichTextBox1.Text)
        Dim SW As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SW.Write(SB.ToString)
        SW.Close()
        System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
    End Sub

    Private Sub OPEN()
        OpenFileDialog1.Filter = "html|*.html|*.*|*.*"
        ' The dialog's designer name or an empty name is replaced with "index.html" as the
        ' suggested file.
        If OpenFileDialog1.FileName = "OpenFileDialog1" Or OpenFileDialog1.FileName = "" Then OpenFileDialog1.FileName = "index.html"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' Copying the name makes later saves and previews overwrite the file just opened.
            SaveFileDialog1.FileName = OpenFileDialog1.FileName
            Dim SB As New System.Text.StringBuilder
            ' Each line is re-added with AppendLine, so the box text always ends with a line
            ' break, even when the file did not.
            For Each cümle As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.Default)
                SB.AppendLine(cümle)
            Next
            RichTextBox2.Text = SB.ToString
            RENKLE2()
        End If

    End Sub

    ''' <summary>
    ''' Writes a plain form with three labelled inputs T1 to T3 into RichTextBox2.
    ''' </summary>
    Public Sub HTML_DEFAULT()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<head>")
        SB.AppendLine("<title> </title>")
        SB.AppendLine("<meta charset=""utf-8"" />")
        SB.AppendLine("</head>")
        SB.AppendLine("<body>")
        SB.AppendLine("")
        SB.AppendLine("<form action=""ekle.php"" method=""post"">")
        SB.AppendLine("")
        SB.AppendLine("<br> <label>ADINIZ</label> <input name=""T1"" size=""30"" maxlength=""30"" />")
        SB.AppendLine("<br> <label>SOYADINIZ</label> <input name=""T2"" size=""30"" maxlength=""30"" />")
        SB.AppendLine("<br> <label>EPOSTA</label> <input name=""T3"" size=""30"" maxlength=""30"" />")
        SB.AppendLine("")
        SB.AppendLine("<br> <input type=""reset"" value=""Clear"" />")
        SB.AppendLine("<input type=""submit"" value=""Send"" />")
        SB.AppendLine("</form>")
        SB.AppendLine("")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        RichTextBox2.Text = SB.ToString
        RENKLE2()
    End Sub

    ''' <summary>
    ''' Saves RichTextBox1 under a user-chosen name. If the dialog is cancelled, nothing is written.
    ''' </summary>
    Private Sub SAVE_AS1()
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"
        If SaveFileDialog1.FileName = "SaveFileDialog1" Or SaveFileDialog1.FileName = "" Then SaveFileDialog1.FileName = "index.html"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' Keeps the open dialog on the same file as the save dialog.
            OpenFileDialog1.FileName = SaveFileDialog1.FileName
            Dim SB As New System.Text.StringBuilder
            SB.Append(RichTextBox1.Text)
            Dim SW As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
            SW.Write(SB.ToString)
            SW.Close()
            ' The path is wrapped in quotes so that names with spaces reach Explorer as one
            ' argument.
            Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
        End If
    End Sub

    ''' <summary>
    ''' The RichTextBox2 counterpart of SAVE_AS1, called by ÖN_İZLEME when no file exists yet.
    ''' </summary>
    Private Sub SAVE_AS()
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"
        If SaveFileDialog1.FileName = "SaveFileDialog1" Or SaveFileDialog1.FileName = "" Then SaveFileDialog1.FileName = "index.html"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            OpenFileDialog1.FileName = SaveFileDialog1.FileName
            Dim SB As New System.Text.StringBuilder
            SB.Append(RichTextBox2.Text)
            Dim SW As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
            SW.Write(SB.ToString)
            SW.Close()
            Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
        End If
    End Sub


#End Region

#End Region


#Region "FARESAĞ.NET FORM LİSTBOX GÖSTER"

    ''' <summary>
    ''' Shows the strings of A1 in a pop-up list sized to its contents and placed next to the mouse.
    ''' Every call creates a new F1 and LB1 and attaches fresh handlers to them.
    ''' </summary>
    Public Sub FARESAĞ_FORM_LİSTBOX_GÖSTER(A1 As ArrayList)
        ' "DESIGNER" KODU...
        LB1 = New ListBox With {.Font = New Font("ARIAL", 12)}
        F1 = New Form
        F1.AutoScaleMode = AutoScaleMode.None
        F1.ShowIcon = False : F1.ControlBox = False
        F1.Text = "KOMUTLAR" : F1.WindowState = FormWindowState.Normal
        LB1.Parent = F1 : LB1.Dock = DockStyle.Fill

        ' The bitmap exists only to supply a Graphics object for measuring text. It and the
        ' Graphics are disposed once sizing is done.
        Dim BMP As New Bitmap(Me.Width, Me.Height)
        Dim GR = Graphics.FromImage(BMP)
        Dim MAXW As Integer = 0
        For X As Integer = 0 To A1.Count - 1
            ' MeasureString returns a Single, and assigning it back to the Integer MAXW rounds it.
            ' For widths 150.4 and 212.6, MAXW becomes 213 and the form width becomes 253.
            MAXW = Math.Max(MAXW, GR.MeasureString(A1(X), LB1.Font).Width)
        Next
        F1.Width = MAXW + 40
        Dim EKRAN = Screen.AllScreens(0).Bounds.Size
        ' The height is the item count times the height of one line. For 12 items at 18.5 pixels
        ' this gives 222, but it is capped at the first screen's height minus 50, for example 1030
        ' on a 1080-pixel screen.
        F1.Height = Math.Min(A1.Count * GR.MeasureString("A", LB1.Font).Height, EKRAN.Height - 50)
        GR.Dispose() : BMP.Dispose()
        ' The pop-up is centred vertically on the mouse.
        Dim P1 As New Point(MousePosition.X, MousePosition.Y - F1.Height \ 2)
        F1.StartPosition = FormStartPosition.Manual : F1.Location = P1
        ' Clamping uses the bounds of the first entry in Screen.AllScreens. The bottom and right
        ' edges are pulled in first, then a negative top is set to 10.
        If F1.Top + F1.Height > EKRAN.Height Then F1.Top = EKRAN.Height - F1.Height
        If F1.Left + F1.Width > EKRAN.Width Then F1.Left = EKRAN.Width - F1.Width
        If F1.Top < 0 Then F1.Top = 10

        AddHandler LB1.MouseUp, AddressOf LB1_MouseUp
        AddHandler LB1.KeyDown, AddressOf LB1_KeyDown
        AddHandler F1.Deactivate, AddressOf F1_Deactivate

        ' Binding a DataSource selects the first item, so the selection is cleared afterwards.
        ' This leaves SelectedIndex at -1 until the user picks an entry, and the handlers below
        ' ignore clicks and Enter while it is -1.
        LB1.DataSource = A1.ToArray : LB1.ClearSelected()
        ' The form opens non-modal and is given focus, so that clicking anywhere else raises
        ' Deactivate and closes it.
        F1.Show() : F1.Select()
    End Sub
    ''' <summary>
    ''' Disposing on Deactivate closes the pop-up as soon as it loses activation.
    ''' </summary>
    Public Sub F1_Deactivate(sender As Form, e As System.EventArgs)
        F1.Dispose()
    End Sub
    ''' <summary>
    ''' A mouse-up over blank list space leaves SelectedIndex at -1 and is ignored. Otherwise the
    ''' pop-up closes first and the list box is passed to KOMUTÇALIŞTIR.
    ''' </summary>
    Public Sub LB1_MouseUp(sender As ListBox, e As System.EventArgs)
        If sender.SelectedIndex = -1 Then Exit Sub
        F1.Dispose() : KOMUTÇALIŞTIR(sender)
    End Sub
    Public Sub LB1_KeyDown(sender As ListBox, e As KeyEventArgs)
        ' Escape closes the pop-up at any time. Enter is handled only while an item is selected.
        If e.KeyCode = Keys.Escape Then F1.Dispose() : Exit Sub
        If sender.SelectedIndex = -1 Then Exit Sub
        ' Keys other than Escape and Enter fall through to the list box's normal navigation.
        If e.KeyCode = Keys.Enter Then F1.Dispose() : KOMUTÇALIŞTIR(sender)
    End Sub


#End Region


#Region "FUNCTION...AÇIKLAMASI"

    ''' <summary>
    ''' Puts a JavaScript cleaner for e-mail input into RichTextBox1. It walks s1 two characters at
    ''' a time and replaces every occurrence of the first character with the second using split and
    ''' join, then strips spaces and backslashes and lowercases the result.
    ''' </summary>
    Public Sub FUNCTION_email()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function email(ben)")
        SB.AppendLine("// <input type=text name=text1 onblur=email(this) >")
        SB.AppendLine("{")
        ' The pairs are read at even indexes. The tail pairs "/ ", "+ ", ", ", "* " and "# " turn
        ' those symbols into spaces, which the later space removal then deletes.
        SB.AppendLine("var s1 = ""ĞgğgÜuüuŞsşsıiÖoöoÇcçc/ + , * # ""; ")
        SB.AppendLine("for (var i = 0; i < s1.length; i+=2)")
        SB.AppendLine("ben.value=ben.value.split(s1.charAt(i)).join(s1.charAt(i+1));")
        SB.AppendLine("ben.value=ben.value.split("" "").join("""");")
        ' In VB, "\\" is two characters, so the JavaScript gets the string literal "\\", which
        ' stands for one backslash.
        SB.AppendLine("ben.value=ben.value.split(""\\"").join("""");")
        SB.AppendLine("ben.value=ben.value.toLowerCase();")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' The emitted function shows or hides a second field based on the select's value. A hidden
    ''' field gets "-" so it is never submitted empty.
    ''' </summary>
    Public Sub FUNCTION_gizli()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function gizli(secim,ben)")
        SB.AppendLine("// <select name=""Select1"" onclick=""gizli(this,Text1);"">")
        SB.AppendLine("//<input type=""text"" name=""TB01"" size=""108"" maxlength=""100"" style=""visibility:hidden;width:295px;"">")
        SB.AppendLine("{")
        SB.AppendLine("if (secim.value!=""DİĞER"") {ben.style.visibility='hidden';ben.value=""-"";}")
        SB.AppendLine("if (secim.value==""DİĞER"") {ben.style.visibility='visible';ben.value="""";}")
        ' For "EVET", the first test has already hidden the field. This line makes it visible
        ' again with an empty value.
        SB.AppendLine("if (secim.value==""EVET"") {ben.style.visibility='visible';ben.value="""";}")
        SB.AppendLine("if (secim.value==""HAYIR""){ben.style.visibility='hidden';ben.value=""-"";}")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' Returning false from an onsubmit handler cancels the submit, so the form is sent only when
    ''' the confirm box is accepted.
    ''' </summary>
    Public Sub FUNCTION_kaydet()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function kaydet()")
        SB.AppendLine("// <form method=""post"" name=""dosya"" action=""ekleform.php"" onsubmit=""return kaydet()"">")
        SB.AppendLine("{")
        SB.AppendLine("cevap=confirm(""BİLGİLERİNİZ KAYDEDİLECEKTİR..."");")
        SB.AppendLine("if (cevap==false) return false;")
        SB.AppendLine("return true;")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' Fields t1, t2 and t3 of form basvuru are checked in order. The first empty one gets focus
    ''' and stops the submit.
    ''' </summary>
    Public Sub FUNCTION_kontrol()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function kontrol()")
        SB.AppendLine("//<form name=basvuru method=""post"" action=""ekle.asp"" onsubmit=""return kontrol()"">")
        SB.AppendLine("//<input type=""submit"" value=""Gönder"" name=""B1"" onclick=""return kontrol()"">")
        SB.AppendLine("{")
        SB.AppendLine("if (basvuru.t1.value=="""") {basvuru.t1.focus();return false;}")
        SB.AppendLine("if (basvuru.t2.value=="""") {basvuru.t2.focus();return false;}")
        SB.AppendLine("if (basvuru.t3.value=="""") {basvuru.t3.focus();return false;}")
        SB.AppendLine("return true;")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub


    ''' <summary>
    ''' Disables the target field on "HAYIR" and enables it on "EVET". Any other value leaves it as
    ''' it was.
    ''' </summary>
    Public Sub FUNCTION_lock()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function lock(secim,ben)")
        SB.AppendLine("// <select name=""Select1"" onclick=""lock(this,Text1);"">")
        SB.AppendLine("{")
        SB.AppendLine("if (secim.value==""HAYIR"")ben.disabled=true;")
        SB.AppendLine("if (secim.value==""EVET"")ben.disabled=false;")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' Every character that is not a digit is removed from the field as the user types.
    ''' </summary>
    Public Sub FUNCTION_rakamla()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function rakamla(ben)")
        SB.AppendLine("//<input type=text name=t12 onkeyup=rakamla(this) >")
        SB.AppendLine("{")
        SB.AppendLine(" for(i=0;i<ben.value.length;i++){")
        SB.AppendLine(" if(""0123456789"".indexOf(ben.value.charAt(i))==-1)")
        ' Split and join delete every copy of the offending character. The i-- then re-checks the
        ' same index, which now holds the next character. For "1a2", 'a' is removed at index 1 and
        ' '2' is checked next.
        SB.AppendLine(" { ben.value=ben.value.split(ben.value.charAt(i)).join(""""); i--; } ")
        SB.AppendLine(" }")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' Same filtering as rakamla, but spaces are also allowed.
    ''' </summary>
    Public Sub FUNCTION_rakamla_bosluk()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function rakamla_bosluk(ben)")
        SB.AppendLine("//<input type=text name=text1 onkeyup=rakamlabosluk(this) >")
        SB.AppendLine("{")
        SB.AppendLine(" for(i=0;i<ben.value.length;i++){")
        SB.AppendLine(" if(""0123456789 "".indexOf(ben.value.charAt(i))==-1)")
        SB.AppendLine(" { ben.value=ben.value.split(ben.value.charAt(i)).join(""""); i--; } ")
        SB.AppendLine(" }")
        SB.AppendLine(" ben.value=ben.value.split("" "").join("" ""); ")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' Keeps digits, dots and commas. A ".." pair is then collapsed and commas become dots, so
    ''' "3,5" becomes "3.5" and "1..2" becomes "1.2".
    ''' </summary>
    Public Sub FUNCTION_rakamla_nokta()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function rakamla_nokta(ben)")
        SB.AppendLine("// <input type=text name=text1 onkeyup=rakamla_nokta(this) >")
        SB.AppendLine("{")
        SB.AppendLine(" for(i=0;i<ben.value.length;i++){")
        SB.AppendLine(" if(""0123456789.,"".indexOf(ben.value.charAt(i))==-1)")
        SB.AppendLine(" { ben.value=ben.value.split(ben.value.charAt(i)).join(""""); i--; } ")
        SB.AppendLine(" }")
        SB.AppendLine(" ben.value=ben.value.split("".."").join("".""); ")
        SB.AppendLine(" ben.value=ben.value.split("","").join(""."");" + " ")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' Removes non-digits, then clears the field if its number exceeds the limit given as the
    ''' second argument.
    ''' </summary>
    Public Sub FUNCTION_rakammax()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function rakammax(ben,buyuk){")
        SB.AppendLine("//<input type=text name=text1 onkeyup=rakammax(this,31) >")
        SB.AppendLine(" for(i=0;i<ben.value.length;i++) {")
        ' The while loop deletes the first occurrence of a bad character until a digit sits at
        ' index i. Past the end, charAt returns "" and indexOf("") is 0, which ends the loop.
        SB.AppendLine(" while((""0123456789"").indexOf(ben.value.charAt(i))==-1){")
        SB.AppendLine(" ben.value=ben.value.replace(ben.value.charAt(i),"""");")
        SB.AppendLine(" }")
        SB.AppendLine(" }")
        ' The string is converted to a number for the comparison. With a limit of 31, "45" clears
        ' the field, while an empty field counts as 0 and stays.
        SB.AppendLine(" if (ben.value>buyuk) ben.value=""""")
        SB.AppendLine("}")
        SB.AppendLine("")
        RichTextBox1.Text = SB.ToString
    End Sub

    ''' <summary>
    ''' toUpperCase alone turns "i" into "I". Mapping "i" to "İ" and "ı" to "I" beforehand keeps
    ''' Turkish casing, so "ılık istanbul" becomes "ILIK İSTANBUL".
    ''' </summary>
    Public Sub FUNCTION_ucase()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("function ucase(ben)")
        SB.AppendLine("// <input type=text name=text1 maxlength=50 size=50 onblur=""ucase(this);"">")
        SB.AppendLine("{")
        SB.AppendLine("ben.value=ben.value.split(""i"").join(""İ"");")
        SB.AppendLine("ben.value=ben.value.split(""ı"").join(""I"");")
        SB.AppendLine("ben.value=ben.value.toUpperCase();")
        SB.AppendLine("}")
        RichTextBox1.Text = SB.ToString
    End Sub


#End Region

End Class
