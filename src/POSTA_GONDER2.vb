' Sends one prepared file per recipient by SMTP mail from a Windows Forms grid whose rows hold a
' directory, a file name, an address and a sent flag. Context-menu actions fill the grid in one of
' three ways: listing every file of a chosen folder and looking up each file's address by its base
' name in a tab-separated list, pasting addresses from the clipboard, or reading them from a
' chosen column of a list file. Button6 walks the rows and sends each unsent one through
' POSTA_GONDER, using the account, host and port from the settings boxes. It marks each row and
' ends by mailing a recipient summary to the sender address. The account and sender boxes mirror
' each other and are kept under the current user's registry key.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System
Imports System.Text
Imports System.IO
Imports System.Management
Imports System.Drawing.Printing
Imports system.convert
Imports System.Net.Mail
Imports System.Math
Imports Microsoft.VisualBasic

''' <summary>
''' The grid's four columns are the state every method shares, always read by index: 0 directory, 1
''' file name, 2 address, 3 sent flag ("EVET" or "HAYIR").
''' </summary>
Public Class POSTA_GONDER2
    Private Sub POSTA_GONDER_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The order below matters: ComboBox1_ADD sets SelectedIndex 0, which raises
        ' TB06_txtsubject_SelectedIndexChanged and fills the body before the form is shown.
        DataGridView1.Width = Me.Width - 30
        ComboBox1_ADD()
        DGV1_SETUP()
        ' Loading the registry values last means they override whatever the designer put into the
        ' account and sender boxes.
        REGISTRY_GETVALUE()
        ContextMenuStrip1.Font = Me.Font
    End Sub
    ''' <summary>
    ''' Builds the academic year label "start/end". Months 1 to 8 of year Y give "(Y-1)/Y", and
    ''' months 9 to 12 of year Y give "Y/(Y+1)". Every month is listed, so the empty return is not
    ''' reached.
    ''' </summary>
    Function FN_YIL_ÖĞRETİM()
        ' Example: in March 2024 the month 3 is in the first list, giving "2023/2024"; in October
        ' 2024 it gives "2024/2025".
        If New ArrayList({1, 2, 3, 4, 5, 6, 7, 8}).Contains(Now.Month) Then Return (Now.Year - 1).ToString & "/" & Now.Year
        If New ArrayList({9, 10, 11, 12}).Contains(Now.Month) Then Return Now.Year.ToString & "/" & Now.Year + 1
        Return ""
    End Function
    Sub REGISTRY_SETVALUE()
        ' A failed registry write is skipped silently, so the form keeps working without
        ' persistence.
        On Error Resume Next
        ' Values live under HKEY_CURRENT_USER\SOFTWARE\<product name>, each name prefixed with
        ' this form's name. Only the account and sender texts are stored; the password box is not.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\TB01_SmtpServer_Credentials.Text", TB01_SmtpServer_Credentials.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\TB05_mail_From.Text", TB05_mail_From.Text)
    End Sub
    Sub REGISTRY_GETVALUE()
        ' GetValue returns the third argument when the value name is missing. When the whole key
        ' is missing it returns Nothing, and the box is left empty.
        TB01_SmtpServer_Credentials.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\TB01_SmtpServer_Credentials.Text", "office@school.example")
        TB05_mail_From.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\TB05_mail_From.Text", "office@school.example")

    End Sub
    Sub DGV1_SETUP()

        With DataGridView1
            ' Rebuilds the four columns by position; every other method addresses cells by these
            ' indices, so reordering these Add calls changes what each method reads.
            .Columns.Clear()
            .Columns.Add("DIZIN", "DIZIN")
            .Columns.Add("DOSYA", "DOSYA")
            .Columns.Add("E-MAIL", "E-MAIL")
            .Columns.Add("GÖNDERİLDİMİ", "GÖNDERİLDİMİ")
            .RowTemplate.MinimumHeight = 32
            .Width = Me.Width - .Left - 50
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' With no blank new-row at the end, Rows.Count equals the number of real entries,
            ' which the index loops throughout the form rely on.
            .AllowUserToAddRows() = False
            .Columns(0).Width = 100
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .TopLeftHeaderCell.Value = "SIRA"
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Row headers show a 1-based sequence number, repeated after every method that
            ' rebuilds rows.
            For i = 0 To .Rows.Count - 1
                .Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
            .RowHeadersWidth = 90
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub
    Sub ComboBox1_ADD()
        On Error Resume Next

        TB06_txtsubject.Items.Clear()
        ' Each subject is prefixed with the academic-year label, so the list changes when the year
        ' rolls over in September.
        TB06_txtsubject.Items.Add(FN_YIL_ÖĞRETİM() & " Bahar Yarıyılı Yarıyıl İçi Sınav Görevleri")
        TB06_txtsubject.Items.Add(FN_YIL_ÖĞRETİM() & " Yarıyıl Sonu Sınav Görevleri")
        TB06_txtsubject.Items.Add(FN_YIL_ÖĞRETİM() & " Bütünleme Sınavı Sınav Görevleri")
        ' Setting the index raises SelectedIndexChanged, which writes the matching body text.
        TB06_txtsubject.SelectedIndex = 0
    End Sub
    Private Sub GÖNDERİLECEK_DOSYA_SEÇİMİ()
        On Error Resume Next

        With OpenFileDialog1
            .Title = "GÖNDERİLECEK DOSYA SEÇİNİZ..."
            .InitialDirectory = Application.StartupPath
            .Filter = "*.PDF|*.PDF|*.DOC|*.DOC|*.*|*.*"
            .FileName = ""
            ' Cancelling leaves the grid untouched.
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            With DataGridView1
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                .Columns(0).Width = 200
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .AutoResizeRows()
                ' An empty grid gets a single row with the chosen file and no address; otherwise
                ' every existing row is pointed at the same file, so all recipients get one common
                ' attachment.
                If .Rows.Count = 0 Then
                    .Rows.Add(IO.Path.GetDirectoryName(OpenFileDialog1.FileName), IO.Path.GetFileName(OpenFileDialog1.FileName))
                Else
                    If .Rows.Count > 0 Then
                        For J = 0 To .Rows.Count - 1
                            .Item(0, J).Value = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
                            .Item(1, J).Value = IO.Path.GetFileName(OpenFileDialog1.FileName)
                        Next
                    End If
                End If
                For i = 0 To .Rows.Count - 1
                    .Rows(i).HeaderCell.Value = (i + 1).ToString
                Next
                .RowHeadersDefaultCellStyle.Font = New Font("ARIAL", 10, FontStyle.Regular)
                .RowHeadersWidth = 60
                ' Scrolls so the last row is visible; guarded because the index is invalid on an
                ' empty grid.
                If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
                .ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
                'HeaderBackColor,HeaderForeColor,HeaderFont
                .EnableHeadersVisualStyles = False
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.Red
                .ColumnHeadersDefaultCellStyle.BackColor = Color.White
                .ColumnHeadersDefaultCellStyle.Font = New Font("ARIAL", 12, FontStyle.Regular)
            End With
        End With
    End Sub
    Private Sub E_MAIL_YUKLE()
        On Error Resume Next
        ' Holds each line of the chosen list file as a string array split on tabs.
        Dim KOLLECTION1 As Collection
        Dim SATIRBİLGİ1
        With OpenFileDialog1
            .Title = "MAİL DOSYASINI SEÇİNİZ..."
            .InitialDirectory = Application.StartupPath
            .InitialDirectory = DataGridView1(1, 0).Value
            .Filter = "*.LST|*.LST"
            .FileName = "HOCA.LST"
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' Reads through file number 1 with the legacy VB file functions; FileClose below with
            ' no argument closes all such files.
            FileSystem.FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input, OpenAccess.Default)
            KOLLECTION1 = New Collection
            Do While Not EOF(1)
                SATIRBİLGİ1 = Split(LineInput(1), ControlChars.Tab)
                KOLLECTION1.Add(SATIRBİLGİ1)
            Loop

            ' For each row, every list line whose field 1 equals the row's file name without
            ' extension writes field 5 into the address column. When several lines match, the last
            ' one wins.
            For i = 0 To DataGridView1.Rows.Count - 1

                For j = 1 To KOLLECTION1.Count
                    If IO.Path.GetFileNameWithoutExtension(DataGridView1(1, i).Value) = KOLLECTION1(j)(1) Then
                        DataGridView1(2, i).Value = KOLLECTION1(j)(5)
                    End If
                Next
            Next
            FileSystem.FileClose()

            DataGridView1.AutoResizeRows()
        End With
    End Sub
    Sub DOLDUR_EPOSTA()

        'HOCA.LST DOSYASI COLLECTION OLUŞTURULUR


        Dim DOSYA1 As String = Application.StartupPath & "\\DATA\HOCA.LST"             'MAİL LİSTESİ
        Dim COLLECTION1 As New Collection
        Dim SATIR1 As New ArrayList
        Dim KEY_NO As Integer = 1
        Dim AD_SOYAD As String = ""
        Dim EPOSTA_NO As Integer = 5
        Dim KEY_1 As String = ""
        ' Reads the list file in the system's default ANSI code page; each line is tab-split and
        ' keyed by field 1.
        For Each LINE1 In File.ReadAllLines(DOSYA1, System.Text.Encoding.Default)
            SATIR1 = New ArrayList(Split(LINE1, ControlChars.Tab))
            ' Lines with fewer than two fields are skipped. For duplicate keys only the first line
            ' is kept, since Contains is checked before Add.
            If SATIR1.Count - 1 >= KEY_NO Then
                ' VB Collection keys compare case-insensitively, so "Ahmet" and "AHMET" count as
                ' the same key.
                If Not COLLECTION1.Contains(SATIR1(KEY_NO)) Then
                    COLLECTION1.Add(Item:=SATIR1, Key:=SATIR1(KEY_NO))
                End If
            End If
        Next

        'FORMDAKİ E-MAİL EKLENİR
        With DataGridView1
            For Each Row1 As DataGridViewRow In .Rows
                ' Example: a row with file "AHMET.pdf" gives key "AHMET"; if a list line has
                ' "AHMET" in field 1, its field 5 becomes the address, otherwise the cell is set
                ' to "".
                KEY_1 = IO.Path.GetFileNameWithoutExtension(Row1.Cells(1).Value)
                If COLLECTION1.Contains(KEY_1) Then
                    ' A matched line with fewer than six fields raises an exception here, since no
                    ' error handler is set.
                    AD_SOYAD = COLLECTION1.Item(KEY_1)(EPOSTA_NO)
                Else
                    AD_SOYAD = ""
                End If
                Row1.Cells(2).Value = AD_SOYAD
            Next
        End With

    End Sub
    ''' <summary>
    ''' Does the same lookup as DOLDUR_EPOSTA: the list file keyed by field 1, and field 5 written
    ''' into each row whose file base name matches.
    ''' </summary>
    Sub DOLDUR_FIRMA_EPOSTA()

        'HOCA.LST DOSYASI COLLECTION OLUŞTURULUR


        Dim DOSYA1 As String = Application.StartupPath & "\DATA\HOCA.LST"             'MAİL LİSTESİ
        Dim COLLECTION1 As New Collection
        Dim SATIR1 As New ArrayList
        Dim KEY_NO As Integer = 1
        Dim AD_SOYAD As String = ""
        Dim EPOSTA_NO As Integer = 5
        Dim KEY_1 As String = ""
        For Each LINE1 In File.ReadAllLines(DOSYA1, System.Text.Encoding.Default)
            SATIR1 = New ArrayList(Split(LINE1, ControlChars.Tab))
            If SATIR1.Count - 1 >= KEY_NO Then
                If Not COLLECTION1.Contains(SATIR1(KEY_NO)) Then
                    COLLECTION1.Add(Item:=SATIR1, Key:=SATIR1(KEY_NO))
                End If
            End If
        Next

        'FORMDAKİ E-MAİL EKLENİR
        With DataGridView1
            For Each Row1 As DataGridViewRow In .Rows
                KEY_1 = IO.Path.GetFileNameWithoutExtension(Row1.Cells(1).Value)
                If COLLECTION1.Contains(KEY_1) Then
                    AD_SOYAD = COLLECTION1.Item(KEY_1)(EPOSTA_NO)
                Else
                    AD_SOYAD = ""
                End If
                Row1.Cells(2).Value = AD_SOYAD
            Next
        End With

    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim ALICILAR As New ArrayList
        Dim RESULT As Boolean
        ' A blank password stops the run before any mail is sent, and the settings tab is shown so
        ' it can be typed in.
        If TB02_Sifre.Text.Trim = "" Then
            TabControl1.SelectedIndex = 0
            TB02_Sifre.Select()
            MsgBox("ŞİFRE GİRİLMEDİ!!!", MsgBoxStyle.Critical, "BİLGİ")
            Exit Sub
        End If
        If MsgBox("Görevler gönderilecektir...", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "UYARI") <> MsgBoxResult.Yes Then
            ' RESULT is still False here, so the left side is 0 while MsgBoxResult.Yes is 6.
            ' Answering anything but Yes therefore always exits.
            If -(RESULT = True) <> +MsgBoxResult.Yes Then Exit Sub
        End If
        ' The list box counts this run's successful sends; its count drives the limit check and
        ' the final message.
        ListBox1.Items.Clear()
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' A row is sent only if its address contains "@" and it is not already marked "EVET".
            ' Running again therefore resends only rows that failed or were never tried.
            If (InStr(DataGridView1(2, i).Value, "@") > 0) And DataGridView1(3, i).Value <> "EVET" Then
                ' The attachment path is directory & "\" & file name. If that path does not exist,
                ' POSTA_GONDER sends the mail without an attachment.
                RESULT = POSTA_GONDER(DataGridView1(2, i).Value, DataGridView1(0, i).Value & "\" & DataGridView1(1, i).Value)
                If RESULT Then
                    DataGridView1.Item(3, i).Value = "EVET"
                    ALICILAR.Add(DataGridView1(2, i).Value)
                    ListBox1.Items.Add(DataGridView1(2, i).Value)
                    ' The limit text is compared with the count after implicit conversion. With
                    ' "40", the loop stops right after the 40th success in this run, and later
                    ' rows stay unsent for the next run.
                    If TB08_GÖNDERİM_LİMİTİ.Text <= ListBox1.Items.Count Then Exit For
                Else
                    DataGridView1.Item(3, i).Value = "HAYIR"
                    ' A failure is marked "HAYIR" and the user chooses whether to continue.
                    ' Answering No stops the loop, but the summary below is still sent.
                    If MsgBox("GÖNDERİMLERE DEVAM EDİLSİN Mİ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit For
                End If
            End If
        Next
        Dim sb As New Text.StringBuilder
        sb.AppendLine("ALICILAR")
        ' The body lists only addresses sent in this run, joined with ", ". It is empty when
        ' nothing was sent.
        sb.AppendLine(Join(ALICILAR.ToArray, ", "))
        ' The summary goes to the sender address with the recipient list appended to the body, and
        ' row 0's file attached; an empty grid sends it without a file.
        POSTA_GONDER(TB05_mail_From.Text, If(DataGridView1.Rows.Count > 0, DataGridView1(0, 0).Value & "\" & DataGridView1(1, 0).Value, ""), sb.ToString)
        ' Reports the count of successful sends, excluding the summary mail.
        MsgBox(ListBox1.Items.Count & " adet görev gönderildi...")
    End Sub
    ''' <summary>
    ''' Builds and sends one message and returns True unless any step throws. The exception is shown
    ''' in full and False is returned, so a non-numeric port, a bad address or an SMTP rejection all
    ''' land in Catch.
    ''' </summary>
    Private Function POSTA_GONDER(ByVal MAILTO As String, ByVal EKDOSYA As String, Optional ALANLAR As String = "") As Boolean
        POSTA_GONDER = True
        Dim EKASEK As Attachment
        Dim Client1 As System.Net.Mail.SmtpClient
        Dim ETpostası As System.Net.Mail.MailMessage
        Try
            Client1 = New SmtpClient
            ETpostası = New System.Net.Mail.MailMessage
            ' The attachment is created only for an existing file; the same check guards adding it
            ' below, so EKASEK is never added unset.
            If File.Exists(EKDOSYA) Then EKASEK = New Attachment(EKDOSYA)
            Client1.UseDefaultCredentials = False
            ' Authenticates with the account box and password box, not with the sender address,
            ' though the text-box handlers keep the two equal.
            Client1.Credentials = New Net.NetworkCredential(TB01_SmtpServer_Credentials.Text, TB02_Sifre.Text)
            Client1.Port = CInt(TB04_SmtpServer_Port.Text)
            Client1.EnableSsl = True
            Client1.Host = "mail.school.example"
            ' The host used is always the text of TB03_SmtpServer_Host, the port that of
            ' TB04_SmtpServer_Port, with SSL.
            Client1.Host = TB03_SmtpServer_Host.Text

            ETpostası = New System.Net.Mail.MailMessage
            ETpostası.From = New System.Net.Mail.MailAddress(TB05_mail_From.Text)
            ETpostası.To.Add(MAILTO)
            ETpostası.Subject = TB06_txtsubject.Text ' mailinizde subject kısmını bu kısma ekleyebilirsiniz
            ETpostası.IsBodyHtml = False
            ETpostası.Body = TB07_txtbody.Text ' mailinizin textboxlarını bu kısma gerekli olan yerleri yazabilirsiniz
            ' When ALANLAR is given, it follows the body after a line break; this is how the
            ' summary mail carries its recipient list.
            If ALANLAR <> "" Then ETpostası.Body = TB07_txtbody.Text & ControlChars.CrLf & ALANLAR
            If File.Exists(EKDOSYA) Then ETpostası.Attachments.Add(EKASEK)
            Client1.Send(ETpostası)
        Catch ex As Exception
            MsgBox(ex.ToString)
            POSTA_GONDER = False
        End Try
    End Function

    ''' <summary>
    ''' Regenerates the body from the chosen subject each time it changes, overwriting any manual
    ''' edits to the body.
    ''' </summary>
    Private Sub TB06_txtsubject_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB06_txtsubject.SelectedIndexChanged
        Dim sb As New Text.StringBuilder
        sb.AppendLine(TB06_txtsubject.Text & " Görevleri ekdedir.")
        sb.AppendLine("Bilgilerinizi ve gereğini rica ederim.")
        TB07_txtbody.Text = sb.ToString
    End Sub

    Private Sub TB01_SmtpServer_Credentials_KeyUp(sender As Object, e As KeyEventArgs) Handles TB01_SmtpServer_Credentials.KeyUp
        ' The account and sender boxes are mirrored on every key or mouse release, so whichever
        ' was edited last sets both, and both are saved at once.
        TB05_mail_From.Text = TB01_SmtpServer_Credentials.Text
        REGISTRY_SETVALUE()
    End Sub

    Private Sub TB01_SmtpServer_Credentials_MouseUp(sender As Object, e As MouseEventArgs) Handles TB01_SmtpServer_Credentials.MouseUp
        TB05_mail_From.Text = TB01_SmtpServer_Credentials.Text
        REGISTRY_SETVALUE()
    End Sub

    Private Sub TB05_mail_From_KeyUp(sender As Object, e As KeyEventArgs) Handles TB05_mail_From.KeyUp
        TB01_SmtpServer_Credentials.Text = TB05_mail_From.Text
        REGISTRY_SETVALUE()
    End Sub

    Private Sub TB05_mail_From_MouseUp(sender As Object, e As MouseEventArgs) Handles TB05_mail_From.MouseUp
        TB01_SmtpServer_Credentials.Text = TB05_mail_From.Text
        REGISTRY_SETVALUE()
    End Sub

    ''' <summary>
    ''' Fills in the default account, host and port 587, clears the password, and persists the
    ''' account and sender values.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TB01_SmtpServer_Credentials.Text = "12345@student.school.example"
        TB02_Sifre.Text = ""
        TB03_SmtpServer_Host.Text = "mail.school.example"
        TB04_SmtpServer_Port.Text = "587"
        TB05_mail_From.Text = "12345@student.school.example"
        REGISTRY_SETVALUE()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        MENU_SAAT_SEÇİMİ_C6(e)
    End Sub
    ''' <summary>
    ''' Runs on every mouse press but acts only on the right button. The menu is rebuilt from
    ''' scratch each time, so handlers attached here belong to fresh items and never stack on one
    ''' item.
    ''' </summary>
    Private Sub MENU_SAAT_SEÇİMİ_C6(e As MouseEventArgs)
        With DataGridView1
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Me.ContextMenuStrip1.Items.Clear()
                ContextMenuStrip1.Items.Add("TEMİZLE")
                ' Each AddHandler targets the item just added, found as the last index of the
                ' list.
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf TEMİZLE
                ContextMenuStrip1.Items.Add("GÖNDERİLECEK_DOSYA_SEÇİMİ")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖNDERİLECEK_DOSYA_SEÇİMİ
                ContextMenuStrip1.Items.Add("EPOSTA_YAPIŞTIR")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf EPOSTA_YAPIŞTIR


                ContextMenuStrip1.Items.Add("EPOSTA_KOPYALA_VİRGÜL_SINIRLI")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf EPOSTA_KOPYALA_VİRGÜL_SINIRLI
                ContextMenuStrip1.Items.Add("EPOSTA_YÜKLE")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf EPOSTA_YÜKLE
                ContextMenuStrip1.Items.Add("EPOSTA_KOPYALA_NN")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf EPOSTA_KOPYALA_NN

                ContextMenuStrip1.Items.Add("SATIR EKLE-ÖNCE")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_ONCE
                ContextMenuStrip1.Items.Add("SATIR EKLE-SONRA")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_SONRA
                ContextMenuStrip1.Items.Add("SATIR SİL")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_SIL
                ContextMenuStrip1.Items.Add("SEÇILEN_SATIRLARI_SİL")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇILEN_SATIRLARI_SİL
                ContextMenuStrip1.Items.Add("TÜM SATIRLARI SİL")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf TÜM_SATIRLARI_SIL
                ContextMenuStrip1.Items.Add("BENİ EKLE")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf BENİ_EKLE

                ContextMenuStrip1.Items.Add("GÖREVLERİ_YÜKLE")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖREVLERİ_YÜKLE
                ContextMenuStrip1.Items.Add("DOSYA AÇ")
                AddHandler ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf DOSYA_AÇ

                ' Opens at the screen position of the cursor rather than at the clicked cell.
                ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
            End If
        End With
    End Sub
    Sub EPOSTA_KOPYALA_VİRGÜL_SINIRLI()


        Dim aA As New ArrayList
        With DataGridView1
            For I = 0 To .Rows.Count - 1
                ' Empty address cells still add an entry, giving a blank between commas in the
                ' joined text.
                aA.Add((.Item(2, I).Value))
            Next
        End With
        Dim METIN1 As String = Join(aA.ToArray, ", ")
        ' The clipboard is only written when there is text, so an empty grid leaves it as it was.
        If METIN1 <> "" Then Clipboard.SetText(METIN1)

    End Sub

    Sub EPOSTA_YAPIŞTIR()
        Dim aA As New ArrayList
        Dim cpb As String
        Dim ayR As String
        cpb = Clipboard.GetText
        ' The separators are comma, colon, semicolon, space, CR and LF; a hyphen belongs to the
        ' address. The string is walked character by character, so the CrLf pair adds CR and LF
        ' singly. Runs of a separator are collapsed, and all separators become tabs before splitting.
        ayR = ",:; " & ControlChars.Cr & ControlChars.CrLf
        ' The inner loop of five passes collapses runs of a separator: each pass turns a doubled
        ' separator into a tab.
        For Each k In ayR
            For i As Integer = 1 To 5 'birbirine aynı sonuc için
                cpb = Trim(Replace(cpb, k & k, ControlChars.Tab))
            Next
        Next

        ayR = ",:; " & ControlChars.Cr & ControlChars.CrLf
        For Each k In ayR
            ' Example: "a@x, b@y" becomes "a@x\t b@y" after the comma and "a@x\t\tb@y" after the
            ' space; splitting gives "a@x", "" and "b@y".
            cpb = Trim(Replace(cpb, k, ControlChars.Tab))
            For i As Integer = 1 To 5 'birbirine aynı sonuc için
                cpb = Trim(Replace(cpb, k & k, ControlChars.Tab))
            Next
        Next

        aA = New ArrayList(Split(cpb, ControlChars.Tab))
        ' Walking backwards lets RemoveAt drop items without shifting the ones not yet checked.
        ' Here the empty piece and any word without "@" are removed.
        For i = aA.Count - 1 To 0 Step -1
            If InStr(aA(i), "@") <= 0 Then aA.RemoveAt(i)
        Next

        With DataGridView1
            ' Pasting replaces the whole grid, and every new row has an empty directory and file
            ' name, so those mails go without attachments until a file is chosen.
            .Rows.Clear()
            For i = 0 To aA.Count - 1
                .Rows.Add("", "", aA(i), "")
            Next
            For i = 0 To .Rows.Count - 1
                .Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
        End With
    End Sub
    Sub DOSYA_AÇ()
        Dim DOSYA1 As String
        With DataGridView1
            ' Uses the current row's directory and file name. The file is opened by handing its
            ' quoted path to Explorer, which starts the associated program.
            DOSYA1 = .Item(0, .CurrentRow.Index).Value & "\" & .Item(1, .CurrentRow.Index).Value
            If IO.File.Exists(DOSYA1) Then
                Shell("EXPLORER """ & DOSYA1 & """", AppWinStyle.MaximizedFocus)
            Else
                MsgBox("DOSYA MEVCUT DEĞİL", MsgBoxStyle.Critical, "UYARI")
            End If

        End With

    End Sub
    Private Sub GÖREVLERİ_YÜKLE()
        On Error Resume Next
        Dim DOSYALAR
        Dim SAY1 As Integer
        With OpenFileDialog1
            .Title = "ÇALIŞMAK İSTEDİĞİNİZ BİR DİZİNDE DOSYA SEÇİNİZ..."
            .InitialDirectory = Application.StartupPath
            ' Column 1 of row 0 holds a file name, not a directory; any error from this line or
            ' later is skipped by On Error Resume Next.
            .InitialDirectory = DataGridView1(1, 0).Value
            .Filter = "*.DOC|*.DOC|*.PDF|*.PDF|*.*|*.*"
            .FileName = ""
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            With DataGridView1
                .Rows.Clear()
                ' The folder is listed through the late-bound Scripting.FileSystemObject COM
                ' object; every file in the chosen file's folder becomes one row, not just the
                ' file selected.
                Dim FS = CreateObject("Scripting.FileSystemObject", "")
                Dim FOLDER1 = FS.GETFOLDER(IO.Path.GetDirectoryName(OpenFileDialog1.FileName))
                For Each DOSYALAR In FOLDER1.Files
                    .Rows.Add(IO.Path.GetDirectoryName(OpenFileDialog1.FileName), FS.getfilename(DOSYALAR))
                Next

                SAY1 = .Rows.Count - 1
                For i = 0 To SAY1
                    .Rows(i).HeaderCell.Value = (i + 1).ToString
                Next
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                .Columns(0).Width = 200
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' Addresses are filled only after all rows exist, by matching each file's base
                ' name against the list file.
                DOLDUR_EPOSTA()
                .AutoResizeRows()
                For i = 0 To .Rows.Count - 1
                    .Rows(i).HeaderCell.Value = (i + 1).ToString
                Next
                .RowHeadersDefaultCellStyle.Font = New Font("ARIAL", 10, FontStyle.Regular)
                .RowHeadersWidth = 60

                If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
                .ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
                'HeaderBackColor,HeaderForeColor,HeaderFont
                .EnableHeadersVisualStyles = False
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.Red
                .ColumnHeadersDefaultCellStyle.BackColor = Color.White
                .ColumnHeadersDefaultCellStyle.Font = New Font("ARIAL", 12, FontStyle.Regular)
            End With
        End With
    End Sub
    Sub BENİ_EKLE()
        With DataGridView1
            If .Rows.Count >= 1 Then
                ' Adds the sender's own address, copying row 0's directory and file so the self
                ' copy carries the same attachment as the first recipient.
                DataGridView1.Rows.Add(.Item(0, 0).Value, .Item(1, 0).Value, TB05_mail_From.Text)
            Else
                DataGridView1.Rows.Add("", "", TB05_mail_From.Text)
            End If
        End With

    End Sub
    Sub EPOSTA_KOPYALA_NN()
        On Error Resume Next
        Dim SAYI As Integer
        ' InputBox returns text assigned to an Integer. Non-numeric input raises an error that is
        ' skipped, leaving SAYI at 0, and then every address gets its own line.
        SAYI = InputBox("SAYI", "E-MAİL GRUP SAYISI", "40")
        With DataGridView1
            Dim TYAZI As New ArrayList
            Dim TY As New ArrayList

            Dim SB As New Text.StringBuilder
            For R = 0 To .Rows.Count - 1
                TY.Add(.Item(2, R).Value)
                ' Example: with SAYI 40 and 95 rows, the clipboard gets lines of 40, 40 and 15
                ' addresses, each line joined with ", ".
                If TY.Count >= SAYI Then
                    SB.AppendLine(Join(TY.ToArray, ", "))
                    TY = New ArrayList
                End If
            Next
            ' A count is never negative, so the remaining group is always appended. With 80 rows
            ' and SAYI 40 that appends an empty last line.
            If TY.Count >= 0 Then
                SB.AppendLine(Join(TY.ToArray, ", "))
                TY = New ArrayList
            End If
            If SB.ToString <> "" Then Clipboard.SetText(SB.ToString)
        End With
    End Sub
    Sub SATIR_EKLE_ONCE()
        If DataGridView1.Rows.Count > 0 Then
            ' Inserts one blank row at the current row's index, then moves the current cell to the
            ' row just above the current row.
            DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)
            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index - 1).Cells(0)
        End If
        ' An empty grid has no current row to insert against, so a single row is added instead.
        If DataGridView1.Rows.Count = 0 Then DataGridView1.Rows.Add("")
    End Sub
    Sub SATIR_EKLE_SONRA()
        If DataGridView1.Rows.Count > 0 Then
            ' Inserts one blank row just below the current row and moves the current cell one row
            ' down.
            DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)
            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index + 1).Cells(0)
        End If
        If DataGridView1.Rows.Count = 0 Then DataGridView1.Rows.Add("")
    End Sub


    Sub SATIR_SIL()
        If MsgBox("SEÇİLEN SATIR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' Removes only the current row after confirmation; the count check covers the empty grid.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub
    Sub TÜM_SATIRLARI_SIL()
        If MsgBox("TÜM SATIRLAR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        DataGridView1.Rows.Clear()
    End Sub
    Sub SEÇILEN_SATIRLARI_SİL()
        With DataGridView1
            Dim ROWINDEX As New Collection
            Dim KEYS1 As New ArrayList
            For Each cell In .SelectedCells
                ' A row with several selected cells is listed once: the Collection, keyed by the
                ' row index, filters out duplicates.
                If Not ROWINDEX.Contains(cell.RowIndex) Then
                    ROWINDEX.Add(cell.RowIndex, cell.RowIndex)
                    KEYS1.Add(cell.RowIndex)
                End If
            Next
            ' Removing in descending order keeps lower indices valid. With rows 2 and 5 selected,
            ' 5 is removed before 2, so row 2 is still the same row.
            KEYS1.Sort()
            KEYS1.Reverse()

            For Each A In KEYS1
                .Rows.RemoveAt(A)
            Next
        End With
    End Sub

    Sub TEMİZLE()
        With DataGridView1
            For Each cell1 As DataGridViewCell In .SelectedCells
                ' Blanks the selected cells but keeps their rows. Clearing a flag cell in column 3
                ' makes that row eligible for sending again.
                cell1.Value = ""
            Next
        End With

    End Sub

    Private Sub EPOSTA_YÜKLE()
        Dim DOSYA1 As String
        ' EMAIL.TXT in the startup folder is only the dialog's starting folder and file name; the
        ' file actually read is whatever the user picks.
        DOSYA1 = Application.StartupPath & "\EMAIL.TXT"
        OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA1)
        OpenFileDialog1.Filter = "LST|*.LST|*.*|*.*"
        OpenFileDialog1.FileName = IO.Path.GetFileName(DOSYA1)
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim EPOSTA As String = INPUTBOX1("EPOSTA SÜTUN NO", "E-POSTA YÜKLEME", "EVET", "HAYIR", "KAPAT")
        Dim EPOSTA_SÜTUN As Integer = 0
        ' The 1-based column number becomes a 0-based index. Example: "3" gives 2, and "0" gives
        ' Abs(-1) = 1. A cancelled or non-numeric answer keeps index 0.
        If IsNumeric(EPOSTA) Then EPOSTA_SÜTUN = Abs(EPOSTA - 1)
        With DataGridView1
            Dim TCOLL As New ArrayList
            For Each LINE1 In File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.Default)
                TCOLL.Add(New ArrayList(Split(LINE1, ControlChars.Tab)))
            Next
            Dim VAR1 As String = ""
            Dim VAR2 As String = ""
            ' Row 0's directory and file are saved before clearing, so every loaded address
            ' inherits that one attachment.
            If .Rows.Count >= 1 And .ColumnCount >= 2 Then
                VAR1 = .Item(0, 0).Value
                VAR2 = .Item(1, 0).Value
            End If
            .Rows.Clear()
            For I As Integer = 0 To TCOLL.Count - 1
                ' Lines too short for the chosen column, blank in it, or without "@" in it are
                ' skipped.
                If TCOLL(I).COUNT >= EPOSTA_SÜTUN + 1 Then
                    If Trim(TCOLL(I)(EPOSTA_SÜTUN)) <> "" Then
                        If InStr(TCOLL(I)(EPOSTA_SÜTUN), "@") > 0 Then
                            .Rows.Add(VAR1, VAR2, TCOLL(I)(EPOSTA_SÜTUN))
                        End If
                    End If
                End If
            Next
            For i = 0 To .Rows.Count - 1
                .Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
        End With
    End Sub
#Region "INPUT BOX"
    ''' <summary>
    ''' Builds a modal question form in code and returns the typed text only when the first button
    ''' closes it; any other way out returns "". The answer is passed back through this form's own
    ''' DialogResult property, set by the INPUTBOX1_ click handlers.
    ''' </summary>
    Function INPUTBOX1(Optional SORU As String = "BİLGİ GİRİŞİ...", Optional TITLE As String = "UYARI", Optional B1_EVET_TEXT As String = "EVET", Optional B2_HAYIR_TEXT As String = "HAYIR", Optional B3_İPTAL_TEXT As String = "KAPAT", Optional P1 As Point = Nothing) As String

        Dim F1 As Form
        Dim B1_EVET, B2_HAYIR, B3_İPTAL As Button
        Dim RTB1, TB1 As RichTextBox
        Dim LB1 As Label

        ' Point is a structure, so Nothing here is (0,0); a caller passing (0,0) explicitly also
        ' gets the default (30,100).
        If P1 = Nothing Then P1 = New Point(30, 100)

        F1 = New Form()
        F1.Name = "F1"
        F1.Size = New Size(500, 220)
        F1.AutoScaleMode = AutoScaleMode.None
        F1.Font = New Font("ARIAL", 14)
        F1.Text = TITLE
        F1.Icon = SystemIcons.Warning
        F1.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        F1.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        F1.StartPosition = FormStartPosition.CenterScreen
        F1.Location = P1
        ' Create new instances
        TB1 = New RichTextBox()
        ' Set the name of the textbox
        TB1.Name = "TB1"
        ' Set the text to the default value
        TB1.Text = SORU
        ' Set the Height and Width of the textbox
        TB1.Size = New Size(F1.Width - 50, 50)
        ' Set the location of the textbox in the form
        TB1.Location = New Point(20, 10)
        TB1.TabStop = False
        TB1.Multiline = True
        TB1.WordWrap = True
        TB1.BorderStyle = BorderStyle.None
        TB1.BackColor = F1.BackColor
        F1.Controls.Add(TB1)

        RTB1 = New RichTextBox()
        ' Set the name of the textbox
        RTB1.Name = "RTB1"
        ' Set the text to the default value
        RTB1.Text = "1"
        ' Set the Height and Width of the textbox
        RTB1.Size = New Size(F1.Width - 50, 50)
        ' Set the location of the textbox in the form
        RTB1.Location = New Point(20, TB1.Location.Y + TB1.Height + 10)
        RTB1.TabIndex = 0
        RTB1.TabStop = True
        RTB1.Multiline = True
        RTB1.WordWrap = True

        F1.Controls.Add(RTB1)


        LB1 = New Label()
        LB1.Name = "LB1"
        LB1.Location = New Point(10, RTB1.Location.Y + RTB1.Height + 10)
        LB1.Size = New Size(28, 28)

        LB1.Image = SystemIcons.Question.ToBitmap
        F1.Controls.Add(LB1)

        B1_EVET = New Button()
        B1_EVET.Name = "B1_EVET"
        B1_EVET.Text = B1_EVET_TEXT
        B1_EVET.AutoSize = True
        B1_EVET.Location = New Point(LB1.Location.X + LB1.Width + 10, LB1.Location.Y)
        B1_EVET.TabIndex = 1
        AddHandler B1_EVET.Click, AddressOf INPUTBOX1_B1_EVET_Click
        ' Enter triggers the first button and Esc the second, through the form's accept and cancel
        ' buttons.
        F1.AcceptButton = B1_EVET
        F1.Controls.Add(B1_EVET)

        B2_HAYIR = New Button()
        B2_HAYIR.Name = "B2_HAYIR"
        B2_HAYIR.Text = B2_HAYIR_TEXT
        B2_HAYIR.AutoSize = True
        B2_HAYIR.Location = New Point(B1_EVET.Location.X + B1_EVET.Width + 10, B1_EVET.Location.Y)
        B2_HAYIR.TabIndex = 2
        AddHandler B2_HAYIR.Click, AddressOf INPUTBOX1_B2_HAYIR_Click
        F1.Controls.Add(B2_HAYIR)

        F1.CancelButton = B2_HAYIR


        B3_İPTAL = New Button()
        B3_İPTAL.Name = "B3_İPTAL"
        B3_İPTAL.Text = B3_İPTAL_TEXT
        B3_İPTAL.AutoSize = True
        B3_İPTAL.Location = New Point(B2_HAYIR.Location.X + B2_HAYIR.Width + 10, B2_HAYIR.Location.Y)
        ' The third button is created hidden, so only two choices are offered.
        B3_İPTAL.Visible = False
        B3_İPTAL.TabIndex = 3
        AddHandler B3_İPTAL.Click, AddressOf INPUTBOX1_B3_İPTAL_Click
        F1.Controls.Add(B3_İPTAL)

        RTB1.SelectAll()
        RTB1.Select()

        F1.ShowDialog()
        ' Mono enables the forms that ShowDialog disabled only when the dialog closes, not when it is hidden as F1 is
        ' (Windows does both): they are enabled here.
        For Each F As Form In Application.OpenForms : F.Enabled = True : Next
        ' The typed text is saved to the registry on every close, including cancellations.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\RTB1.Text", RTB1.Text)

        ' Resetting to None after reading means the next call starts clean rather than seeing this
        ' call's answer.
        If DialogResult = Windows.Forms.DialogResult.Yes Then
            DialogResult = Windows.Forms.DialogResult.None
            Return RTB1.Text
        Else
            DialogResult = Windows.Forms.DialogResult.None
            Return ""
        End If
    End Function
    Sub INPUTBOX1_B1_EVET_Click()
        DialogResult = Windows.Forms.DialogResult.Yes
        ' Hiding the active form, which is the modal dialog while it is shown, ends ShowDialog
        ' without disposing the dialog.
        Form.ActiveForm.Hide()
    End Sub
    Sub INPUTBOX1_B2_HAYIR_Click()
        DialogResult = Windows.Forms.DialogResult.No
        Form.ActiveForm.Hide()
    End Sub
    Sub INPUTBOX1_B3_İPTAL_Click()
        DialogResult = Windows.Forms.DialogResult.Cancel
        Form.ActiveForm.Hide()
    End Sub
    ''' <summary>
    ''' Re-lays out a form built by INPUTBOX1, finding its controls by their Name values through a
    ''' Collection. A form lacking any of those names makes Item throw.
    ''' </summary>
    Private Sub INPUTBOX1_F1_Resize(sender As Object, e As EventArgs)
        Dim PT As Point
        PT = New Point
        Dim KOLLECTION1 As New Collection
        If Not KOLLECTION1.Contains(sender.NAME) Then
            KOLLECTION1.Add(sender, sender.NAME)
        End If

        For Each ctr In sender.Controls
            If Not KOLLECTION1.Contains(ctr.NAME) Then
                KOLLECTION1.Add(ctr, ctr.NAME)
            End If
        Next

        With KOLLECTION1
            ' Grows the answer box to the form's height minus 100 minus its top. Example: height
            ' 220 and top 70 give 220 - 100 - 70 = 50, the starting size.
            .Item("RTB1").Size = New Size(.Item("F1").Width - 50, .Item("F1").Height - 100 - .Item("RTB1").TOP)
            ' The icon and the buttons are then restacked left to right below the answer box, 10
            ' pixels apart, in the same order INPUTBOX1 places them.
            .Item("LB1").Location = New Point(10, .Item("RTB1").Location.Y + .Item("RTB1").Height + 10)
            .Item("B1_EVET").Location = New Point(.Item("LB1").Location.X + .Item("LB1").Width + 10, .Item("LB1").Location.Y)
            .Item("B2_HAYIR").Location = New Point(.Item("B1_EVET").Location.X + .Item("B1_EVET").Width + 10, .Item("B1_EVET").Location.Y)
            .Item("B3_İPTAL").Location = New Point(.Item("B2_HAYIR").Location.X + .Item("B2_HAYIR").Width + 10, .Item("B2_HAYIR").Location.Y)
        End With


    End Sub
#End Region

End Class
