Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the list view from scratch on every call, so calling it again replaces the previous
    ''' columns and rows instead of adding to them.
    ''' </summary>
    Public Sub HTML_Tutorial_www_w3schools_com()
        ' ListView1 is stretched to the form's current size, leaving a 50-pixel margin right and
        ' below. For example, a form 800 wide with ListView1.Left at 12 gives a width of 800 - 12
        ' - 50 = 738.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ' The size is taken only at call time, so a later form resize does not change it here.
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Columns are cleared before adding so that repeated calls do not stack extra KONU ADI and
        ' ADRES columns.
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            ' The 200-pixel widths given here are only initial values; both are overwritten right
            ' after the With block.
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The title column takes almost the whole width: with ListView1 738 wide, it becomes 738 -
        ' 100 = 638.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero width hides the address column, but the address is still stored in each row as
        ' its second subitem.
        ListView1.Columns(1).Width = 0
        ' lst1 holds one two-element ArrayList per row, in display order: element 0 is the title
        ' and element 1 is the address. lst2 only refers to the current pair in the loop; its
        ' first New instance is discarded.
        Dim lst1 As New ArrayList, lst2 As New ArrayList
        ' An empty second element is what marks a row as a heading; the loop below colours it red.
        lst1.Add(New ArrayList(New String() {"HTML Tutorial(www.w3schools.com)", ""}))
        lst1.Add(New ArrayList(New String() {"HTML HOME", "https://www.w3schools.com/html/default.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Introduction", "https://www.w3schools.com/html/html_intro.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Editors", "https://www.w3schools.com/html/html_editors.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Basic", "https://www.w3schools.com/html/html_basic.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Elements", "https://www.w3schools.com/html/html_elements.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Attributes", "https://www.w3schools.com/html/html_attributes.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Headings", "https://www.w3schools.com/html/html_headings.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Paragraphs", "https://www.w3schools.com/html/html_paragraphs.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Styles", "https://www.w3schools.com/html/html_styles.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Formatting", "https://www.w3schools.com/html/html_formatting.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Quotations", "https://www.w3schools.com/html/html_quotation_elements.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Comments", "https://www.w3schools.com/html/html_comments.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Colors", "https://www.w3schools.com/html/html_colors.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML CSS", "https://www.w3schools.com/html/html_css.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Links", "https://www.w3schools.com/html/html_links.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Images", "https://www.w3schools.com/html/html_images.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Favicon", "https://www.w3schools.com/html/html_favicon.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Page Title", "https://www.w3schools.com/html/html_page_title.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Tables", "https://www.w3schools.com/html/html_tables.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Lists", "https://www.w3schools.com/html/html_lists.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Block & Inline", "https://www.w3schools.com/html/html_blocks.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Div", "https://www.w3schools.com/html/html_div.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Classes", "https://www.w3schools.com/html/html_classes.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Id", "https://www.w3schools.com/html/html_id.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Iframes", "https://www.w3schools.com/html/html_iframe.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML JavaScript", "https://www.w3schools.com/html/html_scripts.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML File Paths", "https://www.w3schools.com/html/html_filepaths.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Head", "https://www.w3schools.com/html/html_head.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Layout", "https://www.w3schools.com/html/html_layout.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Responsive", "https://www.w3schools.com/html/html_responsive.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Computercode", "https://www.w3schools.com/html/html_computercode_elements.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Semantics", "https://www.w3schools.com/html/html5_semantic_elements.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Style Guide", "https://www.w3schools.com/html/html5_syntax.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Entities", "https://www.w3schools.com/html/html_entities.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Symbols", "https://www.w3schools.com/html/html_symbols.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Emojis", "https://www.w3schools.com/html/html_emojis.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Charsets", "https://www.w3schools.com/html/html_charset.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML URL Encode", "https://www.w3schools.com/html/html_urlencode.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML vs. XHTML", "https://www.w3schools.com/html/html_xhtml.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Forms", "https://www.w3schools.com/html/html_forms.asp"}))
        ' The same title can appear twice, first as a linked topic and then as an empty-address
        ' heading, so each yields its own row.
        lst1.Add(New ArrayList(New String() {"HTML Forms", ""}))
        lst1.Add(New ArrayList(New String() {"HTML Form Attributes", "https://www.w3schools.com/html/html_forms_attributes.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Form Elements", "https://www.w3schools.com/html/html_form_elements.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Input Types", "https://www.w3schools.com/html/html_form_input_types.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Input Attributes", "https://www.w3schools.com/html/html_form_attributes.asp"}))
        lst1.Add(New ArrayList(New String() {"Input Form Attributes", "https://www.w3schools.com/html/html_form_attributes_form.asp"}))
        ' Headings like this one start a group; the entries that follow, up to the next
        ' empty-address pair, appear under it in the view.
        lst1.Add(New ArrayList(New String() {"HTML Graphics", ""}))
        lst1.Add(New ArrayList(New String() {"HTML Canvas", "https://www.w3schools.com/html/html5_canvas.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML SVG", "https://www.w3schools.com/html/html5_svg.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Media", "https://www.w3schools.com/html/html_media.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Media", ""}))
        lst1.Add(New ArrayList(New String() {"HTML Video", "https://www.w3schools.com/html/html5_video.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Audio", "https://www.w3schools.com/html/html5_audio.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Plug-ins", "https://www.w3schools.com/html/html_object.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML YouTube", "https://www.w3schools.com/html/html_youtube.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML APIs", ""}))
        lst1.Add(New ArrayList(New String() {"HTML Geolocation", "https://www.w3schools.com/html/html5_geolocation.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Drag/Drop", "https://www.w3schools.com/html/html5_draganddrop.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Web Storage", "https://www.w3schools.com/html/html5_webstorage.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Web Workers", "https://www.w3schools.com/html/html5_webworkers.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML SSE", "https://www.w3schools.com/html/html5_serversentevents.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Examples", "https://www.w3schools.com/html/html_examples.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Examples", ""}))
        lst1.Add(New ArrayList(New String() {"HTML Editor", "https://www.w3schools.com/html/html_editor.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Quiz", "https://www.w3schools.com/html/html_quiz.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Exercises", "https://www.w3schools.com/html/html_exercises.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Website", "https://www.w3schools.com/html/html_website.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Bootcamp", "https://www.w3schools.com/html/html_bootcamp.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Certificate", "https://www.w3schools.com/html/html_exam.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Summary", "https://www.w3schools.com/html/html_summary.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Accessibility", "https://www.w3schools.com/html/html_accessibility.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML References", ""}))
        ' From here the addresses point under /tags/ instead of /html/, but the loop treats them
        ' the same way as the earlier rows.
        lst1.Add(New ArrayList(New String() {"HTML Tag List", "https://www.w3schools.com/tags/default.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Attributes", "https://www.w3schools.com/tags/ref_attributes.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Global Attributes", "https://www.w3schools.com/tags/ref_standardattributes.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Browser Support", "https://www.w3schools.com/tags/ref_html_browsersupport.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Events", "https://www.w3schools.com/tags/ref_eventattributes.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Colors", "https://www.w3schools.com/tags/ref_colornames.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Canvas", "https://www.w3schools.com/tags/ref_canvas.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Audio/Video", "https://www.w3schools.com/tags/ref_av_dom.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Doctypes", "https://www.w3schools.com/tags/ref_html_dtd.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Character Sets", "https://www.w3schools.com/tags/ref_charactersets.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML URL Encode", "https://www.w3schools.com/tags/ref_urlencode.asp"}))
        lst1.Add(New ArrayList(New String() {"HTML Lang Codes", "https://www.w3schools.com/tags/ref_language_codes.asp"}))
        lst1.Add(New ArrayList(New String() {"HTTP Messages", " target=_top>HTTP Messages</A>"}))
        lst1.Add(New ArrayList(New String() {"HTTP Methods", " target=_top>HTTP Methods</A>"}))
        lst1.Add(New ArrayList(New String() {"PX to EM Converter", "https://www.w3schools.com/tags/ref_pxtoemconversion.asp"}))
        lst1.Add(New ArrayList(New String() {"Keyboard Shortcuts", "https://www.w3schools.com/tags/ref_keyboardshortcuts.asp"}))
        ' Old rows are removed so the list holds only the entries built in this call.
        ListView1.Items.Clear()
        Dim lsv As New ListViewItem
        ' Entries are visited in insertion order, so the view shows rows in exactly the order they
        ' were added to lst1.
        For i = 0 To lst1.Count - 1
            ' lst1(i) returns Object, and this assignment to an ArrayList variable compiles only
            ' as an implicit narrowing conversion; no copy is made, so lst2 refers to the stored
            ' pair.
            lst2 = lst1(i)
            ' lst2(1) is an Object compared with a string, so the comparison is resolved at run
            ' time; an address of Nothing would also compare equal to "" and be treated as a
            ' heading.
            If lst2(1) = "" Then
                ' ToArray with the String type turns the pair into a string array. The
                ' ListViewItem constructor uses element 0 as the item text and element 1 as its
                ' one subitem.
                lsv = New ListViewItem(lst2.ToArray(System.Type.GetType("System.String")))
                ' With UseItemStyleForSubItems off, the subitem keeps its own style, while this
                ' ForeColor colours the title column red to mark a heading.
                lsv.UseItemStyleForSubItems = False : lsv.ForeColor = Color.Red
                ' Items.Add appends, so a heading lands directly above the topic rows that follow
                ' it in lst1.
                ListView1.Items.Add(lsv)
            Else
                ' Topic rows are built the same way as headings; only the colour chosen differs.
                lsv = New ListViewItem(lst2.ToArray(System.Type.GetType("System.String")))
                ' Blue matches the ForeColor given to ListView1 at the top, so topic rows look
                ' like the list's default text and only headings stand out.
                lsv.UseItemStyleForSubItems = False : lsv.ForeColor = Color.Blue
                ' Each row keeps its hidden address in SubItems(1), next to the title that is
                ' shown.
                ListView1.Items.Add(lsv)
            End If
        Next
    End Sub

End Class
