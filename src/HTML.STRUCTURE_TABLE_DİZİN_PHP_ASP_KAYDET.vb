' Fills the editor RichTextBox1 with ready-made HTML: each small routine here builds one fixed
' fragment or, in one case, a whole form page, and replaces the box's text with it. A right-click
' on RichTextBox2 passes the command names from K1, followed by ListBox1's items, to the menu
' routine. The conversion routines turn HTML into server pages by wrapping every line in a PHP
' echo or an ASP Response.Write call. They work either on every .htm/.html file of a chosen folder
' or on the text of one editor box saved through SaveFileDialog1. Each conversion first turns
' double quotes into single quotes, escapes as the target language needs, writes the file and
' opens the result through the shell.
Imports System.IO
Imports System.Text
Imports System.Math
Imports System.IO.Directory

Partial Public Class HTML
    Inherits System.Windows.Forms.Form


#Region "--HTML-DOSYA AÇ-KAYDET İŞLEMLERİ---------------------------------------------------------------"

    ''' <summary>
    ''' Every snippet writer in this region builds its fragment in a StringBuilder and assigns it to
    ''' RichTextBox1.Text, so the editor's previous content is replaced rather than added to; the
    ''' canvas gets empty height and width attributes to fill in.
    ''' </summary>
    Sub Standart_Canvas()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<canvas height=" + Chr(34) + Chr(34) + " width=" + Chr(34) + Chr(34) + ">" + "...</canvas>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Comment()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<!-- -->")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Horizantal_Rule()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<hr size=" + Chr(34) + "1" + Chr(34) + " noshade>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_hyperlink()

        Dim sb As New System.Text.StringBuilder
        ' target="_new" is not one of HTML's reserved names such as _blank, so browsers open the
        ' link in a window named _new and reuse that same window for later links with this target.
        sb.Append("<a href=" + Chr(34) + "http://www.ornek.example" + Chr(34) + " target=" + Chr(34) + "_new" + Chr(34) + " alt=" + Chr(34) + "Hyperlink" + Chr(34) + ">www.ornek.example</a>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_image()
        Dim sb As New System.Text.StringBuilder
        ' Width and height go through an inline CSS style rather than attributes, so the
        ' placeholder image is sized 320 by 240 pixels until those values are edited.
        sb.Append("<img src=" + Chr(34) + "resim.jpg" + Chr(34) + " alt=" + Chr(34) + "..." + Chr(34) + " title=" + Chr(34) + "..." + Chr(34) + " style=" + Chr(34) + "width:320px;height:240px;border:1px;" + Chr(34) + " />")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_Author()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<meta name=" + Chr(34) + "author" + Chr(34) + " content=" + Chr(34) + "YAZAR" + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_Content_Type()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<meta http-equiv=" + Chr(34) + "content-type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=iso-8859-1" + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_Description()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<meta name=" + Chr(34) + "description" + Chr(34) + " content=" + Chr(34) + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_expire()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<meta name=" + Chr(34) + "expire" + Chr(34) + " content=" + Chr(34) + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_keywords()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<meta name=" + Chr(34) + "keywords" + Chr(34) + " content=" + Chr(34) + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_language()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<meta name=" + Chr(34) + "language" + Chr(34) + " content=" + Chr(34) + "tr" + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_organization()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<meta name=" + Chr(34) + "organization" + Chr(34) + " content=" + Chr(34) + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Meta_Tag_refresh()
        Dim sb As New System.Text.StringBuilder
        ' The content value 5; URL= with nothing after it makes the browser reload the same page
        ' every 5 seconds until a target address is typed in.
        sb.Append("<meta http-equiv=" + Chr(34) + "refresh" + Chr(34) + " content=" + Chr(34) + "5; URL=" + Chr(34) + ">")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub Standart_Name_Anchor()

        Dim sb As New System.Text.StringBuilder
        sb.Append("<a name=" + Chr(34) + Chr(34) + ">...</a>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    ''' <summary>
    ''' The STRUCTURE_ writers insert empty HTML5 elements for the user to fill; article alone
    ''' carries a &lt;br /&gt; inside.
    ''' </summary>
    Sub STRUCTURE_article()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<article><br /></article>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_aside()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<aside></aside>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_container_block()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<div></div>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_container()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<span></span>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_data()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<data value=" + Chr(34) + Chr(34) + "></data>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_date_timetxt()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<time datetime=" + Chr(34) + Chr(34) + "></time>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_details()
        Dim sb As New System.Text.StringBuilder
        ' open="open" makes the disclosure widget start expanded; without the attribute it starts
        ' collapsed.
        sb.Append("<details open=" + Chr(34) + "open" + Chr(34) + "></details>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_figure()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<figure></figure>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_figureCaption()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<figcaption></figcaption>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_footer()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<footer></footer>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_groupofheading()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<hgroup></hgroup>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_headertxt()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<header></header>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_layertxt()
        Dim sb As New System.Text.StringBuilder
        ' Absolute positioning with z-index 1 takes this 100 by 100 pixel box out of normal flow
        ' and stacks it above unpositioned content; the id newLayer is always the same.
        sb.Append("<div style=" + Chr(34) + "position: absolute; width: 100px; height: 100px; z-index: 1" + Chr(34) + " id=" + Chr(34) + "newLayer" + Chr(34) + "></div>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    ''' <summary>
    ''' &lt;wbr /&gt; only marks a place where the browser may break a long word if it must, unlike
    ''' &lt;br /&gt;, which always breaks.
    ''' </summary>
    Sub STRUCTURE_line_break_opportunity()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<wbr />")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_line_break()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<br />")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_navigation()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<nav></nav>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_output()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<output form=" + Chr(34) + Chr(34) + " for=" + Chr(34) + Chr(34) + " name=" + Chr(34) + Chr(34) + "></output>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_paragraf()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<p />")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_paragraf_formatted()
        Dim sb As New System.Text.StringBuilder
        ' The text is split across two Append calls in the middle of the style attribute, so
        ' Append rather than AppendLine is needed to keep the attribute and the paragraph on one
        ' line.
        sb.Append("<p style='color:blue;font-size:200%;font-family:ARIAL;text-align:left;")
        sb.Append("text-indent:50px'>This is <br>a paragraph.</p>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub


    Sub STRUCTURE_sampletexttxt()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<samp></samp>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_section()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<section></section>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub STRUCTURE_summarytxt()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<summary></summary>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_col()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<col />")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_colgroup()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<colgroup></colgroup>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    ''' <summary>
    ''' Unlike the fragment writers, this produces a whole page with a form of three labelled text
    ''' inputs and reset and submit buttons; AppendLine puts each part on its own line before the
    ''' result replaces RichTextBox1's text.
    ''' </summary>
    Sub TABLO_2x2()

        Dim sb As New Text.StringBuilder
        sb.AppendLine("<!DOCTYPE html>")
        sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        sb.AppendLine("<head>")
        sb.AppendLine("<title> </title>")
        sb.AppendLine("<meta charset=" + Chr(34) + "utf-8" + Chr(34) + " />")
        sb.AppendLine("</head>")
        sb.AppendLine("<body>")
        sb.AppendLine("")
        ' The browser sends the fields in the POST body under their name attributes T1, T2 and T3,
        ' so renaming an input changes the key the receiving script sees.
        sb.AppendLine("<form action=" + Chr(34) + "ekle.php" + Chr(34) + " method=" + Chr(34) + "post" + Chr(34) + ">")
        sb.AppendLine("")
        sb.AppendLine("<table width=" + Chr(34) + "50%" + Chr(34) + " border=" + Chr(34) + "0" + Chr(34) + " cellpadding=" + Chr(34) + "1" + Chr(34) + " cellspacing=" + Chr(34) + "0" + Chr(34) + "> <caption style=text-align:left;color:red;>FORMU DOLDURUNUZ...</caption>")
        ' size 40 sets the visible width in characters and maxlength 60 stops typing after 60
        ' characters; the other two rows repeat this pattern.
        sb.AppendLine(" <tr> <th style=text-align:right;>AD</th> <th style=text-align:left;><input name=" + Chr(34) + "T1" + Chr(34) + " size=" + Chr(34) + "40" + Chr(34) + " maxlength=" + Chr(34) + "60" + Chr(34) + " /></th> </tr>")
        sb.AppendLine(" <tr> <th style=text-align:right;>SOYAD</th> <th style=text-align:left;><input name=" + Chr(34) + "T2" + Chr(34) + " size=" + Chr(34) + "40" + Chr(34) + " maxlength=" + Chr(34) + "60" + Chr(34) + " /></th> </tr>")
        sb.AppendLine(" <tr> <th style=text-align:right;>EPOSTA</th> <th style=text-align:left;><input name=" + Chr(34) + "T3" + Chr(34) + " size=" + Chr(34) + "40" + Chr(34) + " maxlength=" + Chr(34) + "60" + Chr(34) + " /></th> </tr>")
        sb.AppendLine("")
        sb.AppendLine("</table>")
        sb.AppendLine("")
        ' The reset button returns the three inputs to their initial empty values without
        ' contacting the server.
        sb.AppendLine("<br> <input type=" + Chr(34) + "reset" + Chr(34) + " value=" + Chr(34) + "TEMİZLE" + Chr(34) + " />")
        sb.AppendLine("<input type=" + Chr(34) + "submit" + Chr(34) + " value=" + Chr(34) + "KAYDET" + Chr(34) + " />")
        sb.AppendLine("</form>")
        sb.AppendLine("")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub TABLE_table_3x3()
        Dim sb As New System.Text.StringBuilder
        ' This gives one header row and two body rows of three cells each. &nbsp; keeps the empty
        ' cells rendered so their borders show.
        sb.AppendLine("<table width=" + Chr(34) + "100%" + Chr(34) + " border=" + Chr(34) + "1" + Chr(34) + " cellpadding=" + Chr(34) + "1" + Chr(34) + " cellspacing=" + Chr(34) + "2" + Chr(34) + ">")
        sb.AppendLine(" <caption>table 1</caption>")
        sb.AppendLine(" <tr>")
        sb.AppendLine(" <th scope=" + Chr(34) + "col" + Chr(34) + ">&nbsp;</th>")
        sb.AppendLine(" <th scope=" + Chr(34) + "col" + Chr(34) + ">&nbsp;</th>")
        sb.AppendLine(" <th scope=" + Chr(34) + "col" + Chr(34) + ">&nbsp;</th>")
        sb.AppendLine(" </tr>")
        sb.AppendLine(" <tr>")
        sb.AppendLine(" <td>&nbsp;</td>")
        sb.AppendLine(" <td>&nbsp;</td>")
        sb.AppendLine(" <td>&nbsp;</td>")
        sb.AppendLine(" </tr>")
        sb.AppendLine(" <tr>")
        sb.AppendLine(" <td>&nbsp;</td>")
        sb.AppendLine(" <td>&nbsp;</td>")
        sb.AppendLine(" <td>&nbsp;</td>")
        sb.AppendLine(" </tr>")
        sb.AppendLine("</table>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_table_cell()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<td></td>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_table_head()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<thead></thead>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_table_header_row()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<th></th>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_table_row()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<tr></tr>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_tbody()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<tbody></tbody>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

    Sub TABLE_tfoot()
        Dim sb As New System.Text.StringBuilder
        sb.Append("<tfoot></tfoot>")
        Me.RichTextBox1.Text = sb.ToString
    End Sub

#End Region

    Private Sub RichTextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox2.TextChanged


    End Sub

#Region "------------ HTML PROG. RT-SH-KL---------------------------------------"
    ''' <summary>
    ''' Only a right-button release on RichTextBox2 opens the menu; K1 is evaluated at that moment,
    ''' so the list shows ListBox1's items as they are at the time of the click.
    ''' </summary>
    Private Sub NESNE_MOUSEUP(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox2.MouseUp

        If e.Button = Windows.Forms.MouseButtons.Right Then FARESAĞ_FORM_LİSTBOX_GÖSTER(K1)
    End Sub
#End Region

    ''' <summary>
    ''' Builds a fresh list on each call: the fixed command names first, then an empty entry, then
    ''' every item currently in ListBox1 in its order; nothing is kept between calls.
    ''' </summary>
    Function K1() As ArrayList
        K1 = New ArrayList
        K1.Add("ÖN_İZLEME")
        K1.Add("SAVE_AS")
        K1.Add("OPEN")
        K1.Add("YAPIŞTIR")

        K1.Add("HTML_YENİ")
        K1.Add("HTML_DEFAULT")
        K1.Add("ANKET_SAYFASI_HAZIRLA")
        K1.Add("TEST_SINAVI_SAYFASI_HAZIRLA")
        K1.Add("FORM_SAYFASI_HAZIRLAMA")
        K1.Add("HTML_ÖRNEK_WEB_KAYDET_INDEX_UST_SOL_SAG")
        K1.Add("KAYDET_PHP")
        K1.Add("KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_PHP_FORMATINDA")
        K1.Add("KAYDET_ASP")
        K1.Add("KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_ASP_FORMATINDA")


        K1.Add("RENK_SEÇİMİ")

        K1.Add("TEMİZLE")
        K1.Add("")
        K1.AddRange(ListBox1.Items)

    End Function

    ''' <summary>
    ''' Converts each .htm/.html file at the top of one folder into a PHP script with the same base
    ''' name in a second folder. The two prompts come in order, source then target, and cancelling
    ''' either returns with nothing written.
    ''' </summary>
    Sub KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_PHP_FORMATINDA()

        ' From here on any runtime error stops the conversion and is shown in a message.
        On Error GoTo hata

        ' The open-file dialog serves as a folder picker: with name validation and the existence
        ' check off, the user can browse into a folder and press OK on the placeholder name, and
        ' only the folder part of the returned path is kept.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = "HTML DOSYALARININ OLDUĞU DİZİN..."
        OpenFileDialog1.Title = " HTML DOSYALARININ OLDUĞU DİZİN..."
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Example: a returned C:\site\HTML DOSYALARININ OLDUĞU DİZİN... gives C:\site\ here; the
        ' trailing backslash lets file names be appended directly below.
        Dim html_dizin_yolu As String = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) + "\"


        ' The same dialog object is reused, so its settings are applied again before the second,
        ' target-folder prompt.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim php_dizin_yolu As String = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) + "\"


        ' İlk önce dönüştürülecek html dosyaların olduğu dizini BULALIM.
        If Not Exists(html_dizin_yolu) Then Exit Sub

        ' DÖNÜŞTÜRÜLECEK HTML DOSYALARI İÇİN NAME COLLECTİON
        Dim html_dosya_ismi As String
        Dim html_dosya_collection As New ArrayList
        Dim dosya_kümesi_php As New ArrayList
        Dim php_dosya_satır_collection As New ArrayList
        Dim sets As New StringBuilder
        Dim cikti_dosya_yolu As String


        ' The pattern *.htm* matches both .htm and .html; GetFiles with a pattern searches only
        ' this folder, not its subfolders.
        For Each html_dosya_ismi In GetFiles(html_dizin_yolu, "*.htm*")
            html_dosya_collection.Add(html_dosya_ismi)
        Next

        ' HER BİR HTML DOSYAYI SATIR SATIR DİZİ KÜMESİNE İŞLE
        For Each dosya In html_dosya_collection

            dosya_kümesi_php = New ArrayList
            ' Lines are decoded with the system's default ANSI code page, and every double quote
            ' becomes a single quote so that no quote inside the markup can end the PHP string
            ' literal built below.
            For Each satır As String In System.IO.File.ReadAllLines(dosya, System.Text.Encoding.Default)
                satır = Replace(satır, """", "'")
                dosya_kümesi_php.Add(satır)
            Next

            ' ESKİ KODUNU EKLE
            For index As Integer = 0 To dosya_kümesi_php.Count - 1
                ' Backslashes are doubled before dollar signs are escaped; the other order would
                ' turn \$ into \\$, which PHP reads as a literal backslash followed by variable
                ' interpolation. Example: <a href="x">$5</a> ends as echo "<a href='x'>\$5</a>";
                dosya_kümesi_php(index) = "echo " + Chr(34) + Replace(Replace(dosya_kümesi_php(index), "\", "\\"), "$", "\$") + Chr(34) + ";"
            Next

            ' A new builder for each file keeps the outputs apart; the whole script sits in one
            ' <?php ... ?> block.
            sets = New StringBuilder

            sets.AppendLine("<?php")
            For Each satır As String In dosya_kümesi_php
                sets.AppendLine(satır)
            Next
            sets.AppendLine("?>")

            ' Only the base name is kept, so index.htm and index.html in the same folder both map
            ' to index.php and the later write replaces the earlier; append is False, so existing
            ' files in the target folder are overwritten.
            cikti_dosya_yolu = php_dizin_yolu + System.IO.Path.GetFileNameWithoutExtension(dosya) + ".php"
            ' UTF-8 is written without a byte-order mark so that no BOM bytes come before <?php,
            ' where PHP would send them to the browser as output.
            Dim webStreamWriter As New IO.StreamWriter(cikti_dosya_yolu, False, New System.Text.UTF8Encoding(False))

            webStreamWriter.Write(sets.ToString)
            webStreamWriter.Close()
        Next

        ' Starting the folder path through the shell shows the results in the file manager once
        ' every file is written.
        Process.Start(php_dizin_yolu)

        Exit Sub
' Any runtime error in the dialogs or the loop jumps here; files converted before it stay in place
' and the rest are skipped.
hata:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Same flow as the PHP folder converter, but each line becomes a Response.Write call inside
    ''' one &lt;% ... %&gt; block, saved as .asp in the default ANSI encoding; only double quotes
    ''' are changed, and backslashes and dollar signs stay as they are.
    ''' </summary>
    Sub KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_ASP_FORMATINDA()

        On Error GoTo hata

        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = "HTML DOSYALARININ OLDUĞU DİZİN..."
        OpenFileDialog1.Title = " HTML DOSYALARININ OLDUĞU DİZİN..."
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim html_dizin_yolu As String = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) + "\"


        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim asp_dizin_yolu As String = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) + "\"


        ' İlk önce dönüştürülecek html dosyaların olduğu dizini BULALIM.
        If Not Exists(html_dizin_yolu) Then Exit Sub

        ' DÖNÜŞTÜRÜLECEK HTML DOSYALARI İÇİN NAME COLLECTİON
        Dim html_dosya_ismi As String
        Dim html_dosya_collection As New ArrayList
        Dim dosya_kümesi_asp As New ArrayList
        Dim asp_dosya_satır_collection As New ArrayList
        Dim sets As New StringBuilder
        Dim cikti_dosya_yolu As String


        For Each html_dosya_ismi In GetFiles(html_dizin_yolu, "*.htm*")
            html_dosya_collection.Add(html_dosya_ismi)
        Next

        ' HER BİR HTML DOSYAYI SATIR SATIR DİZİ KÜMESİNE İŞLE
        For Each dosya In html_dosya_collection

            dosya_kümesi_asp = New ArrayList
            For Each satır As String In System.IO.File.ReadAllLines(dosya, System.Text.Encoding.Default)
                satır = Replace(satır, """", "'")
                dosya_kümesi_asp.Add(satır)
            Next

            ' ESKİ KODUNU EKLE
            For index As Integer = 0 To dosya_kümesi_asp.Count - 1
                ' Every double quote has already become a single quote, so the literal cannot end
                ' early; example: <p class="a"> becomes Response.Write("<p class='a'>").
                dosya_kümesi_asp(index) = "Response.Write(" + Chr(34) + (dosya_kümesi_asp(index)) + Chr(34) + ")"
            Next

            sets = New StringBuilder
            sets.AppendLine("<%")
            For Each satır As String In dosya_kümesi_asp
                sets.AppendLine(satır)
            Next

            sets.AppendLine("%>")

            ' As in the PHP version, a .htm and an .html file with the same base name end up in
            ' one .asp file, and the later write wins.
            cikti_dosya_yolu = asp_dizin_yolu + System.IO.Path.GetFileNameWithoutExtension(dosya) + ".asp"
            Dim webStreamWriter As New IO.StreamWriter(cikti_dosya_yolu, False, System.Text.Encoding.Default)
            webStreamWriter.Write(sets.ToString)
            webStreamWriter.Close()
        Next


        Process.Start(asp_dizin_yolu)

        Exit Sub
hata:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Saves RichTextBox1's text as one ASP page and then opens it; the suggested file name is
    ''' ListBox1's current text passed through DOSYAADIDUZELT_TÜRKÇE.
    ''' </summary>
    Sub KAYDET_ASP2()
        SaveFileDialog1.Filter = "asp|*.asp|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(Me.ListBox1.Text)
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then


            Dim sb As New System.Text.StringBuilder
            Dim web_cizgi_beyaz As New ArrayList
            Dim a As Integer


            Dim webStreamWriter As IO.StreamWriter
            sb.Append(Me.RichTextBox1.Text)
            sb.Replace("""", "'")
            ' Splitting on vbLf gives one entry per line; text ending in a line feed yields a
            ' final empty entry, which becomes Response.Write("").
            web_cizgi_beyaz.AddRange(Split(sb.ToString, vbLf))


            ' ESKİ KODUNU EKLE
            For a = 0 To web_cizgi_beyaz.Count - 1
                web_cizgi_beyaz(a) = "Response.Write(" + Chr(34) + (web_cizgi_beyaz(a)) + Chr(34) + ")"
            Next


            sb = New StringBuilder

            sb.AppendLine("<%")
            For Each eleman As String In web_cizgi_beyaz

                sb.AppendLine(eleman)

            Next
            sb.AppendLine("%>")
            ' SONUCU GÖRELİM.

            webStreamWriter = New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
            webStreamWriter.Write(sb.ToString)
            webStreamWriter.Close()

            ' Process.Start on the saved path opens it with whatever program the system associates
            ' with its extension.
            Process.Start(SaveFileDialog1.FileName)

        End If

    End Sub
    ''' <summary>
    ''' Works like KAYDET_ASP2 but reads RichTextBox2 instead of RichTextBox1, and writes PHP echo
    ''' statements to a UTF-8 file.
    ''' </summary>
    Sub KAYDET_PHP2()
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(Me.ListBox1.Text)
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then


            Dim sb As New System.Text.StringBuilder
            Dim web_cizgi_beyaz As New ArrayList
            Dim a As Integer


            Dim webStreamWriter As IO.StreamWriter
            sb.Append(Me.RichTextBox2.Text)
            sb.Replace("""", "'")
            web_cizgi_beyaz.AddRange(Split(sb.ToString, vbLf))

            ' ESKİ KODUNU EKLE
            For a = 0 To web_cizgi_beyaz.Count - 1
                ' Quotes were already swapped, so only backslashes and dollar signs are escaped,
                ' in that order; the line a\$b becomes echo "a\\\$b"; which PHP prints back as
                ' a\$b.
                web_cizgi_beyaz(a) = "echo " + Chr(34) + Replace(Replace(web_cizgi_beyaz(a), "\", "\\"), "$", "\$") + Chr(34) + ";"
            Next


            sb = New StringBuilder

            sb.AppendLine("<?php")
            For Each eleman As String In web_cizgi_beyaz

                sb.AppendLine(eleman)

            Next
            sb.AppendLine("?>")
            ' SONUCU GÖRELİM.

            webStreamWriter = New IO.StreamWriter(SaveFileDialog1.FileName, False, New System.Text.UTF8Encoding(False))
            ' No BOM is written, so nothing is output before the opening PHP tag.
            webStreamWriter.Write(sb.ToString)
            webStreamWriter.Close()

            Process.Start(SaveFileDialog1.FileName)

        End If

    End Sub
    Sub RENK_SEÇİMİ()
        ' Shows the default instance of the colour-table form modally; this call returns only
        ' after that form closes.
        My.Forms.VBNET_RENKTABLOSU.ShowDialog()
    End Sub

    Sub TEMİZLE2()

        ' Clears only RichTextBox2; RichTextBox1, where the snippet writers put their output, is
        ' left as it is.
        RichTextBox2.Clear()

    End Sub


End Class
