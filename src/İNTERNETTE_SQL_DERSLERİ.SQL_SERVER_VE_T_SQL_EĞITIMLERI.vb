' Sizes the form's ListView1 to fit the form and turns it into a two-column details list. It then
' fills the list with a fixed catalogue of numbered lesson titles, each paired with a web address.
' The data starts as literal two-string pairs held in an ArrayList of ArrayLists. A loop turns
' each pair into a ListViewItem whose text is the title and whose first subitem is the address.
' The only state involved is ListView1 and the form's current Width and Height, read once per
' call. Columns and items are cleared before being rebuilt, so a later call replaces the list
' rather than extending it, and ListView1 must already exist when the routine runs.
Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits Form

    ''' <summary>
    ''' Works in a fixed order: size the list, set up its columns, build the catalogue, then add the
    ''' rows. Sizing has to come first because the title column's width is computed from
    ''' ListView1.Width. The width rule is the form's outer width minus the list's Left offset minus
    ''' a 50-pixel margin; for example, a 900-pixel-wide form with the list at Left = 20 gives 900 −
    ''' 20 − 50 = 830. The routine takes no arguments and returns nothing, and its only effect is on
    ''' ListView1.
    ''' </summary>
    Sub SQL_Server_ve_T_SQL_Eğitimleri_Gençay_Yıldız()
        ''https://www.youtube.com/playlist?list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo

        ListView1.Width = Width - ListView1.Left - 50
        ' Height follows the same rule as Width: the form's outer size minus the list's offset
        ' minus 50 pixels. For example, a 600-pixel-tall form with the list at Top = 40 gives 600
        ' − 40 − 50 = 510. A Form's Width and Height include its border and title bar, so the
        ' margin absorbs those as well. Both values come from the form's size at the moment of the
        ' call.
        ListView1.Height = Height - ListView1.Top - 50
        ' A new 14-point Arial font is assigned on every call. The larger text makes each row
        ' taller, so fewer rows fit in the height computed above before the list scrolls.
        ListView1.Font = New Font("ARIAL", 14)
        ' Sets the list's default text colour. Rows set their own title colour later, so this
        ' value shows through only where a row leaves a colour unset, such as the address subitem.
        ListView1.ForeColor = Color.Blue
        ' Columns.Add below appends, so clearing is needed first. Without it, a second call would
        ' leave four columns, and indexes 0 and 1 used further down would still refer to the old
        ' pair.
        ListView1.Columns.Clear()

        ' The With block evaluates ListView1 once and applies the view mode and both columns to
        ' that same control.
        With ListView1
            ' Columns and subitems are only drawn in Details view. In the other views only the
            ' item text, which is the title, would appear.
            .View = View.Details
            ' Full-row selection lets a click anywhere on a row select the item, not only a click
            ' on the title text in the first cell.
            .FullRowSelect = True
            ' The 200-pixel width is only a starting value; it is replaced below once the list's
            ' own width is known.
            .Columns.Add("KONU ADI", 200)
            ' Column 1 corresponds to SubItems(1) of each item, which is where the address from
            ' each pair is placed.
            .Columns.Add("ADRES", 200)
        End With

        ' The title column takes the list's width minus 100 pixels; for example, a list 830 pixels
        ' wide gives a 730-pixel column. A list narrower than 100 pixels would produce a negative
        ' number, and ListView treats −1 and −2 as auto-size requests rather than as pixel widths.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero width keeps the address column off screen. Each item still carries its address as
        ' SubItems(1).Text, so it can be read back from any selected item.
        ListView1.Columns(1).Width = 0

        ' One variable serves every row. Each pass assigns it a new ListViewItem, so reassigning
        ' it does not change items already added to the list.
        Dim x As ListViewItem
        ' KONULARNEVAR holds the whole catalogue as a list of two-element ArrayLists, with the
        ' title at index 0 and the address at index 1. MATERYALADRESLERİ holds the current pair
        ' inside the loop.
        Dim KONULARNEVAR, MATERYALADRESLERİ As ArrayList
        KONULARNEVAR = New ArrayList()
        ' The loop below points this variable at each catalogue pair in turn, one per pass.
        MATERYALADRESLERİ = New ArrayList()

        ' Every entry has the same shape: a three-digit lesson number followed by the title, then
        ' the address. The order of the Add calls is the order of the rows on screen. The numeric
        ' prefixes only look sorted because entries were added in that order; an entry inserted
        ' out of sequence would appear where it was added, not where its number would place it.
        KONULARNEVAR.Add(New ArrayList From {"001-T-SQL SQL Server Giriş, Veritabanı Oluşturma ve Tablo Oluşturma", "https://www.youtube.com/watch?v=J0rpa4SQDlw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=1&amp;pp=iAQB"})
        ' ArrayList From {...} is a collection initializer that calls Add once per value in the
        ' order written. That keeps the title at index 0 and the address at index 1, which is what
        ' the loop and the column layout rely on.
        KONULARNEVAR.Add(New ArrayList From {"002-T-SQL Northwind Veritabanını İndirme ve Yükleme", "https://www.youtube.com/watch?v=CUIZEFyB7_Q&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=2&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"003-T-SQL Özellikleri ve Use Komutu", "https://www.youtube.com/watch?v=Pwsxra55158&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=3&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"004-T-SQL Select Komutu", "https://www.youtube.com/watch?v=-N06IvxRFhQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=4&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"005-T-SQL Where Komutu", "https://www.youtube.com/watch?v=fg3QQ_Nglgo&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=5&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"006-T-SQL Where Komutunda Between Komutunun Kullanımı", "https://www.youtube.com/watch?v=p0FlW8lf5yY&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=6&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"007-T-SQL Where Komutunda In Komutunun Kullanımı", "https://www.youtube.com/watch?v=vU8GHcxrKX8&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=7&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"008-T-SQL Like Sorguları", "https://www.youtube.com/watch?v=EEaDHyzqgD8&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=8&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"009-T-SQL Like Sorgularında Escape(Kaçış) Karakterleri", "https://www.youtube.com/watch?v=_-297_d08m0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=9&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"010-T-SQL Aggregate Fonksiyonları", "https://www.youtube.com/watch?v=MK0A2b_pEqY&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=10&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"011-T-SQL String Fonksiyonları", "https://www.youtube.com/watch?v=_rA5QaetZ2Y&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=11&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"012-T-SQL Sayısal Değer İşlemleri", "https://www.youtube.com/watch?v=AfvC8b1aQTY&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=12&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"013-T-SQL Tarih Fonksiyonları", "https://www.youtube.com/watch?v=O5W6oE5varw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=13&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"014-T-SQL Top Komutu", "https://www.youtube.com/watch?v=rU4KooheBqw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=14&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"015-T-SQL Distinct Komutu", "https://www.youtube.com/watch?v=Dsi43evK4dw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=15&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"016-T-SQL Group By İşlemi", "https://www.youtube.com/watch?v=tI9G3QPxZSk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=16&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"017-T-SQL Group By İşleminde Where Şartı Yazma", "https://www.youtube.com/watch?v=piPnafyN4YE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=17&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"018-T-SQL Having Komutu", "https://www.youtube.com/watch?v=J_o06NfiNT4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=18&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"019-T-SQL Tabloları Yan Yana Birleştirme", "https://www.youtube.com/watch?v=NDpxoJPpyGo&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=19&amp;pp=iAQB"})
        ' The apostrophe in Join'de is inside a string literal, so Visual Basic treats it as text,
        ' not as the start of a comment.
        KONULARNEVAR.Add(New ArrayList From {"020-T-SQL Inner Join'de İki Tabloyu Birleştirme", "https://www.youtube.com/watch?v=zMe32Xc6uTw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=20&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"021-T-SQL Inner Join'de İkiden Fazla Tabloyu Birleştirme", "https://www.youtube.com/watch?v=30PbIi2I2Gc&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=21&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"022-T-SQL Inner Join'de Aynı Tabloyu İlişkisel Olarak Birleştirme", "https://www.youtube.com/watch?v=X-I8w_AyeN0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=22&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"023-T-SQL Inner Join'de Group By İşlemi", "https://www.youtube.com/watch?v=e3E2sg1Qkdk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=23&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"024-T-SQL Outer Join(Left, Right, Full) İle Tabloları Birleştirme", "https://www.youtube.com/watch?v=U-FEqpGdxpw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=24&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"025-T-SQL Cross Join İle Tablo Birleştirme", "https://www.youtube.com/watch?v=SVgSmdi-qzY&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=25&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"026-T-SQL DML Giriş", "https://www.youtube.com/watch?v=h3RHDDksXR4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=26&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"027-T-SQL DML Insert Komutu 1", "https://www.youtube.com/watch?v=-UBbrLjdB_U&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=27&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"028-T-SQL DML Insert Komutu 2", "https://www.youtube.com/watch?v=9zH-Vqf348M&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=28&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"029-T-SQL DML Update Komutu", "https://www.youtube.com/watch?v=n0bvP39BO90&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=29&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"030-T-SQL DML Delete Komutu", "https://www.youtube.com/watch?v=w59QttJHlKo&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=30&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"031-T-SQL Union Komutu", "https://www.youtube.com/watch?v=4tDQcFVE8jI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=31&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"032-T-SQL Union All Komutu", "https://www.youtube.com/watch?v=U4XtYx_m9rk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=32&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"033-T-SQL With Rollup Komutu", "https://www.youtube.com/watch?v=j6-G9akTCxc&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=33&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"034-T-SQL With Cube Komutu", "https://www.youtube.com/watch?v=qlKf-xo2hu4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=34&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"035-T-SQL Case When Then Else End Kalıbı", "https://www.youtube.com/watch?v=rqeQLMyRgKc&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=35&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"036-T-SQL With Ties Komutu", "https://www.youtube.com/watch?v=oecAATo-rGI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=36&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"037-T-SQL With Yapısı", "https://www.youtube.com/watch?v=PTiLeU_RiLM&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=37&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"038-T-SQL Subquery", "https://www.youtube.com/watch?v=9CtNA1Mo3Ag&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=38&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"039-T-SQL Bulk Insert", "https://www.youtube.com/watch?v=7nIppLEf5bQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=39&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"040-T-SQL Truncate Table Komutu", "https://www.youtube.com/watch?v=dNTvsW_e3dA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=40&amp;pp=iAQB"})
        ' The @@ characters have no special meaning in a Visual Basic string; the title is shown
        ' exactly as written.
        KONULARNEVAR.Add(New ArrayList From {"041-T-SQL @@Identity Komutu", "https://www.youtube.com/watch?v=yUlQmvfo9II&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=41&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"042-T-SQL @@Rowcount Komutu", "https://www.youtube.com/watch?v=xodfv5qMu1w&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=42&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"043-T-SQL DBCC Checkident Fonksiyonu İle Identity Kolonuna Müdahale Etme", "https://www.youtube.com/watch?v=esYwknlZDAA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=43&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"044-T-SQL Null Değer Kontrolü", "https://www.youtube.com/watch?v=BVabPDIUQow&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=44&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"045-T-SQL Coalesce Fonksiyonu İle Null Değer Kontrolü", "https://www.youtube.com/watch?v=cKSwDAaavTQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=45&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"046-T-SQL IsNull Fonksiyonu İle Null Değer Kontrolü", "https://www.youtube.com/watch?v=DyNGeDWSSfk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=46&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"047-T-SQL NullIf Fonksiyonu İle Null Değer Kontrolü", "https://www.youtube.com/watch?v=RE8WWC7IgpQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=47&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"048-T-SQL İle Veritabanındaki Tabloları Listeleme", "https://www.youtube.com/watch?v=rz09E-lcwAk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=48&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"049-T-SQL Bir Tablonun Primary Key Olup Olmadığını Kontrol Etme", "https://www.youtube.com/watch?v=pmIuA5DSjXA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=49&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"050-T-SQL DDL Giriş", "https://www.youtube.com/watch?v=wNm4Lb1fxjE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=50&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"051-T-SQL DDL Create Komutu", "https://www.youtube.com/watch?v=uyxeYcqbaEU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=51&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"052-T-SQL DDL Create Komutu İle Database Oluşturma", "https://www.youtube.com/watch?v=ZNzvVtVkdZ4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=52&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"053-T-SQL DDL Create Komutu İle Database Log Dosyası Oluşturma", "https://www.youtube.com/watch?v=SiTm2yFl-TU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=53&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"054-T-SQL DDL Create Komutu İle Table Oluşturma", "https://www.youtube.com/watch?v=USyFSs1EemI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=54&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"055-T-SQL DDL Create Komutu İle Tablonun Kolonuna Primary Key ve Identity Özellikleri Verme", "https://www.youtube.com/watch?v=4rgzyezW8W0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=55&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"056-T-SQL DDL Alter Komutu", "https://www.youtube.com/watch?v=VU6dZpRzejI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=56&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"057-T-SQL DDL Alter Komutu İle Database Güncelleme", "https://www.youtube.com/watch?v=jKH4Gxk-8gg&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=57&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"058-T-SQL DDL Alter Komutu İle Tabloya Kolon Ekleme", "https://www.youtube.com/watch?v=1OogwgoCcFg&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=58&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"059-T-SQL DDL Alter Komutu İle Tablodaki Kolonu Güncelleme", "https://www.youtube.com/watch?v=fuAQGbCa6Pw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=59&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"060-T-SQL DDL Alter Komutu İle Tablodaki Kolonu Silme", "https://www.youtube.com/watch?v=8ZNrOYEuAVM&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=60&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"061-T-SQL DDL Alter Komutu İle Tabloya Constraint Ekleme", "https://www.youtube.com/watch?v=KgCHJcdKqYM&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=61&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"062-T-SQL DDL Alter Komutu İle Tablodaki Constrainti Silme", "https://www.youtube.com/watch?v=HQoNq7ccdD4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=62&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"063-T-SQL Sp_Rename Komutu İle Tablo Adını Değiştirme", "https://www.youtube.com/watch?v=X-wCvIqZbYg&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=63&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"064-T-SQL Sp_Rename Komutu İle Kolon İsmini Değiştirme", "https://www.youtube.com/watch?v=DQNxDYfqHcQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=64&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"065-T-SQL DDL Drop Komutu", "https://www.youtube.com/watch?v=pOLbXL8yiEA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=65&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"066-T-SQL Constraintler Giriş", "https://www.youtube.com/watch?v=ujzm_Bqvij8&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=66&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"067-T-SQL Default Constraint", "https://www.youtube.com/watch?v=DT3UX2Om7Go&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=67&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"068-T-SQL Check Constraint", "https://www.youtube.com/watch?v=qRq3zMXzL4Q&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=68&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"069-T-SQL Check Constraint With Nocheck Komutu", "https://www.youtube.com/watch?v=7PQ6LVcX9bI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=69&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"070-T-SQL Primary Key Constraint", "https://www.youtube.com/watch?v=V6NDuYPUZpU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=70&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"071-T-SQL Unique Constraint", "https://www.youtube.com/watch?v=NPDny9vx9ro&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=71&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"072-T-SQL Foreign Key Constraint", "https://www.youtube.com/watch?v=kUULE_APhDI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=72&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"073-T-SQL Foreign Key Constraint Cascade Komutu", "https://www.youtube.com/watch?v=VanTxb7KX9c&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=73&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"074-T-SQL Foreign Key Constraint Set Null Komutu", "https://www.youtube.com/watch?v=RdoepEVv4JI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=74&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"075-T-SQL Foreign Key Constraint Set Default Komutu", "https://www.youtube.com/watch?v=iByMXovyZ2M&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=75&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"076-T-SQL Değişken Tanımlama", "https://www.youtube.com/watch?v=2BDvGwztMOc&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=76&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"077-T-SQL Tanımlanmış Değişkene Değer Atama", "https://www.youtube.com/watch?v=mNAPPOZBpD8&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=77&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"078-T-SQL Değişkenin Değerini Elde Etme", "https://www.youtube.com/watch?v=adeIO9_g5JE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=78&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"079-T-SQL Sorgu Sonucu Gelen Verileri Değişkenle Elde Etme", "https://www.youtube.com/watch?v=XV7HDlArTU0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=79&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"080-T-SQL Batch Kavramı - Go Komutu", "https://www.youtube.com/watch?v=ts0Ov4YDd78&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=80&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"081-T-SQL If - Else Yapısı", "https://www.youtube.com/watch?v=MLnKQqbb9Bc&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=81&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"082-T-SQL If- Else If - Else Yapısı", "https://www.youtube.com/watch?v=Anm4vDSvh1U&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=82&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"083-T-SQL Exists Fonksiyonu", "https://www.youtube.com/watch?v=gBNdKq9sc_A&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=83&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"084-T-SQL While Döngüsü", "https://www.youtube.com/watch?v=va6GRUtOxk0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=84&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"085-T-SQL Break Komutu", "https://www.youtube.com/watch?v=EFppbBll72M&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=85&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"086-T-SQL Continue Komutu", "https://www.youtube.com/watch?v=3Tk2UV5xkF4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=86&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"087-T-SQL Geçici Tablolar", "https://www.youtube.com/watch?v=_znNzbzNbyg&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=87&amp;pp=iAQB"})
        ' The # and ## characters in this and the next two titles are plain text inside the
        ' literal, so the list displays them unchanged.
        KONULARNEVAR.Add(New ArrayList From {"088-T-SQL Geçici Tablolar - Bir Tabloyu # İfadesi İle Belleğe Geçici Olarak Kopyalama", "https://www.youtube.com/watch?v=GQ3OUe3wyPY&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=88&amp;pp=iAQB"})
        ' This title is the same, word for word, as the previous entry's title but has a different
        ' address. Neither ArrayList nor ListView rejects duplicates, so both appear as separate
        ' rows that differ only in their hidden addresses.
        KONULARNEVAR.Add(New ArrayList From {"089-T-SQL Geçici Tablolar - Bir Tabloyu # İfadesi İle Belleğe Geçici Olarak Kopyalama", "https://www.youtube.com/watch?v=2ItBjET2Jzw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=89&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"090-T-SQL Geçici Tablolar - Bir Tabloyu ## İfadesi İle Belleğe Geçici Olarak Kopyalama", "https://www.youtube.com/watch?v=PII2cb6xUF0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=90&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"091-T-SQL Uniqueidentifier Veri Tipi", "https://www.youtube.com/watch?v=8q8hSkYvMkk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=91&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"092-T-SQL View Kullanımı, Genel Özellikleri ve Tanımlaması", "https://www.youtube.com/watch?v=hqS5HMDfp00&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=92&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"093-T-SQL View - With Encryption Komutu", "https://www.youtube.com/watch?v=c0YNIYI8O_k&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=93&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"094-T-SQL View - With Schemabinding Komutu", "https://www.youtube.com/watch?v=IseE4BelH1A&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=94&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"095-T-SQL View - With Check Option Komutu", "https://www.youtube.com/watch?v=OqRm_I9WB5A&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=95&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"096-T-SQL Fonksiyonlar Giriş", "https://www.youtube.com/watch?v=0n8lXV-pJWE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=96&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"097-T-SQL Scalar Functions - Tanımlama", "https://www.youtube.com/watch?v=B7Go-ayUGTA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=97&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"098-T-SQL Scalar Functions - Kullanım", "https://www.youtube.com/watch?v=HQCHIKCg6Ss&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=98&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"099-T-SQL Inline Functions - Tanımlama", "https://www.youtube.com/watch?v=R1pULOLgSfk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=99&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"100-T-SQL Inline Functions - Kullanım", "https://www.youtube.com/watch?v=ALgYmeZ0XYQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=100&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"101-T-SQL Fonksiyonlarda With Encryption Komutu", "https://www.youtube.com/watch?v=b3bashGpjQ4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=101&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"102-T-SQL Fonksiyonlarla Otomatik Hesaplanabilir Kolonlar(Computed Column)", "https://www.youtube.com/watch?v=WHvSwOMG-tQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=102&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"103-T-SQL Stored Procedures - Genel Özellikleri", "https://www.youtube.com/watch?v=66djqBH2Zn0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=103&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"104-T-SQL Stored Procedures Tanımlama", "https://www.youtube.com/watch?v=nb0Kh8tOqHw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=104&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"105-T-SQL Stored Procedures Kullanımı", "https://www.youtube.com/watch?v=S8ET5bztOhI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=105&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"106-T-SQL Geriye Değer Döndüren Stored Procedure", "https://www.youtube.com/watch?v=Us4cVp7-dEA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=106&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"107-T-SQL Output Parametre İle Geriye Değer Döndüren Stored Procedure", "https://www.youtube.com/watch?v=RbaFQxa5-bo&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=107&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"108-T-SQL Stored Procedures Örnek", "https://www.youtube.com/watch?v=dgP8ixE3EtY&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=108&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"109-T-SQL Stored Procedure - Parametrelere Varsayılan Değer Verme", "https://www.youtube.com/watch?v=zgaP1JNPoyA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=109&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"110-T-SQL Exec Komutu", "https://www.youtube.com/watch?v=xCFQM39EpXU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=110&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"111-T-SQL Stored Procedure İçerisinde Nesne Oluşturma", "https://www.youtube.com/watch?v=e60cQjbEbHQ&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=111&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"112-T-SQL Triggerlar Giriş", "https://www.youtube.com/watch?v=Y7lrpjJK-W4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=112&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"113-T-SQL DML Triggerlar - Inserted ve Deleted Tabloları", "https://www.youtube.com/watch?v=D6WmhWr3GEo&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=113&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"114-T-SQL Trigger Tanımlama", "https://www.youtube.com/watch?v=318QlzRtNvA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=114&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"115-T-SQL Multiple Actions Trigger", "https://www.youtube.com/watch?v=QdlwLkd5oYs&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=115&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"116-T-SQL Instead Of Triggerlar", "https://www.youtube.com/watch?v=iE-FMVA5mjs&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=116&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"117-T-SQL DDL Triggerlar", "https://www.youtube.com/watch?v=jk6mJOAPtnE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=117&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"118-T-SQL Trigger Disable - Enable", "https://www.youtube.com/watch?v=BKoGPcZ4tKk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=118&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"119-T-SQL Transaction Giriş", "https://www.youtube.com/watch?v=hhdAUKdmaZ8&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=119&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"120-T-SQL Transaction Tanımlama", "https://www.youtube.com/watch?v=_0PJQ3dSJ4I&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=120&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"121-T-SQL Transaction Banka Uygulaması", "https://www.youtube.com/watch?v=EtEdkSJJ1Xc&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=121&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"122-T-SQL SQL Server Database Yedeğini Alma ve Yükleme - Backup ve Restore", "https://www.youtube.com/watch?v=wuHURNbNrO0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=122&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"123-T-SQL SQL Server Database Yedeğini Alma ve Yükleme - Generate Scripts", "https://www.youtube.com/watch?v=gKvNYxwrlJM&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=123&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"124-T-SQL En Son Primary Key ID yi Bulmak", "https://www.youtube.com/watch?v=YanbKsdGgJw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=124&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"125-T-SQL @@Identity, Scope_Identity ve Ident_Current Komutları", "https://www.youtube.com/watch?v=IPsOy2Ji9x8&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=125&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"126-T-SQL Default Values İle Sadece Identity Kolonuna Veri Eklemek", "https://www.youtube.com/watch?v=qEBnurPTTVU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=126&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"127-T-SQL Top Keywordü İle Update İşlemi", "https://www.youtube.com/watch?v=aFSGZfl8EM4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=127&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"128-T-SQL Top Keywordü İle Delete İşlemi", "https://www.youtube.com/watch?v=qIt-mbp6pWE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=128&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"129-T-SQL ROW_NUMBER Fonksiyonu", "https://www.youtube.com/watch?v=7fkCl1kFuFA&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=129&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"130-T-SQL ROW_NUMBER Fonksiyonu - Partition By Komutu İle Gruplama", "https://www.youtube.com/watch?v=P-BgCXiaPJM&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=130&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"131-T-SQL ANSI_NULLS Komutu", "https://www.youtube.com/watch?v=s0NXfcHLmjE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=131&amp;pp=iAQB"})
        ' From here on, the titles drop the T-SQL prefix after the number. The code never parses
        ' titles and shows them verbatim, so prefixes mean nothing to the logic.
        KONULARNEVAR.Add(New ArrayList From {"132-SQL Server 2016 Dynamic Data Masking Giriş", "https://www.youtube.com/watch?v=oN2H-hnQU_w&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=132&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"133-SQL Server 2016 Dynamic Data Masking - default, email ve partial Parametreleri", "https://www.youtube.com/watch?v=REHziZiAABk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=133&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"134-SQL Server 2016 Dynamic Data Masking Uygulama", "https://www.youtube.com/watch?v=Gr3Xx-LDGZ0&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=134&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"135-SQL Server 2016 Dynamic Data Masking - Alter İle Maskelenmiş Kolon Ekleme", "https://www.youtube.com/watch?v=pSGouGLwF6U&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=135&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"136-SQL Server 2016 Dynamic Data Masking - Alter İle Kolunun Maske Formatını Güncelleme", "https://www.youtube.com/watch?v=w3_44TKGGSE&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=136&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"137-SQL Server 2016 Dynamic Data Masking Özelliğini Kolondan Kaldırma", "https://www.youtube.com/watch?v=BS7PmhUziOU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=137&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"138-SQL Server 2016 Dynamic Data Masking Özelliğini Kullanıcıya Özel Pasifleştirme", "https://www.youtube.com/watch?v=bJ9nGXhw5fk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=138&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"139-SQL Server 2016 Temporal Tables Giriş", "https://www.youtube.com/watch?v=AT6rL6txptU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=139&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"140-SQL Server 2016 Temporal Tables Çalışma Mantığı", "https://www.youtube.com/watch?v=Bm2r6soeO5g&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=140&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"141-SQL Server 2016 Temporal Tables Özelliğini Kullanırken Nelere Dikkat Etmeliyiz?", "https://www.youtube.com/watch?v=1cqSFsBZWf4&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=141&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"142-SQL Server Pratikte Temporal Table Çalışma Mantığı", "https://www.youtube.com/watch?v=qlzuDWMxWdg&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=142&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"143-SQL Server 2016 Temporal Tables Oluşturma", "https://www.youtube.com/watch?v=dhOcVK1FiPU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=143&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"144-SQL Server 2016 Var Olan Tabloyu Temporal Tables Olarak Ayarlama", "https://www.youtube.com/watch?v=xUpoDeN6IwU&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=144&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"145-SQL Server 2016 Parametrik Olarak Temporal Tabloyu Sorgulama", "https://www.youtube.com/watch?v=VILVi1JSEDM&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=145&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"146-SQL Server 2016 Veritabanındaki Temporal Tabloları Listelemek", "https://www.youtube.com/watch?v=e3slvRrvXAk&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=146&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"147-SQL Server 2016 Temporal Tables'i Pasifize Etme", "https://www.youtube.com/watch?v=9rzAQ721tq8&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=147&amp;pp=iAQB"})
        KONULARNEVAR.Add(New ArrayList From {"148-SQL Server 2016 Row Level Security Özelliği Giriş", "https://www.youtube.com/watch?v=1hwgJ-dWkYw&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=148&amp;pp=iAQB"})
        ' This is the 149th entry, so the loop below runs with i from 0 to 148. An entry appended
        ' after this line would be shown as the last row.
        KONULARNEVAR.Add(New ArrayList From {"149-SQL Server 2016 Row Level Security Özelliğinin Kullanımı", "https://www.youtube.com/watch?v=Ty1U9xVa_SI&amp;list=PLQVXoXFVVtp2RjHt5teaBOLUcKbq2Ilbo&amp;index=149&amp;pp=iAQB"})

        ' Clearing the items matches the column reset above. A repeated call therefore rebuilds
        ' the 149 rows instead of adding another 149 after them.
        ListView1.Items.Clear()
        x = New ListViewItem()
        ' The index runs from 0 to Count − 1. With an empty catalogue, the range 0 To −1 would run
        ' no passes and leave the list empty after the clear above.
        For i = 0 To KONULARNEVAR.Count - 1
            ' Item returns Object, so this assignment relies on an implicit run-time conversion to
            ' ArrayList. An element of any other type would raise InvalidCastException here.
            MATERYALADRESLERİ = KONULARNEVAR.Item(i)
            ' Chooses the row style by whether the address is empty. A pair with fewer than two
            ' elements would make Item(1) throw ArgumentOutOfRangeException. With the entries
            ' above, every address is a non-empty string, so each row takes the Else branch and is
            ' coloured blue.
            If MATERYALADRESLERİ.Item(1) = "" Then
                ' ToArray with the String type produces a String(). The ListViewItem constructor
                ' makes its first element the item text and the rest subitems, so the title goes
                ' to column 0 and the address to column 1. Type.GetType("System.String") resolves
                ' to the same type as GetType(String), and a non-string element would make ToArray
                ' throw InvalidCastException.
                x = New ListViewItem(MATERYALADRESLERİ.ToArray(Type.GetType("System.String")))
                ' With shared item style turned off, each subitem keeps its own colours. The
                ' item's ForeColor set next then applies to the title cell only, and the address
                ' subitem keeps its own default.
                x.UseItemStyleForSubItems = False
                ' Red sets rows without an address apart from the rows that have one.
                x.ForeColor = Color.Red
                ' Add appends at the end, so row order follows the KONULARNEVAR index order.
                ListView1.Items.Add(x)
            Else
                ' Built exactly like the red branch. The two branches differ only in the colour
                ' given to the title.
                x = New ListViewItem(MATERYALADRESLERİ.ToArray(Type.GetType("System.String")))
                x.UseItemStyleForSubItems = False
                ' Blue matches the list's ForeColor set earlier, so these rows look the same as
                ' the list's default text.
                x.ForeColor = Color.Blue
                ' After the last pass, the list holds one row per catalogue entry in the same
                ' order. Each row shows its title and keeps its address in the zero-width second
                ' column.
                ListView1.Items.Add(x)
            End If
        Next

    End Sub

End Class
