Imports System.Data.SqlClient
Imports System.Data.OleDb


Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the command named by the selected item of a command list box. The item text is the
    ''' command key, so each list entry must match one of the strings below character for character.
    ''' Commands that do not exit early end by inserting RichTextBox1's text into RichTextBox2.
    ''' </summary>
    Public Sub KOMUTÇALIŞTIR(sender As System.Windows.Forms.ListBox)
        ' With no item selected, sender.Text cannot name a command, so nothing runs and nothing is
        ' inserted.
        If sender.SelectedIndex = -1 Then Exit Sub
        ' K1 runs on every dispatch, before any command, even though only the selected command's
        ' work follows.
        Dim K123 As System.Collections.ArrayList = K1()

        ' For a ListBox, Text is the text of the selected item, so the whole item string is
        ' matched, including any punctuation or quotes.
        Select Case sender.Text

            ' The four export commands sit outside Case Else, so they never reach the insert into
            ' RichTextBox2 at the end.
            Case "KAYDET_ASP"
                ' The item "KAYDET_ASP" calls KAYDET_ASP2, so the item text and the method name
                ' differ by the trailing 2. This Case string is the only link between them, so
                ' renaming either side means changing this line.
                KAYDET_ASP2()
            ' The PHP export works the same way as the ASP one: "KAYDET_PHP" calls KAYDET_PHP2,
            ' and control leaves Select Case as soon as that method returns.
            Case "KAYDET_PHP"
                KAYDET_PHP2()
            Case "KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_PHP_FORMATINDA"
                KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_PHP_FORMATINDA()
            ' A list entry that misses one of these export cases still does something. In Case
            ' Else it matches none of the checks and reaches the insert, so RichTextBox1 gets
            ' pasted into RichTextBox2 and no export runs.
            Case "KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_ASP_FORMATINDA"
                ' The long directory names are matched whole. A shorter entry such as "KAYDET_PHP"
                ' runs the single-file export above, not either directory export.
                KAYDET_DİZİNDEKİ_HTML_DOSYALARINI_ASP_FORMATINDA()
            ' Every command in this branch that lacks an Exit Sub falls through to the insert at
            ' the bottom. Text that matches none of the checks also reaches the insert, which then
            ' pastes whatever RichTextBox1 currently holds.
            Case Else
                '-----------------------------------------------------------------------------
                If sender.Text = "HTML_YENİ" Then HTML_YENİ()
                ' This group ends with Exit Sub, so these commands skip the insert and RENKLE2.
                ' Adding a command here without Exit Sub would paste RichTextBox1 into
                ' RichTextBox2 after it runs.
                If sender.Text = "YAPIŞTIR" Then YAPIŞTIR() : Exit Sub
                ' HTML_YENİ, tested just above, has no Exit Sub. After it runs, control passes
                ' through these checks without a match and ends at the insert, like the other
                ' fall-through commands.
                If sender.Text = "ÖN_İZLEME" Then ÖN_İZLEME() : Exit Sub
                ' Once a check in this group matches, Exit Sub skips every later test. The order
                ' inside the group therefore matters only if two checks share the same text.
                If sender.Text = "OPEN" Then OPEN() : Exit Sub
                If sender.Text = "SAVE_AS" Then SAVE_AS() : Exit Sub
                ' The item "TEMİZLE" calls TEMİZLE2, so here too the method name is not the item
                ' text. This line is the only place that maps one to the other.
                If sender.Text = "TEMİZLE" Then TEMİZLE2() : Exit Sub
                If sender.Text = "HTML_DEFAULT" Then HTML_DEFAULT() : Exit Sub
                ' For the page-building commands in this group, Exit Sub skips both the insert and
                ' RENKLE2. RichTextBox2 ends up holding only what the called method itself put
                ' there.
                If sender.Text = "ANKET_SAYFASI_HAZIRLA" Then ANKET_SAYFASI_HAZIRLA() : Exit Sub
                If sender.Text = "HTML_ÖRNEK_MBO_BAŞVURU" Then HTML_ÖRNEK_MBO_BAŞVURU() : Exit Sub
                If sender.Text = "TEST_SINAVI_SAYFASI_HAZIRLA" Then TEST_SINAVI_SAYFASI_HAZIRLA() : Exit Sub
                If sender.Text = "FORM_SAYFASI_HAZIRLAMA" Then FORM_SAYFASI_HAZIRLAMA() : Exit Sub
                ' HTML_P_LEFT_CENTER_RIGHT is the last check that exits early. The checks from the
                ' next group onward fall through to the insert.
                If sender.Text = "HTML_P_LEFT_CENTER_RIGHT" Then HTML_P_LEFT_CENTER_RIGHT() : Exit Sub
                '-----------------------------------------------------------------------------
                If sender.Text = "ACTIVE_adobe_flash_movie" Then ACTIVE_adobe_flash_movie()
                ' These checks have no Exit Sub, so they do not stop the chain. After the matching
                ' method runs, the remaining checks are still tested, and control reaches the
                ' insert at the bottom. Two items with the same text would run both methods.
                If sender.Text = "ACTIVE_aplet" Then ACTIVE_aplet()
                ' "ACTIVE_aplet" here and "ACTIVE_javaaplet" two lines down are separate items
                ' with separate methods. Each comparison is on the whole string, so neither item
                ' triggers the other.
                If sender.Text = "ACTIVE_audio" Then ACTIVE_audio()
                If sender.Text = "ACTIVE_embedded_alternatif" Then ACTIVE_embedded_alternatif()
                If sender.Text = "ACTIVE_javaaplet" Then ACTIVE_javaaplet()
                If sender.Text = "ACTIVE_media" Then ACTIVE_media()
                If sender.Text = "ACTIVE_silver_light" Then ACTIVE_silver_light()
                ' Every If is tested in turn, so a command from this group still goes through all
                ' the comparisons below it before the insert is reached. That is roughly two
                ' hundred more string tests, though no other method runs unless its text also
                ' matches.
                If sender.Text = "ACTIVE_video" Then ACTIVE_video()
                If sender.Text = "ACTIVE_windows_media" Then ACTIVE_windows_media()
                If sender.Text = "ACTIVE_youtube_video" Then ACTIVE_youtube_video()
                '-----------------------------------------------------------------------------
                If sender.Text = "FORM_button" Then FORM_button()
                ' sender.Text is read again on every If. If a called method changed the list's
                ' selection, later checks would compare against the new item text and could run a
                ' second command in the same dispatch.
                If sender.Text = "FORM_checkbox" Then FORM_checkbox()
                If sender.Text = "FORM_combobox" Then FORM_combobox()
                If sender.Text = "FORM_command" Then FORM_command()
                If sender.Text = "FORM_data_list" Then FORM_data_list()
                If sender.Text = "FORM_eventsource" Then FORM_eventsource()
                If sender.Text = "FORM_fileupload" Then FORM_fileupload()
                ' "FORM_form" here and "HTML_form" further down are distinct items calling
                ' distinct methods. Only the full item text decides which one runs.
                If sender.Text = "FORM_form" Then FORM_form()
                If sender.Text = "FORM_groupbox" Then FORM_groupbox()
                If sender.Text = "FORM_hidden_control" Then FORM_hidden_control()
                If sender.Text = "FORM_legend" Then FORM_legend()
                If sender.Text = "FORM_list_item" Then FORM_list_item()
                If sender.Text = "FORM_listbox" Then FORM_listbox()
                ' Item texts mix letter case, as "FORM_PasswordBox" sits next to "FORM_listbox".
                ' Under VB's default binary comparison the list entry must match the case exactly.
                ' Otherwise the check fails and only the insert happens.
                If sender.Text = "FORM_PasswordBox" Then FORM_PasswordBox()
                If sender.Text = "FORM_picturebutton" Then FORM_picturebutton()
                If sender.Text = "FORM_progress_indicator" Then FORM_progress_indicator()
                If sender.Text = "FORM_radioButton" Then FORM_radioButton()
                If sender.Text = "FORM_resetbutton" Then FORM_resetbutton()
                If sender.Text = "FORM_submitbutton" Then FORM_submitbutton()
                If sender.Text = "FORM_textarea" Then FORM_textarea()
                ' Once FORM_TextBox returns, control reaches the insert. Assigning SelectedText
                ' puts RichTextBox1's text at RichTextBox2's caret and replaces any text selected
                ' there.
                If sender.Text = "FORM_TextBox" Then FORM_TextBox()
                '-----------------------------------------------------------------------------
                If sender.Text = "FORMAT_bold" Then FORMAT_bold()
                If sender.Text = "FORMAT_center" Then FORMAT_center()
                If sender.Text = "FORMAT_emphasis" Then FORMAT_emphasis()
                If sender.Text = "FORMAT_fixed_character_size" Then FORMAT_fixed_character_size()
                ' The spelling "fonface" is part of the key. A list entry spelled "fontface" would
                ' match none of these three checks.
                If sender.Text = "FORMAT_fonface_ARIAL" Then FORMAT_fonface_ARIAL()
                If sender.Text = "FORMAT_fonface_COURIER_NEW" Then FORMAT_fonface_COURIER_NEW()
                If sender.Text = "FORMAT_fonface_VERDANA_ARIAL_HELVETICA" Then FORMAT_fonface_VERDANA_ARIAL_HELVETICA()
                If sender.Text = "FORMAT_fontsize" Then FORMAT_fontsize()
                ' The heading checks for h1 to h6 are separate equality tests. "FORMAT_head_h1"
                ' triggers only FORMAT_head_h1, never a method whose name merely begins the same
                ' way.
                If sender.Text = "FORMAT_head_h1" Then FORMAT_head_h1()
                If sender.Text = "FORMAT_head_h2" Then FORMAT_head_h2()
                If sender.Text = "FORMAT_head_h3" Then FORMAT_head_h3()
                If sender.Text = "FORMAT_head_h4" Then FORMAT_head_h4()
                If sender.Text = "FORMAT_head_h5" Then FORMAT_head_h5()
                If sender.Text = "FORMAT_head_h6" Then FORMAT_head_h6()
                If sender.Text = "FORMAT_italic" Then FORMAT_italic()
                If sender.Text = "FORMAT_justify" Then FORMAT_justify()
                If sender.Text = "FORMAT_marked_text" Then FORMAT_marked_text()
                If sender.Text = "FORMAT_quote" Then FORMAT_quote()
                If sender.Text = "FORMAT_right" Then FORMAT_right()
                If sender.Text = "FORMAT_strong" Then FORMAT_strong()
                If sender.Text = "FORMAT_struck_through" Then FORMAT_struck_through()
                If sender.Text = "FORMAT_subscript" Then FORMAT_subscript()
                If sender.Text = "FORMAT_superscript" Then FORMAT_superscript()
                ' Within a group, placement does not change which method runs, as long as every
                ' item text stays unique.
                If sender.Text = "FORMAT_underline" Then FORMAT_underline()
                '-----------------------------------------------------------------------------
                If sender.Text = "FRAMESET_frame_alternative" Then FRAMESET_frame_alternative()
                If sender.Text = "FRAMESET_frame_footer" Then FRAMESET_frame_footer()
                If sender.Text = "FRAMESET_frame_left_right" Then FRAMESET_frame_left_right()
                If sender.Text = "FRAMESET_frame_left" Then FRAMESET_frame_left()
                If sender.Text = "FRAMESET_frame_right" Then FRAMESET_frame_right()
                If sender.Text = "FRAMESET_frame_top_footer" Then FRAMESET_frame_top_footer()
                If sender.Text = "FRAMESET_frame_top_full_left_full_right" Then FRAMESET_frame_top_full_left_full_right()
                If sender.Text = "FRAMESET_frame_top_full_left" Then FRAMESET_frame_top_full_left()
                If sender.Text = "FRAMESET_frame_top_full_right" Then FRAMESET_frame_top_full_right()
                If sender.Text = "FRAMESET_frame_top_left_right" Then FRAMESET_frame_top_left_right()
                If sender.Text = "FRAMESET_frame_top_left" Then FRAMESET_frame_top_left()
                If sender.Text = "FRAMESET_frame_top_right" Then FRAMESET_frame_top_right()
                If sender.Text = "FRAMESET_frame_top" Then FRAMESET_frame_top()
                ' "FRAMESET_frame" is tested after longer names that begin with it, such as
                ' "FRAMESET_frame_top". Each test is exact equality, so "FRAMESET_frame_top" runs
                ' only FRAMESET_frame_top and never FRAMESET_frame.
                If sender.Text = "FRAMESET_frame" Then FRAMESET_frame()
                If sender.Text = "FRAMESET_internal_frame" Then FRAMESET_internal_frame()
                '-----------------------------------------------------------------------------
                If sender.Text = "HTML_ÖRNEK_WEB_KAYDET_INDEX_UST_SOL_SAG" Then HTML_ÖRNEK_WEB_KAYDET_INDEX_UST_SOL_SAG()
                ' The short lowercase items "index", "oz", "sag", "sol" and "ust" are matched
                ' exactly. Under binary comparison, "Index" would match nothing and fall to a bare
                ' insert.
                If sender.Text = "index" Then index()
                If sender.Text = "oz" Then oz()
                If sender.Text = "sag" Then sag()
                If sender.Text = "sol" Then sol()
                If sender.Text = "ust" Then ust()
                ' The item text "HTML" runs iw. Renaming either the list entry or this string
                ' breaks the link, because nothing else ties them together.
                If sender.Text = "HTML" Then iw()
                If sender.Text = "HTML_form" Then HTML_form()

                If sender.Text = "HTML_label_and_textbox" Then HTML_label_and_textbox()
                If sender.Text = "HTML_button_reset" Then HTML_button_reset()
                If sender.Text = "HTML_button_submit" Then HTML_button_submit()
                If sender.Text = "HTML_test_sorusu" Then HTML_test_sorusu()
                If sender.Text = "HTML_anket_sorusu" Then HTML_anket_sorusu()
                If sender.Text = "HTML_page_break_before" Then HTML_page_break_before()
                If sender.Text = "HTML_a_p_default_format" Then HTML_a_p_default_format()
                If sender.Text = "HTML_paraghraf_formatted" Then HTML_paraghraf_formatted()
                If sender.Text = "HTML_ÖRNEK_GÖREVLENDİRME_SAYFASI" Then HTML_ÖRNEK_GÖREVLENDİRME_SAYFASI()
                If sender.Text = "HTML_ÖRNEK_SBE_BAŞVURU_FORMU" Then HTML_ÖRNEK_SBE_BAŞVURU_FORMU()
                ' The five hyperlink items differ only in their target suffix, and each calls its
                ' own method. A typo in the suffix produces only the insert of whatever
                ' RichTextBox1 currently holds.
                If sender.Text = "HTML_hyperlink_target_blank" Then HTML_hyperlink_target_blank()
                If sender.Text = "HTML_hyperlink_target_new" Then HTML_hyperlink_target_new()
                If sender.Text = "HTML_hyperlink_target_self" Then HTML_hyperlink_target_self()
                If sender.Text = "HTML_hyperlink_target_parent" Then HTML_hyperlink_target_parent()
                If sender.Text = "HTML_hyperlink_target_top" Then HTML_hyperlink_target_top()
                ' This command switches TabControl1 to its second tab, index 1, and exits before
                ' the insert, so its output is not pasted into RichTextBox2.
                If sender.Text = "HTML_STYLE_ÖRNEKLERİ" Then HTML_STYLE_ÖRNEKLERİ() : TabControl1.SelectedIndex = 1 : Exit Sub

                ' "HTML_combobox" must match exactly. The longer "HTML_combobox_..." items further
                ' down run their own methods, not this one.
                If sender.Text = "HTML_combobox" Then HTML_combobox()

                If sender.Text = "HTML_label" Then HTML_label()
                If sender.Text = "HTML_listbox" Then HTML_listbox()
                If sender.Text = "HTML_textbox" Then HTML_textbox()
                If sender.Text = "JAVASCRIPT_javascript_alternative" Then JAVASCRIPT_javascript_alternative()
                If sender.Text = "JAVASCRIPT_javascript_tag" Then JAVASCRIPT_javascript_tag()
                ' The list items keep the spellings "defination" and "Enumaration". Correcting the
                ' spelling in the list without changing these strings would break the match.
                If sender.Text = "LIST_defination_list" Then LIST_defination_list()
                If sender.Text = "LIST_defination_term" Then LIST_defination_term()
                If sender.Text = "LIST_defination_text" Then LIST_defination_text()
                If sender.Text = "LIST_list_Enumaration" Then LIST_list_Enumaration()
                If sender.Text = "LIST_list_items" Then LIST_list_items()
                If sender.Text = "LIST_list_numaration" Then LIST_list_numaration()
                If sender.Text = "LIST_list_numarationABC" Then LIST_list_numarationABC()
                If sender.Text = "LIST_list_round_bullet_point" Then LIST_list_round_bullet_point()
                If sender.Text = "LIST_list_square_bullet_point" Then LIST_list_square_bullet_point()
                If sender.Text = "LIST_list_unordered" Then LIST_list_unordered()
                ' The same holds for "Standart" and "Horizantal": the list entry and this string
                ' must be spelled identically.
                If sender.Text = "Standart_Canvas" Then Standart_Canvas()
                If sender.Text = "Standart_Comment" Then Standart_Comment()
                If sender.Text = "Standart_Horizantal_Rule" Then Standart_Horizantal_Rule()
                If sender.Text = "Standart_hyperlink" Then Standart_hyperlink()
                If sender.Text = "Standart_image" Then Standart_image()
                ' Each Standart_Meta_Tag_ item calls a method of the same name. A new meta item
                ' needs both a list entry and a check here with the same spelling.
                If sender.Text = "Standart_Meta_Tag_Author" Then Standart_Meta_Tag_Author()
                If sender.Text = "Standart_Meta_Tag_Content_Type" Then Standart_Meta_Tag_Content_Type()
                If sender.Text = "Standart_Meta_Tag_Description" Then Standart_Meta_Tag_Description()
                If sender.Text = "Standart_Meta_Tag_expire" Then Standart_Meta_Tag_expire()
                If sender.Text = "Standart_Meta_Tag_keywords" Then Standart_Meta_Tag_keywords()
                If sender.Text = "Standart_Meta_Tag_language" Then Standart_Meta_Tag_language()
                If sender.Text = "Standart_Meta_Tag_organization" Then Standart_Meta_Tag_organization()
                If sender.Text = "Standart_Meta_Tag_refresh" Then Standart_Meta_Tag_refresh()
                If sender.Text = "Standart_Name_Anchor" Then Standart_Name_Anchor()
                If sender.Text = "STRUCTURE_article" Then STRUCTURE_article()
                If sender.Text = "STRUCTURE_aside" Then STRUCTURE_aside()
                If sender.Text = "STRUCTURE_container_block" Then STRUCTURE_container_block()
                If sender.Text = "STRUCTURE_container" Then STRUCTURE_container()
                If sender.Text = "STRUCTURE_data" Then STRUCTURE_data()
                ' Items such as "STRUCTURE_date_timetxt" carry the "txt" suffix in both the item
                ' text and the method name, so the list entry must include it.
                If sender.Text = "STRUCTURE_date_timetxt" Then STRUCTURE_date_timetxt()
                If sender.Text = "STRUCTURE_details" Then STRUCTURE_details()
                If sender.Text = "STRUCTURE_figure" Then STRUCTURE_figure()
                If sender.Text = "STRUCTURE_figureCaption" Then STRUCTURE_figureCaption()
                If sender.Text = "STRUCTURE_footer" Then STRUCTURE_footer()
                If sender.Text = "STRUCTURE_groupofheading" Then STRUCTURE_groupofheading()
                If sender.Text = "STRUCTURE_headertxt" Then STRUCTURE_headertxt()
                If sender.Text = "STRUCTURE_layertxt" Then STRUCTURE_layertxt()
                ' "STRUCTURE_line_break_opportunity" and "STRUCTURE_line_break" are separate exact
                ' matches. Testing the longer one first does not change which method runs.
                If sender.Text = "STRUCTURE_line_break_opportunity" Then STRUCTURE_line_break_opportunity()
                If sender.Text = "STRUCTURE_line_break" Then STRUCTURE_line_break()
                If sender.Text = "STRUCTURE_navigation" Then STRUCTURE_navigation()
                If sender.Text = "STRUCTURE_output" Then STRUCTURE_output()
                If sender.Text = "STRUCTURE_paragraf" Then STRUCTURE_paragraf()
                If sender.Text = "STRUCTURE_paragraf_formatted" Then STRUCTURE_paragraf_formatted()
                If sender.Text = "STRUCTURE_sampletexttxt" Then STRUCTURE_sampletexttxt()
                If sender.Text = "STRUCTURE_section" Then STRUCTURE_section()
                If sender.Text = "STRUCTURE_summarytxt" Then STRUCTURE_summarytxt()
                If sender.Text = "TABLE_col" Then TABLE_col()
                If sender.Text = "TABLE_colgroup" Then TABLE_colgroup()
                ' "TABLO_2x2" uses the prefix TABLO, not TABLE. Sorting or filtering list entries
                ' by the TABLE_ prefix would leave this one out.
                If sender.Text = "TABLO_2x2" Then TABLO_2x2()
                If sender.Text = "TABLE_table_3x3" Then TABLE_table_3x3()
                If sender.Text = "TABLE_table_cell" Then TABLE_table_cell()
                If sender.Text = "TABLE_table_head" Then TABLE_table_head()
                If sender.Text = "TABLE_table_header_row" Then TABLE_table_header_row()
                If sender.Text = "TABLE_table_row" Then TABLE_table_row()
                If sender.Text = "TABLE_tbody" Then TABLE_tbody()
                If sender.Text = "TABLE_tfoot" Then TABLE_tfoot()
                If sender.Text = "FUNCTION_email" Then FUNCTION_email()
                If sender.Text = "FUNCTION_gizli" Then FUNCTION_gizli()
                If sender.Text = "FUNCTION_kaydet" Then FUNCTION_kaydet()
                If sender.Text = "FUNCTION_kontrol" Then FUNCTION_kontrol()
                If sender.Text = "FUNCTION_lock" Then FUNCTION_lock()
                ' FUNCTION_rakamla, FUNCTION_rakamla_bosluk and FUNCTION_rakamla_nokta share a
                ' prefix but are separate exact matches, so each item runs exactly one of them.
                If sender.Text = "FUNCTION_rakamla" Then FUNCTION_rakamla()
                If sender.Text = "FUNCTION_rakamla_bosluk" Then FUNCTION_rakamla_bosluk()
                If sender.Text = "FUNCTION_rakamla_nokta" Then FUNCTION_rakamla_nokta()
                If sender.Text = "FUNCTION_rakammax" Then FUNCTION_rakammax()
                If sender.Text = "FUNCTION_ucase" Then FUNCTION_ucase()
                If sender.Text = "HTML_combobox_100_den_4_lük_sistem" Then HTML_combobox_100_den_4_lük_sistem()
                ' This item text contains a double underscore before "lük", while its counterpart
                ' on the line above uses single ones. Each list entry must reproduce its own
                ' spelling exactly.
                If sender.Text = "HTML_combobox_4_den_100__lük_sistem" Then HTML_combobox_4_den_100__lük_sistem()
                If sender.Text = "HTML_combobox_evet_hayır" Then HTML_combobox_evet_hayır()
                If sender.Text = "HTML_combobox_günler" Then HTML_combobox_günler()
                If sender.Text = "HTML_combobox_harf_notu_seçimi" Then HTML_combobox_harf_notu_seçimi()
                If sender.Text = "HTML_combobox_iller_plakaları" Then HTML_combobox_iller_plakaları()
                If sender.Text = "HTML_combobox_iller_telefon_kodları" Then HTML_combobox_iller_telefon_kodları()
                If sender.Text = "HTML_combobox_iller" Then HTML_combobox_iller()
                If sender.Text = "HTML_combobox_kız_erkek" Then HTML_combobox_kız_erkek()
                If sender.Text = "HTML_combobox_renk_numarası_seçimi" Then HTML_combobox_renk_numarası_seçimi()
                If sender.Text = "HTML_combobox_renk_seçimi" Then HTML_combobox_renk_seçimi()
                If sender.Text = "HTML_combobox_sayı_seçimi" Then HTML_combobox_sayı_seçimi()
                If sender.Text = "HTML_combobox_yaptı_yapmadı" Then HTML_combobox_yaptı_yapmadı()
                If sender.Text = "JAVASCRIPT_3_ders_hesaplama" Then JAVASCRIPT_3_ders_hesaplama()
                If sender.Text = "JAVASCRIPT_denklem_2_hesaplama" Then JAVASCRIPT_denklem_2_hesaplama()
                If sender.Text = "JAVASCRIPT_dik_üçgen_hesaplama" Then JAVASCRIPT_dik_üçgen_hesaplama()
                ' "ortalama__hesaplama" also contains a double underscore. Only the v1 and v3
                ' items have checks here, so an item ending in any other version matches nothing
                ' and only triggers the insert.
                If sender.Text = "JAVASCRIPT_ortalama__hesaplama_v1" Then JAVASCRIPT_ortalama__hesaplama_v1()
                If sender.Text = "JAVASCRIPT_ortalama__hesaplama_v3" Then JAVASCRIPT_ortalama__hesaplama_v3()
                If sender.Text = "JAVASCRIPT_tarih" Then JAVASCRIPT_tarih()
                ' The bare item "JAVASCRIPT" calls JAVASCRIPT. The "JAVASCRIPT_..." items above
                ' never reach it, because each test is equality, not a prefix match.
                If sender.Text = "JAVASCRIPT" Then JAVASCRIPT()
                ' The item "style=" includes the equals sign, so a list entry reading just "style"
                ' would not call style.
                If sender.Text = "style=" Then style()
                ' CSS items are matched with their trailing semicolon. The method names drop the
                ' punctuation, for example "margin-top:100px;" maps to margin_top100px.
                If sender.Text = "margin-top:100px;" Then margin_top100px()
                ' The number in each margin item is part of the key. "margin-bottom:50px;" would
                ' match nothing here and only trigger the insert.
                If sender.Text = "margin-bottom:100px;" Then margin_bottom100px()
                If sender.Text = "margin-right:150px;" Then margin_right150px()
                If sender.Text = "margin-left:80px;" Then margin_left80px()
                ' Method names follow the item text with hyphens turned into underscores and the
                ' colon and semicolon dropped. For example, "padding-top:50px;" becomes
                ' padding_top50px.
                If sender.Text = "padding-top:50px;" Then padding_top50px()
                If sender.Text = "padding-right:30px;" Then padding_right30px()
                If sender.Text = "padding-bottom:50px;" Then padding_bottom50px()
                If sender.Text = "padding-left:80px;" Then padding_left80px()
                ' The same rule turns "background-color:lightgrey;" into
                ' background_colorlightgrey, with the colon between property and value simply
                ' removed.
                If sender.Text = "background-color:lightgrey;" Then background_colorlightgrey()
                If sender.Text = "color:blue;" Then colorblue()
                'ALIGN--------------------------------------------------------------------------------------
                If sender.Text = "text-align:center;" Then text_aligncenter()
                If sender.Text = "text-align:left;" Then text_alignleft()
                If sender.Text = "text-align:right;" Then text_alignright()
                If sender.Text = "text-align:justify;" Then text_alignjustify()


                ' Hyphens inside the value are converted too: "text-decoration:line-through;" maps
                ' to text_decorationline_through.
                If sender.Text = "text-decoration:overline;" Then text_decorationoverline()
                If sender.Text = "text-decoration:line-through;" Then text_decorationline_through()
                If sender.Text = "text-decoration:underline;" Then text_decorationunderline()
                ' The single quotes and the semicolon after the closing quote are part of the item
                ' text, so the list entry must carry them too.
                If sender.Text = "'text-decoration:overline underline';" Then text_decorationoverline_underline()

                ' The three text-transform items differ only in the value after the colon. That
                ' value, lowercase as written, is appended directly to "text_transform" in each
                ' method name.
                If sender.Text = "text-transform:uppercase;" Then text_transformuppercase()
                If sender.Text = "text-transform:lowercase;" Then text_transformlowercase()
                If sender.Text = "text-transform:capitalize;" Then text_transformcapitalize()

                ' Units stay in the method name: "text-indent:50px;" maps to text_indent50px, and
                ' "letter-spacing:5px;" on the next line maps to letter_spacing5px.
                If sender.Text = "text-indent:50px;" Then text_indent50px()
                If sender.Text = "letter-spacing:5px;" Then letter_spacing5px()
                ' The decimal point is dropped in the method name: "line-height:1.8;" maps to
                ' line_height18.
                If sender.Text = "line-height:1.8;" Then line_height18()
                If sender.Text = "word-spacing:10px;" Then word_spacing10px()
                If sender.Text = "white-space:nowrap;" Then white_spacenowrap()

                ' Each text-shadow item is wrapped in single quotes with the semicolon outside
                ' them. In the method name, spaces become underscores, so "'text-shadow:2px 2px
                ' red';" maps to text_shadow2px_2px_red.
                If sender.Text = "'text-shadow:2px 2px';" Then text_shadow2px_2px()
                If sender.Text = "'text-shadow:2px 2px red';" Then text_shadow2px_2px_red()
                If sender.Text = "'text-shadow:2px 2px 5px red';" Then text_shadow2px_2px_5px_red()
                ' Inside a VB string literal, "" stands for one double quote. The item text is
                ' therefore 'font-family:"Times New Roman", Times, serif'; with single quotes
                ' outside and plain double quotes around the font name.
                If sender.Text = "'font-family:""Times New Roman"", Times, serif';" Then font_familyTimes_New_Roman_Times_serif()
                ' A comma and the space after it collapse into one underscore. "Arial, Helvetica,
                ' sans-serif" thus becomes Arial_Helvetica_sans_serif in the method name.
                If sender.Text = "'font-family:Arial, Helvetica, sans-serif';" Then font_familyArial_Helvetica_sans_serif()
                ' As above, each doubled quote is one quote character, so the item reads
                ' 'font-family:"Lucida Console", "Courier New", monospace';.
                If sender.Text = "'font-family:""Lucida Console"", ""Courier New"", monospace';" Then font_familyLucida_Console_Courier_New_monospace()
                ' The font-style items are plain, unquoted property strings ending in a semicolon,
                ' like the margin and padding items above.
                If sender.Text = "font-style:normal;" Then font_stylenormal()
                If sender.Text = "font-style:italic;" Then font_styleitalic()
                If sender.Text = "font-style:oblique;" Then font_styleoblique()
                If sender.Text = "font-weight:normal;" Then font_weightnormal()
                If sender.Text = "font-weight:bold;" Then font_weightbold()
                ' "font-variant:small-caps;" maps to font_variantsmall_caps, with the hyphen in
                ' the value turned into an underscore.
                If sender.Text = "font-variant:normal;" Then font_variantnormal()
                If sender.Text = "font-variant:small-caps;" Then font_variantsmall_caps()
                If sender.Text = "font-size:40px;" Then font_size40px()
                ' This item text includes a CSS comment recording the conversion 40px / 16 =
                ' 2.5em. The method name keeps only letters, digits and underscores, which gives
                ' font_size25em__40px1625em_.
                If sender.Text = "font-size:2.5em; /* 40px/16=2.5em */" Then font_size25em__40px1625em_()
                ' The percent sign is dropped from the method name, so "font-size:100%;" calls
                ' font_size100.
                If sender.Text = "font-size:100%;" Then font_size100()
                If sender.Text = "font-size:100%;" Then font_size100()


                ' This is the last command that skips the insert. Anything placed below it and
                ' above the insert runs before the paste for every command that fell through.
                If sender.Text = "RENK_SEÇİMİ" Then RENK_SEÇİMİ() : Exit Sub
                '---------------------------------------------------------------
                RichTextBox2.SelectedText = RichTextBox1.Text
                ' RENKLE2 runs after every insert, so it always sees RichTextBox2 with the new
                ' text already in place.
                RENKLE2()

        End Select


    End Sub
End Class
