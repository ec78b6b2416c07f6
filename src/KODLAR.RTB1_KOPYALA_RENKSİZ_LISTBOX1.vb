' Part of a form: it cleans file names down to Turkish letters, digits, underscore and space, and
' it copies RichTextBox1 text to the clipboard. It can also strip the box's formatting. Picking a
' ListBox1 entry fills the box from kw, copies the result, and colours it when it is short.
Imports System.Text
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form


    Function DOSYAADIDUZELT_TÜRKÇE(ByVal DOSYAADI As String) As String
        Dim syd() As Char
        Dim snr As Char
        Dim drm() As Char

        syd = "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_ ".ToArray


        drm = DOSYAADI.ToArray()
        For Each snr In drm
            If Not (syd.Contains(snr)) Then
                DOSYAADI = Replace(DOSYAADI, snr, "")
            End If
        Next

        ' Three passes shrink any run of up to eight spaces to one, for example 8, then 4, then 2,
        ' then 1.
        Dim quqon As Integer = 1
        Do
            DOSYAADI = Replace(DOSYAADI, "  ", " ")
            quqon = quqon + 1
        Loop While quqon < 4

        DOSYAADI = Trim(DOSYAADI)

        Dim nd() As Char = " 0123456789-_".ToCharArray

        ' Leading digits and underscores are removed one at a time, so "12_ab" becomes "ab". Only
        ' this path truncates the result to 64 characters.
        For bi As Integer = 1 To DOSYAADI.Length
            If (nd.Contains(Mid(DOSYAADI, 1, 1))) Then
                If (DOSYAADI.ToString.Length = 1) Then
                    DOSYAADI =
                 ""
                    Return DOSYAADI
                ElseIf (DOSYAADI.ToString.Length > 1) Then
                    DOSYAADI = Mid(DOSYAADI, 2, DOSYAADI.ToString.Length)
                    DOSYAADI = Mid(DOSYAADI, 1, 64)

                End If
            Else
                Exit For
            End If
        Next
        Return DOSYAADI
    End Function
    Public Sub RTB1_SEÇİLENİ_KOPYALA()

        If RichTextBox1.SelectedText = "" Then Exit Sub

        Clipboard.Clear()

        Dim tmp As String

        ' RichTextBox uses bare LF line breaks, so they are widened to CRLF before copying.
        tmp = Replace(RichTextBox1.SelectedText, vbLf, vbCrLf)

        Clipboard.SetText(tmp)

    End Sub
    Public Sub RTB1_TÜMÜNÜ_KOPYALA()


        On Error Resume Next
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()

    End Sub
    Public Sub RENKSİZ()

        Dim sb As New StringBuilder

        sb.Append(RichTextBox1.Text)
        RichTextBox1.Clear()
        ' Putting back only the plain Text discards the colouring.
        RichTextBox1.Text = sb.ToString

    End Sub
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        Dim sb As New StringBuilder

        ' Items from index 2 upward contribute their first element, one line each.
        For i As Object = 2 To kw(ListBox1.SelectedIndex + 1).COUNT Step 1
            sb.AppendLine(kw(ListBox1.SelectedIndex + 1)(i)(0))
        Next
        RichTextBox1.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

        If RichTextBox1.Lines.Count < 400 Then RENKLE()
        ListBox1.Select()
    End Sub


End Class
