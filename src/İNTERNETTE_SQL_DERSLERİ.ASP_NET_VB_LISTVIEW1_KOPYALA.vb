' Fills ListView1 with a fixed list of lesson titles and their link addresses, then opens or
' copies those rows on user input. Each of the two filler methods sizes the list to the form and
' rebuilds a two-column detail view whose second column is zero wide. It then loads title/address
' pairs as rows, so the address travels with each row but stays hidden. The Enter key, a left
' click, or a non-left double-click passes the selected row's hidden address to Process.Start. A
' right click rebuilds a one-entry context menu whose item copies every row to the clipboard as
' tab-separated text, and choosing in ListBox1 echoes its text to Label1 before calling
' KOMUT_ÇALIŞTIR.
Imports System.Text

Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the 25-entry lesson list. It and ASP_NET_VB both fill ListView1, so whichever runs
    ''' last replaces the other's columns and rows.
    ''' </summary>
    Public Sub ASPNET_using_vb_code_Funda_Of_Web_IT()
        ' ASPNET ve VB ile Veritabanı Programcılığı 
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50


        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Columns are cleared before adding so that repeated calls do not pile up extra columns.
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The title column takes all but 100 pixels of the list width (930 gives 830). The address
        ' column is zero wide, so the address is kept as a sub-item for the click handlers without
        ' being shown.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        ' Each entry is itself an ArrayList of two strings, title first and address second, and
        ' the loop below relies on that order.
        Dim KOMUT_LISTESI As New ArrayList
        Dim A0 As New ArrayList

        KOMUT_LISTESI.Add(New ArrayList From {"1-How to use / work with asp.net (Introduction).", "https://www.youtube.com/watch?v=Gy2NLZDft7Y&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=1&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"2-how to create a registration form design in asp.net", "https://www.youtube.com/watch?v=ms40aY7GA9A&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=2&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"3-registration / signup form code in vb using asp net with database", "https://www.youtube.com/watch?v=5QwoYxbfDbE&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=3&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"4-how to create login form in asp.net with database", "https://www.youtube.com/watch?v=RFI9wzUMLXw&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=4&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"5-how to create home page and menu in asp.net with toolbox", "https://www.youtube.com/watch?v=WWF9RVP1ppY&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=5&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"6-how to make a navigational / dropdown menu bar in asp.net", "https://www.youtube.com/watch?v=q1KcydKgztg&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=6&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"7-how to insert data into Database in ASP.NET using vb code", "https://www.youtube.com/watch?v=k7TWEYro1Gw&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=7&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"8-how to insert dropdownlist value in database in asp.net using vb code", "https://www.youtube.com/watch?v=a05MwEt5nYQ&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=8&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"9-how to insert radio button value into database in ASP.NET", "https://www.youtube.com/watch?v=Azt0Z3MP0Fw&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=9&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"10-Auto generate/increment of (emp) id in asp.net using vb code.", "https://www.youtube.com/watch?v=nmUd35lxwGM&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=10&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"11-how to search data from database into textbox in asp.net", "https://www.youtube.com/watch?v=29ZM10rLV5A&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=11&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"12-how to update data into database in ASP.NET using vb code", "https://www.youtube.com/watch?v=jvCc5zAO1VI&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=12&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"13-how to delete data from database in ASP.NET using vb code", "https://www.youtube.com/watch?v=d8udIDIRVds&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=13&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"14-how to create a database in asp.net in visual studio", "https://www.youtube.com/watch?v=Tu2Rlnl-QwA&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=14&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"15-how to display data in gridview from database in ASP.NET using vb code", "https://www.youtube.com/watch?v=JBaAqmFMl-g&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=15&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"16-how to clear all fields of TextBox after searching/submiting data in ASP.NET", "https://www.youtube.com/watch?v=bH3DCpqfZMk&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=16&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"17-how to validate Empty Textbox before Submit in ASP.Net", "https://www.youtube.com/watch?v=T2plgOhq85Y&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=17&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"18-How to do Email Validation in ASP.Net", "https://www.youtube.com/watch?v=bvbQcBH2id4&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=18&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"19-How to do Password and Confirm Password Validation in ASP.NET", "https://www.youtube.com/watch?v=SLgfFzJeX-8&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=19&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"20-How to do Accept only Character in Textbox Validation in ASP.Net", "https://www.youtube.com/watch?v=TCuEiPLMhaA&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=20&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"21-How to do Phone/Mob Number Validation in ASP.Net", "https://www.youtube.com/watch?v=VlL1I44goaE&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=21&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"22-How to do Age Validation in ASP.Net", "https://www.youtube.com/watch?v=LRFs4LbNKVE&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=22&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"23-How to do ZipCode/PinCode Validation in ASP.Net", "https://www.youtube.com/watch?v=1i-71lLA7w8&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=23&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"24-How to Create Folder / Image folder in ASP.Net Project", "https://www.youtube.com/watch?v=bhDGw8P5fW4&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=24&amp;pp=iAQB"})
        KOMUT_LISTESI.Add(New ArrayList From {"25-How to insert, fetch, edit, update, delete data using GRIDView in ASP.Net using VB Code.", "https://www.youtube.com/watch?v=_zRqZnmRIa8&amp;list=PLRheCL1cXHrvIrtH3ish2sOS4y9hgL-v7&amp;index=25&amp;pp=iAQB"})


        ' Old rows are removed so the list holds only this set.
        ListView1.Items.Clear()
        Dim lv As New ListViewItem
        For i As Integer = 0 To KOMUT_LISTESI.Count - 1
            A0 = KOMUT_LISTESI.Item(i)
            ' Rows with an empty address are painted red and all others blue. Every entry above
            ' has an address, so every row ends up blue.
            If A0.Item(1) = "" Then
                ' ToArray with the String type yields a String array. The ListViewItem constructor
                ' makes element 0 the row text and element 1 becomes SubItems(1), which the
                ' handlers below read.
                lv = New ListViewItem(A0.ToArray(Type.GetType("System.String")))
                lv.UseItemStyleForSubItems = False
                lv.ForeColor = Color.Red
                ListView1.Items.Add(lv)
            Else
                lv = New ListViewItem(A0.ToArray(Type.GetType("System.String")))
                lv.UseItemStyleForSubItems = False
                lv.ForeColor = Color.Blue
                ListView1.Items.Add(lv)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Follows the same steps as the method above, with a two-entry list; any change to layout or
    ''' colouring has to be made in both.
    ''' </summary>
    Public Sub ASP_NET_VB()
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50


        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        Dim KOMUT_LISTESI As New ArrayList
        Dim A0 As New ArrayList

        KOMUT_LISTESI.Add(New ArrayList From {"1-Complete CRUD Operation in Asp Net using VB With SQL Server Step By Step", "https://www.youtube.com/watch?v=pA0zsUDHzF0"})
        KOMUT_LISTESI.Add(New ArrayList From {"2-Create First ASP.NET MVC using Visual Basic & VS2019", "https://www.youtube.com/watch?v=Q1ulPB4A6dM"})


        ListView1.Items.Clear()
        Dim lv As New ListViewItem
        For i As Integer = 0 To KOMUT_LISTESI.Count - 1
            A0 = KOMUT_LISTESI.Item(i)
            If A0.Item(1) = "" Then
                lv = New ListViewItem(A0.ToArray(Type.GetType("System.String")))
                lv.UseItemStyleForSubItems = False
                lv.ForeColor = Color.Red
                ListView1.Items.Add(lv)
            Else
                lv = New ListViewItem(A0.ToArray(Type.GetType("System.String")))
                lv.UseItemStyleForSubItems = False
                lv.ForeColor = Color.Blue
                ListView1.Items.Add(lv)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Enter opens the selected row's hidden address. With no row selected, SelectedItems.Item(0)
    ''' throws and On Error Resume Next skips the call.
    ''' </summary>
    Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            On Error Resume Next
            Process.Start(ListView1.SelectedItems.Item(0).SubItems(1).Text)
        End If
    End Sub

    ''' <summary>
    ''' A left click opens the address of the row just selected, so a single click is enough to
    ''' launch a lesson. Errors such as an empty selection are ignored.
    ''' </summary>
    Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Process.Start(ListView1.SelectedItems.Item(0).SubItems(1).Text)
        End If
    End Sub

    Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        On Error Resume Next
        ' Errors are resumed here too, so a double-click with no selection does nothing.
        ' A left double-click was already opened by the first click in MouseClick.
        If e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
        Process.Start(ListView1.SelectedItems.Item(0).SubItems(1).Text)
    End Sub

    ''' <summary>
    ''' Builds the context menu afresh on every right-button press. Clearing first means only one
    ''' KOPYALA entry exists, and the handler is attached to that new entry, so each menu click
    ''' copies once.
    ''' </summary>
    Private Sub ListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDown
        ContextMenuStrip1.Font = Me.Font
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV1_KOPYALA
            ' MousePosition is in screen coordinates, so the menu appears where the pointer is.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Copies every row, not just the selection, as one line per row with cells joined by tabs. The
    ''' text therefore pastes into a spreadsheet as two columns, hidden address included; with the
    ''' two-entry list the clipboard holds two lines.
    ''' </summary>
    Sub LV1_KOPYALA()
        Dim Ydeg As StringBuilder = New StringBuilder()
        Dim Xdeg As New ArrayList
        Dim item As ListViewItem
        For Each item In ListView1.Items
            ' A fresh list for each row keeps one line's cells from mixing with the previous
            ' row's.
            Xdeg = New ArrayList
            For Each subItem In item.SubItems
                Xdeg.Add(subItem.TEXT)
            Next
            Ydeg.AppendLine(Join(Xdeg.ToArray, vbTab))
        Next
        ' Clipboard.SetText replaces whatever the clipboard held, and the message box then
        ' confirms completion.
        Clipboard.SetText(Ydeg.ToString)
        MsgBox("KOPYALAMA TAMAMLANDI....", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' The chosen ListBox1 text is shown in Label1 first, so it is already in place when
    ''' KOMUT_ÇALIŞTIR runs.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Label1.Text = ListBox1.Text
        KOMUT_ÇALIŞTIR()
    End Sub
End Class
