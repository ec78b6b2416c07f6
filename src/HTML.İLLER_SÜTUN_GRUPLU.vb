' Builds a fixed table of the 81 Turkish provinces and their districts as tab-separated text and
' hands it out in two ways: shown in RichTextBox3 and copied to the system clipboard. Each row
' starts with a province name, followed by that province's districts, so rows have different
' numbers of fields. No database, network or file access happens here; the text is built entirely
' from literals inside one method. The method keeps no state between calls, so calling it again
' simply rebuilds and replaces the same text in both places.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Management
Imports System.Drawing.Drawing2D
Imports System.Text
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends the 81 rows in a fixed order and publishes the result only after every row is in
    ''' place, so the text box and the clipboard always get the same full text, never a partial
    ''' table. Running it again overwrites both with identical content rather than adding to them.
    ''' </summary>
    Public Sub İLLER_SÜTUN_GRUPLU()

        ' A StringBuilder gathers the 81 rows so the large text is assembled once instead of being
        ' rebuilt by repeated string concatenation.
        Dim sb As New Text.StringBuilder()

        ' Row format: the first field is the province, then each district, all separated by single
        ' tab characters. AppendLine adds Environment.NewLine, so when the text is pasted into a
        ' spreadsheet each province becomes one row and each name gets its own cell. For example,
        ' this row gives 16 cells: Adana plus 15 districts.
        sb.AppendLine("Adana	Aladağ	Ceyhan	Çukurova	Feke	İmamoğlu	Karaisalı	Karataş	Kozan	Pozantı	Saimbeyli	Sarıçam	Seyhan	Tufanbeyli	Yumurtalık	Yüreğir")
        ' A district name shared by more than one province carries a " / Province" suffix, as in
        ' "Gölbaşı / Adıyaman" here and "Gölbaşı / Ankara" in the Ankara row. This keeps every
        ' cell text distinct across the whole table, so a lookup by district name alone does not
        ' hit two rows. The central district of a province is written as "<Province> Merkez".
        sb.AppendLine("Adıyaman	Adıyaman Merkez	Besni	Çelikhan	Gerger	Gölbaşı / Adıyaman	Kahta	Samsat	Sincik	Tut")
        sb.AppendLine("Afyonkarahisar	Afyonkarahisar Merkez	Başmakçı	Bayat / Afyonkarahisar	Bolvadin	Çay	Çobanlar	Dazkırı	Dinar	Emirdağ	Evciler	Hocalar	İhsaniye	İscehisar	Kızılören	Sandıklı	Sinanpaşa	Sultandağı	Şuhut")
        sb.AppendLine("Ağrı	Ağrı Merkez	Diyadin	Doğubayazıt	Eleşkirt	Hamur	Patnos	Taşlıçay	Tutak")
        sb.AppendLine("Amasya	Amasya Merkez	Göynücek	Gümüşhacıköy	Hamamözü	Merzifon	Suluova	Taşova")
        ' Districts within a row appear in alphabetical order, but for the suffixed names the sort
        ' uses the full written text, not the part before the slash.
        sb.AppendLine("Ankara	Akyurt	Altındağ	Ayaş	Bala	Beypazarı	Çamlıdere	Çankaya	Çubuk	Elmadağ	Etimesgut	Evren	Gölbaşı / Ankara	Güdül	Haymana	Kalecik	Kazan	Keçiören	Kızılcahamam	Mamak	Nallıhan	Polatlı	Pursaklar	Sincan	Şereflikoçhisar	Yenimahalle")
        sb.AppendLine("Antalya	Akseki	Aksu / Antalya	Alanya	Demre	Döşemealtı	Elmalı	Finike	Gazipaşa	Gündoğmuş	İbradı	Kaş	Kemer / Antalya	Kepez	Konyaaltı	Korkuteli	Kumluca	Manavgat	Muratpaşa	Serik")
        sb.AppendLine("Artvin	Ardanuç	Arhavi	Artvin Merkez	Borçka	Hopa	Murgul	Şavşat	Yusufeli")
        sb.AppendLine("Aydın	Aydın Merkez	Bozdoğan	Buharkent	Çine	Didim	Germencik	İncirliova	Karacasu	Karpuzlu	Koçarlı	Köşk	Kuşadası	Kuyucak	Nazilli	Söke	Sultanhisar	Yenipazar / Aydın")
        sb.AppendLine("Balıkesir	Ayvalık	Balıkesir Merkez	Balya	Bandırma	Bigadiç	Burhaniye	Dursunbey	Edremit / Balıkesir	Erdek	Gömeç	Gönen / Balıkesir	Havran	İvrindi	Kepsut	Manyas	Marmara	Savaştepe	Sındırgı	Susurluk")
        sb.AppendLine("Bilecik	Bilecik Merkez	Bozüyük	Gölpazarı	İnhisar	Osmaneli	Pazaryeri	Söğüt	Yenipazar / Bilecik")
        sb.AppendLine("Bingöl	Adaklı	Bingöl Merkez	Genç	Karlıova	Kiğı	Solhan	Yayladere	Yedisu")
        sb.AppendLine("Bitlis	Adilcevaz	Ahlat	Bitlis Merkez	Güroymak	Hizan	Mutki	Tatvan")
        sb.AppendLine("Bolu	Bolu Merkez	Dörtdivan	Gerede	Göynük	Kıbrıscık	Mengen	Mudurnu	Seben	Yeniçağa")
        sb.AppendLine("Burdur	Ağlasun	Altınyayla / Burdur	Bucak	Burdur Merkez	Çavdır	Çeltikçi	Gölhisar	Karamanlı	Kemer / Burdur	Tefenni	Yeşilova")
        sb.AppendLine("Bursa	Büyükorhan	Gemlik	Gürsu	Harmancık	İnegöl	İznik	Karacabey	Keles	Kestel	Mudanya	Mustafakemalpaşa	Nilüfer	Orhaneli	Orhangazi	Osmangazi	Yenişehir / Bursa	Yıldırım")
        sb.AppendLine("Çanakkale	Ayvacık / Çanakkale	Bayramiç	Biga	Bozcaada	Çan	Çanakkale Merkez	Eceabat	Ezine	Gelibolu	Gökçeada	Lapseki	Yenice / Çanakkale")
        sb.AppendLine("Çankırı	Atkaracalar	Bayramören	Çankırı Merkez	Çerkeş	Eldivan	Ilgaz	Kızılırmak	Korgun	Kurşunlu	Orta	Şabanözü	Yapraklı")
        sb.AppendLine("Çorum	Alaca	Bayat / Çorum	Boğazkale	Çorum Merkez	Dodurga	İskilip	Kargı	Laçin	Mecitözü	Oğuzlar	Ortaköy / Çorum	Osmancık	Sungurlu	Uğurludağ")
        sb.AppendLine("Denizli	Acıpayam	Akköy	Babadağ	Baklan	Bekilli	Beyağaç	Bozkurt / Denizli	Buldan	Çal	Çameli	Çardak	Çivril	Denizli Merkez	Güney	Honaz	Kale / Denizli	Sarayköy	Serinhisar	Tavas")
        sb.AppendLine("Diyarbakır	Bağlar	Bismil	Çermik	Çınar	Çüngüş	Dicle	Eğil	Ergani	Hani	Hazro	Kayapınar	Kocaköy	Kulp	Lice	Silvan	Sur	Yenişehir / Diyarbakır")
        sb.AppendLine("Edirne	Edirne Merkez	Enez	Havsa	İpsala	Keşan	Lalapaşa	Meriç	Süloğlu	Uzunköprü")
        sb.AppendLine("Elazığ	Ağın	Alacakaya	Arıcak	Baskil	Elazığ Merkez	Karakoçan	Keban	Kovancılar	Maden	Palu	Sivrice")
        sb.AppendLine("Erzincan	Çayırlı	Erzincan Merkez	İliç	Kemah	Kemaliye	Otlukbeli	Refahiye	Tercan	Üzümlü")
        sb.AppendLine("Erzurum	Aşkale	Aziziye	Çat	Hınıs	Horasan	İspir	Karaçoban	Karayazı	Köprüköy	Narman	Oltu	Olur	Palandöken	Pasinler	Pazaryolu	Şenkaya	Tekman	Tortum	Uzundere	Yakutiye")
        sb.AppendLine("Eskişehir	Alpu	Beylikova	Çifteler	Günyüzü	Han	İnönü	Mahmudiye	Mihalgazi	Mihalıççık	Odunpazarı	Sarıcakaya	Seyitgazi	Sivrihisar	Tepebaşı")
        sb.AppendLine("Gaziantep	Araban	İslahiye	Karkamış	Nizip	Nurdağı	Oğuzeli	Şahinbey	Şehitkamil	Yavuzeli")
        sb.AppendLine("Giresun	Alucra	Bulancak	Çamoluk	Çanakçı	Dereli	Doğankent	Espiye	Eynesil	Giresun Merkez	Görele	Güce	Keşap	Piraziz	Şebinkarahisar	Tirebolu	Yağlıdere")
        sb.AppendLine("Gümüşhane	Gümüşhane Merkez	Kelkit	Köse	Kürtün	Şiran	Torul")
        sb.AppendLine("Hakkari	Çukurca	Hakkari Merkez	Şemdinli	Yüksekova")
        sb.AppendLine("Hatay	Altınözü	Belen	Dörtyol	Erzin	Hassa	Hatay Merkez	İskenderun	Kırıkhan	Kumlu	Reyhanlı	Samandağ	Yayladağı")
        sb.AppendLine("Isparta	Aksu / Isparta	Atabey	Eğirdir	Gelendost	Gönen / Isparta	Isparta Merkez	Keçiborlu	Senirkent	Sütçüler	Şarkikaraağaç	Uluborlu	Yalvaç	Yenişarbademli")
        ' Rows are not sorted alphabetically by province: Mersin follows Isparta and comes before
        ' İstanbul, and later rows such as Aksaray or Düzce come after Zonguldak. Code that reads
        ' this text should find a province by its first field, not by its row position or an
        ' alphabetical search.
        sb.AppendLine("Mersin	Akdeniz	Anamur	Aydıncık / Mersin	Bozyazı	Çamlıyayla	Erdemli	Gülnar	Mezitli	Mut	Silifke	Tarsus	Toroslar	Yenişehir / Mersin")
        ' This is the widest row, with 40 fields: İstanbul plus 39 districts. Anything that reads
        ' the text into a grid needs at least that many columns.
        sb.AppendLine("İstanbul	Adalar	Arnavutköy	Ataşehir	Avcılar	Bağcılar	Bahçelievler	Bakırköy	Başakşehir	Bayrampaşa	Beşiktaş	Beykoz	Beylikdüzü	Beyoğlu	Büyükçekmece	Çatalca	Çekmeköy	Esenler	Esenyurt	Eyüp	Fatih	Gaziosmanpaşa	Güngören	Kadıköy	Kağıthane	Kartal	Küçükçekmece	Maltepe	Pendik	Sancaktepe	Sarıyer	Silivri	Sultanbeyli	Sultangazi	Şile	Şişli	Tuzla	Ümraniye	Üsküdar	Zeytinburnu")
        sb.AppendLine("İzmir	Aliağa	Balçova	Bayındır	Bayraklı	Bergama	Beydağ	Bornova	Buca	Çeşme	Çiğli	Dikili	Foça	Gaziemir	Güzelbahçe	Karabağlar	Karaburun	Karşıyaka	Kemalpaşa	Kınık	Kiraz	Konak	Menderes	Menemen	Narlıdere	Ödemiş	Seferihisar	Selçuk	Tire	Torbalı	Urla")
        sb.AppendLine("Kars	Akyaka	Arpaçay	Digor	Kağızman	Kars Merkez	Sarıkamış	Selim	Susuz")
        sb.AppendLine("Kastamonu	Abana	Ağlı	Araç	Azdavay	Bozkurt / Kastamonu	Cide	Çatalzeytin	Daday	Devrekani	Doğanyurt	Hanönü	İhsangazi	İnebolu	Kastamonu Merkez	Küre	Pınarbaşı / Kastamonu	Seydiler	Şenpazar	Taşköprü	Tosya")
        sb.AppendLine("Kayseri	Akkışla	Bünyan	Develi	Felahiye	Hacılar	İncesu	Kocasinan	Melikgazi	Özvatan	Pınarbaşı / Kayseri	Sarıoğlan	Sarız	Talas	Tomarza	Yahyalı	Yeşilhisar")
        sb.AppendLine("Kırklareli	Babaeski	Demirköy	Kırklareli Merkez	Kofçaz	Lüleburgaz	Pehlivanköy	Pınarhisar	Vize")
        sb.AppendLine("Kırşehir	Akçakent	Akpınar	Boztepe	Çiçekdağı	Kaman	Kırşehir Merkez	Mucur")
        sb.AppendLine("Kocaeli	Başiskele	Çayırova	Darıca	Derince	Dilovası	Gebze	Gölcük	İzmit	Kandıra	Karamürsel	Kartepe	Körfez")
        sb.AppendLine("Konya	Ahırlı	Akören	Akşehir	Altınekin	Beyşehir	Bozkır	Cihanbeyli	Çeltik	Çumra	Derbent	Derebucak	Doğanhisar	Emirgazi	Ereğli / Konya	Güneysınır	Hadim	Halkapınar	Hüyük	Ilgın	Kadınhanı	Karapınar	Karatay	Kulu	Meram	Sarayönü	Selçuklu	Seydişehir	Taşkent	Tuzlukçu	Yalıhüyük	Yunak")
        sb.AppendLine("Kütahya	Altıntaş	Aslanapa	Çavdarhisar	Domaniç	Dumlupınar	Emet	Gediz	Hisarcık	Kütahya Merkez	Pazarlar	Simav	Şaphane	Tavşanlı")
        sb.AppendLine("Malatya	Akçadağ	Arapgir	Arguvan	Battalgazi	Darende	Doğanşehir	Doğanyol	Hekimhan	Kale / Malatya	Kuluncak	Malatya Merkez	Pütürge	Yazıhan	Yeşilyurt / Malatya")
        sb.AppendLine("Manisa	Ahmetli	Akhisar	Alaşehir	Demirci	Gölmarmara	Gördes	Kırkağaç	Köprübaşı / Manisa	Kula	Manisa Merkez	Salihli	Sarıgöl	Saruhanlı	Selendi	Soma	Turgutlu")
        sb.AppendLine("Kahramanmaraş	Afşin	Andırın	Çağlıyancerit	Ekinözü	Elbistan	Göksun	Kahramanmaraş Merkez	Nurhak	Pazarcık	Türkoğlu")
        sb.AppendLine("Mardin	Dargeçit	Derik	Kızıltepe	Mardin Merkez	Mazıdağı	Midyat	Nusaybin	Ömerli	Savur	Yeşilli")
        sb.AppendLine("Muğla	Bodrum	Dalaman	Datça	Fethiye	Kavaklıdere	Köyceğiz	Marmaris	Milas	Muğla Merkez	Ortaca	Ula	Yatağan")
        sb.AppendLine("Muş	Bulanık	Hasköy	Korkut	Malazgirt	Muş Merkez	Varto")
        sb.AppendLine("Nevşehir	Acıgöl	Avanos	Derinkuyu	Gülşehir	Hacıbektaş	Kozaklı	Nevşehir Merkez	Ürgüp")
        sb.AppendLine("Niğde	Altunhisar	Bor	Çamardı	Çiftlik	Niğde Merkez	Ulukışla")
        sb.AppendLine("Ordu	Akkuş	Aybastı	Çamaş	Çatalpınar	Çaybaşı	Fatsa	Gölköy	Gülyalı	Gürgentepe	İkizce	Kabadüz	Kabataş	Korgan	Kumru	Mesudiye	Ordu Merkez	Perşembe	Ulubey / Ordu	Ünye")
        sb.AppendLine("Rize	Ardeşen	Çamlıhemşin	Çayeli	Derepazarı	Fındıklı	Güneysu	Hemşin	İkizdere	İyidere	Kalkandere	Pazar / Rize	Rize Merkez")
        sb.AppendLine("Sakarya	Adapazarı	Akyazı	Arifiye	Erenler	Ferizli	Geyve	Hendek	Karapürçek	Karasu	Kaynarca	Kocaali	Pamukova	Sapanca	Serdivan	Söğütlü	Taraklı")
        sb.AppendLine("Samsun	Alaçam	Asarcık	Atakum	Ayvacık / Samsun	Bafra	Canik	Çarşamba	Havza	İlkadım	Kavak	Ladik	Ondokuzmayıs	Salıpazarı	Tekkeköy	Terme	Vezirköprü	Yakakent")
        sb.AppendLine("Siirt	Aydınlar	Baykan	Eruh	Kurtalan	Pervari	Siirt Merkez	Şirvan")
        sb.AppendLine("Sinop	Ayancık	Boyabat	Dikmen	Durağan	Erfelek	Gerze	Saraydüzü	Sinop Merkez	Türkeli")
        sb.AppendLine("Sivas	Akıncılar	Altınyayla / Sivas	Divriği	Doğanşar	Gemerek	Gölova	Gürün	Hafik	İmranlı	Kangal	Koyulhisar	Sivas Merkez	Suşehri	Şarkışla	Ulaş	Yıldızeli	Zara")
        sb.AppendLine("Tekirdağ	Çerkezköy	Çorlu	Hayrabolu	Malkara	Marmaraereğlisi	Muratlı	Saray / Tekirdağ	Şarköy	Tekirdağ Merkez")
        sb.AppendLine("Tokat	Almus	Artova	Başçiftlik	Erbaa	Niksar	Pazar / Tokat	Reşadiye	Sulusaray	Tokat Merkez	Turhal	Yeşilyurt / Tokat	Zile")
        sb.AppendLine("Trabzon	Akçaabat	Araklı	Arsin	Beşikdüzü	Çarşıbaşı	Çaykara	Dernekpazarı	Düzköy	Hayrat	Köprübaşı / Trabzon	Maçka	Of	Sürmene	Şalpazarı	Tonya	Trabzon Merkez	Vakfıkebir	Yomra")
        sb.AppendLine("Tunceli	Çemişgezek	Hozat	Mazgirt	Nazımiye	Ovacık / Tunceli	Pertek	Pülümür	Tunceli Merkez")
        sb.AppendLine("Şanlıurfa	Akçakale	Birecik	Bozova	Ceylanpınar	Halfeti	Harran	Hilvan	Siverek	Suruç	Şanlıurfa Merkez	Viranşehir")
        sb.AppendLine("Uşak	Banaz	Eşme	Karahallı	Sivaslı	Ulubey / Uşak	Uşak Merkez")
        sb.AppendLine("Van	Bahçesaray	Başkale	Çaldıran	Çatak	Edremit / Van	Erciş	Gevaş	Gürpınar	Muradiye	Özalp	Saray / Van	Van Merkez")
        sb.AppendLine("Yozgat	Akdağmadeni	Aydıncık / Yozgat	Boğazlıyan	Çandır	Çayıralan	Çekerek	Kadışehri	Saraykent	Sarıkaya	Sorgun	Şefaatli	Yenifakılı	Yerköy	Yozgat Merkez")
        sb.AppendLine("Zonguldak	Alaplı	Çaycuma	Devrek	Ereğli / Zonguldak	Gökçebey	Zonguldak Merkez")
        sb.AppendLine("Aksaray	Ağaçören	Aksaray Merkez	Eskil	Gülağaç	Güzelyurt	Ortaköy / Aksaray	Sarıyahşi")
        ' This is the narrowest row, with 4 fields: Bayburt plus 3 districts. Readers must allow
        ' ragged rows instead of assuming a fixed column count.
        sb.AppendLine("Bayburt	Aydıntepe	Bayburt Merkez	Demirözü")
        sb.AppendLine("Karaman	Ayrancı	Başyayla	Ermenek	Karaman Merkez	Kazımkarabekir	Sarıveliler")
        sb.AppendLine("Kırıkkale	Bahşili	Balışeyh	Çelebi	Delice	Karakeçili	Keskin	Kırıkkale Merkez	Sulakyurt	Yahşihan")
        sb.AppendLine("Batman	Batman Merkez	Beşiri	Gercüş	Hasankeyf	Kozluk	Sason")
        sb.AppendLine("Şırnak	Beytüşşebap	Cizre	Güçlükonak	İdil	Silopi	Şırnak Merkez	Uludere")
        sb.AppendLine("Bartın	Amasra	Bartın Merkez	Kurucaşile	Ulus")
        sb.AppendLine("Ardahan	Ardahan Merkez	Çıldır	Damal	Göle	Hanak	Posof")
        sb.AppendLine("Iğdır	Aralık	Iğdır Merkez	Karakoyunlu	Tuzluca")
        sb.AppendLine("Yalova	Altınova	Armutlu	Çınarcık	Çiftlikköy	Termal	Yalova Merkez")
        sb.AppendLine("Karabük	Eflani	Eskipazar	Karabük Merkez	Ovacık / Karabük	Safranbolu	Yenice / Karabük")
        sb.AppendLine("Kilis	Elbeyli	Kilis Merkez	Musabeyli	Polateli")
        sb.AppendLine("Osmaniye	Bahçe	Düziçi	Hasanbeyli	Kadirli	Osmaniye Merkez	Sumbas	Toprakkale")
        ' The last row also ends with a line break, so the final text ends in a newline. Splitting
        ' it on line breaks gives one empty trailing entry after the 81 data rows, unless empty
        ' entries are dropped.
        sb.AppendLine("Düzce	Akçakoca	Cumayeri	Çilimli	Düzce Merkez	Gölyaka	Gümüşova	Kaynaşlı	Yığılca")

        ' Replaces whatever RichTextBox3 held before. The tabs are kept, so the columns line up
        ' only as far as the control's tab stops allow.
        RichTextBox3.Text = sb.ToString()
        ' Puts the same text on the Windows clipboard. Clipboard.SetText requires an STA thread,
        ' so this method must run on the form's UI thread. It can also throw an ExternalException
        ' if another process holds the clipboard; nothing here catches it, so by then the text box
        ' has already been updated but the clipboard may not be.
        Clipboard.SetText(sb.ToString())
    End Sub

End Class
