' Routes a command chosen in ListBox1 to the method that carries it out. KOMUT_ÇALIŞTIR reads
' ListBox1.Text, compares it with a fixed set of literal keys and calls the matching method of the
' same HTML form. The keys are grouped by prefix (HTML_, ACTIVE_, FORM_, FORMAT_, FRAMESET_,
' LIST_, Standart_, STRUCTURE_, TABLE_, FUNCTION_, JAVASCRIPT_), followed by CSS declaration
' strings and two save commands. Each test is a separate If rather than an ElseIf chain, so every
' key is compared on every call and ListBox1.Text is read again for each test. After all the
' tests, focus goes back to ListBox1 whether or not a key matched.
Imports System.Data.OleDb

Partial Public Class HTML
    Inherits Form

    ''' <summary>
    ''' ListBox1.Text must hold exactly one of the keys below. An empty or unknown text matches no
    ''' branch, so only the final ListBox1.Select runs. Keys are compared whole with =, so a
    ''' trailing space misses every branch, and so does a change of case under the default Option
    ''' Compare Binary. Nothing is caught here: an exception from a called method reaches the caller
    ''' and skips the final Select.
    ''' </summary>
    Public Sub KOMUT_ÇALIŞTIR()
        ' The key KAYDET_ASP calls KAYDET_ASP2, not a method with the key's own name. Renaming
        ' either the list item or the method must keep this pairing by hand, because nothing links
        ' them except this literal.
        If ListBox1.Text = "KAYDET_ASP" Then
            KAYDET_ASP2()
        End If
        ' Because ListBox1.Text is read anew for each If, a called method that moves the list
        ' selection to a key tested further down would cause that second method to run in the same
        ' call. A key tested earlier would not run.
        If ListBox1.Text = "HTML_YENİ" Then
            HTML_YENİ()
        End If
        ' The bare key HTML is sent to iw. The whole-string match means it never fires for the
        ' longer HTML_ keys such as HTML_form, and those never fire for it.
        If ListBox1.Text = "HTML" Then
            iw()
        End If
        ' From here on, each HTML_ key calls the method of the same name, so adding a command
        ' needs both a list item and a matching If here.
        If ListBox1.Text = "HTML_form" Then
            HTML_form()
        End If
        If ListBox1.Text = "HTML_label_and_textbox" Then
            HTML_label_and_textbox()
        End If
        If ListBox1.Text = "HTML_button_reset" Then
            HTML_button_reset()
        End If
        If ListBox1.Text = "HTML_button_submit" Then
            HTML_button_submit()
        End If
        If ListBox1.Text = "HTML_test_sorusu" Then
            HTML_test_sorusu()
        End If
        If ListBox1.Text = "HTML_anket_sorusu" Then
            HTML_anket_sorusu()
        End If
        If ListBox1.Text = "HTML_page_break_before" Then
            HTML_page_break_before()
        End If
        If ListBox1.Text = "HTML_a_p_default_format" Then
            HTML_a_p_default_format()
        End If
        If ListBox1.Text = "HTML_paraghraf_formatted" Then
            HTML_paraghraf_formatted()
        End If
        If ListBox1.Text = "HTML_STYLE_ÖRNEKLERİ" Then
            HTML_STYLE_ÖRNEKLERİ()
        End If
        If ListBox1.Text = "HTML_ÖRNEK_GÖREVLENDİRME_SAYFASI" Then
            HTML_ÖRNEK_GÖREVLENDİRME_SAYFASI()
        End If
        If ListBox1.Text = "HTML_ÖRNEK_SBE_BAŞVURU_FORMU" Then
            HTML_ÖRNEK_SBE_BAŞVURU_FORMU()
        End If
        ' The five hyperlink keys differ only in their last word (blank, new, self, parent, top),
        ' and each must be matched in full to choose its method.
        If ListBox1.Text = "HTML_hyperlink_target_blank" Then
            HTML_hyperlink_target_blank()
        End If
        If ListBox1.Text = "HTML_hyperlink_target_new" Then
            HTML_hyperlink_target_new()
        End If
        If ListBox1.Text = "HTML_hyperlink_target_self" Then
            HTML_hyperlink_target_self()
        End If
        If ListBox1.Text = "HTML_hyperlink_target_parent" Then
            HTML_hyperlink_target_parent()
        End If
        If ListBox1.Text = "HTML_hyperlink_target_top" Then
            HTML_hyperlink_target_top()
        End If
        If ListBox1.Text = "HTML_combobox" Then
            HTML_combobox()
        End If
        If ListBox1.Text = "HTML_label" Then
            HTML_label()
        End If
        If ListBox1.Text = "HTML_listbox" Then
            HTML_listbox()
        End If
        If ListBox1.Text = "HTML_textbox" Then
            HTML_textbox()
        End If
        If ListBox1.Text = "HTML_P_LEFT_CENTER_RIGHT" Then
            HTML_P_LEFT_CENTER_RIGHT()
        End If
        ' The ACTIVE_ group starts here. Each key calls the method of the same name.
        If ListBox1.Text = "ACTIVE_adobe_flash_movie" Then
            ACTIVE_adobe_flash_movie()
        End If
        If ListBox1.Text = "ACTIVE_aplet" Then
            ACTIVE_aplet()
        End If
        If ListBox1.Text = "ACTIVE_audio" Then
            ACTIVE_audio()
        End If
        If ListBox1.Text = "ACTIVE_embedded_alternatif" Then
            ACTIVE_embedded_alternatif()
        End If
        If ListBox1.Text = "ACTIVE_javaaplet" Then
            ACTIVE_javaaplet()
        End If
        If ListBox1.Text = "ACTIVE_media" Then
            ACTIVE_media()
        End If
        If ListBox1.Text = "ACTIVE_silver_light" Then
            ACTIVE_silver_light()
        End If
        If ListBox1.Text = "ACTIVE_video" Then
            ACTIVE_video()
        End If
        If ListBox1.Text = "ACTIVE_windows_media" Then
            ACTIVE_windows_media()
        End If
        If ListBox1.Text = "ACTIVE_youtube_video" Then
            ACTIVE_youtube_video()
        End If
        ' The FORM_ group starts here. FORM_combobox and FORM_listbox are separate keys from
        ' HTML_combobox and HTML_listbox above and call separate methods.
        If ListBox1.Text = "FORM_button" Then
            FORM_button()
        End If
        If ListBox1.Text = "FORM_checkbox" Then
            FORM_checkbox()
        End If
        If ListBox1.Text = "FORM_combobox" Then
            FORM_combobox()
        End If
        If ListBox1.Text = "FORM_command" Then
            FORM_command()
        End If
        If ListBox1.Text = "FORM_data_list" Then
            FORM_data_list()
        End If
        If ListBox1.Text = "FORM_eventsource" Then
            FORM_eventsource()
        End If
        If ListBox1.Text = "FORM_fileupload" Then
            FORM_fileupload()
        End If
        If ListBox1.Text = "FORM_form" Then
            FORM_form()
        End If
        If ListBox1.Text = "FORM_groupbox" Then
            FORM_groupbox()
        End If
        If ListBox1.Text = "FORM_hidden_control" Then
            FORM_hidden_control()
        End If
        If ListBox1.Text = "FORM_legend" Then
            FORM_legend()
        End If
        If ListBox1.Text = "FORM_list_item" Then
            FORM_list_item()
        End If
        If ListBox1.Text = "FORM_listbox" Then
            FORM_listbox()
        End If
        If ListBox1.Text = "FORM_PasswordBox" Then
            FORM_PasswordBox()
        End If
        If ListBox1.Text = "FORM_picturebutton" Then
            FORM_picturebutton()
        End If
        If ListBox1.Text = "FORM_progress_indicator" Then
            FORM_progress_indicator()
        End If
        If ListBox1.Text = "FORM_radioButton" Then
            FORM_radioButton()
        End If
        If ListBox1.Text = "FORM_resetbutton" Then
            FORM_resetbutton()
        End If
        If ListBox1.Text = "FORM_submitbutton" Then
            FORM_submitbutton()
        End If
        If ListBox1.Text = "FORM_textarea" Then
            FORM_textarea()
        End If
        If ListBox1.Text = "FORM_TextBox" Then
            FORM_TextBox()
        End If
        ' The FORMAT_ group starts here. Each key is the exact method name.
        If ListBox1.Text = "FORMAT_bold" Then
            FORMAT_bold()
        End If
        If ListBox1.Text = "FORMAT_center" Then
            FORMAT_center()
        End If
        If ListBox1.Text = "FORMAT_emphasis" Then
            FORMAT_emphasis()
        End If
        If ListBox1.Text = "FORMAT_fixed_character_size" Then
            FORMAT_fixed_character_size()
        End If
        ' The key spelling "fonface" is part of the literal and must match the list item exactly
        ' as written.
        If ListBox1.Text = "FORMAT_fonface_ARIAL" Then
            FORMAT_fonface_ARIAL()
        End If
        If ListBox1.Text = "FORMAT_fonface_COURIER_NEW" Then
            FORMAT_fonface_COURIER_NEW()
        End If
        If ListBox1.Text = "FORMAT_fonface_VERDANA_ARIAL_HELVETICA" Then
            FORMAT_fonface_VERDANA_ARIAL_HELVETICA()
        End If
        If ListBox1.Text = "FORMAT_fontsize" Then
            FORMAT_fontsize()
        End If
        ' The six heading keys run from FORMAT_head_h1 to FORMAT_head_h6. Only the final digit
        ' tells them apart.
        If ListBox1.Text = "FORMAT_head_h1" Then
            FORMAT_head_h1()
        End If
        If ListBox1.Text = "FORMAT_head_h2" Then
            FORMAT_head_h2()
        End If
        If ListBox1.Text = "FORMAT_head_h3" Then
            FORMAT_head_h3()
        End If
        If ListBox1.Text = "FORMAT_head_h4" Then
            FORMAT_head_h4()
        End If
        If ListBox1.Text = "FORMAT_head_h5" Then
            FORMAT_head_h5()
        End If
        If ListBox1.Text = "FORMAT_head_h6" Then
            FORMAT_head_h6()
        End If
        If ListBox1.Text = "FORMAT_italic" Then
            FORMAT_italic()
        End If
        If ListBox1.Text = "FORMAT_justify" Then
            FORMAT_justify()
        End If
        If ListBox1.Text = "FORMAT_marked_text" Then
            FORMAT_marked_text()
        End If
        If ListBox1.Text = "FORMAT_quote" Then
            FORMAT_quote()
        End If
        If ListBox1.Text = "FORMAT_right" Then
            FORMAT_right()
        End If
        If ListBox1.Text = "FORMAT_strong" Then
            FORMAT_strong()
        End If
        If ListBox1.Text = "FORMAT_struck_through" Then
            FORMAT_struck_through()
        End If
        If ListBox1.Text = "FORMAT_subscript" Then
            FORMAT_subscript()
        End If
        If ListBox1.Text = "FORMAT_superscript" Then
            FORMAT_superscript()
        End If
        If ListBox1.Text = "FORMAT_underline" Then
            FORMAT_underline()
        End If
        ' The FRAMESET_ group starts here. Since matches are whole strings, FRAMESET_frame_top
        ' does not also fire for FRAMESET_frame_top_left or FRAMESET_frame_top_right. That is why
        ' the order of these tests does not change which method runs.
        If ListBox1.Text = "FRAMESET_frame_alternative" Then
            FRAMESET_frame_alternative()
        End If
        If ListBox1.Text = "FRAMESET_frame_footer" Then
            FRAMESET_frame_footer()
        End If
        If ListBox1.Text = "FRAMESET_frame_left_right" Then
            FRAMESET_frame_left_right()
        End If
        If ListBox1.Text = "FRAMESET_frame_left" Then
            FRAMESET_frame_left()
        End If
        If ListBox1.Text = "FRAMESET_frame_right" Then
            FRAMESET_frame_right()
        End If
        If ListBox1.Text = "FRAMESET_frame_top_footer" Then
            FRAMESET_frame_top_footer()
        End If
        If ListBox1.Text = "FRAMESET_frame_top_full_left_full_right" Then
            FRAMESET_frame_top_full_left_full_right()
        End If
        If ListBox1.Text = "FRAMESET_frame_top_full_left" Then
            FRAMESET_frame_top_full_left()
        End If
        If ListBox1.Text = "FRAMESET_frame_top_full_right" Then
            FRAMESET_frame_top_full_right()
        End If
        If ListBox1.Text = "FRAMESET_frame_top_left_right" Then
            FRAMESET_frame_top_left_right()
        End If
        If ListBox1.Text = "FRAMESET_frame_top_left" Then
            FRAMESET_frame_top_left()
        End If
        If ListBox1.Text = "FRAMESET_frame_top_right" Then
            FRAMESET_frame_top_right()
        End If
        If ListBox1.Text = "FRAMESET_frame_top" Then
            FRAMESET_frame_top()
        End If
        ' FRAMESET_frame is tested after its longer variants. With exact matching this order has
        ' no effect on the result.
        If ListBox1.Text = "FRAMESET_frame" Then
            FRAMESET_frame()
        End If
        If ListBox1.Text = "FRAMESET_internal_frame" Then
            FRAMESET_internal_frame()
        End If
        ' This key is followed by the lowercase keys index, oz, sag, sol and ust. Each calls a
        ' method with the identical lowercase name.
        If ListBox1.Text = "HTML_ÖRNEK_WEB_KAYDET_INDEX_UST_SOL_SAG" Then
            HTML_ÖRNEK_WEB_KAYDET_INDEX_UST_SOL_SAG()
        End If
        If ListBox1.Text = "index" Then
            index()
        End If
        If ListBox1.Text = "oz" Then
            oz()
        End If
        If ListBox1.Text = "sag" Then
            sag()
        End If
        If ListBox1.Text = "sol" Then
            sol()
        End If
        If ListBox1.Text = "ust" Then
            ust()
        End If
        ' The JAVASCRIPT_ group starts here. The blank lines between tests carry no logic.
        If ListBox1.Text = "JAVASCRIPT_javascript_alternative" Then
            JAVASCRIPT_javascript_alternative()
        End If

        If ListBox1.Text = "JAVASCRIPT_javascript_tag" Then
            JAVASCRIPT_javascript_tag()
        End If
        ' The LIST_ keys keep the spellings "defination", "Enumaration" and "numaration" exactly
        ' as in the list items. A corrected spelling on only one side breaks the match.
        If ListBox1.Text = "LIST_defination_list" Then
            LIST_defination_list()
        End If
        If ListBox1.Text = "LIST_defination_term" Then
            LIST_defination_term()
        End If
        If ListBox1.Text = "LIST_defination_text" Then
            LIST_defination_text()
        End If
        If ListBox1.Text = "LIST_list_Enumaration" Then
            LIST_list_Enumaration()
        End If
        If ListBox1.Text = "LIST_list_items" Then
            LIST_list_items()
        End If
        If ListBox1.Text = "LIST_list_numaration" Then
            LIST_list_numaration()
        End If
        ' LIST_list_numarationABC and LIST_list_numaration are distinct keys. Neither one triggers
        ' the other.
        If ListBox1.Text = "LIST_list_numarationABC" Then
            LIST_list_numarationABC()
        End If
        If ListBox1.Text = "LIST_list_round_bullet_point" Then
            LIST_list_round_bullet_point()
        End If
        If ListBox1.Text = "LIST_list_square_bullet_point" Then
            LIST_list_square_bullet_point()
        End If
        If ListBox1.Text = "LIST_list_unordered" Then
            LIST_list_unordered()
        End If
        ' The Standart_ group starts here. It is followed by the Meta_Tag keys, each naming its
        ' own method.
        If ListBox1.Text = "Standart_Canvas" Then
            Standart_Canvas()
        End If
        If ListBox1.Text = "Standart_Comment" Then
            Standart_Comment()
        End If
        If ListBox1.Text = "Standart_Horizantal_Rule" Then
            Standart_Horizantal_Rule()
        End If
        If ListBox1.Text = "Standart_hyperlink" Then
            Standart_hyperlink()
        End If
        If ListBox1.Text = "Standart_image" Then
            Standart_image()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_Author" Then
            Standart_Meta_Tag_Author()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_Content_Type" Then
            Standart_Meta_Tag_Content_Type()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_Description" Then
            Standart_Meta_Tag_Description()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_expire" Then
            Standart_Meta_Tag_expire()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_keywords" Then
            Standart_Meta_Tag_keywords()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_language" Then
            Standart_Meta_Tag_language()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_organization" Then
            Standart_Meta_Tag_organization()
        End If
        If ListBox1.Text = "Standart_Meta_Tag_refresh" Then
            Standart_Meta_Tag_refresh()
        End If
        If ListBox1.Text = "Standart_Name_Anchor" Then
            Standart_Name_Anchor()
        End If
        ' The STRUCTURE_ group starts here. Several keys end in "txt" (date_timetxt, headertxt,
        ' layertxt, sampletexttxt, summarytxt), and that suffix is part of both the key and the
        ' method name.
        If ListBox1.Text = "STRUCTURE_article" Then
            STRUCTURE_article()
        End If
        If ListBox1.Text = "STRUCTURE_aside" Then
            STRUCTURE_aside()
        End If
        If ListBox1.Text = "STRUCTURE_container_block" Then
            STRUCTURE_container_block()
        End If
        If ListBox1.Text = "STRUCTURE_container" Then
            STRUCTURE_container()
        End If
        If ListBox1.Text = "STRUCTURE_data" Then
            STRUCTURE_data()
        End If
        If ListBox1.Text = "STRUCTURE_date_timetxt" Then
            STRUCTURE_date_timetxt()
        End If
        If ListBox1.Text = "STRUCTURE_details" Then
            STRUCTURE_details()
        End If
        If ListBox1.Text = "STRUCTURE_figure" Then
            STRUCTURE_figure()
        End If
        If ListBox1.Text = "STRUCTURE_figureCaption" Then
            STRUCTURE_figureCaption()
        End If
        If ListBox1.Text = "STRUCTURE_footer" Then
            STRUCTURE_footer()
        End If
        If ListBox1.Text = "STRUCTURE_groupofheading" Then
            STRUCTURE_groupofheading()
        End If
        If ListBox1.Text = "STRUCTURE_headertxt" Then
            STRUCTURE_headertxt()
        End If
        If ListBox1.Text = "STRUCTURE_layertxt" Then
            STRUCTURE_layertxt()
        End If
        If ListBox1.Text = "STRUCTURE_line_break_opportunity" Then
            STRUCTURE_line_break_opportunity()
        End If
        If ListBox1.Text = "STRUCTURE_line_break" Then
            STRUCTURE_line_break()
        End If
        If ListBox1.Text = "STRUCTURE_navigation" Then
            STRUCTURE_navigation()
        End If
        If ListBox1.Text = "STRUCTURE_output" Then
            STRUCTURE_output()
        End If
        ' STRUCTURE_paragraf and STRUCTURE_paragraf_formatted are separate whole-string keys.
        If ListBox1.Text = "STRUCTURE_paragraf" Then
            STRUCTURE_paragraf()
        End If
        If ListBox1.Text = "STRUCTURE_paragraf_formatted" Then
            STRUCTURE_paragraf_formatted()
        End If
        If ListBox1.Text = "STRUCTURE_sampletexttxt" Then
            STRUCTURE_sampletexttxt()
        End If
        If ListBox1.Text = "STRUCTURE_section" Then
            STRUCTURE_section()
        End If
        If ListBox1.Text = "STRUCTURE_summarytxt" Then
            STRUCTURE_summarytxt()
        End If
        ' The TABLE_ group starts here.
        If ListBox1.Text = "TABLE_col" Then
            TABLE_col()
        End If
        If ListBox1.Text = "TABLE_colgroup" Then
            TABLE_colgroup()
        End If
        If ListBox1.Text = "TABLE_table_3x3" Then
            TABLE_table_3x3()
        End If
        ' TABLO_2x2 uses a different prefix from the surrounding TABLE_ keys. The list item must
        ' read TABLO, not TABLE, to reach this method.
        If ListBox1.Text = "TABLO_2x2" Then
            TABLO_2x2()
        End If

        If ListBox1.Text = "TABLE_table_cell" Then
            TABLE_table_cell()
        End If
        If ListBox1.Text = "TABLE_table_head" Then
            TABLE_table_head()
        End If
        If ListBox1.Text = "TABLE_table_header_row" Then
            TABLE_table_header_row()
        End If
        If ListBox1.Text = "TABLE_table_row" Then
            TABLE_table_row()
        End If
        If ListBox1.Text = "TABLE_tbody" Then
            TABLE_tbody()
        End If
        If ListBox1.Text = "TABLE_tfoot" Then
            TABLE_tfoot()
        End If
        ' The FUNCTION_ group starts here. Each key calls the method of the same name.
        If ListBox1.Text = "FUNCTION_email" Then
            FUNCTION_email()
        End If
        If ListBox1.Text = "FUNCTION_gizli" Then
            FUNCTION_gizli()
        End If
        If ListBox1.Text = "FUNCTION_kaydet" Then
            FUNCTION_kaydet()
        End If
        If ListBox1.Text = "FUNCTION_kontrol" Then
            FUNCTION_kontrol()
        End If
        If ListBox1.Text = "FUNCTION_lock" Then
            FUNCTION_lock()
        End If
        If ListBox1.Text = "FUNCTION_rakamla" Then
            FUNCTION_rakamla()
        End If
        ' FUNCTION_rakamla, FUNCTION_rakamla_bosluk and FUNCTION_rakamla_nokta are three distinct
        ' exact keys, so the shorter one never runs for the longer ones.
        If ListBox1.Text = "FUNCTION_rakamla_bosluk" Then
            FUNCTION_rakamla_bosluk()
        End If
        If ListBox1.Text = "FUNCTION_rakamla_nokta" Then
            FUNCTION_rakamla_nokta()
        End If
        If ListBox1.Text = "FUNCTION_rakammax" Then
            FUNCTION_rakammax()
        End If
        If ListBox1.Text = "FUNCTION_ucase" Then
            FUNCTION_ucase()
        End If
        ' These combobox keys contain Turkish letters and, in HTML_combobox_4_den_100__lük_sistem,
        ' a double underscore. Both must appear in the list item exactly as written here.
        If ListBox1.Text = "HTML_combobox_100_den_4_lük_sistem" Then
            HTML_combobox_100_den_4_lük_sistem()
        End If
        If ListBox1.Text = "HTML_combobox_4_den_100__lük_sistem" Then
            HTML_combobox_4_den_100__lük_sistem()
        End If
        If ListBox1.Text = "HTML_combobox_evet_hayır" Then
            HTML_combobox_evet_hayır()
        End If
        If ListBox1.Text = "HTML_combobox_günler" Then
            HTML_combobox_günler()
        End If
        If ListBox1.Text = "HTML_combobox_harf_notu_seçimi" Then
            HTML_combobox_harf_notu_seçimi()
        End If
        If ListBox1.Text = "HTML_combobox_iller_plakaları" Then
            HTML_combobox_iller_plakaları()
        End If
        If ListBox1.Text = "HTML_combobox_iller_telefon_kodları" Then
            HTML_combobox_iller_telefon_kodları()
        End If
        If ListBox1.Text = "HTML_combobox_iller" Then
            HTML_combobox_iller()
        End If
        If ListBox1.Text = "HTML_combobox_kız_erkek" Then
            HTML_combobox_kız_erkek()
        End If
        If ListBox1.Text = "HTML_combobox_renk_numarası_seçimi" Then
            HTML_combobox_renk_numarası_seçimi()
        End If
        If ListBox1.Text = "HTML_combobox_renk_seçimi" Then
            HTML_combobox_renk_seçimi()
        End If
        If ListBox1.Text = "HTML_combobox_sayı_seçimi" Then
            HTML_combobox_sayı_seçimi()
        End If
        If ListBox1.Text = "HTML_combobox_yaptı_yapmadı" Then
            HTML_combobox_yaptı_yapmadı()
        End If


        ' HTML_ÖRNEK_MBO_BAŞVURU sits apart from the other ÖRNEK keys. Its position among the
        ' tests does not affect matching.
        If ListBox1.Text = "HTML_ÖRNEK_MBO_BAŞVURU" Then
            HTML_ÖRNEK_MBO_BAŞVURU()
        End If


        If ListBox1.Text = "JAVASCRIPT_3_ders_hesaplama" Then
            JAVASCRIPT_3_ders_hesaplama()
        End If
        If ListBox1.Text = "JAVASCRIPT_denklem_2_hesaplama" Then
            JAVASCRIPT_denklem_2_hesaplama()
        End If
        If ListBox1.Text = "JAVASCRIPT_dik_üçgen_hesaplama" Then
            JAVASCRIPT_dik_üçgen_hesaplama()
        End If


        ' Only the v1 and v3 averaging keys are tested here. Any other version text matches no
        ' branch.
        If ListBox1.Text = "JAVASCRIPT_ortalama__hesaplama_v1" Then
            JAVASCRIPT_ortalama__hesaplama_v1()
        End If


        If ListBox1.Text = "JAVASCRIPT_ortalama__hesaplama_v3" Then
            JAVASCRIPT_ortalama__hesaplama_v3()
        End If
        If ListBox1.Text = "JAVASCRIPT_tarih" Then
            JAVASCRIPT_tarih()
        End If
        ' The bare key JAVASCRIPT is tested after the JAVASCRIPT_ keys. Because the match is
        ' exact, it does not fire for them.
        If ListBox1.Text = "JAVASCRIPT" Then
            JAVASCRIPT()
        End If
        ' From here the keys are CSS text rather than identifiers. The list item is the literal
        ' CSS fragment, and the method name is that text with punctuation dropped and hyphens
        ' turned into underscores. For example, "margin-top:100px;" reaches margin_top100px. The
        ' key "style=" keeps its equals sign and calls style.
        If ListBox1.Text = "style=" Then
            style()
        End If
        ' Each declaration key includes the property, colon, value and closing semicolon.
        ' "margin-top:100px" without the semicolon would match nothing.
        If ListBox1.Text = "margin-top:100px;" Then
            margin_top100px()
        End If
        If ListBox1.Text = "margin-bottom:100px;" Then
            margin_bottom100px()
        End If
        If ListBox1.Text = "margin-right:150px;" Then
            margin_right150px()
        End If
        If ListBox1.Text = "margin-left:80px;" Then
            margin_left80px()
        End If
        If ListBox1.Text = "padding-top:50px;" Then
            padding_top50px()
        End If
        If ListBox1.Text = "padding-right:30px;" Then
            padding_right30px()
        End If
        If ListBox1.Text = "padding-bottom:50px;" Then
            padding_bottom50px()
        End If
        If ListBox1.Text = "padding-left:80px;" Then
            padding_left80px()
        End If
        ' Colour keys carry fixed values: "background-color:lightgrey;" calls
        ' background_colorlightgrey, and "color:blue;" calls colorblue.
        If ListBox1.Text = "background-color:lightgrey;" Then
            background_colorlightgrey()
        End If
        If ListBox1.Text = "color:blue;" Then
            colorblue()
        End If
        If ListBox1.Text = "text-align:center;" Then
            text_aligncenter()
        End If
        If ListBox1.Text = "text-align:left;" Then
            text_alignleft()
        End If
        If ListBox1.Text = "text-align:right;" Then
            text_alignright()
        End If
        If ListBox1.Text = "text-align:justify;" Then
            text_alignjustify()
        End If
        If ListBox1.Text = "text-decoration:overline;" Then
            text_decorationoverline()
        End If
        If ListBox1.Text = "text-decoration:line-through;" Then
            text_decorationline_through()
        End If
        If ListBox1.Text = "text-decoration:underline;" Then
            text_decorationunderline()
        End If
        ' This key includes the surrounding single quotes before the semicolon, so the list item
        ' must be 'text-decoration:overline underline'; with the quotes. The method name keeps
        ' only letters and underscores.
        If ListBox1.Text = "'text-decoration:overline underline';" Then
            text_decorationoverline_underline()
        End If
        If ListBox1.Text = "text-transform:uppercase;" Then
            text_transformuppercase()
        End If
        If ListBox1.Text = "text-transform:lowercase;" Then
            text_transformlowercase()
        End If
        If ListBox1.Text = "text-transform:capitalize;" Then
            text_transformcapitalize()
        End If
        If ListBox1.Text = "text-indent:50px;" Then
            text_indent50px()
        End If
        If ListBox1.Text = "letter-spacing:5px;" Then
            letter_spacing5px()
        End If
        If ListBox1.Text = "line-height:1.8;" Then
            ' The decimal point is dropped in the method name: "line-height:1.8;" calls
            ' line_height18.
            line_height18()
        End If
        If ListBox1.Text = "word-spacing:10px;" Then
            word_spacing10px()
        End If
        If ListBox1.Text = "white-space:nowrap;" Then
            white_spacenowrap()
        End If
        ' The three text-shadow keys are wrapped in single quotes like the decoration key above.
        ' Their method names turn spaces into underscores, for example 'text-shadow:2px 2px 5px
        ' red'; calls text_shadow2px_2px_5px_red.
        If ListBox1.Text = "'text-shadow:2px 2px';" Then
            text_shadow2px_2px()
        End If

        If ListBox1.Text = "'text-shadow:2px 2px red';" Then
            text_shadow2px_2px_red()
        End If

        If ListBox1.Text = "'text-shadow:2px 2px 5px red';" Then
            text_shadow2px_2px_5px_red()
        End If
        ' The doubled quote marks are the VB escape for one quote character. The list item must
        ' read 'font-family:"Times New Roman", Times, serif'; with real double quotes around the
        ' font name.
        If ListBox1.Text = "'font-family:""Times New Roman"", Times, serif';" Then
            font_familyTimes_New_Roman_Times_serif()
        End If
        If ListBox1.Text = "'font-family:Arial, Helvetica, sans-serif';" Then
            font_familyArial_Helvetica_sans_serif()
        End If
        ' Two quoted font names appear here, each written with doubled quotes. The method name
        ' drops all quotes, commas and spaces between words except where underscores stand.
        If ListBox1.Text = "'font-family:""Lucida Console"", ""Courier New"", monospace';" Then
            font_familyLucida_Console_Courier_New_monospace()
        End If
        If ListBox1.Text = "font-style:normal;" Then
            font_stylenormal()
        End If
        If ListBox1.Text = "font-style:italic;" Then
            font_styleitalic()
        End If
        If ListBox1.Text = "font-style:oblique;" Then
            font_styleoblique()
        End If
        If ListBox1.Text = "font-weight:normal;" Then
            font_weightnormal()
        End If
        If ListBox1.Text = "font-weight:bold;" Then
            font_weightbold()
        End If
        If ListBox1.Text = "font-variant:normal;" Then
            font_variantnormal()
        End If
        If ListBox1.Text = "font-variant:small-caps;" Then
            font_variantsmall_caps()
        End If
        ' The font-size keys map to font_size40px, font_size25em__40px1625em_ and font_size100.
        ' The punctuation, slash and percent sign are all dropped from the names.
        If ListBox1.Text = "font-size:40px;" Then
            font_size40px()
        End If
        If ListBox1.Text = "font-size:2.5em; /* 40px/16=2.5em */" Then
            font_size25em__40px1625em_()
        End If
        If ListBox1.Text = "font-size:100%;" Then
            font_size100()
        End If

        ' RENK_SEÇİMİ falls outside the CSS keys and is matched exactly, including its dotted İ.
        If ListBox1.Text = "RENK_SEÇİMİ" Then
            RENK_SEÇİMİ()
        End If
        ' The key KAYDET_PHP calls KAYDET_PHP2, mirroring the KAYDET_ASP pairing at the top. It is
        ' the last key tested.
        If ListBox1.Text = "KAYDET_PHP" Then
            KAYDET_PHP2()
        End If
        ' Focus returns to ListBox1 after every call that does not throw, including one where no
        ' key matched. This lets the user pick the next command without clicking the list again.
        ListBox1.Select()
    End Sub
End Class
