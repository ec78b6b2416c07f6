' Each method builds one fixed HTML snippet in a StringBuilder and assigns it to the form's
' RichTextBox1, replacing whatever text was there. No method takes parameters, reads input or
' keeps state other than that text box, so the methods are independent. Calling them in any order
' leaves only the last snippet visible. The snippets range from single tags (links with different
' targets, inputs, selects, a form shell) to a complete styled page with a table.
Imports System.Text

Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The base tag makes every link in this snippet open in a new browsing context unless a link
    ''' sets its own target.
    ''' </summary>
    Sub HTML_a_p_default_format()
        Dim sb As New StringBuilder
        sb.AppendLine("")
        sb.AppendLine("<base target=_blank>")
        sb.AppendLine("<style>")
        ' display:block puts each link on its own line, and zero top and bottom margins keep those
        ' lines tight; 150% is relative to the parent's font size.
        sb.AppendLine("a{color:blue;text-decoration:none;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
        sb.AppendLine("p{color:Black;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
        sb.AppendLine("</style>")
        sb.AppendLine("")
        sb.AppendLine("<p> Mehmet DEMİR</P>")
        sb.AppendLine("<a href='http://www.site1.example'>www.site1.example</a>")
        ' The inline style on this anchor overrides the colour from the a rule above, so only this
        ' link is red.
        sb.AppendLine("<a style=color:red; href='http://www.site2.example'>www.site2.example</a>")
        sb.AppendLine("")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_paraghraf_formatted()
        Dim sb As New StringBuilder
        ' The style attribute value is split across two AppendLine calls, so a line break falls
        ' between two declarations; CSS treats it as whitespace.
        sb.AppendLine("<p style='color:blue;font-size:200%;font-family:ARIAL;text-align:left;")
        sb.AppendLine("text-indent:50px'>This is <br>a paragraph.</p>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_hyperlink_target_blank()
        Dim sb As New StringBuilder
        ' target _blank opens a new window or tab on every click.
        sb.AppendLine("<a href=""http://www.site1.example"" target=""_blank"" alt=""Hyperlink"">www.site1.example</a>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_hyperlink_target_new()
        Dim sb As New StringBuilder
        ' _new is not a reserved keyword, so browsers treat it as a window name: the first click
        ' opens that window and later clicks reuse it.
        sb.AppendLine("<a href=""http://www.site1.example"" target=""_new"" alt=""Hyperlink"">www.site1.example</a>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_hyperlink_target_parent()
        Dim sb As New StringBuilder
        ' _parent loads into the parent frame; in a top-level page it behaves like _self.
        sb.AppendLine("<a href=""http://www.site1.example"" target=""_parent"" alt=""Hyperlink"">www.site1.example</a>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_button_reset()
        Dim sb As New StringBuilder
        ' A reset button restores every control in its enclosing form to its initial value;
        ' outside a form it has no effect.
        sb.AppendLine("<br> <input type=""reset"" value=""Clear"" />")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_anket_sorusu()
        Dim sb As New StringBuilder
        ' size 1 renders a drop-down; the first option has an empty value, so the initial
        ' selection is blank and an untouched list submits SORU01 as empty.
        sb.AppendLine("<BR><BR><select name=""SORU01"" size=""1"">")
        sb.AppendLine("<option value=""""> </option>")
        sb.AppendLine("<option value=""5"">5 </option>")
        sb.AppendLine("<option value=""4"">4 </option>")
        sb.AppendLine("<option value=""3"">3 </option>")
        sb.AppendLine("<option value=""2"">2 </option>")
        sb.AppendLine("<option value=""1"">1 </option>")
        sb.AppendLine("<option value=""0"">0 </option>")
        sb.AppendLine("</select>")
        sb.AppendLine("01-TERCİHİNİZ?")
        sb.AppendLine("")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_test_sorusu()
        Dim sb As New StringBuilder
        sb.AppendLine("<label><BR>01-SEVDİĞİNİZ RENK HANGİSİDİR?")
        ' All five radios share the name fav_language, so at most one can be checked, and a
        ' submission sends fav_language with the chosen value from 1 to 5.
        sb.AppendLine("<label><br><input type=""radio"" id=""CEVAP01"" name=""fav_language"" value=""1"">")
        sb.AppendLine("MAVİ")
        sb.AppendLine("</label>")
        sb.AppendLine("<label><br><input type=""radio"" id=""CEVAP01"" name=""fav_language"" value=""2"">")
        sb.AppendLine("YEŞİL")
        sb.AppendLine("</label>")
        sb.AppendLine("<label><br><input type=""radio"" id=""CEVAP01"" name=""fav_language"" value=""3"">")
        sb.AppendLine("KIRMIZI")
        sb.AppendLine("</label>")
        sb.AppendLine("<label><br><input type=""radio"" id=""CEVAP01"" name=""fav_language"" value=""4"">")
        sb.AppendLine("PEMBE")
        sb.AppendLine("</label>")
        sb.AppendLine("<label><br><input type=""radio"" id=""CEVAP01"" name=""fav_language"" value=""5"">")
        sb.AppendLine("SARI")
        sb.AppendLine("</label>")
        sb.AppendLine("")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_button_submit()
        Dim sb As New StringBuilder
        ' Submits the controls of its enclosing form to that form's action.
        sb.AppendLine("<input type=""submit"" value=""Send"" />")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_combobox()
        Dim sb As New StringBuilder
        ' The name is empty, so a form submission leaves this control's value out.
        sb.AppendLine("<select name="""" size=""1"">")
        sb.AppendLine("<option value=""1"">www.site1.example </option>")
        sb.AppendLine("<option value=""2"">www.site2.example </option>")
        sb.AppendLine("</select>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_label()
        Dim sb As New StringBuilder
        sb.AppendLine("<label>www.site1.example </label>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_listbox()
        Dim sb As New StringBuilder
        ' size 3 with multiple shows a three-row list that allows several selections, unlike the
        ' single-row drop-down in HTML_combobox.
        sb.AppendLine("<select name="""" size=""3"" multiple>")
        sb.AppendLine("<option value=""1"">www.site1.example </option>")
        sb.AppendLine("<option value=""2"">www.site2.example </option>")
        sb.AppendLine("</select>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_textbox()
        Dim sb As New StringBuilder
        ' Append rather than AppendLine, so no trailing newline; maxlength 60 caps the typed
        ' characters, while size 40 only sets the visible width.
        sb.Append("<input name=""T1"" size=""40"" maxlength=""60"" />")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_form()
        Dim sb As New StringBuilder
        ' An empty action posts to the page's own URL; the form has no controls, and the blank
        ' line between the tags leaves room for them.
        sb.AppendLine("<form action="""" method=""post"">")
        sb.AppendLine("")
        sb.AppendLine("</form>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_label_and_textbox()
        Dim sb As New StringBuilder
        ' size and maxlength are both 30, so the box is wide enough to show the longest allowed
        ' entry.
        sb.Append("<br> <label>ADINIZ </label> <input name=""T1"" size=""30"" maxlength=""30"" /> ")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_hyperlink_target_top()
        Dim sb As New StringBuilder
        ' _top replaces the whole window, leaving any frameset.
        sb.Append("<a href=""http://www.site1.example"" target=""_top"" alt=""Hyperlink"">www.site1.example</a>")
        RichTextBox1.Text = sb.ToString
    End Sub

    Sub HTML_hyperlink_target_self()
        Dim sb As New StringBuilder
        ' _self loads in the same frame, which is also what happens when no target is given.
        sb.Append("<a href=""http://www.site1.example"" target=""_self"" alt=""Hyperlink"">www.site1.example</a>")
        RichTextBox1.Text = sb.ToString
    End Sub

    ''' <summary>
    ''' Produces a complete document with head, style and a two-row table; like the other methods,
    ''' it only sets the markup text and renders nothing.
    ''' </summary>
    Sub HTML_ÖRNEK_GÖREVLENDİRME_SAYFASI()
        Dim sb As New StringBuilder
        sb.AppendLine("<html>")
        sb.AppendLine("<head>")
        sb.AppendLine("<style>")
        ' Draws 1px borders on the table and its cells and collapses adjacent borders into a
        ' single line; this CSS takes precedence over the table's border attribute.
        sb.AppendLine("table, th, td {")
        sb.AppendLine("border: 1px solid black;")
        sb.AppendLine("border-collapse: collapse;")
        sb.AppendLine("}")
        sb.AppendLine("</style>")
        sb.AppendLine("</head>")
        sb.AppendLine("<body>")
        sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        ' The charset applies only when a browser decodes this markup as bytes; in the RichTextBox
        ' it is held as a .NET Unicode string.
        sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        sb.AppendLine("")
        sb.AppendLine("<CENTER><font size='3'>")
        sb.AppendLine("<H5><font size='2'><P><line-height='1.6'>")
        sb.AppendLine("T.C.<BR>")
        sb.AppendLine("KUZEY ÜNİVERSİTESİ<BR>")
        sb.AppendLine("Meslek Yüksekokulu Müdürlüğü<BR>")
        sb.AppendLine("</P></H5> ")
        sb.AppendLine("</CENTER>")
        sb.AppendLine("")
        sb.AppendLine("<LEFT><font size='3'>")
        sb.AppendLine(" <font size='2'><P>")
        sb.AppendLine("SAYI:2013/1234<BR>")
        sb.AppendLine("KONU:&nbsp;Görevlendirildiğiniz&nbsp;Hk.<BR>")
        sb.AppendLine("")
        sb.AppendLine("<p style='text-align: center;margin-left:9cm;'> ")
        sb.AppendLine("ÖĞR.GÖR. AYŞE KAYA")
        sb.AppendLine("</p>")
        sb.AppendLine("<p style='text-align: center;margin-left:9cm;'> ")
        sb.AppendLine("MÜDÜR YARDIMCISI")
        sb.AppendLine("</p>")
        sb.AppendLine("")
        sb.AppendLine("<table border='2' width='100%' cellspacing='0'bordercolor='0'><font size='1'>")
        sb.AppendLine("<CENTER><B>")
        ' The header row has 14 cells and the data row below also has 14, so adding a column means
        ' adding a td to both rows.
        sb.AppendLine("<tr>")
        sb.AppendLine("<td>S</td>")
        sb.AppendLine("<td>BÖLÜM</td>")
        sb.AppendLine("<td>SN</td>")
        sb.AppendLine("<td>DERS</td>")
        sb.AppendLine("<td>ÖGR.ELM.</td>")
        sb.AppendLine("<td>TARİH</td>")
        sb.AppendLine("<td>SAAT</td>")
        sb.AppendLine("<td>SINIF</td>")
        sb.AppendLine("<td>GÖZETMEN1</td>")
        sb.AppendLine("<td>GÖZETMEN2</td>")
        sb.AppendLine("<td>GÖZETMEN3</td>")
        sb.AppendLine("<td>GÖZETMEN4</td>")
        sb.AppendLine("<td>SY</td>")
        sb.AppendLine("<td>SNF TIP</td>")
        sb.AppendLine("</tr>")
        sb.AppendLine("</CENTER></B>")
        sb.AppendLine("<tr>")
        sb.AppendLine("<td>1</td>")
        sb.AppendLine("<td>MAKİNE</td>")
        sb.AppendLine("<td>1</td>")
        sb.AppendLine("<td>BİLGİSAYAR DESTEKLİ TASARIM</td>")
        sb.AppendLine("<td>MEHMET DEMİR</td>")
        sb.AppendLine("<td>27.06.22</td>")
        sb.AppendLine("<td>10.00</td>")
        ' These five empty cells fall under SINIF and GÖZETMEN1 to GÖZETMEN4, keeping SY and SNF
        ' TIP aligned with their headers.
        sb.AppendLine("<td></td>")
        sb.AppendLine("<td></td>")
        sb.AppendLine("<td></td>")
        sb.AppendLine("<td></td>")
        sb.AppendLine("<td></td>")
        sb.AppendLine("<td>40</td>")
        sb.AppendLine("<td>NORMAL</td>")
        sb.AppendLine("</tr>")
        sb.AppendLine("</table>")
        sb.AppendLine("")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")
        ' Replaces the whole text box content, as every other method does.
        RichTextBox1.Text = sb.ToString
    End Sub

End Class
