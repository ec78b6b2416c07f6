' Fills a form's list box with a fixed catalogue of snippet names followed by inline CSS
' declarations. Each selection calls KOMUT_ÇALIŞTIR and then RENKLE, and then copies
' RichTextBox1's text to the clipboard. RichTextBox1 is the state these parts share: the selection
' handler reads it after the two calls, and HTML_STYLE_ÖRNEKLERİ writes a block of 43 CSS
' declarations into it and onto the clipboard. The same 43 declarations also appear one by one as
' the last list entries, so a user can pick a single declaration or take the whole block.
Imports System.Data.OleDb
Imports System.Web
Imports System.Data
Imports System.Security.Cryptography.SHA512Managed
Imports System.Security.Cryptography
Imports System.Text.Encoding
Imports System.Net.Mail.MailMessage
Imports excel = Microsoft.Office.Interop.Excel

Imports System.Management

Imports System.Linq

Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography.Rijndael

Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds 231 fixed strings to ListBox1, and the order of the Add calls is the display order.
    ''' The first 188 are snippet names grouped by prefix (HTML_, FUNCTION_, JAVASCRIPT, FORM_,
    ''' TABLE_, FORMAT_, FRAMESET_, LIST_, Standart_, STRUCTURE_, ACTIVE_), plus five unprefixed
    ''' page names. The last 43 are CSS declarations. Calling it again replaces the whole list with
    ''' a fresh array rather than appending.
    ''' </summary>
    Sub ListBox1_ITEMS()

        ' ArrayList is untyped, so ToArray below yields an Object array, and the list box shows
        ' each entry through its ToString, which for these strings is the text itself.
        Dim items As New ArrayList
        items.Add("HTML")
        items.Add("HTML_YENİ")
        items.Add("HTML_form")
        items.Add("HTML_label_and_textbox")
        items.Add("HTML_button_reset")
        items.Add("HTML_button_submit")
        items.Add("HTML_test_sorusu")
        items.Add("HTML_anket_sorusu")
        items.Add("HTML_combobox")
        items.Add("HTML_listbox")
        items.Add("HTML_label")
        items.Add("HTML_textbox")
        items.Add("HTML_page_break_before")
        items.Add("HTML_a_p_default_format")
        items.Add("HTML_paraghraf_formatted")
        items.Add("HTML_P_LEFT_CENTER_RIGHT")
        items.Add("HTML_STYLE_ÖRNEKLERİ")
        items.Add("HTML_hyperlink_target_blank")
        items.Add("HTML_hyperlink_target_new")
        items.Add("HTML_hyperlink_target_self")
        items.Add("HTML_hyperlink_target_parent")
        items.Add("HTML_hyperlink_target_top")
        items.Add("HTML_combobox_100_den_4_lük_sistem")
        items.Add("HTML_combobox_4_den_100__lük_sistem")
        items.Add("HTML_combobox_evet_hayır")
        items.Add("HTML_combobox_günler")
        items.Add("HTML_combobox_harf_notu_seçimi")
        items.Add("HTML_combobox_iller_plakaları")
        items.Add("HTML_combobox_iller_telefon_kodları")
        items.Add("HTML_combobox_iller")
        items.Add("HTML_combobox_kız_erkek")
        items.Add("HTML_combobox_renk_numarası_seçimi")
        items.Add("HTML_combobox_renk_seçimi")
        items.Add("HTML_combobox_sayı_seçimi")
        items.Add("HTML_combobox_yaptı_yapmadı")
        items.Add("HTML_ÖRNEK_GÖREVLENDİRME_SAYFASI")
        items.Add("HTML_ÖRNEK_MBO_BAŞVURU")
        items.Add("HTML_ÖRNEK_SBE_BAŞVURU_FORMU")
        items.Add("index")
        items.Add("ust")
        items.Add("sol")
        items.Add("sag")
        items.Add("oz")
        items.Add("FUNCTION_email")
        items.Add("FUNCTION_gizli")
        items.Add("FUNCTION_kaydet")
        items.Add("FUNCTION_kontrol")
        items.Add("FUNCTION_lock")
        items.Add("FUNCTION_rakamla")
        items.Add("FUNCTION_rakamla_bosluk")
        items.Add("FUNCTION_rakamla_nokta")
        items.Add("FUNCTION_rakammax")
        items.Add("FUNCTION_ucase")
        items.Add("JAVASCRIPT")
        items.Add("JAVASCRIPT_javascript_alternative")
        items.Add("JAVASCRIPT_javascript_tag")
        items.Add("JAVASCRIPT_3_ders_hesaplama")
        items.Add("JAVASCRIPT_denklem_2_hesaplama")
        items.Add("JAVASCRIPT_dik_üçgen_hesaplama")
        items.Add("JAVASCRIPT_ortalama__hesaplama_v1")
        items.Add("JAVASCRIPT_ortalama__hesaplama_v3")
        items.Add("JAVASCRIPT_tarih")
        items.Add("FORM_checkbox")
        items.Add("FORM_combobox")
        items.Add("FORM_command")
        items.Add("FORM_data_list")
        items.Add("FORM_eventsource")
        items.Add("FORM_fileupload")
        items.Add("FORM_form")
        items.Add("FORM_groupbox")
        items.Add("FORM_hidden_control")
        items.Add("FORM_legend")
        items.Add("FORM_list_item")
        items.Add("FORM_listbox")
        items.Add("FORM_PasswordBox")
        items.Add("FORM_picturebutton")
        items.Add("FORM_progress_indicator")
        items.Add("FORM_radioButton")
        items.Add("FORM_resetbutton")
        items.Add("FORM_submitbutton")
        items.Add("FORM_textarea")
        items.Add("FORM_TextBox")
        items.Add("FORM_button")
        items.Add("TABLE_col")
        items.Add("TABLE_colgroup")
        items.Add("TABLO_2x2")
        items.Add("TABLE_table_3x3")
        items.Add("TABLE_table_cell")
        items.Add("TABLE_table_head")
        items.Add("TABLE_table_header_row")
        items.Add("TABLE_table_row")
        items.Add("TABLE_tbody")
        items.Add("TABLE_tfoot")
        items.Add("FORMAT_bold")
        items.Add("FORMAT_center")
        items.Add("FORMAT_emphasis")
        items.Add("FORMAT_fixed_character_size")
        items.Add("FORMAT_fonface_ARIAL")
        items.Add("FORMAT_fonface_COURIER_NEW")
        items.Add("FORMAT_fonface_VERDANA_ARIAL_HELVETICA")
        items.Add("FORMAT_fontsize")
        items.Add("FORMAT_head_h1")
        items.Add("FORMAT_head_h2")
        items.Add("FORMAT_head_h3")
        items.Add("FORMAT_head_h4")
        items.Add("FORMAT_head_h5")
        items.Add("FORMAT_head_h6")
        items.Add("FORMAT_italic")
        items.Add("FORMAT_justify")
        items.Add("FORMAT_marked_text")
        items.Add("FORMAT_quote")
        items.Add("FORMAT_right")
        items.Add("FORMAT_strong")
        items.Add("FORMAT_struck_through")
        items.Add("FORMAT_subscript")
        items.Add("FORMAT_superscript")
        items.Add("FORMAT_underline")
        items.Add("FRAMESET_frame_alternative")
        items.Add("FRAMESET_frame_footer")
        items.Add("FRAMESET_frame_left_right")
        items.Add("FRAMESET_frame_left")
        items.Add("FRAMESET_frame_right")
        items.Add("FRAMESET_frame_top_footer")
        items.Add("FRAMESET_frame_top_full_left_full_right")
        items.Add("FRAMESET_frame_top_full_left")
        items.Add("FRAMESET_frame_top_full_right")
        items.Add("FRAMESET_frame_top_left_right")
        items.Add("FRAMESET_frame_top_left")
        items.Add("FRAMESET_frame_top_right")
        items.Add("FRAMESET_frame_top")
        items.Add("FRAMESET_frame")
        items.Add("FRAMESET_internal_frame")
        items.Add("LIST_defination_list")
        items.Add("LIST_defination_term")
        items.Add("LIST_defination_text")
        items.Add("LIST_list_Enumaration")
        items.Add("LIST_list_items")
        items.Add("LIST_list_numaration")
        items.Add("LIST_list_numarationABC")
        items.Add("LIST_list_round_bullet_point")
        items.Add("LIST_list_square_bullet_point")
        items.Add("LIST_list_unordered")
        items.Add("Standart_Canvas")
        items.Add("Standart_Comment")
        items.Add("Standart_Horizantal_Rule")
        items.Add("Standart_hyperlink")
        items.Add("Standart_image")
        items.Add("Standart_Meta_Tag_Author")
        items.Add("Standart_Meta_Tag_Content_Type")
        items.Add("Standart_Meta_Tag_Description")
        items.Add("Standart_Meta_Tag_expire")
        items.Add("Standart_Meta_Tag_keywords")
        items.Add("Standart_Meta_Tag_language")
        items.Add("Standart_Meta_Tag_organization")
        items.Add("Standart_Meta_Tag_refresh")
        items.Add("Standart_Name_Anchor")
        items.Add("STRUCTURE_article")
        items.Add("STRUCTURE_aside")
        items.Add("STRUCTURE_container_block")
        items.Add("STRUCTURE_container")
        items.Add("STRUCTURE_data")
        items.Add("STRUCTURE_date_timetxt")
        items.Add("STRUCTURE_details")
        items.Add("STRUCTURE_figure")
        items.Add("STRUCTURE_figureCaption")
        items.Add("STRUCTURE_footer")
        items.Add("STRUCTURE_groupofheading")
        items.Add("STRUCTURE_headertxt")
        items.Add("STRUCTURE_layertxt")
        items.Add("STRUCTURE_line_break_opportunity")
        items.Add("STRUCTURE_line_break")
        items.Add("STRUCTURE_navigation")
        items.Add("STRUCTURE_output")
        items.Add("STRUCTURE_paragraf")
        items.Add("STRUCTURE_paragraf_formatted")
        items.Add("STRUCTURE_sampletexttxt")
        items.Add("STRUCTURE_section")
        items.Add("STRUCTURE_summarytxt")
        items.Add("ACTIVE_adobe_flash_movie")
        items.Add("ACTIVE_aplet")
        items.Add("ACTIVE_audio")
        items.Add("ACTIVE_embedded_alternatif")
        items.Add("ACTIVE_javaaplet")
        items.Add("ACTIVE_media")
        items.Add("ACTIVE_silver_light")
        items.Add("ACTIVE_video")
        items.Add("ACTIVE_windows_media")
        items.Add("ACTIVE_youtube_video")


        ' From here on the entries are CSS fragments rather than snippet names. They match, line
        ' for line, the text HTML_STYLE_ÖRNEKLERİ writes, except that margin-top here has no space
        ' after the colon.
        items.Add("style=")
        items.Add("margin-top:100px;")
        items.Add("margin-bottom:100px;")
        items.Add("margin-right:150px;")
        items.Add("margin-left:80px;")

        items.Add("padding-top:50px;")
        items.Add("padding-right:30px;")
        items.Add("padding-bottom:50px;")
        items.Add("padding-left:80px;")

        items.Add("background-color:lightgrey;")
        items.Add("color:blue;")

        items.Add("text-align:center;")
        items.Add("text-align:left;")
        items.Add("text-align:right;")
        items.Add("text-align:justify;")
        items.Add("text-decoration:overline;")
        items.Add("text-decoration:line-through;")
        items.Add("text-decoration:underline;")
        ' The single quotes are part of the string, so this entry is displayed and copied as
        ' 'text-decoration:overline underline'; with the quotes included, as are the other
        ' multi-word values below.
        items.Add("'text-decoration:overline underline';")


        items.Add("text-transform:uppercase;")
        items.Add("text-transform:lowercase;")
        items.Add("text-transform:capitalize;")
        items.Add("text-indent:50px;")
        items.Add("letter-spacing:5px;")
        items.Add("line-height:1.8;")
        items.Add("word-spacing:10px;")
        items.Add("white-space:nowrap;")

        items.Add("'text-shadow:2px 2px';")
        items.Add("'text-shadow:2px 2px red';")
        items.Add("'text-shadow:2px 2px 5px red';")

        ' Each doubled quote inside a VB literal yields one quote character, so this entry
        ' displays as 'font-family:"Times New Roman", Times, serif'; and the Lucida Console entry
        ' below works the same way.
        items.Add("'font-family:""Times New Roman"", Times, serif';")
        items.Add("'font-family:Arial, Helvetica, sans-serif';")
        items.Add("'font-family:""Lucida Console"", ""Courier New"", monospace';")

        items.Add("font-style:normal;")
        items.Add("font-style:italic;")
        items.Add("font-style:oblique;")

        items.Add("font-weight:normal;")
        items.Add("font-weight:bold;")

        items.Add("font-variant:normal;")
        items.Add("font-variant:small-caps;")

        items.Add("font-size:40px;")
        items.Add("font-size:2.5em; /* 40px/16=2.5em */")
        items.Add("font-size:100%;")


        ' Assigning DataSource replaces any existing items, and while the list box stays bound its
        ' Items collection cannot be changed through Items.Add; new entries must go into the array
        ' instead.
        ListBox1.DataSource = items.ToArray
        ' Setting SelectedIndex to 0 on an empty list throws ArgumentOutOfRangeException. With the
        ' fixed list above the count is 231, so this guard always passes here.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including ones made in code such as the SelectedIndex
    ''' assignment in ListBox1_ITEMS. The order matters: KOMUT_ÇALIŞTIR runs first and RENKLE
    ''' second, and the clipboard copy comes last, so the clipboard gets RichTextBox1's text as it
    ''' stands after both calls.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        KOMUT_ÇALIŞTIR()
        RENKLE()
        ' Puts focus back on the list box after the two calls, so keyboard input keeps going to
        ' the list.
        ListBox1.Select()
        ' Clipboard.SetText throws ArgumentNullException for a null or empty string, so
        ' RichTextBox1 must hold text by this point. It also requires the calling thread to be in
        ' single-threaded apartment mode.
        Clipboard.SetText(RichTextBox1.Text)
    End Sub

    ''' <summary>
    ''' Builds one block of 43 CSS declarations, one per line, and places it both on the clipboard
    ''' and in RichTextBox1. The text is the same as the style entries added in ListBox1_ITEMS,
    ''' apart from the space after margin-top's colon.
    ''' </summary>
    Sub HTML_STYLE_ÖRNEKLERİ()

        ' AppendLine adds Environment.NewLine after every declaration, so the result has 43 lines
        ' and ends with a line break. For example, the text starts "style=" CRLF "margin-top:
        ' 100px;" CRLF.
        Dim TÜMEĞİTİMLER As New StringBuilder()

        ' "style=" stands alone on the first line with no attribute value after it; the
        ' declarations below follow on separate lines.
        TÜMEĞİTİMLER.AppendLine("style=")
        TÜMEĞİTİMLER.AppendLine("margin-top: 100px;")
        TÜMEĞİTİMLER.AppendLine("margin-bottom:100px;")
        TÜMEĞİTİMLER.AppendLine("margin-right:150px;")
        TÜMEĞİTİMLER.AppendLine("margin-left:80px;")

        TÜMEĞİTİMLER.AppendLine("padding-top:50px;")
        TÜMEĞİTİMLER.AppendLine("padding-right:30px;")
        TÜMEĞİTİMLER.AppendLine("padding-bottom:50px;")
        TÜMEĞİTİMLER.AppendLine("padding-left:80px;")

        TÜMEĞİTİMLER.AppendLine("background-color:lightgrey;")
        TÜMEĞİTİMLER.AppendLine("color:blue;")

        TÜMEĞİTİMLER.AppendLine("text-align:center;")
        TÜMEĞİTİMLER.AppendLine("text-align:left;")
        TÜMEĞİTİMLER.AppendLine("text-align:right;")
        TÜMEĞİTİMLER.AppendLine("text-align:justify;")
        TÜMEĞİTİMLER.AppendLine("text-decoration:overline;")
        TÜMEĞİTİMLER.AppendLine("text-decoration:line-through;")
        TÜMEĞİTİMLER.AppendLine("text-decoration:underline;")
        ' As in the list entries, the single quotes belong to the text, so this line is copied as
        ' 'text-decoration:overline underline'; with the quotes.
        TÜMEĞİTİMLER.AppendLine("'text-decoration:overline underline';")


        TÜMEĞİTİMLER.AppendLine("text-transform:uppercase;")
        TÜMEĞİTİMLER.AppendLine("text-transform:lowercase;")
        TÜMEĞİTİMLER.AppendLine("text-transform:capitalize;")
        TÜMEĞİTİMLER.AppendLine("text-indent:50px;")
        TÜMEĞİTİMLER.AppendLine("letter-spacing:5px;")
        TÜMEĞİTİMLER.AppendLine("line-height:1.8;")
        TÜMEĞİTİMLER.AppendLine("word-spacing:10px;")
        TÜMEĞİTİMLER.AppendLine("white-space:nowrap;")

        TÜMEĞİTİMLER.AppendLine("'text-shadow:2px 2px';")
        TÜMEĞİTİMLER.AppendLine("'text-shadow:2px 2px red';")
        TÜMEĞİTİMLER.AppendLine("'text-shadow:2px 2px 5px red';")

        ' The doubled quotes in the literal become single quote characters in the output, giving
        ' 'font-family:"Times New Roman", Times, serif'; in the block.
        TÜMEĞİTİMLER.AppendLine("'font-family:""Times New Roman"", Times, serif';")
        TÜMEĞİTİMLER.AppendLine("'font-family:Arial, Helvetica, sans-serif';")
        TÜMEĞİTİMLER.AppendLine("'font-family:""Lucida Console"", ""Courier New"", monospace';")

        TÜMEĞİTİMLER.AppendLine("font-style:normal;")
        TÜMEĞİTİMLER.AppendLine("font-style:italic;")
        TÜMEĞİTİMLER.AppendLine("font-style:oblique;")

        TÜMEĞİTİMLER.AppendLine("font-weight:normal;")
        TÜMEĞİTİMLER.AppendLine("font-weight:bold;")

        TÜMEĞİTİMLER.AppendLine("font-variant:normal;")
        TÜMEĞİTİMLER.AppendLine("font-variant:small-caps;")

        TÜMEĞİTİMLER.AppendLine("font-size:40px;")
        ' The embedded CSS comment is copied as ordinary text and notes the conversion 40px / 16 =
        ' 2.5em.
        TÜMEĞİTİMLER.AppendLine("font-size:2.5em; /* 40px/16=2.5em */")
        TÜMEĞİTİMLER.AppendLine("font-size:100%;")


        ' The clipboard is set before the text box, so if SetText throws, RichTextBox1 keeps its
        ' previous text. ToString is evaluated twice and gives two equal strings.
        Clipboard.SetText(TÜMEĞİTİMLER.ToString)
        RichTextBox1.Text = TÜMEĞİTİMLER.ToString

    End Sub


End Class
