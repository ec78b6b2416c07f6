' Fills ListView1 with a two-column table of lesson titles, each paired with an address string.
' The rows are built as two-element string lists in SİRAYA_SOK and then copied, in insertion
' order, into ListViewItems. The second column is kept at zero width, so only the titles show
' while each address stays in the row as subitem 1. Rows whose address is empty are colored red
' and all others blue. Both the columns and the items are cleared first, so calling the method
' again rebuilds the table without duplicates.
Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The method reads this control's Left and Top and sets its size, so it must already exist on
    ''' the form before the method runs.
    ''' </summary>
    Friend WithEvents ListView1 As ListView

    Sub SQL_Serverda_Northwind_Sorgusu_Örnekleri()
        ' The list fills the form minus its offset and a 50-pixel margin; for example, a form 1000
        ' wide with Left at 20 gives a width of 930.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing first keeps a repeated call from adding a second pair of headers.
        ListView1.Columns.Clear()
        Dim SİRAYA_SOK, SİRADAKİ As ArrayList
        Dim ITEM As ListViewItem
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The 200-pixel widths set above are overridden here; with the 930 width above, the title
        ' column becomes 830 pixels wide.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero width hides the address column while its value stays attached to each row.
        ListView1.Columns(1).Width = 0
        SİRAYA_SOK = New ArrayList()
        SİRADAKİ = New ArrayList()

        ' Each entry holds exactly two strings, title then address, and the order of these Add
        ' calls is the display order.
        SİRAYA_SOK.Add(New ArrayList(New String() {"01-SQL Server'da Northwind Sorgusu Örnekleri 1", "https://www.youtube.com/watch?v=kOI4n4j7uuw&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=1&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"02-SQL Server'da Northwind Sorgusu Örnekleri 2", "https://www.youtube.com/watch?v=He9RqA_lhr8&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=2&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"03-SQL Server'da Northwind Sorgusu Örnekleri 3", "https://www.youtube.com/watch?v=ipRdgZPhK3Y&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=3&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"04-SQL Server'da Northwind Sorgusu Örnekleri 4", "https://www.youtube.com/watch?v=zz262dHFIlk&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=4&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"05-SQL Server'da Northwind Sorgusu Örnekleri 5", "https://www.youtube.com/watch?v=xfWKI3oGpVA&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=5&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"06-SQL Server'da Northwind Sorgusu Örnekleri 6", "https://www.youtube.com/watch?v=ADlKX69g3Qw&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=6&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"07-SQL Server'da Northwind Sorgusu Örnekleri 7", "https://www.youtube.com/watch?v=YbYKUxj0qYY&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=7&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"08-SQL Server'da Northwind Sorgusu Örnekleri 8", "https://www.youtube.com/watch?v=Ah9ImktO7EM&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=8&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"09-SQL Server'da Northwind Sorgusu Örnekleri 9", "https://www.youtube.com/watch?v=y706X2MweJ0&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=9&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"10-SQL Server'da Northwind Sorgusu Örnekleri 10", "https://www.youtube.com/watch?v=Rf0MrJX_Fnc&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=10&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"11-SQL Server'da Northwind Sorgusu Örnekleri 11", "https://www.youtube.com/watch?v=TVCCe5C61uw&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=11&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"12-SQL Server'da Northwind Sorgusu Örnekleri 12", "https://www.youtube.com/watch?v=W8ri82Bv3V4&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=12&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"13-SQL Server'da Northwind Sorgusu Örnekleri 13", "https://www.youtube.com/watch?v=ODTliSltr6g&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=13&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"14-SQL Server'da Northwind Sorgusu Örnekleri 14", "https://www.youtube.com/watch?v=LfRSSqOGdgQ&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=14&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"15-SQL Server'da Northwind Sorgusu Örnekleri 15", "https://www.youtube.com/watch?v=-J9acHcGh1c&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=15&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"16-SQL Server'da Northwind Sorgusu Örnekleri 16", "https://www.youtube.com/watch?v=BlTk3nlQo8U&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=16&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"17-SQL Server'da Northwind Sorgusu Örnekleri 17", "https://www.youtube.com/watch?v=_TzRt42FgbQ&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=17&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"18-SQL Server'da Northwind Sorgusu Örnekleri 18", "https://www.youtube.com/watch?v=B_cQyjK8I7Q&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=18&pp=iAQB"}))
        SİRAYA_SOK.Add(New ArrayList(New String() {"19-SQL Server'da Northwind Sorgusu Örnekleri 19", "https://www.youtube.com/watch?v=vBRLUA_WAgk&list=PLiXHPMfTR_eXNzDaOwMnz0i9jAUXjzsjh&index=19&pp=iAQB"}))

        ListView1.Items.Clear()
        ITEM = New ListViewItem
        For i As Integer = 0 To SİRAYA_SOK.Count - 1
            ' SİRADAKİ is reassigned to each inner list in turn, so the empty list created for it
            ' earlier is never read.
            SİRADAKİ = CType(SİRAYA_SOK(i), ArrayList)
            ' An empty address is the only thing that selects the red style; every other field is
            ' handled identically in both branches.
            If SİRADAKİ(1) = "" Then
                ' ToArray with the String type yields a String() whose first element becomes the
                ' item text and whose second becomes subitem 1.
                ITEM = New ListViewItem(CType(SİRADAKİ.ToArray(Type.GetType("System.String")), String()))
                ' With this set to False, each subitem keeps its own style, so the color set next
                ' applies to the title cell.
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Red
                ListView1.Items.Add(ITEM)
            Else
                ITEM = New ListViewItem(CType(SİRADAKİ.ToArray(Type.GetType("System.String")), String()))
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Blue
                ListView1.Items.Add(ITEM)
            End If
        Next
    End Sub
End Class
