' Generates code and SQL text for the form's text boxes, colours code held in a RichTextBox, and
' moves text to the clipboard or a browser preview. RENKLE works on a hidden copy of a
' RichTextBox, with passes run in a fixed order where later colours overwrite earlier ones, then
' copies the result back. The combo box handler is the entry point that fills RT1_VBMYSQL from the
' generator functions, colours the result when needed and copies it to the clipboard.
' VT_MYSQL_SERVER_CREATE_TABLE builds a CREATE TABLE script from the field grid and the table-name
' box.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Management
Imports System.Text

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Colours on a hidden copy so the visible box is replaced once; any failing step is skipped by
    ''' On Error Resume Next, so bad input never raises.
    ''' </summary>
    Private Sub RENKLE(ByVal rtb1 As System.Windows.Forms.RichTextBox)
        ' rich textbox kontrolündeki kod satırlarını syntax koduna göre renklendiriyoruz
        On Error Resume Next
        Dim arama, satırindeksi As Integer
        Dim rtbtemp As New RichTextBox
        Dim cevir As Double

        rtbtemp.Font = rtb1.Font
        rtbtemp.Rtf = rtb1.Rtf
        ' Zoom and caret position are saved here because replacing the Rtf resets them.
        cevir = rtb1.ZoomFactor
        Dim simdikiIndex = rtb1.SelectionStart

        rtbtemp.Visible = False

        ' Rewriting the plain text drops all earlier formatting, so each call recolours from
        ' scratch.
        Dim sb As New StringBuilder
        sb.Append(rtbtemp.Text)
        rtbtemp.Clear()
        rtbtemp.Text = sb.ToString

        'Ilk olarak parantezleri renklendirelim.
        Dim tasınacakkarakterlistesi As New ArrayList
        tasınacakkarakterlistesi.AddRange(New String() {"(", ")", "[", "]", "C:"})
        For Each tasınacakkarakter As String In tasınacakkarakterlistesi
            ' Each search loop uses the same pattern: the first Find inside the loop repeats the
            ' current hit, that hit gets coloured, and the next search starts one character later;
            ' when Find returns -1 the increment makes it 0 and the loop ends.
            arama = rtbtemp.Find(tasınacakkarakter, 0, rtbtemp.Text.Length, RichTextBoxFinds.None)
            While arama <> -1 And arama <> rtbtemp.Text.Length
                arama = rtbtemp.Find(tasınacakkarakter, arama, rtbtemp.Text.Length, RichTextBoxFinds.None)
                rtbtemp.SelectionLength = tasınacakkarakter.Length
                rtbtemp.SelectionColor = Color.Red
                arama += 1
                If arama = 0 Then
                    Exit While
                End If
            End While
        Next

        Dim tasınacakkeywordlistesi As New ArrayList

        tasınacakkeywordlistesi.AddRange(New String() {"Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
        tasınacakkeywordlistesi.AddRange(New String() {"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
        tasınacakkeywordlistesi.AddRange(New String() {"With", "End With", "True", "If", "Then"})
        tasınacakkeywordlistesi.AddRange(New String() {"For", "to", "Each", "Next", "End If", "Range"})
        tasınacakkeywordlistesi.AddRange(New String() {".Select", ".Count", "Public Class", "Private", " As Object"})
        tasınacakkeywordlistesi.AddRange(New String() {"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
        tasınacakkeywordlistesi.AddRange(New String() {"While", " Not", "Loop", "End If", "Range"})
        tasınacakkeywordlistesi.AddRange(New String() {"End", "Function", "Handles", "Else", "Elseif"})
        tasınacakkeywordlistesi.AddRange(New String() {"ArrayList", " String", " Integer", " Double", "Exit Do"})

        For Each tasınacakkeyword As String In tasınacakkeywordlistesi
            ' WholeWord keeps a keyword such as "If" from colouring inside a longer word.
            arama = rtbtemp.Find(tasınacakkeyword, 0, rtbtemp.Text.Length, RichTextBoxFinds.WholeWord)
            While arama <> -1 And arama <> rtbtemp.Text.Length
                arama = rtbtemp.Find(tasınacakkeyword, arama, rtbtemp.Text.Length, RichTextBoxFinds.WholeWord)
                rtbtemp.SelectionLength = tasınacakkeyword.Length
                rtbtemp.SelectionColor = Color.Blue
                arama += 1
                If arama = 0 Then
                    Exit While
                End If
            End While
        Next

        'Yorum satırı vs başka renkler olabilir. Üstüne parantezle yazarsak onlarla yapışmış olur.
        Dim tasınacakrembegins As New ArrayList
        tasınacakrembegins.AddRange(New String() {"REM "})
        ' Now by color to replace.
        For Each remector As String In tasınacakrembegins
            arama = rtbtemp.Find(remector, 0, rtbtemp.Text.Length, RichTextBoxFinds.None)
            While arama <> -1 And arama <> rtbtemp.Text.Length
                arama = rtbtemp.Find(remector, arama, rtbtemp.Text.Length, RichTextBoxFinds.None)
                rtbtemp.SelectionLength = remector.Length
                ' A REM at position 0, or one with no later vbLf (IndexOf gives -1 and the length
                ' goes negative), colours only its own four characters.
                If arama >= 1 Then
                    Dim siradakisatirsonuna As Integer = rtbtemp.Text.IndexOf(vbLf, arama) - arama
                    If siradakisatirsonuna > 0 Then
                        rtbtemp.SelectionStart = arama
                        ' Math.Min gives 1 here, so REM at 5 with the next vbLf at 10 selects from
                        ' 5 with length 6, up to and including the vbLf.
                        rtbtemp.SelectionLength = Math.Min(remector.Length, 1) + siradakisatirsonuna
                    End If
                End If
                rtbtemp.SelectionColor = Color.Green
                arama += 1
                If arama = 0 Then
                    Exit While
                End If
            End While
        Next

        ' ' and " Colour.
        Dim tasınacakstringbegins, tasınacakstringends As New ArrayList
        ' Double quotes, apostrophes and backticks are each handled on their own, so one kind
        ' never closes another.
        tasınacakstringbegins.AddRange(New String() {ControlChars.Quote, "'", "`"})


        ' Each pass first records every position of the delimiter, then pairs them in order.
        For Each remector As String In tasınacakstringbegins
            tasınacakstringends.Clear()
            arama = rtbtemp.Find(remector, 0, rtbtemp.Text.Length, RichTextBoxFinds.None)
            While arama <> -1 And arama <> rtbtemp.Text.Length
                arama = rtbtemp.Find(remector, arama, rtbtemp.Text.Length, RichTextBoxFinds.None)
                If arama <> -1 Then
                    tasınacakstringends.Add(arama)
                End If
                arama += 1
                If arama = 0 Then
                    Exit While
                End If
            End While

            ' Positions are paired as first with second, third with fourth, and so on; with an odd
            ' count the last one stays uncoloured. Quotes at 4 and 9 give start 4 and length 6, so
            ' both quotes are included.
            For tg As Integer = 0 To tasınacakstringends.Count - 2 Step 2
                rtbtemp.SelectionStart = tasınacakstringends.Item(tg)
                rtbtemp.SelectionLength = tasınacakstringends.Item(tg + 1) - tasınacakstringends.Item(tg) + 1
                rtbtemp.SelectionColor = Color.Magenta ' Color of string/char.
            Next tg
        Next

        rtb1.Rtf = rtbtemp.Rtf
        rtbtemp.Dispose()
        ' Setting the zoom to 1 before the saved value forces the saved zoom to be applied again
        ' after the Rtf swap.
        rtb1.ZoomFactor = 1
        rtb1.ZoomFactor = cevir
        rtb1.SelectionStart = simdikiIndex
        rtb1.SelectionLength = 0
        ' The caret goes back to where the user was typing, with nothing selected.
        rtb1.Select()

    End Sub
    Private Sub RT1_ASPX_TEXT_TextChanged(sender As Object, e As EventArgs) Handles RT1_ASPX.TextChanged

    End Sub

    Public Sub HTML_ÖNİZLEME()
        ' Shows the box's text as HTML in a modal dialog, without saving it to a file.
        WEBBROWSER11.WebBrowser1.DocumentText = RT1_ASPX.Text
        WEBBROWSER11.ShowDialog()
    End Sub


    Public Sub RTB1_SEÇİLENİ_KOPYALA()
        ' An empty selection clears the clipboard instead of leaving older contents there.
        If RT1_ASPX.SelectionLength = 0 Then
            Clipboard.Clear()
        Else
            RT1_ASPX.Copy()
        End If
    End Sub

    Public Sub RTB1_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        RT1_ASPX.SelectAll()
        RT1_ASPX.Copy()
        ' Collapses the select-all so the user's view is not left highlighted.
        RT1_ASPX.SelectionLength = 0
    End Sub

    Private Sub CB2_MYSQLSERVER_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_VBMYSQL.SelectedIndexChanged
        If CB1_VBMYSQL.Text = "MYSQL TABLO" Then
            RT1_VBMYSQL.Text = VT_MYSQL_SERVER_CREATE_TABLE()
            ' The function is called a second time here; its own inner copy is then replaced by
            ' this one, so the clipboard also holds the final note line.
            Clipboard.SetText(VT_MYSQL_SERVER_CREATE_TABLE)
        End If

        If CB1_VBMYSQL.Text = "MYSQL SERVER VERİ TABANLI YAZILIM HAZIRLAMA" Then
            RT1_VBMYSQL.Text = MYSQL_SERVER_VERİ_TABANLI_YAZILIM_HAZIRLAMA()
            ' Only this choice is coloured; the clipboard receives the plain regenerated text.
            RENKLE(RT1_VBMYSQL)
            Clipboard.SetText(MYSQL_SERVER_VERİ_TABANLI_YAZILIM_HAZIRLAMA)
        End If
    End Sub

    Public Function VT_MYSQL_SERVER_CREATE_TABLE() As String
        ' The field names are the first cell of every grid row, and the first one becomes the
        ' primary key. An empty grid makes liste_(0) fail.
        Dim liste_ As New ArrayList
        For Each satir As DataGridViewRow In DG1_ALANLAR.Rows
            liste_.Add(satir.Cells(0).Value)
        Next

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("DROP TABLE IF EXISTS `" & TB3_TABLOADI.Text & "`;")
        sb.AppendLine("CREATE TABLE `" & TB3_TABLOADI.Text & "` (")
        For Each alan In liste_
            ' Every field gets the same VARCHAR(100) type and a trailing comma, so the ZAMAN and
            ' PRIMARY KEY lines keep the comma list valid. For fields ID and AD the script reads
            ' `ID`, then `AD`, then `ZAMAN`, then PRIMARY KEY (`ID`).
            sb.AppendLine("`" & alan & "` VARCHAR(100) ,")
        Next
        sb.AppendLine("`ZAMAN` VARCHAR(255),")
        sb.AppendLine("PRIMARY KEY (`" & liste_(0) & "`)")
        sb.AppendLine(") ENGINE=myisam DEFAULT CHARSET=utf8;")
        sb.AppendLine("SET autocommit=1;")
        sb.AppendLine()
        ' The clipboard is filled before the note line is added, so this copy holds only the SQL.
        Clipboard.SetText(sb.ToString())
        sb.AppendLine("# file:C:\xampp\xampp-control.exe PROGRAMINI ÇALIŞTIRINIZ")
        Return sb.ToString
    End Function

End Class
