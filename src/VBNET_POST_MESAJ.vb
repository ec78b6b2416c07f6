Imports System.Net : Imports System.IO : Imports System.Text
Public Class VBNET_POST_MESAJ
    Function TABLO() As String
        Return "MESAJ"
    End Function
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "VISUAL BASIC YAZILIMINDA POST METODUNU KULLANARAK İNTERNET ERİŞİMİ..."
        Label1.Text = "AD SOYAD"
        Label2.Text = "BÖLÜM"
        Label3.Text = "SORU1"
        Label4.Text = "SORU2"
        Label5.Text = "TALEP"
        Label6.Text = "MAİL"
        Label7.Text = "TARİH"
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        ' Sizes the browser to reach within 50 pixels of the form's right and bottom edges. For
        ' example, a form 800 wide with the browser at Left 200 gives a width of 550.
        WebBrowser1.Width = Me.Width - WebBrowser1.Left - 50
        WebBrowser1.Height = Me.Height - WebBrowser1.Top - 50
        ' Fills the browser with the stored messages as soon as the form loads. A network error at
        ' this point shows a message box before the button captions below are set.
        MESAJLARI_OKU()
        Button1.Text = "KAYIT EKLE"
        Button2.Text = "MESAJLARI OKU"
        Button3.Text = "MESAJLARI DÜZENLE"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MESAJ_EKLE()
    End Sub
    ''' <summary>
    ''' Sends the seven text boxes as one form post to the ekleform.php endpoint under the TABLO()
    ''' folder. If that succeeds, it reloads the list so the new record appears.
    ''' </summary>
    Sub MESAJ_EKLE()
        Try
        ' TABLO() supplies the path segment shared by the add, read and edit URLs. Changing its
        ' return value moves all three endpoints together.
        Dim istek As WebRequest = WebRequest.Create("http://www.mesajdepo.example/depo/" & TABLO() & "/ekleform.php")
        istek.Method = "POST"
        ' Only the values are URL-encoded, so an "&" typed in a box is sent as "%26" and cannot
        ' split a field. The keys go out as written and must stay in the same order as
        ' Label1–Label7 and TextBox1–TextBox7.
        Dim Veri As String =
        "AD SOYAD=" & WebUtility.UrlEncode(TextBox1.Text) & "&" &
        "BÖLÜM=" & WebUtility.UrlEncode(TextBox2.Text) & "&" &
        "SORU1=" & WebUtility.UrlEncode(TextBox3.Text) & "&" &
        "SORU2=" & WebUtility.UrlEncode(TextBox4.Text) & "&" &
        "TALEP=" & WebUtility.UrlEncode(TextBox5.Text) & "&" &
        "MAİL=" & WebUtility.UrlEncode(TextBox6.Text) & "&" &
        "TARİH=" & WebUtility.UrlEncode(TextBox7.Text)

        ' ContentLength must count bytes, not characters. In UTF-8, Ö and Ü take two bytes each,
        ' so the key "BÖLÜM" is 5 characters but 7 bytes.
        Dim veridizisi As Byte() = Encoding.UTF8.GetBytes(Veri)
        istek.ContentType = "application/x-www-form-urlencoded"
        ' The length has to be set before GetRequestStream is called. Setting it after the stream
        ' is opened raises an exception.
        istek.ContentLength = veridizisi.Length
        Dim VeriGonderimi As Stream = istek.GetRequestStream()
        VeriGonderimi.Write(veridizisi, 0, veridizisi.Length)
        VeriGonderimi.Close()
        ' GetResponse completes the exchange and raises an exception for an HTTP error status. The
        ' response body is not read here; the stream is only closed.
        Dim cevap As WebResponse = istek.GetResponse()
        VeriGonderimi = cevap.GetResponseStream
        cevap.Close()
        VeriGonderimi.Close()

        MESAJLARI_OKU()
        Catch ex As Exception
            ' Any failure in building, sending or receiving lands here as a message box. The
            ' refresh call above is then skipped, so the list on screen keeps its old contents.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MESAJLARI_OKU()
    End Sub
    Private Sub MESAJLARI_OKU(Optional T1 As String = "T1=12")
        ' Returns without making a request when the Visual Basic Err object holds a nonzero error
        ' number.
        If Err.Number <> 0 Then Exit Sub

        Dim istek As WebRequest = WebRequest.Create("http://www.mesajdepo.example/depo/" & TABLO() & "/oku.php")
        istek.Method = "POST"
        ' The request body is the fixed form field T1=12, which is 5 bytes. The optional parameter
        ' does not change it.
        Dim Veri As String = "T1=12"
        Dim veridizisi As Byte() = Encoding.UTF8.GetBytes(Veri)
        istek.ContentType = "application/x-www-form-urlencoded"
        istek.ContentLength = veridizisi.Length
        Try
            Dim VeriGonderimi As Stream = istek.GetRequestStream()
            VeriGonderimi.Write(veridizisi, 0, veridizisi.Length)
            VeriGonderimi.Close()

            Dim okunanveri As String = ""
            ' The Using blocks release the response and the reader even if ReadToEnd throws.
            Using cevap As WebResponse = istek.GetResponse()
                VeriGonderimi = cevap.GetResponseStream
                Using oku As New StreamReader(VeriGonderimi)
                    okunanveri = oku.ReadToEnd
                    cevap.Close()
                    VeriGonderimi.Close()
                    oku.Close()
                End Using
            End Using

            ' Whatever the server returns is rendered as an HTML document inside the embedded
            ' browser.
            WebBrowser1.DocumentText = okunanveri
        Catch ex As Exception
            ' Connection or HTTP errors are reported in a message box, and the browser keeps its
            ' previous page.
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens the editing page through Process.Start rather than in the embedded browser, so
        ' editing happens outside this form.
        Process.Start("http://www.mesajdepo.example/depo/" & TABLO() & "/up.php")
    End Sub
    ''' <summary>
    ''' Builds an RTF copy of a code listing and hands it to the KODGÖSTER_KOPYALANIR form for
    ''' display and saving.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim sb As New StringBuilder
        ' This is one multi-line literal holding RTF markup. Each doubled quote inside it becomes
        ' a single quote in the resulting text.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}
{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}
{\*\generator Riched20 10.0.19041}\viewkind4\uc1 
\pard\cf1\f0\fs19 Imports\cf2  System.Net : \cf1 Imports\cf2  System.IO : \cf1 Imports\cf2  System.Text\par
\cf1 Public\cf2  \cf1 Class\cf2  \cf3 VBNET_POST_MESAJ\cf2\par
 \cf1 Function\cf2  TABLO() \cf1 As\cf2  \cf1 String\cf2\par
  \cf1 Return\cf2  \cf4 ""MESAJ""\cf2\par
 \cf1 End\cf2  \cf1 Function\cf2\par
 \cf1 Private\cf2  \cf1 Sub\cf2  Form1_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par
  \cf1 Me\cf2 .Text = \cf4 ""VISUAL BASIC YAZILIMINDA POST METODUNU KULLANARAK \f1\u304?NTERNET ER\u304?\'aa\u304?M\u304?...""\cf2\par
  Label1.Text = \cf4 ""AD SOYAD""\cf2\par
  Label2.Text = \cf4 ""B\f2\'d6L\'dcM""\cf2\par
  Label3.Text = \cf4 ""SORU1""\cf2\par
  Label4.Text = \cf4 ""SORU2""\cf2\par
  Label5.Text = \cf4 ""TALEP""\cf2\par
  Label6.Text = \cf4 ""MA\f1\u304?L""\cf2\par
  Label7.Text = \cf4 ""TAR\u304?H""\cf2\par
  TextBox1.Text = \cf4 """"\cf2\par
  TextBox2.Text = \cf4 """"\cf2\par
  TextBox3.Text = \cf4 """"\cf2\par
  TextBox4.Text = \cf4 """"\cf2\par
  TextBox5.Text = \cf4 """"\cf2\par
  TextBox6.Text = \cf4 """"\cf2\par
  TextBox7.Text = \cf4 """"\cf2\par
  WebBrowser1.Width = \cf1 Me\cf2 .Width - WebBrowser1.Left - 50\par
  WebBrowser1.Height = \cf1 Me\cf2 .Height - WebBrowser1.Top - 50\par
  MESAJLARI_OKU()\par
  Button1.Text = \cf4 ""KAYIT EKLE""\cf2\par
  Button2.Text = \cf4 ""MESAJLARI OKU""\cf2\par
  Button3.Text = \cf4 ""MESAJLARI D\f2\'dcZENLE""\cf2\par
 \cf1 End\cf2  \cf1 Sub\cf2\par
 \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par
  MESAJ_EKLE()\par
 \cf1 End\cf2  \cf1 Sub\cf2\par
 \cf1 Sub\cf2  MESAJ_EKLE()\par
  \cf1 On\cf2  \cf1 Error\cf2  \cf1 Resume\cf2  \cf1 Next\cf2\par
  \cf1 Dim\cf2  istek \cf1 As\cf2  WebRequest = WebRequest.Create(\cf4 ""http://www.mesajdepo.example/depo/""\cf2  & TABLO() & \cf4 ""/ekleform.php""\cf2 )\par
  istek.Method = \cf4 ""POST""\cf2\par
  \cf1 Dim\cf2  Veri \cf1 As\cf2  \cf1 String\cf2  =\par
  \cf4 ""AD SOYAD=""\cf2  & TextBox1.Text & \cf4 ""&""\cf2  &\par
  \cf4 ""B\'d6L\'dcM=""\cf2  & TextBox2.Text & \cf4 ""&""\cf2  &\par
  \cf4 ""SORU1=""\cf2  & TextBox3.Text & \cf4 ""&""\cf2  &\par
  \cf4 ""SORU2=""\cf2  & TextBox4.Text & \cf4 ""&""\cf2  &\par
  \cf4 ""TALEP=""\cf2  & TextBox5.Text & \cf4 ""&""\cf2  &\par
  \cf4 ""MA\f1\u304?L=""\cf2  & TextBox6.Text & \cf4 ""&""\cf2  &\par
  \cf4 ""TAR\u304?H=""\cf2  & TextBox7.Text\par
\par
  \cf1 Dim\cf2  veridizisi \cf1 As\cf2  \cf1 Byte\cf2 () = Encoding.UTF8.GetBytes(Veri)\par
  istek.ContentType = \cf4 ""application/x-www-form-urlencoded""\cf2\par
  istek.ContentLength = veridizisi.Length\par
  \cf1 Dim\cf2  VeriGonderimi \cf1 As\cf2  Stream = istek.GetRequestStream()\par
  VeriGonderimi.Write(veridizisi, 0, veridizisi.Length)\par
  VeriGonderimi.Close()\par
  \cf1 Dim\cf2  cevap \cf1 As\cf2  WebResponse = istek.GetResponse()\par
  VeriGonderimi = cevap.GetResponseStream\par
  cevap.Close()\par
  VeriGonderimi.Close()\par
\par
  MESAJLARI_OKU()\par
 \cf1 End\cf2  \cf1 Sub\cf2\par
\par
 \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button2.Click\par
  MESAJLARI_OKU()\par
 \cf1 End\cf2  \cf1 Sub\cf2\par
\par
 \cf1 Private\cf2  \cf1 Sub\cf2  MESAJLARI_OKU(\cf1 Optional\cf2  T1 \cf1 As\cf2  \cf1 String\cf2  = \cf4 ""T1=12""\cf2 )\par
  \cf1 If\cf2  Err.Number <> 0 \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par
\par
  \cf1 Dim\cf2  istek \cf1 As\cf2  WebRequest = WebRequest.Create(\cf4 ""http://www.mesajdepo.example/depo/""\cf2  & TABLO() & \cf4 ""/oku.php""\cf2 )\par
  istek.Method = \cf4 ""POST""\cf2\par
  \cf1 Dim\cf2  Veri \cf1 As\cf2  \cf1 String\cf2  = \cf4 ""T1=12""\cf2\par
  \cf1 Dim\cf2  veridizisi \cf1 As\cf2  \cf1 Byte\cf2 () = Encoding.UTF8.GetBytes(Veri)\par
  istek.ContentType = \cf4 ""application/x-www-form-urlencoded""\cf2\par
  istek.ContentLength = veridizisi.Length\par
  \cf1 Try\cf2\par
   \cf1 Dim\cf2  VeriGonderimi \cf1 As\cf2  Stream = istek.GetRequestStream()\par
   VeriGonderimi.Write(veridizisi, 0, veridizisi.Length)\par
   VeriGonderimi.Close()\par
\par
   \cf1 Dim\cf2  cevap \cf1 As\cf2  WebResponse = istek.GetResponse()\par
   VeriGonderimi = cevap.GetResponseStream\par
   \cf1 Dim\cf2  oku \cf1 As\cf2  \cf1 New\cf2  StreamReader(VeriGonderimi)\par
   \cf1 Dim\cf2  okunanveri \cf1 As\cf2  \cf1 String\cf2  = oku.ReadToEnd\par
   cevap.Close()\par
   VeriGonderimi.Close()\par
   oku.Close()\par
\par
   WebBrowser1.DocumentText = okunanveri\par
  \cf1 Catch\cf2  ex \cf1 As\cf2  Exception\par
\par
  \cf1 End\cf2  \cf1 Try\cf2\par
\par
 \cf1 End\cf2  \cf1 Sub\cf2\par
 \cf1 Private\cf2  \cf1 Sub\cf2  Button3_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button3.Click\par
  Process.Start(\cf4 ""http://www.mesajdepo.example/depo/""\cf2  & TABLO() & \cf4 ""/up.php""\cf2 , MaximizeBox)\par
 \cf1 End\cf2  \cf1 Sub\cf2\par
\par
\cf1 End\cf2  \cf1 Class\cf2\par
\par
")
        ' Appends a closing paragraph in a different font and size after the listing.
        sb.AppendLine("\pard\cf0\f3\fs29\par")
        ' This brace closes the group opened at the start of the RTF literal. Without it, the text
        ' is not a complete RTF document.
        sb.AppendLine("}")
        sb.AppendLine("")

        ' Assigning to Rtf makes the RichTextBox parse the markup, and it raises an
        ' ArgumentException if the text is not valid RTF.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = sb.ToString
        ' A ZoomFactor of 1.5 displays the text at 150 percent.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' Sets the save dialog's default file name to this form's Name followed by ".DOC".
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' Passes this form's Name to the display form through its FORM_CALL member.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show opens the display form without blocking this one.
        KODGÖSTER_KOPYALANIR.Show()

    End Sub
End Class
