' Builds the HTML for a small framed web site and either shows it in RichTextBox1 or writes it to
' disk. The preview methods each put one page into RichTextBox1 and replace whatever the box held
' before. HTML_ÖRNEK_WEB_KAYDET_INDEX_UST_SOL_SAG uses OpenFileDialog1 to pick a folder and writes
' index.html, oz.html, sag.html, sol.html and ust.html into it. index.html loads the other pages
' by relative name, so the five files work only when they sit side by side. The preview methods
' repeat the saved markup as separate string literals (oz differs), so a change to one page has to
' be made in both places to keep preview and file alike. The remaining methods produce short
' standalone snippets, and none of the methods depends on another having run first.
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the frameset page that ties the site together and shows it without writing anything
    ''' to disk. The saved index.html text in the save routine is an exact copy of this markup.
    ''' </summary>
    Sub index()

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("<html>")
        sb.AppendLine("")
        sb.AppendLine("<head>")
        sb.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        ' The Turkish letters in the title and the fallback text display correctly only if this
        ' declared code page matches the bytes the file is really stored in.
        sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        sb.AppendLine("<title>AHMET ARSLAN'ın sayfasına hoş geldiniz...</title>")
        sb.AppendLine("</head>")
        sb.AppendLine("")
        sb.AppendLine("")
        ' The outer frameset splits the window into two rows: 10% for the header and 90% for the
        ' rest. In a window 1000 pixels high that gives 100 pixels to ust.html and 900 to the
        ' nested frameset.
        sb.AppendLine("<frameset rows=""10%, 90%"">")
        ' A frame's target names the frame where its links load. 'içindekiler' must be spelled
        ' exactly like the left frame's name below, dotless ı and ş included, or the browser opens
        ' a new window instead.
        sb.AppendLine("	<frame name=""başlık"" scrolling=""yes"" target=""içindekiler"" src=""ust.html"">")
        ' The inner frameset splits the lower row into a 30% contents column (sol.html) and a 70%
        ' main column (sag.html). At 1200 pixels wide that is 360 and 840 pixels.
        sb.AppendLine("	<frameset cols=""30%, 70%"">")
        sb.AppendLine("		<frame name=""içindekiler"" target=""ana"" src=""sol.html"" scrolling=""auto"">")
        sb.AppendLine("		<frame name=""ana"" src=""sag.html"" target=""ana"">")
        sb.AppendLine("	</frameset>")
        ' A browser shows the noframes block only when it cannot render frames, so this paragraph
        ' is the whole page there.
        sb.AppendLine("	<noframes>")
        sb.AppendLine("	<body>")
        sb.AppendLine("")
        sb.AppendLine("	<p>Bu sayfa tarayıcınız tarafından desteklenmeyen çerçeveler kullanıyor.</p>")
        sb.AppendLine("")
        sb.AppendLine("	</body>")
        sb.AppendLine("	</noframes>")
        sb.AppendLine("</frameset>")
        sb.AppendLine("")
        sb.AppendLine("</html>")

        ' Assigning Text replaces the box's previous contents rather than appending to them.
        RichTextBox1.Text = sb.ToString
    End Sub
    ''' <summary>
    ''' Produces a short profile page for preview only. Its text differs from the oz.html written by
    ''' the save routine, which has fuller content and a UTF-8 declaration.
    ''' </summary>
    Sub oz()
        Dim sb As New System.Text.StringBuilder

        sb.AppendLine("<head>")
        sb.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"" />")
        ' Unlike the other pages, this Content-Type names no charset, so the browser uses its own
        ' default or detection for the Turkish letters.
        sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html;"">")
        sb.AppendLine("<title>ÖZGEÇMİŞ</title>")
        sb.AppendLine("</head>")
        sb.AppendLine("")
        sb.AppendLine("<body>")
        sb.AppendLine("")
        sb.AppendLine("<p><b><u>HAKKIMDA</u></b> <br />")
        sb.AppendLine("SİTE TANITIM BİLGİLERİ DÜZENLEMESİ DEVAM ETMEKTEDİR...")
        sb.AppendLine("</body>")
        sb.AppendLine("")
        sb.AppendLine("</html>")
        RichTextBox1.Text = sb.ToString
    End Sub
    ''' <summary>
    ''' Builds the page loaded into the right-hand 'ana' frame. A single frameset row sized * fills
    ''' the whole frame with one remote page, with the same noframes fallback as index. The save
    ''' routine writes an exact copy as sag.html.
    ''' </summary>
    Sub sag()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("<html>")
        sb.AppendLine("")
        sb.AppendLine("<head>")
        sb.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        sb.AppendLine("<title>AHMET ARSLAN'ın sayfasına hoş geldiniz...</title>")
        sb.AppendLine("</head>")
        sb.AppendLine("")
        sb.AppendLine("")
        sb.AppendLine("<frameset rows=""*"">")
        ' The frame src is an absolute URL, so this frame shows remote content no matter which
        ' folder the saved files are in.
        sb.AppendLine("	<frame src=""https://www.ornek-site.example/bu/donem/01-GUZ/"">")
        sb.AppendLine("")
        sb.AppendLine("	<noframes>")
        sb.AppendLine("	<body>")
        sb.AppendLine("")
        sb.AppendLine("	<p>Bu sayfa tarayıcınız tarafından desteklenmeyen çerçeveler kullanıyor.</p>")
        sb.AppendLine("")
        sb.AppendLine("	</body>")
        sb.AppendLine("	</noframes>")
        sb.AppendLine("</frameset>")
        sb.AppendLine("")
        sb.AppendLine("</html>")
        RichTextBox1.Text = sb.ToString
    End Sub
    ''' <summary>
    ''' Builds the left navigation column: a drop-down of grouped links driven by a small script,
    ''' followed by a vertical list of plain links. The save routine writes an exact copy as
    ''' sol.html.
    ''' </summary>
    Sub sol()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("")
        sb.AppendLine("<!DOCTYPE html>")
        ' Single quotes around attribute values avoid doubling every quote inside the VB string
        ' literal, as the double-quoted lines must do.
        sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        sb.AppendLine("<body style=background-color:Ivory;>")
        ' With base target=_blank, each link on this page (none sets its own target) opens in a
        ' new browser window or tab rather than inside the narrow frame.
        sb.AppendLine("<base target=_blank>")
        sb.AppendLine("<style>")
        ' display:block with zero vertical margins puts each anchor on its own line, turning the
        ' run of anchors below into a tight stacked list. The p rule lays out the section heading
        ' the same way, in red.
        sb.AppendLine("a{color:blue;text-decoration:none;margin-top:0;margin-bottom:0;display:block;font-size:120%;}")
        sb.AppendLine("p{color:red;margin-top:0;margin-bottom:0;display:block;font-size:120%;}")
        sb.AppendLine("</style>")
        sb.AppendLine("")
        sb.AppendLine("")
        ' The script below looks this element up by the id CB01, so the id must change in both
        ' places together. size=1 makes it a one-line drop-down rather than a list box.
        sb.AppendLine("<select style=font-style:italic;background-color:Ivory;color:blue;margin-left:100; ID=""CB01"" size=""1"">")
        ' The first option has an empty value and acts as the drop-down's caption. The script
        ' skips empty values, so choosing it opens nothing.
        sb.AppendLine("<option style=font-style:italic;color:blue; value="""">BİLECİK ŞEYH EDEBALİ ÜNİVERSİTESİ</option>")
        ' Options styled red read as group headers but still carry a URL, so choosing one opens
        ' that site like any other entry.
        sb.AppendLine("<option style=color:red; value=""http://www.bilecik.edu.tr/"">--www.bilecik.edu.tr</option>")
        sb.AppendLine("<option value=""http://posta.bilecik.edu.tr/"">--Posta </option>")
        sb.AppendLine("<option value=""https://obs.bilecik.edu.tr/"">--Obs </option>")
        sb.AppendLine("<option value=""https://derssecme.bilecik.edu.tr/"">--Ders Seçme </option>")
        sb.AppendLine("<option value=""https://ebys.bilecik.edu.tr/"">--Ebys(Elektronik Belge Yönetim Sistemi) </option>")
        sb.AppendLine("<option value=""https://ebs.bilecik.edu.tr/Program/DersPlani?BolumNo=129"">--Ebs (Eğitim Bilgi Sistemi) </option>")
        sb.AppendLine("<option value=""http://rehber.bilecik.edu.tr/"">--Rehber </option>")
        sb.AppendLine("<option value=""https://www.bilecik.edu.tr/dosya/3816_9963_Akademik%20Takvim%202024-2025.pdf"">--2024-2025 Akademik Takvim <option value=""https://bilecik.edu.tr/sks/Icerik/Yemek_Men%C3%BCs%C3%BC_cc6e6"">--Yemek Menüsü </option>")
        sb.AppendLine("<option value=""https://sofra.bilecik.edu.tr/OturumAc"">--Sofra </option>")
        sb.AppendLine("<option value=""http://www.bilecik.edu.tr/kutuphane/"">--Kütüphane </option>")
        sb.AppendLine("<option value=""http://www.bilecik.edu.tr/myo/"">--Meslek Yüksekokulu </option>")
        sb.AppendLine("<option value=""https://bilecik.edu.tr/myo-makine/"">----Makine Prg </option>")
        sb.AppendLine("<option value=""http://www.bilecik.edu.tr/muhendislik/"">--Mühendislik Fakültesi </option>")
        sb.AppendLine("<option value=""https://www.bilecik.edu.tr/fen"">--Fen Fakültesi </option>")
        sb.AppendLine("<option style=color:red; value=""http://www.osym.gov.tr/"">ÖSYM </option>")
        sb.AppendLine("<option value=""http://sonuc.osym.gov.tr/"">--ÖSYM>>>Sonuçlar </option>")
        sb.AppendLine("<option value=""http://gis.osym.gov.tr/"">--Gis </option>")
        sb.AppendLine("<option value=""http://www.yok.gov.tr/"">--YÖK </option>")
        sb.AppendLine("<option value=""http://yoksis.yok.gov.tr/"">--Yoksis </option>")
        sb.AppendLine("<option value=""https://tez.yok.gov.tr/UlusalTezMerkezi/"">--Tezler </option>")
        sb.AppendLine("<option style=color:red; value=""http://www.google.com.tr/"">--Google </option>")
        sb.AppendLine("<option value=""https://www.webofscience.com/wos/woscc/basic-search"">--WOS </option>")
        sb.AppendLine("<option value=""http://www.sciencedirect.com/"">--ScienceDirect </option>")
        sb.AppendLine("<option value=""http://scholar.google.com.tr/"">--Google Akademik </option>")
        sb.AppendLine("</select>")
        sb.AppendLine("")
        sb.AppendLine("<br><br>")
        sb.AppendLine("")
        ' The script comes after the select in the document, so getElementById already finds it.
        ' Moved above the select, CB01 would be null and setting onchange would throw.
        sb.AppendLine("<script>")
        sb.AppendLine("var CB01 = document.getElementById(""CB01"");")
        sb.AppendLine("CB01.onchange = function () {")
        ' A choice is opened only when its value is neither empty nor the literal '>>>'. For
        ' example, picking the caption (value '') leaves the window alone.
        sb.AppendLine("if (CB01.value != """" && CB01.value != "">>>""){")
        sb.AppendLine("window.open(CB01.value);")
        ' Resetting to index 0 shows the caption again. This lets the same link be chosen twice in
        ' a row, because onchange fires only when the selection actually changes.
        sb.AppendLine("CB01.selectedIndex =0;")
        sb.AppendLine("}")
        sb.AppendLine("}")
        sb.AppendLine("</script>")
        sb.AppendLine("")
        ' Red anchors are section titles that are links themselves; the entries starting with --
        ' below each one are its items.
        sb.AppendLine("<a style=color:red; href='http://www.ornek-site.example/depo/02-VB_NET/'>VBNET</a>")
        sb.AppendLine("<a href='https://www.vbtutor.net/vb2022/vb2022tutor.html'>--www.vbtutor.net/vb2022</a>")
        sb.AppendLine("<a href='https://www.tutorialspoint.com/vb.net/'>--www.tutorialspoint.com/vb.net/</a>")
        sb.AppendLine("<a href='https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/'>--Visual Basic Language Reference</a>")
        sb.AppendLine("<a href='https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/runtime-library-members'>--Visual Basic Runtime Library Members</a>")
        sb.AppendLine("<a href='https://www.w3schools.com/sql/'>--Ms Sql Tutorial</a>")
        sb.AppendLine("<a href='https://www.w3schools.com/MySQL/'>--My Sql</a>")
        sb.AppendLine("<a href='https://www.w3schools.com/php/php_mysql_intro.asp'>--MySQL Database</a>")
        sb.AppendLine("<a style=color:red; href='https://drive.google.com/drive/folders/ORNEK_KLASOR'>AUTOCAD</a>")
        sb.AppendLine("<a href='http://www.ornek-site.example/depo/02-AUTOCAD/01-AUTOCAD%20SINAVLARI%20V%C4%B0DEO%20E%C4%9E%C4%B0T%C4%B0MLER%C4%B0%20(YOUTUBE)/'>--Autocad(Youtube)</a>")
        sb.AppendLine("<a href='http://www.ornek-site.example/depo/02-AUTOCAD/02-AUTOCAD%20%C3%96%C4%9ERET%C4%B0M%20V%C4%B0DEOLARI%20(ACAD-MP4-ISO)/'>--Autocad(MP4)</a>")
        sb.AppendLine("<a style=color:red; href='http://www.ornek-site.example/depo/04-CNC/'>CNC</a>")
        sb.AppendLine("<a style=color:red; href='http://www.ornek-site.example/depo/03-ATELYE/'>ATELYE</a>")
        sb.AppendLine("<a style=color:red; href='http://www.w3schools.com/'>w3schools (Çeşitli Konular)></a>")
        ' A plain heading, not a link: the p rule makes it red and block-level, and the leading br
        ' adds a gap above it. HTML tag names ignore case, so </P> closes the <p>.
        sb.AppendLine("<p><br>BANKALAR</P>")
        sb.AppendLine("<a href='https://www.isbank.com.tr/'>--İs bankası</a>")
        sb.AppendLine("<a href='https://www.halkbank.com.tr/'>--Halk bankası</a>")
        sb.AppendLine("<a href='https://www.vakifbank.com.tr/'>--Vakifbank</a>")
        sb.AppendLine("<br>")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")
        sb.AppendLine("")

        RichTextBox1.Text = sb.ToString
    End Sub
    ''' <summary>
    ''' Builds the header strip loaded into the top 10% frame. Unlike sol, the a rule here has no
    ''' display:block, so links and labels flow inline on one line at 150% size. The save routine
    ''' writes an exact copy as ust.html.
    ''' </summary>
    Sub ust()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("<!DOCTYPE html>")
        sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        sb.AppendLine("<body style=background-color:Ivory;>")
        ' As in sol, base target=_blank sends each link to a new window instead of the small
        ' header frame.
        sb.AppendLine("<base target=_blank>")
        sb.AppendLine("<style>")
        sb.AppendLine("a{color:blue;text-decoration:none;margin-top:0;margin-bottom:0;font-size:150%;}")
        sb.AppendLine("p{color:red;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
        sb.AppendLine("</style>")
        sb.AppendLine("")

        ' The inline style overrides the stylesheet for this single link only, making it red and
        ' 200% instead of blue and 150%.
        sb.AppendLine("<a style=color:red;font-size:200%; href='https://www.ornek-site.example/depo/'>|-----DEPO-----|</a>")
        sb.AppendLine("")
        ' The link text and the label after it read as one phrase: the first part is a blue link,
        ' and the label finishes the sentence in red plain text.
        sb.AppendLine("<a href='https://www.ornek-site.example/oz.html'> AHMET ARSLAN’ </a>")
        sb.AppendLine("")
        sb.AppendLine("<label style=font-style:normal;color:red;font-size:150%;font-weight:normal;>")
        sb.AppendLine("ın sayfasına hoş geldiniz...</label>")
        sb.AppendLine("")
        sb.AppendLine("<a style=color:blue; href='https://www.ornek-site.example/depo/MESAJ/'>Mesaj bırak </a>")
        ' This label has no link, so the address is shown as text only and cannot be clicked.
        sb.AppendLine("<label style=font-style:normal;color:red;font-size:150%;>")
        sb.AppendLine("ahmet.arslan@ornek-site.example</label>")
        sb.AppendLine("<br>")
        sb.AppendLine("")
        sb.AppendLine("")
        sb.AppendLine("")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")
        sb.AppendLine("")
        RichTextBox1.Text = sb.ToString
    End Sub
    ''' <summary>
    ''' Asks for a destination folder and writes the five site pages into it, then opens that
    ''' folder. If the dialog is cancelled, nothing is written or opened.
    ''' </summary>
    Sub HTML_ÖRNEK_WEB_KAYDET_INDEX_UST_SOL_SAG()
        ' OpenFileDialog serves as a folder picker here. With name validation and the file-exists
        ' check off, the user can browse to a folder and accept the prefilled text as a file name
        ' that does not exist. Only the folder itself has to exist.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = "DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim fi As String
            ' Only the folder part of the chosen path is kept. For example, C:\Web\DİZİN
            ' SEÇİNİZ... gives C:\Web, and the pages become C:\Web\index.html, C:\Web\oz.html and
            ' so on.
            fi = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            ' One writer variable serves all five files, each closed before the next is opened. A
            ' failure partway, such as access denied, leaves the earlier files written and skips
            ' the rest, including opening the folder.
            Dim DOSYA As System.IO.StreamWriter
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("<html>")
            sb.AppendLine("")
            sb.AppendLine("<head>")
            sb.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
            sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
            sb.AppendLine("<title>AHMET ARSLAN'ın sayfasına hoş geldiniz...</title>")
            sb.AppendLine("</head>")
            sb.AppendLine("")
            sb.AppendLine("")
            ' The saved index.html names ust.html, sol.html and sag.html by relative path, which
            ' the browser resolves against index.html's own folder. That is why all five files go
            ' into the same directory fi.
            sb.AppendLine("<frameset rows=""10%, 90%"">")
            sb.AppendLine("	<frame name=""başlık"" scrolling=""yes"" target=""içindekiler"" src=""ust.html"">")
            sb.AppendLine("	<frameset cols=""30%, 70%"">")
            sb.AppendLine("		<frame name=""içindekiler"" target=""ana"" src=""sol.html"" scrolling=""auto"">")
            sb.AppendLine("		<frame name=""ana"" src=""sag.html"" target=""ana"">")
            sb.AppendLine("	</frameset>")
            sb.AppendLine("	<noframes>")
            sb.AppendLine("	<body>")
            sb.AppendLine("")
            sb.AppendLine("	<p>Bu sayfa tarayıcınız tarafından desteklenmeyen çerçeveler kullanıyor.</p>")
            sb.AppendLine("")
            sb.AppendLine("	</body>")
            sb.AppendLine("	</noframes>")
            sb.AppendLine("</frameset>")
            sb.AppendLine("")
            sb.AppendLine("</html>")
            ' Append = False overwrites an existing file of the same name. On .NET Framework,
            ' Encoding.Default is the system ANSI code page, so the bytes match the windows-1254
            ' declaration only on a Turkish-locale system. On .NET Core and later, Default is
            ' UTF-8.
            DOSYA = New System.IO.StreamWriter(fi & "\index.html", False, System.Text.Encoding.Default)
            DOSYA.Write(sb.ToString)
            DOSYA.Close()
            ' A new builder for each file keeps the previous page's text out of the next one.
            sb = New System.Text.StringBuilder

            sb.AppendLine("<head>")
            sb.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"" />")
            ' This page alone declares UTF-8, matching the Encoding.UTF8 used to write it below.
            ' That encoding also puts a byte-order mark at the start of the file.
            sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">")
            sb.AppendLine("<title>ÖZGEÇMİŞ&nbsp; 1965 yılında Örnekkent</title>")
            sb.AppendLine("</head>")
            sb.AppendLine("")
            sb.AppendLine("<body>")
            sb.AppendLine("")
            sb.AppendLine("<p><b><u>ÖZGEÇMİŞ</u></b> <br />")
            ' &#39; and &amp; are HTML character references for an apostrophe and an ampersand, so
            ' those characters cannot be read as markup.
            sb.AppendLine("1965 yılında Örnekkent&#39;te doğdu. İlk ve orta öğrenimini Örnekova ilçesinde ")
            sb.AppendLine("tamamladı. <br />")
            sb.AppendLine("1982 yılında Örnekova Endüstri Meslek Lisesinden mezun oldu. <br />")
            sb.AppendLine("Aynı yıl Teknik Eğitim Fakültesi Tesviye Öğretmenliği programını kazandı. <br />")
            sb.AppendLine("1986 yılında Ankara Yapı Meslek Lisesi İş Makinaları Bölümünde göreve başladı.")
            sb.AppendLine("<br />")
            sb.AppendLine("1992 yılında Dünya Bankası Projesi kapsamında YÖK&#39;ün açmış olduğu Yurt dışında ")
            sb.AppendLine("öğretim görevlisi yetiştirme programını kazandı. <br />")
            sb.AppendLine("Bu proje kapsamında Bilkent Üniversitesi&#39;nde yabancı dil eğitimi gördükten sonra ")
            sb.AppendLine("7 aylık bir eğitim için İngiltereye gitti. <br />")
            sb.AppendLine("Manchester MANCAT kolejde pedogoji, yabancı dil, CAD, CAM dersleri aldı. Bu ")
            sb.AppendLine("konularla ilgili bilimsel çalışmalarda bulundu. <br />")
            sb.AppendLine("Bu okuldaki eğitim ve öğretim sonucunda Uluslar arası geçerliliğe sahip COMPUTER ")
            sb.AppendLine("AIDED DRAUGHTING AND DESIGN USING AUTOCAD belgeyi almaya hak kazandı. </p>")
            sb.AppendLine("<p><b><u>Bildiği Programlama dilleri</u></b> <br />")
            sb.AppendLine("Visual Basic (DOS &amp; WINDOWS) <br />")
            sb.AppendLine("Autolisp <br />")
            sb.AppendLine("Dbase <br />")
            sb.AppendLine("Html </p>")
            sb.AppendLine("<p><b><u>Bildiği ve Kullandığı Programlar</u></b> <br />")
            sb.AppendLine("Office programları <br />")
            sb.AppendLine("Autocad <br />")
            sb.AppendLine("Dbase <br />")
            sb.AppendLine("Netscape <br />")
            sb.AppendLine("CNC (G&amp;M) programlama <br />")
            sb.AppendLine("</p>")
            sb.AppendLine("<p><b><u>Yazdığı Önemli programlar</u></b> <br />")
            sb.AppendLine("Meslek Yüksekokulu Öğrenci İşleri Otomasyonu <br />")
            sb.AppendLine("Autocad altında kiriş hesaplamaları ve çizimleri <br />")
            sb.AppendLine("Test harmanlama programı <br />")
            sb.AppendLine("Dynamyte Cnc iletişim programı <br />")
            sb.AppendLine("Millcam program okuyucu ve yazıcı </p>")
            sb.AppendLine("<p>Şu anda Bilecik Meslek Yüksekokulu Makina Programında Öğretim Görevlisi ")
            sb.AppendLine("olarak çalışmaktadır. <br />")
            sb.AppendLine("</p>")
            sb.AppendLine("")
            sb.AppendLine("</body>")
            sb.AppendLine("")
            sb.AppendLine("</html>")
            DOSYA = New System.IO.StreamWriter(fi & "\oz.html", False, System.Text.Encoding.UTF8)
            DOSYA.Write(sb.ToString)
            DOSYA.Close()
            sb = New System.Text.StringBuilder
            sb.AppendLine("<html>")
            sb.AppendLine("")
            sb.AppendLine("<head>")
            sb.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
            sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
            sb.AppendLine("<title>AHMET ARSLAN'ın sayfasına hoş geldiniz...</title>")
            sb.AppendLine("</head>")
            sb.AppendLine("")
            sb.AppendLine("")
            sb.AppendLine("<frameset rows=""*"">")
            sb.AppendLine("	<frame src=""https://www.ornek-site.example/bu/donem/01-GUZ/"">")
            sb.AppendLine("")
            sb.AppendLine("	<noframes>")
            sb.AppendLine("	<body>")
            sb.AppendLine("")
            sb.AppendLine("	<p>Bu sayfa tarayıcınız tarafından desteklenmeyen çerçeveler kullanıyor.</p>")
            sb.AppendLine("")
            sb.AppendLine("	</body>")
            sb.AppendLine("	</noframes>")
            sb.AppendLine("</frameset>")
            sb.AppendLine("")
            sb.AppendLine("</html>")
            ' Same encoding rule as index.html: the page declares windows-1254 and is written with
            ' Encoding.Default.
            DOSYA = New System.IO.StreamWriter(fi & "\sag.html", False, System.Text.Encoding.Default)
            DOSYA.Write(sb.ToString)
            DOSYA.Close()
            sb = New System.Text.StringBuilder
            sb.AppendLine("")
            sb.AppendLine("<!DOCTYPE html>")
            sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
            sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
            sb.AppendLine("<body style=background-color:Ivory;>")
            sb.AppendLine("<base target=_blank>")
            sb.AppendLine("<style>")
            sb.AppendLine("a{color:blue;text-decoration:none;margin-top:0;margin-bottom:0;display:block;font-size:120%;}")
            sb.AppendLine("p{color:red;margin-top:0;margin-bottom:0;display:block;font-size:120%;}")
            sb.AppendLine("</style>")
            sb.AppendLine("")
            sb.AppendLine("")
            sb.AppendLine("<select style=font-style:italic;background-color:Ivory;color:blue;margin-left:100; ID=""CB01"" size=""1"">")
            sb.AppendLine("<option style=font-style:italic;color:blue; value="""">BİLECİK ŞEYH EDEBALİ ÜNİVERSİTESİ</option>")
            sb.AppendLine("<option style=color:red; value=""http://www.bilecik.edu.tr/"">--www.bilecik.edu.tr</option>")
            sb.AppendLine("<option value=""http://posta.bilecik.edu.tr/"">--Posta </option>")
            sb.AppendLine("<option value=""https://obs.bilecik.edu.tr/"">--Obs </option>")
            sb.AppendLine("<option value=""https://derssecme.bilecik.edu.tr/"">--Ders Seçme </option>")
            sb.AppendLine("<option value=""https://ebys.bilecik.edu.tr/"">--Ebys(Elektronik Belge Yönetim Sistemi) </option>")
            sb.AppendLine("<option value=""https://ebs.bilecik.edu.tr/Program/DersPlani?BolumNo=129"">--Ebs (Eğitim Bilgi Sistemi) </option>")
            sb.AppendLine("<option value=""http://rehber.bilecik.edu.tr/"">--Rehber </option>")
            sb.AppendLine("<option value=""https://www.bilecik.edu.tr/dosya/3816_9963_Akademik%20Takvim%202024-2025.pdf"">--2024-2025 Akademik Takvim <option value=""https://bilecik.edu.tr/sks/Icerik/Yemek_Men%C3%BCs%C3%BC_cc6e6"">--Yemek Menüsü </option>")
            sb.AppendLine("<option value=""https://sofra.bilecik.edu.tr/OturumAc"">--Sofra </option>")
            sb.AppendLine("<option value=""http://www.bilecik.edu.tr/kutuphane/"">--Kütüphane </option>")
            sb.AppendLine("<option value=""http://www.bilecik.edu.tr/myo/"">--Meslek Yüksekokulu </option>")
            sb.AppendLine("<option value=""https://bilecik.edu.tr/myo-makine/"">----Makine Prg </option>")
            sb.AppendLine("<option value=""http://www.bilecik.edu.tr/muhendislik/"">--Mühendislik Fakültesi </option>")
            sb.AppendLine("<option value=""https://www.bilecik.edu.tr/fen"">--Fen Fakültesi </option>")
            sb.AppendLine("<option style=color:red; value=""http://www.osym.gov.tr/"">ÖSYM </option>")
            sb.AppendLine("<option value=""http://sonuc.osym.gov.tr/"">--ÖSYM>>>Sonuçlar </option>")
            sb.AppendLine("<option value=""http://gis.osym.gov.tr/"">--Gis </option>")
            sb.AppendLine("<option value=""http://www.yok.gov.tr/"">--YÖK </option>")
            sb.AppendLine("<option value=""http://yoksis.yok.gov.tr/"">--Yoksis </option>")
            sb.AppendLine("<option value=""https://tez.yok.gov.tr/UlusalTezMerkezi/"">--Tezler </option>")
            sb.AppendLine("<option style=color:red; value=""http://www.google.com.tr/"">--Google </option>")
            sb.AppendLine("<option value=""https://www.webofscience.com/wos/woscc/basic-search"">--WOS </option>")
            sb.AppendLine("<option value=""http://www.sciencedirect.com/"">--ScienceDirect </option>")
            sb.AppendLine("<option value=""http://scholar.google.com.tr/"">--Google Akademik </option>")
            sb.AppendLine("</select>")
            sb.AppendLine("")
            sb.AppendLine("<br><br>")
            sb.AppendLine("")
            sb.AppendLine("<script>")
            sb.AppendLine("var CB01 = document.getElementById(""CB01"");")
            sb.AppendLine("CB01.onchange = function () {")
            sb.AppendLine("if (CB01.value != """" && CB01.value != "">>>""){")
            sb.AppendLine("window.open(CB01.value);")
            sb.AppendLine("CB01.selectedIndex =0;")
            sb.AppendLine("}")
            sb.AppendLine("}")
            sb.AppendLine("</script>")
            sb.AppendLine("")
            sb.AppendLine("<a style=color:red; href='http://www.ornek-site.example/depo/02-VB_NET/'>VBNET</a>")
            sb.AppendLine("<a href='https://www.vbtutor.net/vb2022/vb2022tutor.html'>--www.vbtutor.net/vb2022</a>")
            sb.AppendLine("<a href='https://www.tutorialspoint.com/vb.net/'>--www.tutorialspoint.com/vb.net/</a>")
            sb.AppendLine("<a href='https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/'>--Visual Basic Language Reference</a>")
            sb.AppendLine("<a href='https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/runtime-library-members'>--Visual Basic Runtime Library Members</a>")
            sb.AppendLine("<a href='https://www.w3schools.com/sql/'>--Ms Sql Tutorial</a>")
            sb.AppendLine("<a href='https://www.w3schools.com/MySQL/'>--My Sql</a>")
            sb.AppendLine("<a href='https://www.w3schools.com/php/php_mysql_intro.asp'>--MySQL Database</a>")
            sb.AppendLine("<a style=color:red; href='https://drive.google.com/drive/folders/ORNEK_KLASOR'>AUTOCAD</a>")
            sb.AppendLine("<a href='http://www.ornek-site.example/depo/02-AUTOCAD/01-AUTOCAD%20SINAVLARI%20V%C4%B0DEO%20E%C4%9E%C4%B0T%C4%B0MLER%C4%B0%20(YOUTUBE)/'>--Autocad(Youtube)</a>")
            sb.AppendLine("<a href='http://www.ornek-site.example/depo/02-AUTOCAD/02-AUTOCAD%20%C3%96%C4%9ERET%C4%B0M%20V%C4%B0DEOLARI%20(ACAD-MP4-ISO)/'>--Autocad(MP4)</a>")
            sb.AppendLine("<a style=color:red; href='http://www.ornek-site.example/depo/04-CNC/'>CNC</a>")
            sb.AppendLine("<a style=color:red; href='http://www.ornek-site.example/depo/03-ATELYE/'>ATELYE</a>")
            sb.AppendLine("<a style=color:red; href='http://www.w3schools.com/'>w3schools (Çeşitli Konular)></a>")
            sb.AppendLine("<p><br>BANKALAR</P>")
            sb.AppendLine("<a href='https://www.isbank.com.tr/'>--İs bankası</a>")
            sb.AppendLine("<a href='https://www.halkbank.com.tr/'>--Halk bankası</a>")
            sb.AppendLine("<a href='https://www.vakifbank.com.tr/'>--Vakifbank</a>")
            sb.AppendLine("<br>")
            sb.AppendLine("</body>")
            sb.AppendLine("</html>")
            sb.AppendLine("")
            DOSYA = New System.IO.StreamWriter(fi & "\sol.html", False, System.Text.Encoding.Default)
            DOSYA.Write(sb.ToString)
            DOSYA.Close()
            sb = New System.Text.StringBuilder
            sb.AppendLine("<!DOCTYPE html>")
            sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
            sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
            sb.AppendLine("<body style=background-color:Ivory;>")
            sb.AppendLine("<base target=_blank>")
            sb.AppendLine("<style>")
            sb.AppendLine("a{color:blue;text-decoration:none;margin-top:0;margin-bottom:0;font-size:150%;}")
            sb.AppendLine("p{color:red;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
            sb.AppendLine("</style>")
            sb.AppendLine("")
            sb.AppendLine("<a style=color:red;font-size:200%; href='https://www.ornek-site.example/depo/'>|-----DEPO-----|</a>")
            sb.AppendLine("")
            sb.AppendLine("<a href='https://www.ornek-site.example/oz.html'> AHMET ARSLAN’ </a>")
            sb.AppendLine("")
            sb.AppendLine("<label style=font-style:normal;color:red;font-size:150%;font-weight:normal;>")
            sb.AppendLine("ın sayfasına hoş geldiniz...</label>")
            sb.AppendLine("")
            sb.AppendLine("<a style=color:blue; href='https://www.ornek-site.example/depo/MESAJ/'>Mesaj bırak </a>")
            sb.AppendLine("<label style=font-style:normal;color:red;font-size:150%;>")
            sb.AppendLine("ahmet.arslan@ornek-site.example</label>")
            sb.AppendLine("<br>")
            sb.AppendLine("")
            sb.AppendLine("")
            sb.AppendLine("")
            sb.AppendLine("</body>")
            sb.AppendLine("</html>")
            sb.AppendLine("")
            DOSYA = New System.IO.StreamWriter(fi & "\ust.html", False, System.Text.Encoding.Default)
            DOSYA.Write(sb.ToString)
            DOSYA.Close()
            ' Passing a directory path to Process.Start opens it in the shell's file browser. This
            ' relies on UseShellExecute, which defaults to true on .NET Framework.
            Call Process.Start(fi)
        End If
    End Sub
    ''' <summary>
    ''' Produces a one-line inline-frame snippet with an empty src and '...' as its content, not a
    ''' full page.
    ''' </summary>
    Sub FRAMESET_internal_frame()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("<iframe src="""">...</iframe>")
        RichTextBox1.Text = sb.ToString

    End Sub
    ''' <summary>
    ''' Builds a small demo page with three alignments: h1 left, p centred, div right. Unlike the
    ''' other methods, it also copies the result to the clipboard.
    ''' </summary>
    Sub HTML_P_LEFT_CENTER_RIGHT()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("<!DOCTYPE html>")
        sb.AppendLine("<html>")
        sb.AppendLine("<head>")
        sb.AppendLine("<style>")
        sb.AppendLine("h1 {text-align: left;}")
        sb.AppendLine("p {text-align: center;}")
        sb.AppendLine("div {text-align: right;}")
        sb.AppendLine("</style>")
        sb.AppendLine("</head>")
        sb.AppendLine("<body>")
        sb.AppendLine("")
        sb.AppendLine("<h1>This is a heading</h1>")
        sb.AppendLine("<p>This is a paragraph.</p>")
        sb.AppendLine("<div>This is a div.</div>")
        sb.AppendLine("")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")
        ' SetText replaces whatever the clipboard held. It needs an STA thread, which the Windows
        ' Forms UI thread is.
        Clipboard.SetText(sb.ToString)
        RichTextBox1.Text = sb.ToString

    End Sub
    ''' <summary>
    ''' Emits a single-paragraph snippet rather than a full page, replacing RichTextBox1's text.
    ''' </summary>
    Sub HTML_page_break_before()
        Dim sb As New System.Text.StringBuilder
        ' When printing, page-break-before: always starts a new page before this paragraph. The
        ' &nbsp; keeps the paragraph from being empty.
        sb.AppendLine("<p style='page-break-before: always;';>&nbsp;</p>")
        RichTextBox1.Text = sb.ToString
    End Sub
End Class
