' Generates ready-made HTML drop-down markup for pasting into a web page, with one public method
' per kind of list: provinces with numeric codes, province names, girl/boy, colour numbers, colour
' names, the numbers one to ten, and did/did not. Each method builds a single select element line
' by line in a StringBuilder, always opening with a SEÇİNİZ placeholder option, and then replaces
' the whole text of the form's RichTextBox1 with the result. The methods share no state besides
' that text box, so they can be called in any order and the last call's markup is the only one
' left visible.
Imports System.Text

Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a province list whose option values are three-digit numbers rather than the province
    ''' names. A submitted form therefore carries the number, for example 312 when ANKARA is picked,
    ''' and the name is only what the user sees.
    ''' </summary>
    Public Sub HTML_combobox_iller_telefon_kodları()


        ' A fresh builder per call means nothing from an earlier call leaks into this output.
        ' AppendLine adds Environment.NewLine after every tag, so each option lands on its own
        ' line of the text box.
        Dim str As New StringBuilder()
        ' Every method here names its element Select1, so pasting two generated lists into one
        ' form gives two fields with the same name, and the receiving side would see both values
        ' under that key.
        str.AppendLine("<select name=""Select1""style=""width: 400px"">")

        ' The placeholder is a real option with a non-empty value. With no selected attribute
        ' anywhere, HTML shows the first option by default, so an untouched field submits the
        ' literal text SEÇİNİZ and whatever reads the form has to treat that string as "nothing
        ' chosen".
        str.AppendLine("<option value=""SEÇİNİZ"">SEÇİNİZ</option>")
        ' From here the entries run in alphabetical order of the Turkish names, each value being
        ' the number paired with that province.
        str.AppendLine("<option value=""322"">ADANA</option>")
        str.AppendLine("<option value=""416"">ADIYAMAN</option>")
        str.AppendLine("<option value=""272"">AFYON</option>")
        str.AppendLine("<option value=""472"">AĞRI</option>")
        str.AppendLine("<option value=""382"">AKSARAY</option>")
        str.AppendLine("<option value=""358"">AMASYA</option>")
        str.AppendLine("<option value=""312"">ANKARA</option>")
        str.AppendLine("<option value=""242"">ANTALYA</option>")
        str.AppendLine("<option value=""478"">ARDAHAN</option>")
        str.AppendLine("<option value=""466"">ARTVİN</option>")
        str.AppendLine("<option value=""256"">AYDIN</option>")
        str.AppendLine("<option value=""266"">BALIKESİR</option>")
        str.AppendLine("<option value=""378"">BARTIN</option>")
        str.AppendLine("<option value=""488"">BATMAN</option>")
        str.AppendLine("<option value=""458"">BAYBURT</option>")
        str.AppendLine("<option value=""228"">BİLECİK</option>")
        str.AppendLine("<option value=""426"">BİNGÖL</option>")
        str.AppendLine("<option value=""434"">BİTLİS</option>")
        str.AppendLine("<option value=""374"">BOLU</option>")
        str.AppendLine("<option value=""248"">BURDUR</option>")
        str.AppendLine("<option value=""224"">BURSA</option>")
        str.AppendLine("<option value=""286"">ÇANAKKALE</option>")
        str.AppendLine("<option value=""376"">ÇANKIRI</option>")
        str.AppendLine("<option value=""364"">ÇORUM</option>")
        str.AppendLine("<option value=""258"">DENİZLİ</option>")
        str.AppendLine("<option value=""412"">DİYARBAKIR</option>")
        str.AppendLine("<option value=""380"">DÜZCE</option>")
        str.AppendLine("<option value=""284"">EDİRNE</option>")
        str.AppendLine("<option value=""424"">ELAZIĞ</option>")
        str.AppendLine("<option value=""446"">ERZİNCAN</option>")
        str.AppendLine("<option value=""442"">ERZURUM</option>")
        str.AppendLine("<option value=""222"">ESKİŞEHİR</option>")
        str.AppendLine("<option value=""342"">GAZİANTEP</option>")
        str.AppendLine("<option value=""454"">GİRESUN</option>")
        str.AppendLine("<option value=""456"">GÜMÜŞHANE</option>")
        str.AppendLine("<option value=""438"">HAKKARİ</option>")
        str.AppendLine("<option value=""326"">HATAY</option>")
        str.AppendLine("<option value=""476"">IĞDIR</option>")
        str.AppendLine("<option value=""246"">ISPARTA</option>")
        str.AppendLine("<option value=""324"">İÇEL</option>")
        ' İstanbul is split into two options with different values, 212 and 216, so this list has
        ' one more entry than provinces with a single code. This line also carries a trailing
        ' space after the closing tag, which the browser ignores.
        str.AppendLine("<option value=""212"">İSTANBUL (AVRUPA YAKASI)</option> ")
        str.AppendLine("<option value=""216"">İSTANBUL (ANADOLU YAKASI)</option>")
        str.AppendLine("<option value=""232"">İZMİR</option>")
        str.AppendLine("<option value=""370"">KARABÜK</option>")
        str.AppendLine("<option value=""338"">KARAMAN</option>")
        str.AppendLine("<option value=""474"">KARS</option>")
        str.AppendLine("<option value=""366"">KASTAMONU</option>")
        str.AppendLine("<option value=""352"">KAYSERİ</option>")
        str.AppendLine("<option value=""318"">KIRIKKALE</option>")
        str.AppendLine("<option value=""288"">KIRKLARELİ</option>")
        str.AppendLine("<option value=""386"">KIRŞEHİR</option>")
        str.AppendLine("<option value=""348"">KİLİS</option>")
        str.AppendLine("<option value=""344"">K.MARAŞ</option>")
        str.AppendLine("<option value=""262"">KOCAELİ</option>")
        str.AppendLine("<option value=""332"">KONYA</option>")
        str.AppendLine("<option value=""274"">KÜTAHYA</option>")
        str.AppendLine("<option value=""422"">MALATYA</option>")
        str.AppendLine("<option value=""236"">MANİSA</option>")
        str.AppendLine("<option value=""482"">MARDİN</option>")
        str.AppendLine("<option value=""252"">MUĞLA</option>")
        str.AppendLine("<option value=""436"">MUŞ</option>")
        str.AppendLine("<option value=""384"">NEVŞEHİR</option>")
        str.AppendLine("<option value=""388"">NİĞDE</option>")
        str.AppendLine("<option value=""452"">ORDU</option>")
        str.AppendLine("<option value=""328"">OSMANİYE</option>")
        str.AppendLine("<option value=""464"">RİZE</option>")
        str.AppendLine("<option value=""264"">SAKARYA</option>")
        str.AppendLine("<option value=""362"">SAMSUN</option>")
        str.AppendLine("<option value=""484"">SİİRT</option>")
        str.AppendLine("<option value=""368"">SİNOP</option>")
        str.AppendLine("<option value=""346"">SİVAS</option>")
        str.AppendLine("<option value=""414"">ŞANLIURFA</option>")
        str.AppendLine("<option value=""486"">ŞIRNAK</option>")
        str.AppendLine("<option value=""282"">TEKİRDAĞ</option>")
        str.AppendLine("<option value=""356"">TOKAT</option>")
        str.AppendLine("<option value=""462"">TRABZON</option>")
        str.AppendLine("<option value=""428"">TUNCELİ</option>")
        str.AppendLine("<option value=""276"">UŞAK</option>")
        str.AppendLine("<option value=""432"">VAN</option>")
        str.AppendLine("<option value=""226"">YALOVA</option>")
        str.AppendLine("<option value=""354"">YOZGAT</option>")
        str.AppendLine("<option value=""372"">ZONGULDAK</option>")
        ' This last entry is not a province. It sits after ZONGULDAK rather than in alphabetical
        ' place, so it always appears at the bottom of the drop-down.
        str.AppendLine("<option value=""392"">K.KIBRIS TÜRK CUMHURİYETİ</option>")


        ' Closing the element after the last option keeps the markup well formed. Any new option
        ' has to be appended above this line to stay inside the select.
        str.AppendLine("</select>")

        ' Assigning Text discards whatever the box held before, including any edits the user made
        ' to earlier output.
        RichTextBox1.Text = str.ToString

    End Sub


    ''' <summary>
    ''' Builds a province list where each option's value is identical to its visible text, so the
    ''' submitted value is the province name itself, for example İZMİR.
    ''' </summary>
    Public Sub HTML_combobox_iller()

        Dim str As New StringBuilder()
        ' The width is fixed at 400 pixels, so the box does not resize to fit the longest name.
        str.AppendLine("<select name=""Select1""style=""width:400px"">")

        str.AppendLine("<option value=""SEÇİNİZ"">SEÇİNİZ</option>")
        str.AppendLine("<option value=""ADANA"">ADANA</option>")
        str.AppendLine("<option value=""ADIYAMAN"">ADIYAMAN</option>")
        str.AppendLine("<option value=""AFYON"">AFYON</option>")
        str.AppendLine("<option value=""AĞRI"">AĞRI</option>")
        str.AppendLine("<option value=""AMASYA"">AMASYA</option>")
        str.AppendLine("<option value=""ANKARA"">ANKARA</option>")
        str.AppendLine("<option value=""ANTALYA"">ANTALYA</option>")
        str.AppendLine("<option value=""ARTVİN"">ARTVİN</option>")
        str.AppendLine("<option value=""AYDIN"">AYDIN</option>")
        str.AppendLine("<option value=""BALIKESİR"">BALIKESİR</option>")
        str.AppendLine("<option value=""BİLECİK"">BİLECİK</option>")
        str.AppendLine("<option value=""BİNGÖL"">BİNGÖL</option>")
        str.AppendLine("<option value=""BİTLİS"">BİTLİS</option>")
        str.AppendLine("<option value=""BOLU"">BOLU</option>")
        str.AppendLine("<option value=""BURDUR"">BURDUR</option>")
        str.AppendLine("<option value=""BURSA"">BURSA</option>")
        str.AppendLine("<option value=""ÇANAKKALE"">ÇANAKKALE</option>")
        str.AppendLine("<option value=""ÇANKIRI"">ÇANKIRI</option>")
        str.AppendLine("<option value=""ÇORUM"">ÇORUM</option>")
        str.AppendLine("<option value=""DENİZLİ"">DENİZLİ</option>")
        str.AppendLine("<option value=""DİYARBAKIR"">DİYARBAKIR</option>")
        str.AppendLine("<option value=""EDİRNE"">EDİRNE</option>")
        str.AppendLine("<option value=""ELAZIĞ"">ELAZIĞ</option>")
        str.AppendLine("<option value=""ERZİNCAN"">ERZİNCAN</option>")
        str.AppendLine("<option value=""ERZURUM"">ERZURUM</option>")
        str.AppendLine("<option value=""ESKİŞEHİR"">ESKİŞEHİR</option>")
        str.AppendLine("<option value=""GAZİANTEP"">GAZİANTEP</option>")
        str.AppendLine("<option value=""GİRESUN"">GİRESUN</option>")
        str.AppendLine("<option value=""GÜMÜŞHANE"">GÜMÜŞHANE</option>")
        str.AppendLine("<option value=""HAKKARİ"">HAKKARİ</option>")
        str.AppendLine("<option value=""HATAY"">HATAY</option>")
        str.AppendLine("<option value=""ISPARTA"">ISPARTA</option>")
        str.AppendLine("<option value=""İÇEL"">İÇEL</option>")
        ' Unlike the numbered list above, İstanbul appears once here, with no split into two
        ' sides.
        str.AppendLine("<option value=""İSTANBUL"">İSTANBUL</option>")
        str.AppendLine("<option value=""İZMİR"">İZMİR</option>")
        str.AppendLine("<option value=""KARS"">KARS</option>")
        str.AppendLine("<option value=""KASTAMONU"">KASTAMONU</option>")
        str.AppendLine("<option value=""KAYSERİ"">KAYSERİ</option>")
        str.AppendLine("<option value=""KIRKLARELİ"">KIRKLARELİ</option>")
        str.AppendLine("<option value=""KIRŞEHİR"">KIRŞEHİR</option>")
        str.AppendLine("<option value=""KOCAELİ"">KOCAELİ</option>")
        str.AppendLine("<option value=""KONYA"">KONYA</option>")
        str.AppendLine("<option value=""KÜTAHYA"">KÜTAHYA</option>")
        str.AppendLine("<option value=""MALATYA"">MALATYA</option>")
        str.AppendLine("<option value=""MANİSA"">MANİSA</option>")
        ' K.MARAŞ is placed between MANİSA and MARDİN, sorted as if spelled under M, while the
        ' numbered list files it under K. Code that relies on option position must not assume the
        ' two lists share an order.
        str.AppendLine("<option value=""K.MARAŞ"">K.MARAŞ</option>")
        str.AppendLine("<option value=""MARDİN"">MARDİN</option>")
        str.AppendLine("<option value=""MUĞLA"">MUĞLA</option>")
        str.AppendLine("<option value=""MUŞ"">MUŞ</option>")
        str.AppendLine("<option value=""NEVŞEHİR"">NEVŞEHİR</option>")
        str.AppendLine("<option value=""NİĞDE"">NİĞDE</option>")
        str.AppendLine("<option value=""ORDU"">ORDU</option>")
        str.AppendLine("<option value=""RİZE"">RİZE</option>")
        str.AppendLine("<option value=""SAKARYA"">SAKARYA</option>")
        str.AppendLine("<option value=""SAMSUN"">SAMSUN</option>")
        str.AppendLine("<option value=""SİİRT"">SİİRT</option>")
        str.AppendLine("<option value=""SİNOP"">SİNOP</option>")
        str.AppendLine("<option value=""SİVAS"">SİVAS</option>")
        str.AppendLine("<option value=""TEKİRDAĞ"">TEKİRDAĞ</option>")
        str.AppendLine("<option value=""TOKAT"">TOKAT</option>")
        str.AppendLine("<option value=""TRABZON"">TRABZON</option>")
        str.AppendLine("<option value=""TUNCELİ"">TUNCELİ</option>")
        ' ŞANLIURFA comes after TUNCELİ and before UŞAK here, not in the alphabetical slot it has
        ' in the numbered list.
        str.AppendLine("<option value=""ŞANLIURFA"">ŞANLIURFA</option>")
        str.AppendLine("<option value=""UŞAK"">UŞAK</option>")
        str.AppendLine("<option value=""VAN"">VAN</option>")
        str.AppendLine("<option value=""YOZGAT"">YOZGAT</option>")
        str.AppendLine("<option value=""ZONGULDAK"">ZONGULDAK</option>")
        ' From AKSARAY down to DÜZCE the entries are appended after ZONGULDAK instead of being
        ' sorted in, so the drop-down shows them at the end in this exact sequence.
        str.AppendLine("<option value=""AKSARAY"">AKSARAY</option>")
        str.AppendLine("<option value=""BAYBURT"">BAYBURT</option>")
        str.AppendLine("<option value=""KARAMAN"">KARAMAN</option>")
        str.AppendLine("<option value=""KIRIKKALE"">KIRIKKALE</option>")
        str.AppendLine("<option value=""BATMAN"">BATMAN</option>")
        str.AppendLine("<option value=""ŞIRNAK"">ŞIRNAK</option>")
        str.AppendLine("<option value=""BARTIN"">BARTIN</option>")
        str.AppendLine("<option value=""ARDAHAN"">ARDAHAN</option>")
        str.AppendLine("<option value=""IĞDIR"">IĞDIR</option>")
        str.AppendLine("<option value=""YALOVA"">YALOVA</option>")
        str.AppendLine("<option value=""KARABÜK"">KARABÜK</option>")
        str.AppendLine("<option value=""KİLİS"">KİLİS</option>")
        str.AppendLine("<option value=""OSMANİYE"">OSMANİYE</option>")
        str.AppendLine("<option value=""DÜZCE"">DÜZCE</option>")


        ' Same closing tag as the other lists. New provinces must go above it.
        str.AppendLine("</select>")

        RichTextBox1.Text = str.ToString

    End Sub
    ''' <summary>
    ''' Two-choice girl/boy list plus the placeholder. The values match the visible words, so the
    ''' form posts KIZ or ERKEK.
    ''' </summary>
    Public Sub HTML_combobox_kız_erkek()

        Dim str As New StringBuilder()
        str.AppendLine("<select name=""Select1""style=""width:400px"">")

        ' Same placeholder rule as the other lists: an unchanged field posts SEÇİNİZ, never an
        ' empty value.
        str.AppendLine("<option value=""SEÇİNİZ"">SEÇİNİZ</option>")
        str.AppendLine("<option value=""KIZ"">KIZ</option>")
        str.AppendLine("<option value=""ERKEK"">ERKEK</option>")


        str.AppendLine("</select>")

        RichTextBox1.Text = str.ToString

    End Sub
    ''' <summary>
    ''' Pairs digits with colour names. The colour order matches the colour-name list below, so a
    ''' value here and the colour at the same position there describe the same colour, for example 5
    ''' here and YEŞİL there.
    ''' </summary>
    Public Sub HTML_combobox_renk_numarası_seçimi()


        Dim str As New StringBuilder()
        str.AppendLine("<select name=""Select1""style=""width: 400px"">")

        str.AppendLine("<option value=""SEÇİNİZ"">SEÇİNİZ</option>")
        ' The values run from 0 to 9 with no gaps, so the submitted digit equals the colour's
        ' zero-based position after the placeholder. Inserting a colour mid-list would shift that
        ' relation unless every later value is renumbered.
        str.AppendLine("<option value=""0"">SİYAH</option>")
        str.AppendLine("<option value=""1"">KAHVERENGİ</option>")
        str.AppendLine("<option value=""2"">KIRMIZI</option>")
        str.AppendLine("<option value=""3"">TURUNCU</option>")
        str.AppendLine("<option value=""4"">SARI</option>")
        str.AppendLine("<option value=""5"">YEŞİL</option>")
        str.AppendLine("<option value=""6"">MAVİ</option>")
        str.AppendLine("<option value=""7"">MOR</option>")
        str.AppendLine("<option value=""8"">GRİ</option>")
        str.AppendLine("<option value=""9"">BEYAZ</option>")


        str.AppendLine("</select>")

        ' Overwrites the text box just as the other methods do, so only this colour list remains
        ' visible afterwards.
        RichTextBox1.Text = str.ToString

    End Sub
    ''' <summary>
    ''' Same ten colours as the numbered colour list and in the same order, but the value is the
    ''' colour name itself, so the form posts MAVİ rather than 6.
    ''' </summary>
    Public Sub HTML_combobox_renk_seçimi()


        Dim str As New StringBuilder()
        str.AppendLine("<select name=""Select1""style=""width: 400px"">")

        ' Placeholder first again. Without it the browser would show SİYAH preselected, and an
        ' untouched field would look like a real choice.
        str.AppendLine("<option value=""SEÇİNİZ"">SEÇİNİZ</option>")
        str.AppendLine("<option value=""SİYAH"">SİYAH</option>")
        str.AppendLine("<option value=""KAHVERENGİ"">KAHVERENGİ</option>")
        str.AppendLine("<option value=""KIRMIZI"">KIRMIZI</option>")
        str.AppendLine("<option value=""TURUNCU"">TURUNCU</option>")
        str.AppendLine("<option value=""SARI"">SARI</option>")
        str.AppendLine("<option value=""YEŞİL"">YEŞİL</option>")
        str.AppendLine("<option value=""MAVİ"">MAVİ</option>")
        str.AppendLine("<option value=""MOR"">MOR</option>")
        str.AppendLine("<option value=""GRİ"">GRİ</option>")
        str.AppendLine("<option value=""BEYAZ"">BEYAZ</option>")


        str.AppendLine("</select>")

        ' The result replaces the text box contents; nothing is appended to earlier output.
        RichTextBox1.Text = str.ToString


    End Sub
    ''' <summary>
    ''' Numbers one to ten, each value identical to its label. Zero is not offered, so the smallest
    ''' real selection is 1 and an untouched field posts SEÇİNİZ instead of a number.
    ''' </summary>
    Public Sub HTML_combobox_sayı_seçimi()


        Dim str As New StringBuilder()
        str.AppendLine("<select name=""Select1""style=""width: 400px"">")

        str.AppendLine("<option value=""SEÇİNİZ"">SEÇİNİZ</option>")
        ' The values are strings in markup, so a receiver that parses them as integers must handle
        ' the non-numeric placeholder separately.
        str.AppendLine("<option value=""1"">1</option>")
        str.AppendLine("<option value=""2"">2</option>")
        str.AppendLine("<option value=""3"">3</option>")
        str.AppendLine("<option value=""4"">4</option>")
        str.AppendLine("<option value=""5"">5</option>")
        str.AppendLine("<option value=""6"">6</option>")
        str.AppendLine("<option value=""7"">7</option>")
        str.AppendLine("<option value=""8"">8</option>")
        str.AppendLine("<option value=""9"">9</option>")
        str.AppendLine("<option value=""10"">10</option>")


        str.AppendLine("</select>")

        RichTextBox1.Text = str.ToString

    End Sub
    ''' <summary>
    ''' Two-state did/did not list. The values are the words YAPTI and YAPMADI, not a boolean, so
    ''' the reader of the form compares strings.
    ''' </summary>
    Public Sub HTML_combobox_yaptı_yapmadı()


        Dim str As New StringBuilder()
        str.AppendLine("<select name=""Select1""style=""width: 400px"">")

        ' As in every list here, SEÇİNİZ is a third possible submitted value besides the two real
        ' answers.
        str.AppendLine("<option value=""SEÇİNİZ"">SEÇİNİZ</option>")
        str.AppendLine("<option value=""YAPTI"">YAPTI</option>")
        str.AppendLine("<option value=""YAPMADI"">YAPMADI</option>")


        str.AppendLine("</select>")

        ' Final assignment replaces the text box contents, leaving only this list's markup for the
        ' user to copy.
        RichTextBox1.Text = str.ToString
    End Sub
End Class
