' Supplies a catalogue of fixed HTML and CSS snippets for the form's editor box, grouped into
' inline style declarations, embedded media and plugin objects, form controls, text formatting
' tags and frame layouts. Every method builds its snippet in a fresh StringBuilder and then
' assigns the result to RichTextBox1.Text, so each call replaces the box's whole contents rather
' than inserting at the caret or appending. No method takes parameters or reads other state, so
' they can be called in any order and the last one called decides what the box shows. The style
' methods use Append and produce a single line with no trailing newline, while the other groups
' use AppendLine and end their snippet with a newline.
Imports System.Text
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

#Region "STYLE"

    ''' <summary>
    ''' Writes only the attribute prefix, with no value and no quotes; because the next method
    ''' called overwrites the box, this prefix and a declaration from the methods below cannot be
    ''' joined without copying text out between calls.
    ''' </summary>
    Sub style()
        Dim sb As New StringBuilder

        sb.Append("style=")
        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Each declaration method in this region emits one property:value pair ending in a semicolon,
    ''' so several copied results can be joined into one style value; the value is fixed in the
    ''' literal and repeated in the method name, so changing one without the other makes them
    ''' disagree.
    ''' </summary>
    Sub margin_top100px()
        Dim sb As New StringBuilder

        sb.Append("margin-top:100px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub margin_bottom100px()
        Dim sb As New StringBuilder

        sb.Append("margin-bottom:100px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub margin_right150px()
        Dim sb As New StringBuilder

        sb.Append("margin-right:150px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub margin_left80px()
        Dim sb As New StringBuilder


        sb.Append("margin-left:80px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Padding adds space inside the element's border, while the margin methods above add space
    ''' outside it; for a box with 200px of content height, padding-top 50px plus padding-bottom
    ''' 50px makes it render 300px tall under the default content-box sizing.
    ''' </summary>
    Sub padding_top50px()
        Dim sb As New StringBuilder


        sb.Append("padding-top:50px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub padding_right30px()
        Dim sb As New StringBuilder


        sb.Append("padding-right:30px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub padding_bottom50px()
        Dim sb As New StringBuilder


        sb.Append("padding-bottom:50px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub padding_left80px()
        Dim sb As New StringBuilder

        sb.Append("padding-left:80px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub background_colorlightgrey()
        Dim sb As New StringBuilder

        sb.Append("background-color:lightgrey;")

        RichTextBox1.Text = sb.ToString

    End Sub


    Sub colorblue()
        Dim sb As New StringBuilder

        sb.Append("color:blue;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' The four text-align methods differ only in the keyword; justify widens the gaps between
    ''' words so every line of a paragraph except the last fills the full width.
    ''' </summary>
    Sub text_aligncenter()
        Dim sb As New StringBuilder

        sb.Append("text-align:center;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_alignleft()
        Dim sb As New StringBuilder

        sb.Append("text-align:left;")

        RichTextBox1.Text = sb.ToString

    End Sub


    Sub text_alignright()
        Dim sb As New StringBuilder

        sb.Append("text-align:right;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_alignjustify()
        Dim sb As New StringBuilder

        sb.Append("text-align:justify;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_decorationoverline()
        Dim sb As New StringBuilder

        sb.Append("text-decoration:overline;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_decorationline_through()
        Dim sb As New StringBuilder

        sb.Append("text-decoration:line-through;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_decorationunderline()
        Dim sb As New StringBuilder

        sb.Append("text-decoration:underline;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Unlike the single-keyword methods, this one wraps the declaration in single quotes and puts
    ''' the semicolon after the closing quote, because the value holds a space; the three
    ''' text-shadow methods and the three font-family methods below follow the same shape.
    ''' </summary>
    Sub text_decorationoverline_underline()
        Dim sb As New StringBuilder

        sb.Append("'text-decoration:overline underline';")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Uppercase and lowercase change every letter, while capitalize, two methods below, changes
    ''' only the first letter of each word, so "hello world" displays as "Hello World".
    ''' </summary>
    Sub text_transformuppercase()
        Dim sb As New StringBuilder

        sb.Append("text-transform:uppercase;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_transformlowercase()
        Dim sb As New StringBuilder

        sb.Append("text-transform:lowercase;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_transformcapitalize()
        Dim sb As New StringBuilder

        sb.Append("text-transform:capitalize;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Indents only the first line of a block, unlike padding-left, which shifts every line.
    ''' </summary>
    Sub text_indent50px()
        Dim sb As New StringBuilder

        sb.Append("text-indent:50px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub letter_spacing5px()
        Dim sb As New StringBuilder

        sb.Append("letter-spacing:5px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' A unitless line-height is a factor of the element's own font size: with a 16px font the line
    ''' box is 28.8px, and children inherit the factor, so a child with a 20px font gets 36px rather
    ''' than 28.8px.
    ''' </summary>
    Sub line_height18()
        Dim sb As New StringBuilder

        sb.Append("line-height:1.8;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub word_spacing10px()
        Dim sb As New StringBuilder

        sb.Append("word-spacing:10px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub white_spacenowrap()
        Dim sb As New StringBuilder

        sb.Append("white-space:nowrap;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' The two lengths are the horizontal and vertical offsets of the shadow; the next method adds
    ''' a color, and the one after adds a third length, the blur radius, before the color.
    ''' </summary>
    Sub text_shadow2px_2px()
        Dim sb As New StringBuilder

        sb.Append("'text-shadow:2px 2px';")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_shadow2px_2px_red()
        Dim sb As New StringBuilder

        sb.Append("'text-shadow:2px 2px red';")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub text_shadow2px_2px_5px_red()
        Dim sb As New StringBuilder

        sb.Append("'text-shadow:2px 2px 5px red';")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Doubled quotes in the VB literal become single double-quote characters in the output, giving
    ''' 'font-family:"Times New Roman", Times, serif'; family names with spaces need those inner
    ''' quotes, and the browser uses the first family it has installed, with the generic family last
    ''' as the final choice.
    ''' </summary>
    Sub font_familyTimes_New_Roman_Times_serif()
        Dim sb As New StringBuilder

        sb.Append("'font-family:""Times New Roman"", Times, serif';")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' No inner quotes are needed here because none of the family names contains a space.
    ''' </summary>
    Sub font_familyArial_Helvetica_sans_serif()
        Dim sb As New StringBuilder

        sb.Append("'font-family:Arial, Helvetica, sans-serif';")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Both multi-word family names get their own inner double quotes, while the generic family
    ''' stays unquoted, because quoting it would make the browser look for a font with that literal
    ''' name.
    ''' </summary>
    Sub font_familyLucida_Console_Courier_New_monospace()
        Dim sb As New StringBuilder

        sb.Append("'font-family:""Lucida Console"", ""Courier New"", monospace';")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub font_stylenormal()
        Dim sb As New StringBuilder

        sb.Append("font-style:normal;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub font_styleitalic()
        Dim sb As New StringBuilder

        sb.Append("font-style:italic;")

        RichTextBox1.Text = sb.ToString

    End Sub


    Sub font_styleoblique()
        Dim sb As New StringBuilder

        sb.Append("font-style:oblique;")

        RichTextBox1.Text = sb.ToString

    End Sub
    ''' <summary>
    ''' Normal and bold correspond to the numeric weights 400 and 700 in CSS.
    ''' </summary>
    Sub font_weightnormal()
        Dim sb As New StringBuilder

        sb.Append("font-weight:normal;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub font_weightbold()
        Dim sb As New StringBuilder

        sb.Append("font-weight:bold;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub font_variantnormal()
        Dim sb As New StringBuilder

        sb.Append("font-variant:normal;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Small caps shows lowercase letters as capitals of reduced size, while letters typed as
    ''' capitals keep full height.
    ''' </summary>
    Sub font_variantsmall_caps()
        Dim sb As New StringBuilder

        sb.Append("font-variant:small-caps;")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' A pixel size ignores the parent's font size, unlike the em and percent versions that follow.
    ''' </summary>
    Sub font_size40px()
        Dim sb As New StringBuilder

        sb.Append("font-size:40px;")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub font_size25em__40px1625em_()
        Dim sb As New StringBuilder


        ' The CSS comment inside the literal is part of the emitted text, so the box shows the
        ' conversion note along with the declaration; 2.5em equals 40px only under a 16px parent,
        ' and under a 20px parent it gives 50px.
        sb.Append("font-size:2.5em; /* 40px/16=2.5em */")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub font_size100()
        Dim sb As New StringBuilder

        ' A percentage is taken from the parent's font size, so 100% keeps the inherited size:
        ' 16px under a 16px parent.
        sb.Append("font-size:100%;")

        RichTextBox1.Text = sb.ToString

    End Sub
#End Region

#Region "ACTIVE"

    ''' <summary>
    ''' Emits a plugin object with an embed nested inside it; the file name filename.swf and the 50
    ''' by 50 size appear both in the outer element's params and in the inner embed, so an edit to
    ''' one must be repeated in the other.
    ''' </summary>
    Sub ACTIVE_adobe_flash_movie()

        Dim sb As New StringBuilder

        sb.AppendLine("<object classid=""clsid:D27CDB6E-AE6D-11cf-96B8-444553540000"" codebase=""http://download.macromedia.com/pub/shockwave/cabs/flash/swflash.cab#version=6,0,40,0"" width=""50"" height=""50"">")
        sb.AppendLine("<param name=""movie"" value=""filename.swf"">")
        sb.AppendLine("<param name=""quality"" value=""high"">")
        sb.AppendLine("<embed src=""filename.swf"" quality=""high"" pluginspage=""http://www.macromedia.com/go/getflashplayer"" type=""application/x-shockwave-flash"" width=""50"" height=""50""></embed>")
        sb.AppendLine("</object>")


        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Produces the same applet tag as ACTIVE_javaaplet below, except that this one has nothing
    ''' between its opening and closing tags.
    ''' </summary>
    Sub ACTIVE_aplet()

        Dim sb As New StringBuilder

        sb.AppendLine("<applet code="""" width="""" height="""" alt=""""></applet>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub ACTIVE_audio()

        Dim sb As New StringBuilder

        ' The text between the tags is fallback content that a browser shows only when it cannot
        ' play the element; loop and controls use the name="name" form, which HTML accepts for
        ' boolean attributes.
        sb.AppendLine("<audio src="""" loop=""loop"" controls=""controls"" width=""100"" height=""100"">...</audio>")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' The content of noembed is shown where an embed cannot be rendered; since each call replaces
    ''' the box, it has to be placed after an embed by hand.
    ''' </summary>
    Sub ACTIVE_embedded_alternatif()

        Dim sb As New StringBuilder

        sb.AppendLine("<noembed></noembed>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub ACTIVE_javaaplet()

        Dim sb As New StringBuilder

        sb.AppendLine("<applet code="""" width="""" height="""" alt="""">...</applet>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub ACTIVE_media()

        Dim sb As New StringBuilder

        ' Emits a standalone source element meant to sit inside an audio or video element such as
        ' those from ACTIVE_audio or ACTIVE_video; it uses the self-closing form because source
        ' has no end tag.
        sb.AppendLine("<source src="""" type="""" media="""" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Builds one object element whose opening tag is split across three emitted lines, followed by
    ''' a source param and an anchor wrapping an image; under HTML rules the anchor and image inside
    ''' the object are rendered only when the object for the given type cannot load.
    ''' </summary>
    Sub ACTIVE_silver_light()
        Dim sb As New StringBuilder

        sb.AppendLine("<object id=""SilverlightPlugin1"" width=""300"" height=""300""")
        sb.AppendLine("data = ""data:application/x-silverlight-2,""")
        sb.AppendLine("type=""application/x-silverlight-2"">")
        sb.AppendLine("<param name=""source"" value=""SilverlightApplication1.xap""/>")
        ' This HTML comment is emitted as part of the snippet and has no effect on the VB code.
        sb.AppendLine("<!-- Display installation image. -->")
        sb.AppendLine("<a href=""http://go.microsoft.com/fwlink/?LinkID=149156""")
        sb.AppendLine("style=""text-decoration: none;"">")
        sb.AppendLine("<img src=""http://go.microsoft.com/fwlink/?LinkId=108181""")
        sb.AppendLine("alt = ""Get Microsoft Silverlight""")
        sb.AppendLine("style=""border-style: none""/>")
        sb.AppendLine("</a>")
        sb.AppendLine("</object>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub ACTIVE_video()

        Dim sb As New StringBuilder

        ' The poster attribute names an image shown before playback starts; the text between the
        ' tags is fallback content, as in ACTIVE_audio.
        sb.AppendLine("<video src="""" poster="""" controls=""controls"" width=""100"" height=""100"">...</video>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub ACTIVE_windows_media()

        Dim sb As New StringBuilder

        ' The whole element is one literal, so the source name, size and each flag must be edited
        ' inside this single string; the flags are written as the strings 1 and 0.
        sb.AppendLine("<embed src=""video.mpg"" width=""200"" height=""200"" type=""application/x-mplayer2"" name=""MediaPlayer"" autostart=""1"" showcontrols=""0"" showstatusbar=""0"" autorewind=""1"" showdisplay=""0"">...</embed>")

        RichTextBox1.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' The object and the inner embed carry the same source address, containing VIDEOID, so any
    ''' change to the video reference has to be made in both the movie param and the embed src.
    ''' </summary>
    Sub ACTIVE_youtube_video()

        Dim sb As New StringBuilder

        sb.AppendLine("<object width=""560"" height=""340"">")
        sb.AppendLine("<param name=""movie"" value=""http://www.youtube.com/v/VIDEOID&hl=de&fs=1&rel=0""></param>")
        sb.AppendLine("<param name=""allowFullScreen"" value=""true""></param>")
        ' The allowscriptaccess and allowFullScreen settings are given once as params for the
        ' object and again as attributes on the embed, and the two copies have to be kept equal.
        sb.AppendLine("<param name=""allowscriptaccess"" value=""always""></param>")
        sb.AppendLine("<embed src=""http://www.youtube.com/v/VIDEOID&hl=de&fs=1&rel=0"" type=""application/x-shockwave-flash"" allowscriptaccess=""always"" allowfullscreen=""true"" width=""560"" height=""340""></embed>")
        sb.AppendLine("</object>")

        RichTextBox1.Text = sb.ToString

    End Sub

#End Region

#Region "FORM"

    ''' <summary>
    ''' Most form-control methods here leave name empty; a form submits only controls that have a
    ''' name, so a pasted control sends nothing until one is filled in.
    ''' </summary>
    Sub FORM_button()

        Dim sb As New StringBuilder

        sb.AppendLine("<input type=""button"" value="""" name="""" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_checkbox()

        Dim sb As New StringBuilder

        sb.AppendLine("<input type=""checkbox"" name="""" value="""" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_combobox()

        Dim sb As New StringBuilder

        ' A select with size 1 and no multiple attribute renders as a drop-down that allows one
        ' choice, in contrast to FORM_listbox below.
        sb.AppendLine("<select name="""" size=""1"">...</select>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_command()

        Dim sb As New StringBuilder

        ' Every attribute is written with an empty value, so the tag lists the attribute set
        ' without choosing any of them.
        sb.AppendLine("<command checked="""" default="""" disabled="""" hidden="""" icon="""" label="""" radiogroup="""" type=""""></command>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_data_list()

        Dim sb As New StringBuilder

        sb.AppendLine("<datalist data="""">...</datalist>")

        RichTextBox1.Text = sb.ToString

    End Sub


    Sub FORM_eventsource()

        Dim sb As New StringBuilder

        sb.AppendLine("<eventsource src="""">...</eventsource>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_fileupload()

        Dim sb As New StringBuilder

        sb.AppendLine("<input name="""" type=""file"" size=""50"" maxlength=""100000"" accept=""text/*"" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_form()

        Dim sb As New StringBuilder

        ' With method post, values go in the request body rather than in the address query string.
        sb.AppendLine("<form action="""" method=""post"">...</form>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_groupbox()

        Dim sb As New StringBuilder

        ' Emits an empty fieldset, which draws a box around the controls inside it; FORM_legend
        ' supplies the caption, which belongs as the fieldset's first child.
        sb.AppendLine("<fieldset></fieldset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_hidden_control()

        Dim sb As New StringBuilder

        sb.AppendLine("<input type=""hidden"" name="""" value="""" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_legend()

        Dim sb As New StringBuilder

        sb.AppendLine("<legend></legend>")

        RichTextBox1.Text = sb.ToString

    End Sub


    Sub FORM_list_item()

        Dim sb As New StringBuilder

        ' An option is meant to sit inside a select from FORM_combobox or FORM_listbox; its value
        ' attribute is what gets submitted, and the text between the tags is what the user sees.
        sb.AppendLine("<option value="""">...</option>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_listbox()

        Dim sb As New StringBuilder

        ' size 3 shows three rows at once and multiple allows several selections; choosing two
        ' options submits the same name twice, once per value.
        sb.AppendLine("<select name="""" size=""3"" multiple>...</select>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_PasswordBox()

        Dim sb As New StringBuilder

        ' size sets the visible width to about 40 characters while maxlength caps input at 60, so
        ' the field scrolls before input stops; FORM_TextBox uses the same pair of numbers.
        sb.AppendLine("<input name="""" type=""password"" size=""40"" maxlength=""60"" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_picturebutton()

        Dim sb As New StringBuilder

        sb.AppendLine("<input type=""image"" src="""" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_progress_indicator()

        Dim sb As New StringBuilder

        ' The bar fills in the ratio value to max, so value 30 with max 100 shows it 30 percent
        ' full; the text between the tags is fallback for browsers without the element.
        sb.AppendLine("<progress value="""" max="""">...</progress>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_radioButton()

        Dim sb As New StringBuilder

        ' Radio buttons sharing the same name form one group in which only one can be checked, so
        ' copies of this snippet need the same name and different values.
        sb.AppendLine("<input type=""radio"" name="""" value="""" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_resetbutton()

        Dim sb As New StringBuilder

        ' The value attribute is the button's label; a reset button returns every control in its
        ' form to its initial value, while the submit button below sends the form.
        sb.AppendLine("<input type=""reset"" value=""Clear"" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_submitbutton()

        Dim sb As New StringBuilder

        sb.AppendLine("<input type=""submit"" value=""Send"" />")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_textarea()

        Dim sb As New StringBuilder

        ' rows and cols set a visible area of 10 lines by 50 characters; the text between the tags
        ' becomes the initial content of the box.
        sb.AppendLine("<textarea name="""" rows=""10"" cols=""50"" wrap=""virtual"">...</textarea>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORM_TextBox()

        Dim sb As New StringBuilder

        ' There is no type attribute, so the input defaults to a text field; this is the only form
        ' method that fills in a name, T1.
        sb.AppendLine("<input name=""T1"" size=""40"" maxlength=""60"" />")

        RichTextBox1.Text = sb.ToString

    End Sub

#End Region

#Region "FORMAT"

    ''' <summary>
    ''' Formatting tags are emitted empty, so the user types the content between the opening and
    ''' closing tag after copying the snippet.
    ''' </summary>
    Sub FORMAT_bold()

        Dim sb As New StringBuilder

        sb.AppendLine("<b></b>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_center()

        Dim sb As New StringBuilder

        ' The center, justify and right methods share this div with an align attribute and differ
        ' only in its value.
        sb.AppendLine("<div align=""center""></div>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_emphasis()

        Dim sb As New StringBuilder

        sb.AppendLine("<em></em>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_fixed_character_size()

        Dim sb As New StringBuilder

        ' pre keeps spaces and line breaks as typed and shows the text in a monospace font.
        sb.AppendLine("<pre></pre>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_fonface_ARIAL()

        Dim sb As New StringBuilder

        sb.AppendLine("<font face=""Arial""></font>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_fonface_COURIER_NEW()

        Dim sb As New StringBuilder

        sb.AppendLine("<font face=""COURIER NEW""></font>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_fonface_VERDANA_ARIAL_HELVETICA()

        Dim sb As New StringBuilder

        ' A comma list in face works as a fallback order: the browser uses the first font it has
        ' installed, as with the CSS font-family methods above.
        sb.AppendLine("<font face=""VERDANA,ARIAL,HELVETICA""></font>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_fontsize()

        Dim sb As New StringBuilder

        sb.AppendLine("<font size=""8""></font>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_head_h1()

        Dim sb As New StringBuilder

        ' The six heading methods differ only in the level number, from h1, the largest and
        ' highest in the outline, to h6.
        sb.AppendLine("<h1></h1>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_head_h2()

        Dim sb As New StringBuilder

        sb.AppendLine("<h2></h2>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_head_h3()

        Dim sb As New StringBuilder

        sb.AppendLine("<h3></h3>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_head_h4()

        Dim sb As New StringBuilder

        sb.AppendLine("<h4></h4>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_head_h5()

        Dim sb As New StringBuilder

        sb.AppendLine("<h5></h5>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_head_h6()

        Dim sb As New StringBuilder

        sb.AppendLine("<h6></h6>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_italic()

        Dim sb As New StringBuilder

        sb.AppendLine("<i></i>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_justify()

        Dim sb As New StringBuilder

        sb.AppendLine("<div align=""justify""></div>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_marked_text()

        Dim sb As New StringBuilder

        ' mark highlights text, by default with a yellow background in most browsers.
        sb.AppendLine("<mark></mark>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_quote()

        Dim sb As New StringBuilder

        sb.AppendLine("<blockquote></blockquote>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_right()

        Dim sb As New StringBuilder

        sb.AppendLine("<div align=""right""></div>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_strong()

        Dim sb As New StringBuilder

        ' strong and em mark importance and emphasis and render bold and italic by default, while
        ' b and i from FORMAT_bold and FORMAT_italic change only appearance.
        sb.AppendLine("<strong></strong>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_struck_through()

        Dim sb As New StringBuilder

        sb.AppendLine("<strike></strike>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_subscript()

        Dim sb As New StringBuilder

        ' sub and sup lower or raise the text and shrink it, as in the 2 of H2O or the exponent in
        ' x squared.
        sb.AppendLine("<sub></sub>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_superscript()

        Dim sb As New StringBuilder

        sb.AppendLine("<sup></sup>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FORMAT_underline()

        Dim sb As New StringBuilder

        sb.AppendLine("<u></u>")

        RichTextBox1.Text = sb.ToString

    End Sub

#End Region

#Region "FRAMESET BEWARE first type code ... before... noframes then frame... close noframes."

    ''' <summary>
    ''' The content of noframes is shown by browsers that do not render frames; since this method
    ''' replaces the box text, its output and a frameset from the methods below have to be combined
    ''' by hand, in the order the region title gives.
    ''' </summary>
    Sub FRAMESET_frame_alternative()

        Dim sb As New StringBuilder

        sb.AppendLine("<noframes></noframes>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_footer()

        Dim sb As New StringBuilder

        ' In rows="*,20%" the star takes whatever the fixed share leaves, so in an 800px-tall
        ' window the first frame gets 640px and the footer 160px; the three zero attributes remove
        ' the visible borders and gaps between frames.
        sb.AppendLine("<frameset rows=""*,20%"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_left_right()

        Dim sb As New StringBuilder

        ' Three column sizes require exactly three children: in a 1000px-wide window the columns
        ' come out as 200px, 600px and 200px.
        sb.AppendLine("<frameset cols=""20%,*,20%"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_left()

        Dim sb As New StringBuilder

        ' Unlike most layouts here, this one and FRAMESET_frame_right omit the border, frameborder
        ' and framespacing attributes, so the browser's default frame borders remain visible.
        sb.AppendLine("<frameset cols=""20%,*"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub


    Sub FRAMESET_frame_right()

        Dim sb As New StringBuilder

        sb.AppendLine("<frameset cols=""*,20%"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_top_footer()

        Dim sb As New StringBuilder

        ' Three row sizes give a top band and a footer of 20 percent each around a middle frame;
        ' in an 800px-tall window that is 160px, 480px and 160px.
        sb.AppendLine("<frameset rows=""20%,*,20%"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine("</frameset>")


        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_top_full_left_full_right()

        Dim sb As New StringBuilder

        ' The outer frameset has three columns, and its children are a frame, a nested frameset
        ' and a frame, one per column; in a 1000 by 800 window the middle column is 600px wide and
        ' its nested rows split it into 160px on top and 640px below, while both side columns run
        ' the full 800px height.
        sb.AppendLine("<frameset cols=""20%,*,20%"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frameset rows=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" </frameset>")
        sb.AppendLine(" <frame name="""" src="""" />")
        sb.AppendLine("</frameset>")


        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_top_full_left()

        Dim sb As New StringBuilder

        ' The left column takes 20 percent of the width at full height, and the remaining column
        ' is split by the nested rows into a top strip of 20 percent and a body below it.
        sb.AppendLine("<frameset cols=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frameset rows=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" </frameset>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_top_full_right()

        Dim sb As New StringBuilder

        ' Although the name says right, the full-height frame here is the left 20 percent column,
        ' and the nested rows *,20% put the short strip at the bottom of the right column; in an
        ' 800px-tall window that strip is 160px.
        sb.AppendLine("<frameset cols=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frameset rows=""*,20%"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" </frameset>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_top_left_right()

        Dim sb As New StringBuilder

        ' A full-width top band of 20 percent sits above a nested frameset whose cols *,* share
        ' the rest equally, so a 1000px-wide window gives two 500px frames.
        sb.AppendLine("<frameset rows=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frameset cols=""*,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" </frameset>")
        sb.AppendLine("</frameset>")


        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_top_left()

        Dim sb As New StringBuilder

        sb.AppendLine("<frameset rows=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        ' Same outer split as the method above, but the lower nested columns are 20%,*, so in a
        ' 1000px-wide window the lower area holds a 200px frame and an 800px frame.
        sb.AppendLine(" <frameset cols=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" </frameset>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame_top_right()

        Dim sb As New StringBuilder

        ' The outer rows are *,20%, so the single frame fills the top and the nested two-column
        ' split sits in the bottom 20 percent band rather than below a header.
        sb.AppendLine("<frameset rows=""*,20%"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frameset cols=""*,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" </frameset>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub


    Sub FRAMESET_frame_top()

        Dim sb As New StringBuilder

        ' Two rows only, a 20 percent top band and the rest; in an 800px-tall window that is 160px
        ' and 640px.
        sb.AppendLine("<frameset rows=""20%,*"" border=""0"" frameborder=""0"" framespacing=""0"">")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine(" <frame name="""" src=""""/>")
        sb.AppendLine("</frameset>")

        RichTextBox1.Text = sb.ToString

    End Sub

    Sub FRAMESET_frame()

        Dim sb As New StringBuilder

        ' Emits a single frame element for adding to an existing frameset by hand; a frameset
        ' needs exactly as many children as its rows or cols list has entries, so adding a frame
        ' also means adding a size.
        sb.AppendLine("<frame name="""" src="""" />")

        RichTextBox1.Text = sb.ToString

    End Sub

#End Region

End Class
