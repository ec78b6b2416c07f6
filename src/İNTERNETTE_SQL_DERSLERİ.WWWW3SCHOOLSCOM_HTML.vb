' Fills the form's ListView1 with a fixed catalogue of HTML lesson titles, each paired with a web
' address, for the user to pick from. The single method first sizes and reconfigures the list,
' then builds an in-memory list of two-string rows, and finally turns each row into a
' ListViewItem. A row whose address is empty acts as a section heading and is drawn in red, while
' rows that carry an address are drawn in blue. The address sits in a zero-width second column, so
' it stays attached to its row without being shown. Columns and items are cleared before
' rebuilding, so calling the method again replaces the list rather than appending to it.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing.Printing
Imports System.Management

Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole list on every call and reads the form's current Width and Height, so the
    ''' form should already have its final size when this runs.
    ''' </summary>
    Public Sub wwww3schoolscom_HTML()
        ' LIST1 holds the rows in display order; LIST2 is reused inside the loop as the row
        ' currently being turned into an item.
        Dim LIST1, LIST2 As ArrayList
        Dim ITEM1 As ListViewItem
        ' Stretches the list to leave a 50-pixel margin on the right and at the bottom; for
        ' example, a form Width of 1000 and a list Left of 20 give a list width of 1000 - 20 - 50
        ' = 930. The size is computed only at call time.
        Me.ListView1.Width = Me.Width - Me.ListView1.Left - 50
        Me.ListView1.Height = Me.Height - Me.ListView1.Top - 50
        Me.ListView1.Font = New Font("ARIAL", 14)
        Me.ListView1.ForeColor = Color.Blue
        ' Clearing the columns first keeps repeated calls from stacking a second pair of headers.
        Me.ListView1.Columns.Clear()
        With Me.ListView1
            ' Details view is what makes the columns and headers appear at all, and FullRowSelect
            ' lets a click anywhere on a row select it.
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' Overrides the 200-pixel widths given above: the title column takes the list width minus
        ' 100 (930 gives 830), and the address column is set to zero so it is hidden but still
        ' present as each item's second subitem.
        Me.ListView1.Columns.Item(0).Width = Me.ListView1.Width - 100
        Me.ListView1.Columns.Item(1).Width = 0
        LIST1 = New ArrayList
        LIST2 = New ArrayList
        ' Each row is a two-string ArrayList with the title at index 0 and the address at index 1;
        ' an empty address marks a section heading, as in this first row and in the later ones.
        LIST1.Add(New ArrayList(New String() {"HTML Tutorial", ""}))
        LIST1.Add(New ArrayList(New String() {"HTML HOME", "https://www.w3schools.com/html/default.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Introduction", "https://www.w3schools.com/html/html_intro.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Editors", "https://www.w3schools.com/html/html_editors.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Basic", "https://www.w3schools.com/html/html_basic.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Elements", "https://www.w3schools.com/html/html_elements.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Attributes", "https://www.w3schools.com/html/html_attributes.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Headings", "https://www.w3schools.com/html/html_headings.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Paragraphs", "https://www.w3schools.com/html/html_paragraphs.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Styles", "https://www.w3schools.com/html/html_styles.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Formatting", "https://www.w3schools.com/html/html_formatting.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Quotations", "https://www.w3schools.com/html/html_quotation_elements.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Comments", "https://www.w3schools.com/html/html_comments.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Colors", "https://www.w3schools.com/html/html_colors.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML CSS", "https://www.w3schools.com/html/html_css.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Links", "https://www.w3schools.com/html/html_links.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Images", "https://www.w3schools.com/html/html_images.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Favicon", "https://www.w3schools.com/html/html_favicon.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Page Title", "https://www.w3schools.com/html/html_page_title.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Tables", "https://www.w3schools.com/html/html_tables.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Lists", "https://www.w3schools.com/html/html_lists.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Block & Inline", "https://www.w3schools.com/html/html_blocks.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Div", "https://www.w3schools.com/html/html_div.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Classes", "https://www.w3schools.com/html/html_classes.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Id", "https://www.w3schools.com/html/html_id.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Iframes", "https://www.w3schools.com/html/html_iframe.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML JavaScript", "https://www.w3schools.com/html/html_scripts.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML File Paths", "https://www.w3schools.com/html/html_filepaths.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Head", "https://www.w3schools.com/html/html_head.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Layout", "https://www.w3schools.com/html/html_layout.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Responsive", "https://www.w3schools.com/html/html_responsive.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Computercode", "https://www.w3schools.com/html/html_computercode_elements.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Semantics", "https://www.w3schools.com/html/html5_semantic_elements.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Style Guide", "https://www.w3schools.com/html/html5_syntax.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Entities", "https://www.w3schools.com/html/html_entities.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Symbols", "https://www.w3schools.com/html/html_symbols.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Emojis", "https://www.w3schools.com/html/html_emojis.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Charsets", "https://www.w3schools.com/html/html_charset.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML URL Encode", "https://www.w3schools.com/html/html_urlencode.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML vs. XHTML", "https://www.w3schools.com/html/html_xhtml.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Forms", "https://www.w3schools.com/html/html_forms.asp"}))
        ' A heading row may repeat the title of the link just before it; nothing here keys on the
        ' title, so duplicates are kept as separate rows.
        LIST1.Add(New ArrayList(New String() {"HTML Forms", ""}))
        LIST1.Add(New ArrayList(New String() {"HTML Form Attributes", "https://www.w3schools.com/html/html_forms_attributes.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Form Elements", "https://www.w3schools.com/html/html_form_elements.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Input Types", "https://www.w3schools.com/html/html_form_input_types.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Input Attributes", "https://www.w3schools.com/html/html_form_attributes.asp"}))
        LIST1.Add(New ArrayList(New String() {"Input Form Attributes", "https://www.w3schools.com/html/html_form_attributes_form.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Graphics", ""}))
        LIST1.Add(New ArrayList(New String() {"HTML Canvas", "https://www.w3schools.com/html/html5_canvas.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML SVG", "https://www.w3schools.com/html/html5_svg.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Media", "https://www.w3schools.com/html/html_media.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Media", ""}))
        LIST1.Add(New ArrayList(New String() {"HTML Video", "https://www.w3schools.com/html/html5_video.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Audio", "https://www.w3schools.com/html/html5_audio.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Plug-ins", "https://www.w3schools.com/html/html_object.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML YouTube", "https://www.w3schools.com/html/html_youtube.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML APIs", ""}))
        LIST1.Add(New ArrayList(New String() {"HTML Geolocation", "https://www.w3schools.com/html/html5_geolocation.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Drag/Drop", "https://www.w3schools.com/html/html5_draganddrop.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Web Storage", "https://www.w3schools.com/html/html5_webstorage.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Web Workers", "https://www.w3schools.com/html/html5_webworkers.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML SSE", "https://www.w3schools.com/html/html5_serversentevents.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Examples", "https://www.w3schools.com/html/html_examples.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Examples", ""}))
        LIST1.Add(New ArrayList(New String() {"HTML Editor", "https://www.w3schools.com/html/html_editor.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Quiz", "https://www.w3schools.com/html/html_quiz.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Exercises", "https://www.w3schools.com/html/html_exercises.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Website", "https://www.w3schools.com/html/html_website.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Interview Prep", "https://www.w3schools.com/html/html_interview_prep.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Bootcamp", "https://www.w3schools.com/html/html_bootcamp.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Certificate", "https://www.w3schools.com/html/html_exam.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Summary", "https://www.w3schools.com/html/html_summary.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Accessibility", "https://www.w3schools.com/html/html_accessibility.asp"}))
        ' Entries from here on point into a reference section rather than the tutorial pages
        ' above, but they are handled exactly like the earlier rows.
        LIST1.Add(New ArrayList(New String() {"HTML References", ""}))
        LIST1.Add(New ArrayList(New String() {"HTML Tag List", "https://www.w3schools.com/tags/default.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Attributes", "https://www.w3schools.com/tags/ref_attributes.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Global Attributes", "https://www.w3schools.com/tags/ref_standardattributes.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Browser Support", "https://www.w3schools.com/tags/ref_html_browsersupport.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Events", "https://www.w3schools.com/tags/ref_eventattributes.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Colors", "https://www.w3schools.com/tags/ref_colornames.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Canvas", "https://www.w3schools.com/tags/ref_canvas.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Audio/Video", "https://www.w3schools.com/tags/ref_av_dom.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Doctypes", "https://www.w3schools.com/tags/ref_html_dtd.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Character Sets", "https://www.w3schools.com/tags/ref_charactersets.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML URL Encode", "https://www.w3schools.com/tags/ref_urlencode.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTML Lang Codes", "https://www.w3schools.com/tags/ref_language_codes.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTTP Messages", "https://www.w3schools.com/tags/ref_httpmessages.asp"}))
        LIST1.Add(New ArrayList(New String() {"HTTP Methods", "https://www.w3schools.com/tags/ref_httpmethods.asp"}))
        LIST1.Add(New ArrayList(New String() {"PX to EM Converter", "https://www.w3schools.com/tags/ref_pxtoemconversion.asp"}))
        LIST1.Add(New ArrayList(New String() {"Keyboard Shortcuts", "https://www.w3schools.com/tags/ref_keyboardshortcuts.asp"}))
        ' Items are cleared just before filling so a second call does not duplicate the rows; the
        ' columns were already reset above.
        Me.ListView1.Items.Clear()
        ' The item created here is replaced on every pass of the loop, so this particular instance
        ' is never added to the list.
        ITEM1 = New ListViewItem()
        For i As Integer = 0 To LIST1.Count - 1
            ' The cast assumes every element of LIST1 is itself an ArrayList holding at least two
            ' entries; a shorter row would throw when index 1 is read on the next line.
            LIST2 = CType(LIST1(i), ArrayList)
            ' The element comes back as Object and is compared with an empty string to pick out
            ' heading rows; under VB's comparison rules a Nothing address would also count as
            ' empty here.
            If LIST2(1) = "" Then
                ' ToArray with the String type yields a String() so the ListViewItem constructor
                ' takes element 0 as the visible item text and element 1 as its first subitem,
                ' which lands in the hidden address column.
                ITEM1 = New ListViewItem(LIST2.ToArray(Type.GetType("System.String")))
                ' With per-subitem styling switched on, the colour set on the item applies to the
                ' title cell instead of being forced onto every cell of the row.
                ITEM1.UseItemStyleForSubItems = False
                ' Red separates heading rows from the lesson rows that carry an address.
                ITEM1.ForeColor = Color.Red
                Me.ListView1.Items.Add(ITEM1)
            Else
                ' Builds the item with the same conversion as the heading branch; only the colour
                ' differs, so any change to how rows are built has to be made in both branches.
                ITEM1 = New ListViewItem(LIST2.ToArray(Type.GetType("System.String")))
                ITEM1.UseItemStyleForSubItems = False
                ' Blue matches the ForeColor given to the whole list at the top, so lesson rows
                ' keep the same look as the list's default text.
                ITEM1.ForeColor = Color.Blue
                Me.ListView1.Items.Add(ITEM1)
            End If
        Next
    End Sub
End Class
