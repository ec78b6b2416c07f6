' Fills the form's ListView1 with a list of lesson titles whose web addresses sit in a hidden
' second column, using one of two routines that differ only in their data. Each routine first
' sizes the list to the form and rebuilds a two-column details view. It then builds an ArrayList
' of two-string rows in display order and turns each row into one ListViewItem. The only shared
' state is ListView1 itself: both routines clear its columns and items before adding, so calling
' one after the other replaces the earlier list instead of mixing the two. A row whose address is
' empty is coloured red and any other row blue.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the 16 SQL Server 2014 tutorial topics; the number at the front of each title is plain
    ''' display text, and on-screen order comes only from the order of the Add calls below.
    ''' </summary>
    Sub SQL_Server_2014()
        ' Stretches the list to the form's right and bottom edges less a 50-pixel margin, e.g. a
        ' form 1000 wide with the list at Left 20 gives 1000 - 20 - 50 = 930. The sizes are taken
        ' once per call, so resizing the form afterwards does not resize the list.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ' A new Font object is made on every call, so calling the routine again swaps in a fresh
        ' font of the same face and size.
        ListView1.Font = New Font("ARIAL", 14)
        ' Blue matches the colour later given to rows that have an address, so those rows look the
        ' same as the list's default text.
        ListView1.ForeColor = Color.Blue
        ' Columns must be cleared first, because Columns(0) and Columns(1) below assume these two
        ' are the only columns; without this a second call would append a third and fourth column.
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            ' The 200-pixel widths are placeholders only, replaced just below once the list's
            ' final width is known.
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The title column takes the list width minus 100, e.g. 930 - 100 = 830 pixels.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero width hides the address column, but each address stays in the row as its second
        ' cell's text for any code that reads SubItems(1).
        ListView1.Columns(1).Width = 0
        ' Each name declared here gets its own new ArrayList. ar holds the rows, and each row is
        ' an ArrayList whose item 0 is the title and item 1 the address. Alt_dizi's first instance
        ' is replaced in the loop.
        Dim ar, Alt_dizi As New ArrayList
        ' Each row must hold exactly two strings: the loop reads index 1, so a row with only a
        ' title would raise an out-of-range error there.
        ar.Add(New ArrayList(New String() {"1.About SQL Server 2014", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/about_sql_server.cfm"}))
        ar.Add(New ArrayList(New String() {"2.SQL Server 2014 - Editions", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_editions.cfm"}))
        ar.Add(New ArrayList(New String() {"3.SQL Server 2014 - Installation", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_installation.cfm"}))
        ar.Add(New ArrayList(New String() {"4.SQL Server 2014 - Management Studio", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_management_studio.cfm"}))
        ar.Add(New ArrayList(New String() {"5.SQL Server 2014 - Create a Database", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/create_a_database.cfm"}))
        ar.Add(New ArrayList(New String() {"6.SQL Server 2014 - Create a Table", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/create_a_table.cfm"}))
        ar.Add(New ArrayList(New String() {"7.SQL Server 2014 - Adding Data", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/adding_data.cfm"}))
        ar.Add(New ArrayList(New String() {"8.SQL Server 2014 - SQL Scripts", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_scripts.cfm"}))
        ar.Add(New ArrayList(New String() {"9.SQL Server 2014 - Query Designer", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/query_designer.cfm"}))
        ar.Add(New ArrayList(New String() {"10.SQL Server 2014 - Views", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_views.cfm"}))
        ar.Add(New ArrayList(New String() {"11.SQL Server 2014 - Stored Procedures", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_stored_procedures.cfm"}))
        ar.Add(New ArrayList(New String() {"12.SQL Server 2014 - User Logins", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_user_logins.cfm"}))
        ar.Add(New ArrayList(New String() {"13.SQL Server 2014 - Server Roles", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/server_roles.cfm"}))
        ar.Add(New ArrayList(New String() {"14.SQL Server 2014 - Database Schemas", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_database_schemas.cfm"}))
        ar.Add(New ArrayList(New String() {"15.SQL Server 2014 - Linked Servers", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/linked_servers.cfm"}))
        ar.Add(New ArrayList(New String() {"16.SQL Server 2014 - Summary", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/summary.cfm"}))
        ' Clearing the items stops this list from being appended below whatever an earlier call
        ' left on screen.
        ListView1.Items.Clear()
        ' This first instance is never added to the list; each pass of the loop assigns a new item
        ' to i.
        Dim i As New ListViewItem
        ' An empty ar would give 0 To -1, and the loop body would not run, leaving the list empty.
        For r = 0 To ar.Count - 1
            ' ar(r) comes back as Object and is bound to ArrayList at run time; a row that is not
            ' an ArrayList would fail here.
            Alt_dizi = ar(r)
            ' The Object-to-string comparison uses VB string rules, under which Nothing also
            ' equals "", so a missing address takes the red branch just as an empty one does.
            If Alt_dizi(1) = "" Then
                ' ToArray with the String type yields a String(), and the ListViewItem constructor
                ' puts its first element in the visible title cell and the rest in following
                ' cells, so the address lands in the hidden column.
                i = New ListViewItem(Alt_dizi.ToArray(Type.GetType("System.String")))
                ' With item styling off for the cells, the colour set next goes to the title cell
                ' instead of being forced onto every cell of the row.
                i.UseItemStyleForSubItems = False
                ' Red sets an address-less row apart from the blue rows that carry a link.
                i.ForeColor = Color.Red
                ListView1.Items.Add(i)
            Else
                ' Same construction as the red branch; the two branches differ only in the colour
                ' they set.
                i = New ListViewItem(Alt_dizi.ToArray(Type.GetType("System.String")))
                i.UseItemStyleForSubItems = False
                i.ForeColor = Color.Blue
                ListView1.Items.Add(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the 60 lessons of a numbered SQL video series; the layout steps match the routine
    ''' above, and only the rows differ.
    ''' </summary>
    Sub SQL_DERSLERİ_60_ADET_Alranor_Dratatix()
        ' Same 50-pixel margin rule as above, measured from the form's current size at the moment
        ' of the call.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing here also removes columns left by the other routine, so the two can be called
        ' in any order.
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' Uses the list width just set, e.g. a form 800 wide with the list at Left 10 gives 740,
        ' and the title column becomes 640.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' The hidden address column is still filled for every row below.
        ListView1.Columns(1).Width = 0
        ' Rows are added in lesson order; the two-digit prefix such as 01 or 60 keeps the titles
        ' the same length at the front and is part of the title text.
        Dim ar, Alt_dizi As New ArrayList
        ' Each address keeps the HTML-escaped "&amp;" between its query parameters, and whatever
        ' reads the hidden cell gets that text exactly as written. The playlist index runs one
        ' ahead of the lesson number: lesson 01 has index=2 and lesson 60 has index=61.
        ar.Add(New ArrayList(New String() {"01-SQL Ders 1 - Giriş", "https://www.youtube.com/watch?v=9ai0Rc-4LKY&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=2&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"02-SQL Ders 2 Veri Tipleri / 1", "https://www.youtube.com/watch?v=ZLMo20tHzus&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=3&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"03-SQL Ders 3 Veri Tipleri / 2", "https://www.youtube.com/watch?v=mo6evcRtx-c&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=4&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"04-SQL Ders 4 Create Komutu", "https://www.youtube.com/watch?v=33Ee5v6Zt20&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=5&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"05-SQL Ders 5 Alter Komutu", "https://www.youtube.com/watch?v=gGA_1AM1ddA&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=6&amp;pp=iAQB"}))
        ' A bare "&" in a title is plain title text, unlike the escaped form used in the
        ' addresses.
        ar.Add(New ArrayList(New String() {"06-SQL Ders 6 Drop & Truncate Kullanımı", "https://www.youtube.com/watch?v=atV2mO_1QtQ&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=7&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"07-SQL Ders 7 Select Komutu", "https://www.youtube.com/watch?v=N3FSfTFzyXU&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=8&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"08-SQL Ders 8 Where Komutu", "https://www.youtube.com/watch?v=6ibP0IXhWxQ&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=9&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"09-SQL Ders 9 Operatörler (And, In, Or)", "https://www.youtube.com/watch?v=_9e4ExOlIsU&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=10&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"10-SQL DERS 10 Insert Komutu", "https://www.youtube.com/watch?v=UgexYAr3heQ&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=11&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"11-SQL Ders 11 Update Komutu", "https://www.youtube.com/watch?v=iTLzvZYisf4&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=12&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"12-SQL Ders 12 Delete Komutu", "https://www.youtube.com/watch?v=fKrmUeoC73Y&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=13&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"13-SQL Ders 13 Distinct Komutu", "https://www.youtube.com/watch?v=Fu4C6bJiVdk&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=14&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"14-SQL Ders 14 Order By Kullanımı", "https://www.youtube.com/watch?v=JEGKrFopsYI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=15&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"15-SQL Ders 15 As Komutu & Aritmetik İşlemler Giriş", "https://www.youtube.com/watch?v=97kqSC_NoKo&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=16&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"16-SQL Ders 16 Tarih Sorguları & Between Kullanımı", "https://www.youtube.com/watch?v=bJdD7Z25Y_I&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=17&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"17-SQL Ders 17 Genel Tekrar / 1 DDL Komutları", "https://www.youtube.com/watch?v=4tZrxf4XsvY&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=18&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"18-SQL Ders 18 DML Genel Tekrar / 1", "https://www.youtube.com/watch?v=IHX3KO4o1k8&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=19&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"19-SQL Ders 19 DML Genel Tekrar / 2", "https://www.youtube.com/watch?v=ebkjFvBMLSg&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=20&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"20-SQL Ders 20 Like Komutu", "https://www.youtube.com/watch?v=_MEbeg_WdwI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=21&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"21-SQL Ders 21 Aritmetik Operatörler & Fonksiyonlar", "https://www.youtube.com/watch?v=VxXWQBKpbmI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=22&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"22-SQL Ders 22 Sayısal Fonksiyonlar", "https://www.youtube.com/watch?v=JyqEUNnJUKY&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=23&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"23-SQL Ders 23 Tarih Fonksiyonları", "https://www.youtube.com/watch?v=TTPqDNv9QyY&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=24&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"24-SQL Ders 24 DateDiff & DateAdd Fonksiyonları", "https://www.youtube.com/watch?v=kxCwkClDvOQ&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=25&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"25-SQL Ders 25 Group By / 1", "https://www.youtube.com/watch?v=0Sb-uVKU_G8&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=26&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"26-SQL Ders 26 Group By / 2", "https://www.youtube.com/watch?v=VCRpaHRFOZI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=27&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"27-SQL Ders 27 Having Kullanımı", "https://www.youtube.com/watch?v=rOBWruYCy-Y&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=28&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"28-SQL Ders 28 Birleştirme İşlemleri / 1 Where ile Birleştirme", "https://www.youtube.com/watch?v=8AMWfIoo5Bw&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=29&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"29-SQL Ders 29 Birleştirme İşlemleri / 2 inner join", "https://www.youtube.com/watch?v=zp6HDzDfcCM&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=30&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"30-SQL Ders 30 Birleştirme İşlemleri / 3 Left ~ Right Outer Join", "https://www.youtube.com/watch?v=D-d2jf1p1Qo&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=31&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"31-SQL Ders 31 Birleştirme İşlemleri / 4 Full Outer ~ Cross Join", "https://www.youtube.com/watch?v=OY5sWf7VU7E&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=32&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"32-SQL Ders 32 intersect / Except Kullanımı", "https://www.youtube.com/watch?v=eUptVyk_noI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=33&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"33-SQL Ders 33 Union / Union All Kullanımı", "https://www.youtube.com/watch?v=dr7Pzz4PqmI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=34&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"34-SQL Ders 34 Alt Sorgular", "https://www.youtube.com/watch?v=YZ_50jKgt68&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=35&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"35-SQL Ders 35 Transaction Kullanımı", "https://www.youtube.com/watch?v=c0QngKYsiHM&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=36&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"36-SQL Ders 36 Declare Kullanımı", "https://www.youtube.com/watch?v=UUmoDLtlnoE&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=37&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"37-SQL Ders 37 Değişken Kullanarak 4 işlem", "https://www.youtube.com/watch?v=IzD8MGeatZI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=38&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"38-SQL Ders 38 Tablo Tipi Değişkenler", "https://www.youtube.com/watch?v=752yPc-Q5ZU&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=39&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"39-SQL Ders 39 Output İşlemi", "https://www.youtube.com/watch?v=wQma2aLQqKw&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=40&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"40-SQL Ders 40 if Else", "https://www.youtube.com/watch?v=ag8BrDU0-Fg&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=41&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"41-SQL Ders 41 Case Yapısı", "https://www.youtube.com/watch?v=hVNSzShB3o0&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=42&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"42-SQL Ders 42 While Döngüsü", "https://www.youtube.com/watch?v=up0n7ItIFRg&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=43&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"43-SQL Ders 43 Continue & Goto Kullanımı", "https://www.youtube.com/watch?v=f0h3hTVdRLM&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=44&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"44-SQL Ders 44 Waitfor İfadesi", "https://www.youtube.com/watch?v=aKbuevLiwSM&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=45&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"45-SQL Ders 45 Stored Procedure / 1", "https://www.youtube.com/watch?v=oBd2Ya7k7Ms&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=46&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"46-SQL Ders 46 Stored Procedure / 2", "https://www.youtube.com/watch?v=oOYjsEAd0Bs&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=47&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"47-SQL Ders 47 Fonksiyonlar / 1", "https://www.youtube.com/watch?v=0kKwSQT4ep4&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=48&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"48-SQL Ders 48 Fonksiyonlar / 2", "https://www.youtube.com/watch?v=ZNDW3CdBYcU&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=49&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"49-SQL Ders 49 Trigger / 1", "https://www.youtube.com/watch?v=Qv4Dyg5xsqQ&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=50&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"50-SQL Ders 50 Trigger / 2", "https://www.youtube.com/watch?v=ljQNEc4hB-E&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=51&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"51-SQL Ders 51 Trigger / 3", "https://www.youtube.com/watch?v=guMzdMPOeTs&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=52&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"52-SQL Ders 52 Trigger / 4 instead of", "https://www.youtube.com/watch?v=SdWmzv9NVAo&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=53&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"53-SQL Ders 53 Log Dosyası Açma", "https://www.youtube.com/watch?v=gpS_FxVb8fI&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=54&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"54-SQL Ders 54 Back Up Alma", "https://www.youtube.com/watch?v=zTX5eD4wqAY&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=55&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"55-SQL Ders 55 DataGridView Sihirbazı ile Verileri C# Formda Listeleme", "https://www.youtube.com/watch?v=tnrbtMaZPK8&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=56&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"56-SQL Ders 56 C# Formda Sql Kullanımı Proje / 1", "https://www.youtube.com/watch?v=WhE8LVFCcl8&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=57&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"57-SQL Ders 57 C# Formda Sql Kullanımı Proje / 2", "https://www.youtube.com/watch?v=dt8FXaV9aL8&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=58&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"58-SQL Ders 58 C# Formda Sql Kullanımı Proje / 3", "https://www.youtube.com/watch?v=95M5HfmP6vM&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=59&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"59-SQL Ders 59 Asp Projesinde DataList ile Veri Listeleme", "https://www.youtube.com/watch?v=Vv_4OyCyYvs&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=60&amp;pp=iAQB"}))
        ar.Add(New ArrayList(New String() {"60-SQL Ders 60 Teşekkürler :)", "https://www.youtube.com/watch?v=AW-x-nhr6yg&amp;list=PLKnjBHu2xXNP6Qa6u8GLawPnzo1brHZPP&amp;index=61&amp;pp=iAQB"}))
        ' Removes rows from whichever routine ran before, so the 60 rows below are the whole list.
        ListView1.Items.Clear()
        ' As in the routine above, this starting item is discarded on the first pass.
        Dim i As New ListViewItem
        ' r runs from 0 to 59 here, one pass per lesson row.
        For r = 0 To ar.Count - 1
            Alt_dizi = ar(r)
            ' Every row in this routine has a non-empty address, so each one goes to the blue
            ' branch; an entry added with "" as its address would show red instead.
            If Alt_dizi(1) = "" Then
                ' The title becomes the visible cell and the address the hidden second cell, in
                ' that order, because the constructor follows the array's order.
                i = New ListViewItem(Alt_dizi.ToArray(Type.GetType("System.String")))
                i.UseItemStyleForSubItems = False
                i.ForeColor = Color.Red
                ListView1.Items.Add(i)
            Else
                ' The finished item is added at the end, so the list keeps the order of the Add
                ' calls above.
                i = New ListViewItem(Alt_dizi.ToArray(Type.GetType("System.String")))
                i.UseItemStyleForSubItems = False
                i.ForeColor = Color.Blue
                ListView1.Items.Add(i)
            End If
        Next
    End Sub

End Class
