' Turns tab-separated title and address text in RichTextBox3 into a standalone HTML page of hover
' drop-down menus, and supplies sample input for it. A right-click on RichTextBox3 rebuilds a
' shared context menu whose entries call routines that fill or convert that text. LİNKLER_HTML_CSS
' and LİNKLER overwrite RichTextBox3 with fixed tables whose rows hold title and address cells in
' adjacent pairs. AÇILIR_MENÜ_HAZIRLAMA reads those lines, makes each pair of columns into one
' menu, and writes the finished page to RichTextBox4 and the clipboard. The converter depends only
' on the text's layout, so typed or pasted text in the same layout works too.
Imports System.Text
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole menu on every right-click, so its item list always matches the entries
    ''' added here. Clearing first discards the previous items together with their Click handlers,
    ''' so a second right-click does not attach a second handler to any entry. Other mouse buttons
    ''' do nothing.
    ''' </summary>
    Private Sub RichTextBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox3.MouseDown
        If e.Button = MouseButtons.Right Then
            ' The menu takes the form's font so its entries render like the rest of the window.
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Items.Clear()
            ' Items.Add places the new entry last, so Count - 1 addresses the entry just added.
            ' Each AddHandler depends on that and must stay directly after its own Add. The
            ' lambdas ignore the sender and event arguments.
            ContextMenuStrip1.Items.Add("YAPIŞTIR") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() TextBox1_YAPIŞTIR()
            ContextMenuStrip1.Items.Add("İLLER_PLAKALAR") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() İLLER_PLAKALAR()
            ContextMenuStrip1.Items.Add("HTML_combobox_SÜTUN2_hazırla") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() HTML_combobox_SÜTUN2_hazırla()
            ContextMenuStrip1.Items.Add("HTML_combobox_SÜTUN1_SÜTUN2_hazırla") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() HTML_combobox_SÜTUN1_SÜTUN2_hazırla()
            ContextMenuStrip1.Items.Add("HTML_combobox_SÜTUN2_SÜTUN1_hazırla") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() HTML_combobox_SÜTUN2_SÜTUN1_hazırla()
            ContextMenuStrip1.Items.Add("HTML_TABLO_HAZIRLA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() HTML_TABLO_HAZIRLA()
            ContextMenuStrip1.Items.Add("HTML_LABEL_METİNKUTUSU") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() HTML_LABEL_METİNKUTUSU()
            ContextMenuStrip1.Items.Add("İLLER_SATIR_GRUPLU") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() İLLER_SATIR_GRUPLU()
            ContextMenuStrip1.Items.Add("COMBOBOX1_COMBOBOX2_ÇOK_SATIR_GRUPLU") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() COMBOBOX1_COMBOBOX2_ÇOK_SATIR_GRUPLU()
            ContextMenuStrip1.Items.Add("İLLER_SÜTUN_GRUPLU") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() İLLER_SÜTUN_GRUPLU()
            ContextMenuStrip1.Items.Add("COMBOBOX1_COMBOBOX2_ÇOK_SÜTUN_GRUPLU") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() COMBOBOX1_COMBOBOX2_ÇOK_SÜTUN_GRUPLU()
            ContextMenuStrip1.Items.Add("LİNKLER") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() LİNKLER()
            ContextMenuStrip1.Items.Add("HTML_LİNKLERİNİ_HAZIRLA_TANIM_LINK") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() HTML_LİNKLERİNİ_HAZIRLA_TANIM_LINK()
            ContextMenuStrip1.Items.Add("LİNKLER_HTML_CSS") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() LİNKLER_HTML_CSS()
            ' Converts whatever is currently in RichTextBox3. The two link-table entries above
            ' fill it with input in the layout this converter expects.
            ContextMenuStrip1.Items.Add("AÇILIR_MENÜ_HAZIRLAMA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() AÇILIR_MENÜ_HAZIRLAMA()
            ContextMenuStrip1.Items.Add("SÜTUN_SİL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() SÜTUN_SİL()
            ' Control.MousePosition is in screen coordinates, which this Show overload takes, so
            ' the menu opens under the cursor wherever the form sits.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Replaces RichTextBox3's text with a fixed reference table laid out for
    ''' AÇILIR_MENÜ_HAZIRLAMA. Each row holds up to two title/address pairs separated by tabs, with
    ''' HTML topics in the first pair and CSS topics in the second. Fed to the converter, this table
    ''' gives exactly two menus, because no row has a third pair.
    ''' </summary>
    Sub LİNKLER_HTML_CSS()
        Dim SB As New System.Text.StringBuilder
        ' The first row supplies the menu button labels, because the converter reads cell 0 of the
        ' first row of each column pair: here HTML and CSS Tutorial. Their address cells are
        ' empty, so neither title becomes a link itself.
        SB.AppendLine("HTML" & vbTab & vbTab & "CSS Tutorial" & vbTab)
        SB.AppendLine("HTML HOME" & vbTab & "https://www.w3schools.com/html/default.asp" & vbTab & "CSS HOME" & vbTab & "https://www.w3schools.com/css/default.asp")
        SB.AppendLine("HTML Introduction" & vbTab & "https://www.w3schools.com/html/html_intro.asp" & vbTab & "CSS Introduction" & vbTab & "https://www.w3schools.com/css/css_intro.asp")
        SB.AppendLine("HTML Editors" & vbTab & "https://www.w3schools.com/html/html_editors.asp" & vbTab & "CSS Syntax" & vbTab & "https://www.w3schools.com/css/css_syntax.asp")
        SB.AppendLine("HTML Basic" & vbTab & "https://www.w3schools.com/html/html_basic.asp" & vbTab & "CSS Selectors" & vbTab & "https://www.w3schools.com/css/css_selectors.asp")
        SB.AppendLine("HTML Elements" & vbTab & "https://www.w3schools.com/html/html_elements.asp" & vbTab & "CSS How To" & vbTab & "https://www.w3schools.com/css/css_howto.asp")
        SB.AppendLine("HTML Attributes" & vbTab & "https://www.w3schools.com/html/html_attributes.asp" & vbTab & "CSS Comments" & vbTab & "https://www.w3schools.com/css/css_comments.asp")
        SB.AppendLine("HTML Headings" & vbTab & "https://www.w3schools.com/html/html_headings.asp" & vbTab & "CSS Colors" & vbTab & "https://www.w3schools.com/css/css_colors.asp")
        SB.AppendLine("HTML Paragraphs" & vbTab & "https://www.w3schools.com/html/html_paragraphs.asp" & vbTab & "CSS Backgrounds" & vbTab & "https://www.w3schools.com/css/css_background.asp")
        SB.AppendLine("HTML Styles" & vbTab & "https://www.w3schools.com/html/html_styles.asp" & vbTab & "CSS Borders" & vbTab & "https://www.w3schools.com/css/css_border.asp")
        SB.AppendLine("HTML Formatting" & vbTab & "https://www.w3schools.com/html/html_formatting.asp" & vbTab & "CSS Margins" & vbTab & "https://www.w3schools.com/css/css_margin.asp")
        SB.AppendLine("HTML Quotations" & vbTab & "https://www.w3schools.com/html/html_quotation_elements.asp" & vbTab & "CSS Padding" & vbTab & "https://www.w3schools.com/css/css_padding.asp")
        SB.AppendLine("HTML Comments" & vbTab & "https://www.w3schools.com/html/html_comments.asp" & vbTab & "CSS Height/Width" & vbTab & "https://www.w3schools.com/css/css_dimension.asp")
        SB.AppendLine("HTML Colors" & vbTab & "https://www.w3schools.com/html/html_colors.asp" & vbTab & "CSS Box Model" & vbTab & "https://www.w3schools.com/css/css_boxmodel.asp")
        SB.AppendLine("HTML CSS" & vbTab & "https://www.w3schools.com/html/html_css.asp" & vbTab & "CSS Outline" & vbTab & "https://www.w3schools.com/css/css_outline.asp")
        SB.AppendLine("HTML Links" & vbTab & "https://www.w3schools.com/html/html_links.asp" & vbTab & "CSS Text" & vbTab & "https://www.w3schools.com/css/css_text.asp")
        SB.AppendLine("HTML Images" & vbTab & "https://www.w3schools.com/html/html_images.asp" & vbTab & "CSS Fonts" & vbTab & "https://www.w3schools.com/css/css_font.asp")
        SB.AppendLine("HTML Favicon" & vbTab & "https://www.w3schools.com/html/html_favicon.asp" & vbTab & "CSS Icons" & vbTab & "https://www.w3schools.com/css/css_icons.asp")
        SB.AppendLine("HTML Page Title" & vbTab & "https://www.w3schools.com/html/html_page_title.asp" & vbTab & "CSS Links" & vbTab & "https://www.w3schools.com/css/css_link.asp")
        SB.AppendLine("HTML Tables" & vbTab & "https://www.w3schools.com/html/html_tables.asp" & vbTab & "CSS Lists" & vbTab & "https://www.w3schools.com/css/css_list.asp")
        SB.AppendLine("HTML Lists" & vbTab & "https://www.w3schools.com/html/html_lists.asp" & vbTab & "CSS Tables" & vbTab & "https://www.w3schools.com/css/css_table.asp")
        SB.AppendLine("HTML Block & Inline" & vbTab & "https://www.w3schools.com/html/html_blocks.asp" & vbTab & "CSS Display" & vbTab & "https://www.w3schools.com/css/css_display_visibility.asp")
        SB.AppendLine("HTML Div" & vbTab & "https://www.w3schools.com/html/html_div.asp" & vbTab & "CSS Max-width" & vbTab & "https://www.w3schools.com/css/css_max-width.asp")
        SB.AppendLine("HTML Classes" & vbTab & "https://www.w3schools.com/html/html_classes.asp" & vbTab & "CSS Position" & vbTab & "https://www.w3schools.com/css/css_positioning.asp")
        SB.AppendLine("HTML Id" & vbTab & "https://www.w3schools.com/html/html_id.asp" & vbTab & "CSS Z-index" & vbTab & "https://www.w3schools.com/css/css_z-index.asp")
        SB.AppendLine("HTML Iframes" & vbTab & "https://www.w3schools.com/html/html_iframe.asp" & vbTab & "CSS Overflow" & vbTab & "https://www.w3schools.com/css/css_overflow.asp")
        SB.AppendLine("HTML JavaScript" & vbTab & "https://www.w3schools.com/html/html_scripts.asp" & vbTab & "CSS Float" & vbTab & "https://www.w3schools.com/css/css_float.asp")
        SB.AppendLine("HTML File Paths" & vbTab & "https://www.w3schools.com/html/html_filepaths.asp" & vbTab & "CSS Inline-block" & vbTab & "https://www.w3schools.com/css/css_inline-block.asp")
        SB.AppendLine("HTML Head" & vbTab & "https://www.w3schools.com/html/html_head.asp" & vbTab & "CSS Align" & vbTab & "https://www.w3schools.com/css/css_align.asp")
        SB.AppendLine("HTML Layout" & vbTab & "https://www.w3schools.com/html/html_layout.asp" & vbTab & "CSS Combinators" & vbTab & "https://www.w3schools.com/css/css_combinators.asp")
        SB.AppendLine("HTML Responsive" & vbTab & "https://www.w3schools.com/html/html_responsive.asp" & vbTab & "CSS Pseudo-class" & vbTab & "https://www.w3schools.com/css/css_pseudo_classes.asp")
        SB.AppendLine("HTML Computercode" & vbTab & "https://www.w3schools.com/html/html_computercode_elements.asp" & vbTab & "CSS Pseudo-element" & vbTab & "https://www.w3schools.com/css/css_pseudo_elements.asp")
        SB.AppendLine("HTML Semantics" & vbTab & "https://www.w3schools.com/html/html5_semantic_elements.asp" & vbTab & "CSS Opacity" & vbTab & "https://www.w3schools.com/css/css_image_transparency.asp")
        SB.AppendLine("HTML Style Guide" & vbTab & "https://www.w3schools.com/html/html5_syntax.asp" & vbTab & "CSS Navigation Bar" & vbTab & "https://www.w3schools.com/css/css_navbar.asp")
        SB.AppendLine("HTML Entities" & vbTab & "https://www.w3schools.com/html/html_entities.asp" & vbTab & "CSS Dropdowns" & vbTab & "https://www.w3schools.com/css/css_dropdowns.asp")
        SB.AppendLine("HTML Symbols" & vbTab & "https://www.w3schools.com/html/html_symbols.asp" & vbTab & "CSS Image Gallery" & vbTab & "https://www.w3schools.com/css/css_image_gallery.asp")
        SB.AppendLine("HTML Emojis" & vbTab & "https://www.w3schools.com/html/html_emojis.asp" & vbTab & "CSS Image Sprites" & vbTab & "https://www.w3schools.com/css/css_image_sprites.asp")
        SB.AppendLine("HTML Charsets" & vbTab & "https://www.w3schools.com/html/html_charset.asp" & vbTab & "CSS Attr Selectors" & vbTab & "https://www.w3schools.com/css/css_attribute_selectors.asp")
        SB.AppendLine("HTML URL Encode" & vbTab & "https://www.w3schools.com/html/html_urlencode.asp" & vbTab & "CSS Forms" & vbTab & "https://www.w3schools.com/css/css_form.asp")
        SB.AppendLine("HTML vs. XHTML" & vbTab & "https://www.w3schools.com/html/html_xhtml.asp" & vbTab & "CSS Counters" & vbTab & "https://www.w3schools.com/css/css_counters.asp")
        SB.AppendLine("HTML Forms" & vbTab & "https://www.w3schools.com/html/html_forms.asp" & vbTab & "CSS Website Layout" & vbTab & "https://www.w3schools.com/css/css_website_layout.asp")
        SB.AppendLine("HTML Form Attributes" & vbTab & "https://www.w3schools.com/html/html_forms_attributes.asp" & vbTab & "CSS Units" & vbTab & "https://www.w3schools.com/css/css_units.asp")
        SB.AppendLine("HTML Form Elements" & vbTab & "https://www.w3schools.com/html/html_form_elements.asp" & vbTab & "CSS Specificity" & vbTab & "https://www.w3schools.com/css/css_specificity.asp")
        SB.AppendLine("HTML Input Types" & vbTab & "https://www.w3schools.com/html/html_form_input_types.asp" & vbTab & "CSS !important" & vbTab & "https://www.w3schools.com/css/css_important.asp")
        SB.AppendLine("HTML Input Attributes" & vbTab & "https://www.w3schools.com/html/html_form_attributes.asp" & vbTab & "CSS Math Functions" & vbTab & "https://www.w3schools.com/css/css_math_functions.asp")
        ' A title with an empty address cell, such as CSS Advanced here, acts as a section
        ' heading. It keeps the row's four-cell shape, but the converter drops it as a link
        ' because its address contains no http.
        SB.AppendLine("Input Form Attributes" & vbTab & "https://www.w3schools.com/html/html_form_attributes_form.asp" & vbTab & "CSS Advanced" & vbTab)
        SB.AppendLine("HTML Canvas" & vbTab & "https://www.w3schools.com/html/html5_canvas.asp" & vbTab & "CSS Rounded Corners" & vbTab & "https://www.w3schools.com/css/css3_borders.asp")
        SB.AppendLine("HTML SVG" & vbTab & "https://www.w3schools.com/html/html5_svg.asp" & vbTab & "CSS Border Images" & vbTab & "https://www.w3schools.com/css/css3_border_images.asp")
        SB.AppendLine("HTML Media" & vbTab & "https://www.w3schools.com/html/html_media.asp" & vbTab & "CSS Backgrounds" & vbTab & "https://www.w3schools.com/css/css3_backgrounds.asp")
        SB.AppendLine("HTML Video" & vbTab & "https://www.w3schools.com/html/html5_video.asp" & vbTab & "CSS Colors" & vbTab & "https://www.w3schools.com/css/css3_colors.asp")
        SB.AppendLine("HTML Audio" & vbTab & "https://www.w3schools.com/html/html5_audio.asp" & vbTab & "CSS Color Keywords" & vbTab & "https://www.w3schools.com/css/css_colors_keywords.asp")
        SB.AppendLine("HTML Plug-ins" & vbTab & "https://www.w3schools.com/html/html_object.asp" & vbTab & "CSS Gradients" & vbTab & "https://www.w3schools.com/css/css3_gradients.asp")
        SB.AppendLine("HTML YouTube" & vbTab & "https://www.w3schools.com/html/html_youtube.asp" & vbTab & "CSS Shadows" & vbTab & "https://www.w3schools.com/css/css3_shadows.asp")
        SB.AppendLine("HTML Geolocation" & vbTab & "https://www.w3schools.com/html/html5_geolocation.asp" & vbTab & "CSS Text Effects" & vbTab & "https://www.w3schools.com/css/css3_text_effects.asp")
        SB.AppendLine("HTML Drag/Drop" & vbTab & "https://www.w3schools.com/html/html5_draganddrop.asp" & vbTab & "CSS Web Fonts" & vbTab & "https://www.w3schools.com/css/css3_fonts.asp")
        SB.AppendLine("HTML Web Storage" & vbTab & "https://www.w3schools.com/html/html5_webstorage.asp" & vbTab & "CSS 2D Transforms" & vbTab & "https://www.w3schools.com/css/css3_2dtransforms.asp")
        SB.AppendLine("HTML Web Workers" & vbTab & "https://www.w3schools.com/html/html5_webworkers.asp" & vbTab & "CSS 3D Transforms" & vbTab & "https://www.w3schools.com/css/css3_3dtransforms.asp")
        SB.AppendLine("HTML SSE" & vbTab & "https://www.w3schools.com/html/html5_serversentevents.asp" & vbTab & "CSS Transitions" & vbTab & "https://www.w3schools.com/css/css3_transitions.asp")
        SB.AppendLine("HTML Examples" & vbTab & "https://www.w3schools.com/html/html_examples.asp" & vbTab & "CSS Animations" & vbTab & "https://www.w3schools.com/css/css3_animations.asp")
        SB.AppendLine("HTML Editor" & vbTab & "https://www.w3schools.com/html/html_editor.asp" & vbTab & "CSS Tooltips" & vbTab & "https://www.w3schools.com/css/css_tooltip.asp")
        SB.AppendLine("HTML Quiz" & vbTab & "https://www.w3schools.com/html/html_quiz.asp" & vbTab & "CSS Style Images" & vbTab & "https://www.w3schools.com/css/css3_images.asp")
        SB.AppendLine("HTML Exercises" & vbTab & "https://www.w3schools.com/html/html_exercises.asp" & vbTab & "CSS Image Reflection" & vbTab & "https://www.w3schools.com/css/css3_image_reflection.asp")
        SB.AppendLine("HTML Website" & vbTab & "https://www.w3schools.com/html/html_website.asp" & vbTab & "CSS object-fit" & vbTab & "https://www.w3schools.com/css/css3_object-fit.asp")
        SB.AppendLine("HTML Interview Prep" & vbTab & "https://www.w3schools.com/html/html_interview_prep.asp" & vbTab & "CSS object-position" & vbTab & "https://www.w3schools.com/css/css3_object-position.asp")
        SB.AppendLine("HTML Bootcamp" & vbTab & "https://www.w3schools.com/html/html_bootcamp.asp" & vbTab & "CSS Masking" & vbTab & "https://www.w3schools.com/css/css3_masking.asp")
        SB.AppendLine("HTML Certificate" & vbTab & "https://www.w3schools.com/html/html_exam.asp" & vbTab & "CSS Buttons" & vbTab & "https://www.w3schools.com/css/css3_buttons.asp")
        SB.AppendLine("HTML Summary" & vbTab & "https://www.w3schools.com/html/html_summary.asp" & vbTab & "CSS Pagination" & vbTab & "https://www.w3schools.com/css/css3_pagination.asp")
        SB.AppendLine("HTML Accessibility" & vbTab & "https://www.w3schools.com/html/html_accessibility.asp" & vbTab & "CSS Multiple Columns" & vbTab & "https://www.w3schools.com/css/css3_multiple_columns.asp")
        SB.AppendLine("HTML Tag List" & vbTab & "https://www.w3schools.com/tags/default.asp" & vbTab & "CSS User Interface" & vbTab & "https://www.w3schools.com/css/css3_user_interface.asp")
        SB.AppendLine("HTML Attributes" & vbTab & "https://www.w3schools.com/tags/ref_attributes.asp" & vbTab & "CSS Variables" & vbTab & "https://www.w3schools.com/css/css3_variables.asp")
        SB.AppendLine("HTML Global Attributes" & vbTab & "https://www.w3schools.com/tags/ref_standardattributes.asp" & vbTab & "CSS Box Sizing" & vbTab & "https://www.w3schools.com/css/css3_box-sizing.asp")
        SB.AppendLine("HTML Browser Support" & vbTab & "https://www.w3schools.com/tags/ref_html_browsersupport.asp" & vbTab & "CSS Media Queries" & vbTab & "https://www.w3schools.com/css/css3_mediaqueries.asp")
        SB.AppendLine("HTML Events" & vbTab & "https://www.w3schools.com/tags/ref_eventattributes.asp" & vbTab & "CSS MQ Examples" & vbTab & "https://www.w3schools.com/css/css3_mediaqueries_ex.asp")
        SB.AppendLine("HTML Colors" & vbTab & "https://www.w3schools.com/tags/ref_colornames.asp" & vbTab & "CSS Flexbox" & vbTab & "https://www.w3schools.com/css/css3_flexbox.asp")
        SB.AppendLine("HTML Canvas" & vbTab & "https://www.w3schools.com/tags/ref_canvas.asp" & vbTab & "CSS Responsive" & vbTab)
        SB.AppendLine("HTML Audio/Video" & vbTab & "https://www.w3schools.com/tags/ref_av_dom.asp" & vbTab & "RWD Intro" & vbTab & "https://www.w3schools.com/css/css_rwd_intro.asp")
        SB.AppendLine("HTML Doctypes" & vbTab & "https://www.w3schools.com/tags/ref_html_dtd.asp" & vbTab & "RWD Viewport" & vbTab & "https://www.w3schools.com/css/css_rwd_viewport.asp")
        SB.AppendLine("HTML Character Sets" & vbTab & "https://www.w3schools.com/tags/ref_charactersets.asp" & vbTab & "RWD Grid View" & vbTab & "https://www.w3schools.com/css/css_rwd_grid.asp")
        SB.AppendLine("HTML URL Encode" & vbTab & "https://www.w3schools.com/tags/ref_urlencode.asp" & vbTab & "RWD Media Queries" & vbTab & "https://www.w3schools.com/css/css_rwd_mediaqueries.asp")
        SB.AppendLine("HTML Lang Codes" & vbTab & "https://www.w3schools.com/tags/ref_language_codes.asp" & vbTab & "RWD Images" & vbTab & "https://www.w3schools.com/css/css_rwd_images.asp")
        SB.AppendLine("HTTP Messages" & vbTab & "target=_top>HTTP Messages</A>" & vbTab & "RWD Videos" & vbTab & "https://www.w3schools.com/css/css_rwd_videos.asp")
        SB.AppendLine("HTTP Methods" & vbTab & "target=_top>HTTP Methods</A>" & vbTab & "RWD Frameworks" & vbTab & "https://www.w3schools.com/css/css_rwd_frameworks.asp")
        SB.AppendLine("PX to EM Converter" & vbTab & "https://www.w3schools.com/tags/ref_pxtoemconversion.asp" & vbTab & "RWD Templates" & vbTab & "https://www.w3schools.com/css/css_rwd_templates.asp")
        SB.AppendLine("Keyboard Shortcuts" & vbTab & "https://www.w3schools.com/tags/ref_keyboardshortcuts.asp" & vbTab & "CSS Grid" & vbTab)
        ' From here the first pair is two empty cells. The row still feeds the CSS column pair,
        ' while the converter's http test skips its empty HTML pair. Removing the two leading tabs
        ' would shift these entries into the HTML menu.
        SB.AppendLine(vbTab & vbTab & "Grid Intro" & vbTab & "https://www.w3schools.com/css/css_grid.asp")
        SB.AppendLine(vbTab & vbTab & "Grid Container" & vbTab & "https://www.w3schools.com/css/css_grid_container.asp")
        SB.AppendLine(vbTab & vbTab & "Grid Item" & vbTab & "https://www.w3schools.com/css/css_grid_item.asp")
        SB.AppendLine(vbTab & vbTab & "CSS SASS" & vbTab)
        SB.AppendLine(vbTab & vbTab & "SASS Tutorial" & vbTab & "https://www.w3schools.com/sass/default.php")
        SB.AppendLine(vbTab & vbTab & "CSS Examples" & vbTab & "https://www.w3schools.com/css/css_examples.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Templates" & vbTab & "https://www.w3schools.com/css/css_templates.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Examples" & vbTab)
        SB.AppendLine(vbTab & vbTab & "CSS Editor" & vbTab & "https://www.w3schools.com/css/css_editor.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Snippets" & vbTab & "https://www.w3schools.com/css/css_snippets.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Quiz" & vbTab & "https://www.w3schools.com/css/css_quiz.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Exercises" & vbTab & "https://www.w3schools.com/css/css_exercises.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Website" & vbTab & "https://www.w3schools.com/css/css_website.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Interview Prep" & vbTab & "https://www.w3schools.com/css/css_interview_prep.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Bootcamp" & vbTab & "https://www.w3schools.com/css/css_bootcamp.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Certificate" & vbTab & "https://www.w3schools.com/css/css_exam.asp")
        SB.AppendLine(vbTab & vbTab & "CSS References" & vbTab)
        SB.AppendLine(vbTab & vbTab & "CSS Reference" & vbTab & "https://www.w3schools.com/cssref/default.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Selectors" & vbTab & "https://www.w3schools.com/cssref/css_selectors.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Functions" & vbTab & "https://www.w3schools.com/cssref/css_functions.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Reference Aural" & vbTab & "https://www.w3schools.com/cssref/css_ref_aural.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Web Safe Fonts" & vbTab & "https://www.w3schools.com/cssref/css_websafe_fonts.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Animatable" & vbTab & "https://www.w3schools.com/cssref/css_animatable.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Units" & vbTab & "https://www.w3schools.com/cssref/css_units.asp")
        SB.AppendLine(vbTab & vbTab & "CSS PX-EM Converter" & vbTab & "https://www.w3schools.com/cssref/css_pxtoemconversion.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Colors" & vbTab & "https://www.w3schools.com/cssref/css_colors.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Color Values" & vbTab & "https://www.w3schools.com/cssref/css_colors_legal.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Default Values" & vbTab & "https://www.w3schools.com/cssref/css_default_values.asp")
        SB.AppendLine(vbTab & vbTab & "CSS Browser Support" & vbTab & "https://www.w3schools.com/cssref/css3_browsersupport.asp")

        ' Assigning Text replaces any previous content rather than appending to it. The final
        ' AppendLine leaves a trailing empty line, which the converter ignores because it splits
        ' into a single cell.
        RichTextBox3.Text = SB.ToString
    End Sub
    ''' <summary>
    ''' Builds the drop-down menu page from RichTextBox3 in two passes. It first collects every line
    ''' with at least two tab-separated cells. It then slices those rows into column pairs (cells 0
    ''' and 1, then 2 and 3, and so on), and each pair list becomes one menu.
    ''' </summary>
    Sub AÇILIR_MENÜ_HAZIRLAMA()
        ' ARR1 holds one cell list per kept line. ARR2 is scratch space for the current line or
        ' the current column pair. ARR3 collects the finished column-pair groups in column order.
        Dim ARR1 As New ArrayList
        Dim ARR2 As New ArrayList
        Dim ARR3 As New ArrayList
        Dim SB As New System.Text.StringBuilder
        ' RichTextBox.Lines splits on line breaks, so each line is one table row. The rest of the
        ' method assumes the tab-separated layout written by the two link-table routines.
        For Each b In RichTextBox3.Lines
            ' Every double quote is doubled before splitting, so a quote in a title or address
            ' appears twice in the generated HTML.
            Dim b2 = Replace(b, Chr(34), Chr(34) & Chr(34))
            ' A fresh list is needed for each line because ARR1 keeps a reference to it. Reusing
            ' one list would make every stored row the same object.
            ARR2 = New ArrayList
            ARR2.AddRange(Split(b2, vbTab))
            ' Lines with fewer than two cells, such as blank lines, cannot hold a title and an
            ' address, so they are dropped. Example: the line HTML, tab, tab, CSS Tutorial, tab
            ' splits into four cells (HTML, empty, CSS Tutorial, empty) and is kept.
            If ARR2.Count >= 2 Then ARR1.Add(ARR2)
        Next
        ' SayacN is the index of the title cell in the column pair being sliced. The address is
        ' the cell right after it.
        Dim SayacN As Integer = 0
        Do
            ARR2 = New ArrayList
            For Each GX As ArrayList In ARR1
                ' A row joins the current pair only if it has the address cell at SayacN + 1. With
                ' SayacN = 2, a four-cell row qualifies (its last index is 3) but a two-cell row
                ' does not, so short rows drop out of later menus.
                If GX.Count - 1 >= SayacN + 1 Then
                    ' Each pair is stored as a two-element list, title first and address second.
                    ' The markup loop below indexes the pairs the same way.
                    ARR2.Add(New ArrayList({GX(SayacN), GX(SayacN + 1)}))
                End If
            Next
            ' A column pair needs at least two rows to become a menu. When fewer rows qualify, the
            ' loop ends, so later columns are never examined even if some rows have them. For
            ' example, a table where only one row reaches cells 4 and 5 stops before that pair.
            If ARR2.Count >= 2 Then
                ARR3.Add(ARR2)
            Else
                Exit Do
            End If
            SayacN = SayacN + 2
            ' Limits the step counter: SayacN takes at most the values 0, 2, …, 998, so no more
            ' than 500 menus are built whatever the input.
            If SayacN > 999 Then Exit Do
        Loop

        ' Fixed page header and style sheet. The class names MENULER, MENULER-content and BTN1
        ' written here must match the ones written in the markup loop below.
        SB.AppendLine("<!DOCTYPE html>")
        SB.AppendLine("<html>")
        SB.AppendLine("")
        SB.AppendLine("<style>")
        SB.AppendLine("")
        SB.AppendLine(".MENULER {")
        SB.AppendLine("position: relative;")
        SB.AppendLine("display: inline-block;")
        SB.AppendLine("}")
        SB.AppendLine("")
        SB.AppendLine(".MENULER-content {")
        ' The link panel is hidden by default and shown only by the hover rule further down.
        ' Absolute positioning lets it overlap the content below the button instead of pushing
        ' that content down.
        SB.AppendLine("display: none;")
        SB.AppendLine("position: absolute;")
        SB.AppendLine("background-color:WhiteSmoke;")
        SB.AppendLine("min-width: 160px;")
        SB.AppendLine("}")
        SB.AppendLine("")
        SB.AppendLine(".MENULER-content a {")
        SB.AppendLine("color: black;")
        SB.AppendLine("padding: 12px 16px;")
        SB.AppendLine("text-decoration: none;")
        SB.AppendLine("display: block;")
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Hovering over a menu's outer div shows its panel and recolours its button. Because the
        ' rule is on the container, the panel stays open while the pointer moves from the button
        ' onto the links.
        SB.AppendLine(".MENULER:hover .MENULER-content {display: block;}")
        SB.AppendLine(".MENULER:hover .BTN1{background-color:BLUE;}")
        SB.AppendLine(".MENULER-content a:hover{background-color:SkyBlue;}")
        SB.AppendLine("")

        SB.AppendLine(".BTN1 {")
        SB.AppendLine("background-color:Coral;")
        SB.AppendLine("color: white;")
        SB.AppendLine("padding: 16px;")
        SB.AppendLine("font-size: 16px;")
        SB.AppendLine("border: none;")
        SB.AppendLine("}")
        SB.AppendLine("</style>")
        SB.AppendLine("")
        SB.AppendLine("")
        ' Each column-pair group becomes one inline-block div holding a button and a hidden link
        ' panel, so the menus sit side by side in column order.
        For Each C As ArrayList In ARR3
            SB.AppendLine("<div class=" & Chr(34) & "MENULER" & Chr(34) & ">")
            ' The button label is the title cell of the group's first row. C(0)(0) is late-bound
            ' indexing on Object, so this line relies on Option Strict being off. The group is
            ' never empty, because it was kept only with two or more pairs.
            SB.AppendLine("<button class=" & Chr(34) & "BTN1" & Chr(34) & ">" & C(0)(0) & "</button>")
            SB.AppendLine("<div class=" & Chr(34) & "MENULER-content" & Chr(34) & ">")
            For Each Ci As ArrayList In C
                ' Only pairs whose address contains http in any letter case become links. A
                ' heading with an empty address, or an empty pair from a shorter column, is
                ' skipped. The test matches http anywhere in the cell, not only at its start.
                If InStr(LCase(Ci(1)), "http") > 0 Then
                    ' Title and address are inserted into the markup exactly as they stand in the
                    ' cell, and a space follows the title inside the link text.
                    SB.AppendLine("<a href=" & Chr(34) & Ci(1) & Chr(34) & ">" & Ci(0) & " </a>")
                End If
            Next
            SB.AppendLine("</div>")
            SB.AppendLine("</div>")
        Next
        SB.AppendLine("")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")

        ' The page goes to RichTextBox4 for viewing and to the clipboard for pasting elsewhere.
        ' RichTextBox3 is left untouched, so the conversion can be rerun after edits.
        RichTextBox4.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Replaces RichTextBox3's text with a short two-column list of titles and addresses. Passed to
    ''' AÇILIR_MENÜ_HAZIRLAMA, it yields a single menu: the only column pair has four rows, the
    ''' button takes the first row's title, and all four rows become links because every address
    ''' contains http.
    ''' </summary>
    Sub LİNKLER()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Google" & vbTab & "http://www.google.com.tr/")
        SB.AppendLine("WOS" & vbTab & "https://www.webofscience.com/wos/woscc/basic-search")
        SB.AppendLine("ScienceDirect" & vbTab & "http://www.sciencedirect.com/")
        SB.AppendLine("Google Akademik" & vbTab & "http://scholar.google.com.tr/")
        RichTextBox3.Text = SB.ToString
    End Sub

End Class
