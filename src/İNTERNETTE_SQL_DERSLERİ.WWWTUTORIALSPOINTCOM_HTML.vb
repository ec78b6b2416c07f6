' Fills ListView1 on the İNTERNETTE_SQL_DERSLERİ form with a fixed table of contents of HTML
' tutorial pages, one row per entry. wwwtutorialspointcom_HTML first sizes and restyles the list
' and rebuilds its two columns. It then builds an in-memory ArrayList of (title, address) pairs
' and turns each pair into a ListViewItem. Pairs with an empty address become red section
' headings; the rest become blue topic rows whose address sits in a hidden second column. Both the
' columns and the items are cleared before they are rebuilt, so calling the method again replaces
' the list instead of appending to it.
Imports System.Data.SqlClient
Imports System.Security
Imports System.Collections
Imports MySql.Data.MySqlClient
Imports System.Net.NetworkInformation

Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. It works only through ListView1 and the form's
    ''' current size, so the form should already have its final Width and Height when this runs, or
    ''' the list will be sized to stale values.
    ''' </summary>
    Sub wwwtutorialspointcom_HTML()
        ' Stretches the list to the form's right edge with a 50-pixel margin. For example, a
        ' 1000-pixel-wide form with the list at Left = 20 gives 1000 - 20 - 50 = 930. A form
        ' narrower than Left + 50 would yield a zero or negative width.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ' Same rule vertically: with Height = 700 and Top = 60 the list becomes 700 - 60 - 50 =
        ' 590 pixels tall.
        ListView1.Height = Me.Height - ListView1.Top - 50

        ' The font and blue fore color are set on the control itself. The per-item colors set in
        ' the loop below then override the color of each row's text.
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        '-----------LİSTVİEW İÇİN BAŞLIKLARI TANIMLIYORUZ.
        'AMA ÖNCELİKLE VARSA ÖNCEKİ BAŞLIKLARI SİLİYORUZ
        ListView1.Columns.Clear()
        ' The columns are rebuilt here after the clear above, so repeated calls always leave
        ' exactly two columns: index 0 for the title and index 1 for the address.
        With ListView1
            ' Details view is needed for the columns and their headers to appear. In the other
            ' views, the column widths set below have no visible effect and only the item text is
            ' shown.
            .View = View.Details
            ' Lets a click anywhere on a row select the whole row, not only the title cell.
            .FullRowSelect = True
            ' The 200-pixel width given here is only a starting value; it is replaced a few lines
            ' below once the list's own width is known.
            .Columns.Add("KONU ADI", 200)
            ' The second column receives each row's address as its sub-item.
            .Columns.Add("ADRES", 200)
        End With
        ' Gives the title column nearly all the list's width, leaving 100 pixels spare. With the
        ' 930-pixel list from the example above, the title column becomes 830 pixels wide.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero width hides the address column while the address stays stored in each row's
        ' second sub-item (SubItems(1)).
        ListView1.Columns(1).Width = 0

        '--------------------DİZİDE OLUŞTURULAN LİSTVİEW İÇİN BAŞLIK SATIRI TANIMLIYORUZ

        Dim OBJLİTEM As ListViewItem
        ' VERİ1 is the outer list. Each element is itself an ArrayList of exactly two strings:
        ' index 0 is the title shown to the user and index 1 is the page address. The order of Add
        ' calls is the order the rows appear in the ListView.
        Dim VERİ1 As New ArrayList()
        ' VERİ is reassigned to each inner pair inside the loop, so the empty ArrayList created
        ' here is replaced on the first pass.
        Dim VERİ As New ArrayList()

        ' An empty address marks a row as a section heading rather than a topic. The loop below
        ' tests index 1 for this, and every entry up to the next such row is shown as belonging to
        ' that heading.
        VERİ1.Add(New ArrayList(New String() {"HTML Tutorial", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Home", "https://www.tutorialspoint.com/html/index.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Roadmap", "https://www.tutorialspoint.com/html/html_roadmap.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Introduction", "https://www.tutorialspoint.com/html/html_overview.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - History & Evolution", "https://www.tutorialspoint.com/html/html_history_and_evolution.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Editors", "https://www.tutorialspoint.com/html/html_editors.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Basic Tags", "https://www.tutorialspoint.com/html/html_basic_tags.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Elements", "https://www.tutorialspoint.com/html/html_elements.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Attributes", "https://www.tutorialspoint.com/html/html_attributes.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Headings", "https://www.tutorialspoint.com/html/html_headings.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Paragraphs", "https://www.tutorialspoint.com/html/html_paragraphs.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Fonts", "https://www.tutorialspoint.com/html/html_fonts.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Blocks", "https://www.tutorialspoint.com/html/html_blocks.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Style Sheet", "https://www.tutorialspoint.com/html/html_style_sheet.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Formatting", "https://www.tutorialspoint.com/html/html_formatting.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Quotations", "https://www.tutorialspoint.com/html/html_quotations.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Comments", "https://www.tutorialspoint.com/html/html_comments.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Colors", "https://www.tutorialspoint.com/html/html_colors.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Images", "https://www.tutorialspoint.com/html/html_images.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Image Map", "https://www.tutorialspoint.com/html/html_image_map.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Iframes", "https://www.tutorialspoint.com/html/html_iframes.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Phrase Elements", "https://www.tutorialspoint.com/html/html_phrase_elements.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Meta Tags", "https://www.tutorialspoint.com/html/html_meta_tags.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Classes", "https://www.tutorialspoint.com/html/html_css_classes.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - IDs", "https://www.tutorialspoint.com/html/html_css_ids.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Backgrounds", "https://www.tutorialspoint.com/html/html_backgrounds.htm"}))
        ' Another heading row. Because headings are recognised only by their empty address, a new
        ' section needs nothing more than a pair whose second string is empty.
        VERİ1.Add(New ArrayList(New String() {"HTML Tables", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Tables", "https://www.tutorialspoint.com/html/html_tables.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Headers & Caption", "https://www.tutorialspoint.com/html/html_headers_and_caption.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Table Styling", "https://www.tutorialspoint.com/html/html_table_styling.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Table Colgroup", "https://www.tutorialspoint.com/html/html_table_colgroup.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Nested Tables", "https://www.tutorialspoint.com/html/html_nested_tables.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Lists", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Lists", "https://www.tutorialspoint.com/html/html_lists.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Unordered Lists", "https://www.tutorialspoint.com/html/html_unordered_lists.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Ordered Lists", "https://www.tutorialspoint.com/html/html_ordered_lists.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Definition Lists", "https://www.tutorialspoint.com/html/html_definition_lists.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Links", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Text Links", "https://www.tutorialspoint.com/html/html_text_links.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Image Links", "https://www.tutorialspoint.com/html/html_image_links.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Email Links", "https://www.tutorialspoint.com/html/html_email_links.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Color Names & Values", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Color Names", "https://www.tutorialspoint.com/html/html_color_names.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - RGB", "https://www.tutorialspoint.com/html/html_rgb.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - HEX", "https://www.tutorialspoint.com/html/html_hex.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - HSL", "https://www.tutorialspoint.com/html/html_hsl.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Forms", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Forms", "https://www.tutorialspoint.com/html/html_forms.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Form Attributes", "https://www.tutorialspoint.com/html/html_form_attributes.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Form Control", "https://www.tutorialspoint.com/html/html_form_controls.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Input Attributes", "https://www.tutorialspoint.com/html/html_input_attributes.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Media", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Video Element", "https://www.tutorialspoint.com/html/html_video_element.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Audio Element", "https://www.tutorialspoint.com/html/html_audio_element.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Embed Multimedia", "https://www.tutorialspoint.com/html/html_embed_multimedia.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Header", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Head Element", "https://www.tutorialspoint.com/html/html_header.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Adding Favicon", "https://www.tutorialspoint.com/html/html_adding_favicon.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Javascript", "https://www.tutorialspoint.com/html/html_javascript.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Layouts", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Layouts", "https://www.tutorialspoint.com/html/html_layouts.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Layout Elements", "https://www.tutorialspoint.com/html/html_layout_elements.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Layout using CSS", "https://www.tutorialspoint.com/html/html_layout_using_css.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Responsiveness", "https://www.tutorialspoint.com/html/html_responsiveness.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Symbols", "https://www.tutorialspoint.com/html/html_symbols.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Emojis", "https://www.tutorialspoint.com/html/html_emojis.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Style Guide", "https://www.tutorialspoint.com/html/html_style_guide.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Graphics", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - SVG", "https://www.tutorialspoint.com/html/html_svg.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Canvas", "https://www.tutorialspoint.com/html/html_canvas.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML APIs", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Geolocation API", "https://www.tutorialspoint.com/html/html_geolocation_api.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Drag & Drop API", "https://www.tutorialspoint.com/html/html_drag_drop_api.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Web Workers API", "https://www.tutorialspoint.com/html/html_web_workers_api.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - WebSocket", "https://www.tutorialspoint.com/html/html_websocket.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Web Storage", "https://www.tutorialspoint.com/html/html_web_storage.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Server Sent Events", "https://www.tutorialspoint.com/html/html_server_sent_events.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Miscellaneous", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Document Object Model (DOM)", "https://www.tutorialspoint.com/html/html_dom.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - MathML", "https://www.tutorialspoint.com/html/html_mathml.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Microdata", "https://www.tutorialspoint.com/html/html_microdata.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - IndexedDB", "https://www.tutorialspoint.com/html/html_indexeddb.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Web Messaging", "https://www.tutorialspoint.com/html/html_web_messaging.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Web CORS", "https://www.tutorialspoint.com/html/html_cors.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Web RTC", "https://www.tutorialspoint.com/html/html_web_rtc.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Demo", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Audio Player", "https://www.tutorialspoint.com/html/html_audio_player.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Video Player", "https://www.tutorialspoint.com/html/html_video_player.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Web slide Desk", "https://www.tutorialspoint.com/html/html_slide_desk.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Tools", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Velocity Draw", "https://www.tutorialspoint.com/html/html_velocity.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - QR Code", "https://www.tutorialspoint.com/html/html_qr_code.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Modernizer", "https://www.tutorialspoint.com/html/html_modernizr.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Validation", "https://www.tutorialspoint.com/html/html_validation.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Color Picker", "https://www.tutorialspoint.com/html/html_color_code_builder.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML References", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Cheat Sheet", "https://www.tutorialspoint.com/html/html_cheat_sheet.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Tags Reference", "https://www.tutorialspoint.com/html/html_tags_reference.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Attributes Reference", "https://www.tutorialspoint.com/html/html_attributes_reference.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Events Reference", "https://www.tutorialspoint.com/html/html_events_reference.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Fonts Reference", "https://www.tutorialspoint.com/html/html_fonts_reference.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - ASCII Codes", "https://www.tutorialspoint.com/html/html_ascii_codes.htm"}))
        VERİ1.Add(New ArrayList(New String() {"ASCII Table Lookup", "https://www.tutorialspoint.com/html/ascii_table_lookup.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Color Names", "https://www.tutorialspoint.com/html/html_color_names.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Entities", "https://www.tutorialspoint.com/html/html_entities.htm"}))
        VERİ1.Add(New ArrayList(New String() {"MIME Media Types", "https://www.tutorialspoint.com/html/mime_media_types.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - URL Encoding", "https://www.tutorialspoint.com/html/html_url_encoding.htm"}))
        VERİ1.Add(New ArrayList(New String() {"Language ISO Codes", "https://www.tutorialspoint.com/html/language_iso_codes.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Character Encodings", "https://www.tutorialspoint.com/html/html_character_encodings.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Deprecated Tags", "https://www.tutorialspoint.com/html/html_deprecated_tags.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML Resources", ""}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Quick Guide", "https://www.tutorialspoint.com/html/html_quick_guide.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Useful Resources", "https://www.tutorialspoint.com/html/html_useful_resources.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Color Code Builder", "https://www.tutorialspoint.com/html/html_color_code_builder.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HTML - Online Editor", "https://www.tutorialspoint.com/html/html_online_editor.htm"}))

        ' Heading for a final group of general entries. The loop treats them the same way as the
        ' HTML topics above.
        VERİ1.Add(New ArrayList(New String() {"Selected Reading", ""}))

        ' Entries after this point use addresses outside the HTML section, but each is still a
        ' two-string pair and is shown as an ordinary blue row.
        VERİ1.Add(New ArrayList(New String() {"UPSC IAS Exams Notes", "https://www.tutorialspoint.com/upsc_ias_exams.htm"}))
        VERİ1.Add(New ArrayList(New String() {"Developer's Best Practices", "https://www.tutorialspoint.com/developers_best_practices/index.htm"}))
        VERİ1.Add(New ArrayList(New String() {"Questions and Answers", "https://www.tutorialspoint.com/questions_and_answers.htm"}))
        VERİ1.Add(New ArrayList(New String() {"Effective Resume Writing", "https://www.tutorialspoint.com/effective_resume_writing.htm"}))
        VERİ1.Add(New ArrayList(New String() {"HR Interview Questions", "https://www.tutorialspoint.com/hr_interview_questions/index.htm"}))
        VERİ1.Add(New ArrayList(New String() {"Computer Glossary", "https://www.tutorialspoint.com/computer_glossary.htm"}))
        VERİ1.Add(New ArrayList(New String() {"Who is Who", "https://www.tutorialspoint.com/computer_whoiswho.htm"}))
        '-----YUKARIDA HAZIRLANAN ARRAYLİST NESNESİNİ KAYNAK OLARAK KULLANARAKLİSTVİEW DOLDURUYORUM
        ListView1.Items.Clear()
        ' This item is only a starting value; each loop pass assigns a fresh ListViewItem, so no
        ' item object is shared between rows.
        OBJLİTEM = New ListViewItem
        ' Walks the pairs in insertion order. An empty VERİ1 would make the upper bound -1, so the
        ' loop body would not run and the list would stay empty after the clear above.
        For X As Integer = 0 To VERİ1.Count - 1
            ' Each element of VERİ1 is stored as Object and must be cast back to ArrayList. An
            ' element of any other type would raise an InvalidCastException here.
            VERİ = CType(VERİ1.Item(X), ArrayList)

            ' Item(1) is typed Object, and the comparison with a string is resolved at run time.
            ' Rows with an empty address take this branch and are shown as section headings.
            If VERİ.Item(1) = "" Then
                ' ToArray with the String type produces a String array. The ListViewItem
                ' constructor uses the first element as the row text and the second as sub-item 1,
                ' which lands in the hidden address column.
                OBJLİTEM = New ListViewItem(VERİ.ToArray(Type.GetType("System.String")))
                ' When this is True, the item's own colors apply to every cell in the row. Setting
                ' it to False keeps each sub-item's style separate, so only the title cell follows
                ' the item's ForeColor.
                OBJLİTEM.UseItemStyleForSubItems = False
                ' Headings are drawn red so they stand apart from the blue topic rows.
                OBJLİTEM.ForeColor = Color.Red
                ' Added rows appear in the same order as their pairs in VERİ1.
                ListView1.Items.Add(OBJLİTEM)

            Else


                ' The same conversion is used for topic rows: the title becomes the row text and
                ' the address becomes sub-item 1.
                OBJLİTEM = New ListViewItem(VERİ.ToArray(Type.GetType("System.String")))
                ' As for headings, sub-items keep their own style, so the color set next affects
                ' only the title cell.
                OBJLİTEM.UseItemStyleForSubItems = False
                ' Topic rows use blue, the same color as the control's default fore color set at
                ' the top of the method.
                OBJLİTEM.ForeColor = Color.Blue
                ListView1.Items.Add(OBJLİTEM)
            End If

        Next

    End Sub

End Class
