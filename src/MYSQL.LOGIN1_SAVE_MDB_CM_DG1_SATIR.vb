Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text
Imports System.Data.OleDb

Partial Public Class MYSQL
    Inherits System.Windows.Forms.Form

#Region "LOGIN1 GİRİŞ PENCERESİ"
    'LOGIN1_ (Ön eki) ile olan işlemleri LOGIN1 penceresi içinde tanımla
    Function LOGIN1(Optional SORU As String = "POSTA SİSTEMİNE GİRİŞ YAPILACAKTIR...", Optional TITLE As String = "UYARI", Optional B1_EVET_TEXT As String = "GİRİŞ", Optional B2_HAYIR_TEXT As String = "İPTAL", Optional B3_İPTAL_TEXT As String = "KAPAT", Optional KULLANICI_ADI As String = "KULLANICI ADI", Optional ŞİFRE As String = "ŞİFRE", Optional P1 As Point = Nothing) As String
        ' An omitted Point arrives as (0,0), so an explicit (0,0) is also moved to (30,100).
        If P1 = Nothing Then P1 = New Point(30, 100)
        Dim F1 As New Form
        F1.Name = "F1"
        F1.Size = New Size(500, 320)
        F1.AutoScaleMode = AutoScaleMode.None
        F1.Font = New Font("ARIAL", 14)
        F1.Text = TITLE
        F1.Icon = SystemIcons.Warning
        F1.FormBorderStyle = FormBorderStyle.Fixed3D
        F1.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        F1.StartPosition = FormStartPosition.Manual
        F1.Location = P1


        Dim TB1 As New RichTextBox
        TB1.Name = "TB1"
        TB1.ForeColor = Color.Red
        TB1.Text = SORU
        ' Each text box is 50 pixels narrower than the 500-pixel form, giving 450 pixels with a
        ' 20-pixel left margin.
        TB1.Size = New Size(F1.Width - 50, 30)
        TB1.Location = New Point(20, 0)
        TB1.TabStop = False
        TB1.Multiline = True
        TB1.WordWrap = True
        TB1.BorderStyle = BorderStyle.None
        TB1.BackColor = F1.BackColor
        F1.Controls.Add(TB1)

        Dim LB1 As New Label
        LB1.Name = "LB1"
        ' Each control is placed at the previous control's Y plus its height, so the labels, boxes
        ' and buttons stack downward in creation order.
        LB1.Location = New Point(TB1.Location.X, TB1.Location.Y + TB1.Height)
        LB1.AutoSize = True
        LB1.ForeColor = Color.Blue
        LB1.Text = KULLANICI_ADI
        F1.Controls.Add(LB1)

        Dim RTB1 As New RichTextBox
        RTB1.Name = "RTB1"
        RTB1.Text = "USER1"
        RTB1.Size = New Size(F1.Width - 50, 50)
        RTB1.Location = New Point(20, LB1.Location.Y + LB1.Height)
        RTB1.TabIndex = 0
        RTB1.TabStop = True
        RTB1.Multiline = True
        RTB1.WordWrap = True
        F1.Controls.Add(RTB1)


        Dim LB2 As New Label
        LB2.Name = "LB2"
        LB2.Location = New Point(RTB1.Location.X, RTB1.Location.Y + RTB1.Height)
        LB2.AutoSize = True
        LB2.Text = ŞİFRE
        LB2.ForeColor = Color.Blue
        F1.Controls.Add(LB2)

        Dim RTB2 As New TextBox
        RTB2.Name = "RTB2"
        RTB2.PasswordChar = "*"
        ' The preset masked text is selected below, so the first keystroke replaces it.
        RTB2.Text = "****"
        RTB2.Size = New Size(F1.Width - 50, 50)
        RTB2.Location = New Point(20, LB2.Location.Y + LB2.Height)
        RTB2.TabIndex = 0
        RTB2.TabStop = True
        RTB2.Multiline = False
        RTB2.WordWrap = True
        F1.Controls.Add(RTB2)

        Dim B1_EVET As New Button
        B1_EVET.Name = "B1_EVET"
        B1_EVET.Text = B1_EVET_TEXT
        B1_EVET.AutoSize = True
        B1_EVET.Location = New Point(RTB2.Location.X + 10, RTB2.Location.Y + RTB2.Height + 10)
        B1_EVET.TabIndex = 1
        AddHandler B1_EVET.Click, AddressOf LOGIN1_B1_EVET_Click
        ' Enter clicks the login button and, through CancelButton below, Esc clicks B2_HAYIR.
        F1.AcceptButton = B1_EVET
        F1.Controls.Add(B1_EVET)

        Dim B2_HAYIR As New Button
        B2_HAYIR.Name = "B2_HAYIR"
        B2_HAYIR.Text = B2_HAYIR_TEXT
        B2_HAYIR.AutoSize = True
        B2_HAYIR.Location = New Point(B1_EVET.Location.X + B1_EVET.Width + 10, B1_EVET.Location.Y)
        B2_HAYIR.TabIndex = 2
        AddHandler B2_HAYIR.Click, AddressOf LOGIN1_B2_HAYIR_Click
        F1.Controls.Add(B2_HAYIR)
        F1.CancelButton = B2_HAYIR

        Dim B3_İPTAL As New Button
        B3_İPTAL.Name = "B3_İPTAL"
        B3_İPTAL.Text = B3_İPTAL_TEXT
        B3_İPTAL.AutoSize = True
        B3_İPTAL.Location = New Point(B2_HAYIR.Location.X + B2_HAYIR.Width + 10, B2_HAYIR.Location.Y)
        ' This button is hidden, so the Cancel result is only reachable if it is made visible.
        B3_İPTAL.Visible = False
        B3_İPTAL.TabIndex = 3
        AddHandler B3_İPTAL.Click, AddressOf LOGIN1_B3_İPTAL_Click
        F1.Controls.Add(B3_İPTAL)

        ' Focus goes to the password box with its contents selected when the dialog opens.
        RTB2.SelectAll()
        RTB2.Select()

        ' The height is fitted to the button row plus 50 pixels for the title bar and bottom
        ' margin.
        F1.Height = B2_HAYIR.Location.Y + B2_HAYIR.Height + 50
        F1.Refresh()
        F1.ShowDialog()
        ' The password is read before the dialog is disposed.
        Dim LOGIN1_ŞİFRE As String = RTB2.Text
        ' The user name is written to HKEY_CURRENT_USER under the product name whichever button
        ' ended the dialog.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, Me.Name & "\RTB1.Text", RTB1.Text)
        ' Disposes the Arial font created for this dialog.
        F1.Font.Dispose()
        F1.Dispose()
        ' Only Yes, set by the login button, returns the password; any other result, including
        ' closing by the title bar, returns "". The result is reset to None either way, so the
        ' next call starts clean.
        If DialogResult = Windows.Forms.DialogResult.Yes Then
            DialogResult = Windows.Forms.DialogResult.None
            Return LOGIN1_ŞİFRE
        Else
            DialogResult = Windows.Forms.DialogResult.None
            Return ""
        End If
    End Function
    Sub LOGIN1_B1_EVET_Click()
        DialogResult = Windows.Forms.DialogResult.Yes
        ' Hiding the modal dialog makes ShowDialog return inside LOGIN1.
        Form.ActiveForm.Hide()
    End Sub
    Sub LOGIN1_B2_HAYIR_Click()
        DialogResult = Windows.Forms.DialogResult.No
        Form.ActiveForm.Hide()
    End Sub
    Sub LOGIN1_B3_İPTAL_Click()
        DialogResult = Windows.Forms.DialogResult.Cancel
        Form.ActiveForm.Hide()
    End Sub
    ''' <summary>
    ''' Controls are collected by Name into a Collection, skipping names already present, so
    ''' positions can be looked up by name; it expects controls named LB1, RTB1, B1_EVET, B2_HAYIR
    ''' and B3_İPTAL.
    ''' </summary>
    Private Sub LOGIN1_F1_Resize(sender As Object, e As EventArgs)
        Dim P1 As New Point()
        Dim C1 As New Collection
        If Not C1.Contains(sender.NAME) Then C1.Add(sender, sender.NAME)
        For Each F1 In sender.Controls
            If Not C1.Contains(F1.NAME) Then C1.Add(F1, F1.NAME)
        Next
        ' Lays out one row below RTB1: LB1 first, then each button 10 pixels to the right of the
        ' one before.
        C1.Item("LB1").Location = New Point(10, C1.Item("RTB1").Location.Y + C1.Item("RTB1").Height + 10)
        C1.Item("B1_EVET").Location = New Point(C1.Item("LB1").Location.X + C1.Item("LB1").Width + 10, C1.Item("LB1").Location.Y)
        C1.Item("B2_HAYIR").Location = New Point(C1.Item("B1_EVET").Location.X + C1.Item("B1_EVET").Width + 10, C1.Item("B1_EVET").Location.Y)
        C1.Item("B3_İPTAL").Location = New Point(C1.Item("B2_HAYIR").Location.X + C1.Item("B2_HAYIR").Width + 10, C1.Item("B2_HAYIR").Location.Y)
    End Sub
#End Region

#Region "MDB COMMANDS" 'MDB işlemleri
    Public Sub SAVE_MDB()
        ' A failing step stops the save and its error is shown.
        On Error GoTo HATA
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
        SaveFileDialog1.FileName = TB1_VERI_TABANI_ADI.Text & ".mdb"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Any existing file of that name is deleted first, since the catalog must create a fresh
        ' file.
        If System.IO.File.Exists(SaveFileDialog1.FileName) Then System.IO.File.Delete(SaveFileDialog1.FileName)
        Dim A1 As New ArrayList
        For Each Satir As DataGridViewRow In DG1_ALANLAR.Rows
            ' The grid's blank new-entry row and rows whose first cell is empty or spaces are left
            ' out of the column list.
            If Satir.IsNewRow OrElse Trim(Convert.ToString(Satir.Cells(0).Value)) = "" Then Continue For
            A1.Add(Satir.Cells(0).Value)
        Next
        ' ADOX creates the empty database file; Engine Type 5 selects the Jet 4.0 format.
        With CreateObject("ADOX.Catalog")
            .Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SaveFileDialog1.FileName & ";Jet OLEDB:Engine Type=5")
        End With
        Dim CONN1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & SaveFileDialog1.FileName & "'")
        Dim sSql As New StringBuilder()
        ' Closing brackets are removed from names so they cannot end the bracketed identifier
        ' early. Rows AD and SOYAD with table KİŞİ give CREATE TABLE [KİŞİ]( [AD] TEXT(64) PRIMARY
        ' KEY ,[SOYAD] TEXT(64) ).
        sSql.AppendLine("CREATE TABLE [" & Replace(TB2_TABLO_ADI.Text, "]", "") & "](")
        ' With no named rows, A1(0) raises an error shown through HATA, after the empty file
        ' already exists.
        sSql.AppendLine("[" & Replace(A1(0), "]", "") & "]  TEXT(64) PRIMARY KEY")
        For Each A As String In A1
            ' IndexOf finds the first match, so any later row with the same text as the first row
            ' is skipped as well.
            If A1.IndexOf(A) = 0 Then Continue For
            sSql.AppendLine(",[" & Replace(A, "]", "") & "]  TEXT(64)")
        Next
        sSql.AppendLine(")") 'Sql Cümle Sonu
        Dim CMD1 As New OleDbCommand(sSql.ToString(), CONN1) 'Komut oluşturuluyor
        CONN1.Open() 'Veritabaı Bağlantısı
        CMD1.ExecuteNonQuery() 'Tablo Oluşturma Emri
        CONN1.Close()
        ' Explorer is opened with the new file's path.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus) 'Kayıt Dosyasını Göstermek için
        Exit Sub
' Errors from any step above land here and are shown as a critical message.
HATA:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "HATA")
    End Sub
#End Region

#Region "CM_DG1 CONTEXTMENU1 SATIR KOMUTLARI"
    Sub CM_DG1_SATIR_EKLE()
        On Error Resume Next
        ' Inserts one blank row at the current row's position, pushing it down; with no current
        ' row, the error is ignored.
        DG1_ALANLAR.Rows.Insert(DG1_ALANLAR.CurrentRow.Index, 1)
    End Sub
    Sub CM_DG1_ALTA_SATIR_EKLE()
        On Error Resume Next
        ' Adds one blank row at the end, just above the new-entry row.
        DG1_ALANLAR.Rows.Add()
    End Sub
    Sub CM_DG1_SATIR_SİL()
        ' The new-entry row cannot be removed, so it and an empty selection are ignored before
        ' asking.
        If DG1_ALANLAR.CurrentRow Is Nothing OrElse DG1_ALANLAR.CurrentRow.IsNewRow Then Exit Sub
        If MsgBox("SEÇİLEN SATIR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then
            DG1_ALANLAR.Rows.Remove(DG1_ALANLAR.CurrentRow)
        End If
    End Sub
    Sub CM_DG1_SATIRLARI_SİL()
        If MsgBox("TÜM SATIRLAR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then
            DG1_ALANLAR.Rows.Clear()
        End If
    End Sub
    Sub CM_DG1_KOPYALA()
        Dim S1 As New StringBuilder
        For Each Satir As DataGridViewRow In DG1_ALANLAR.Rows
            ' Every row is copied one per line, including the new-entry row, whose empty value
            ' adds a blank last line.
            S1.AppendLine(Satir.Cells(0).Value)
        Next
        Clipboard.SetText(S1.ToString())
    End Sub
    Sub CM_DG1_BUYUK_HARF()
        For Each Satir As DataGridViewRow In DG1_ALANLAR.Rows
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "ğ", "Ğ")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "ü", "Ü")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "ş", "Ş")
            ' Turkish letters are mapped by hand before UCase so the result does not depend on the
            ' current culture: "i" becomes dotted "İ" and "ı" becomes "I", so "şişli" turns into
            ' "ŞİŞLİ".
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "i", "İ")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "ö", "Ö")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "ç", "Ç")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "ı", "I")
            Satir.Cells(0).Value = UCase(Satir.Cells(0).Value)
        Next
        ' Runs after every row has been recased.
        DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()
    End Sub
    Sub CM_DG1_KUCUK_HARF()
        For Each Satir As DataGridViewRow In DG1_ALANLAR.Rows
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "Ğ", "ğ")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "Ü", "ü")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "Ş", "ş")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "İ", "i")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "Ö", "ö")
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "Ç", "ç")
            ' "I" is mapped to dotless "ı" and "İ" to "i" before LCase, so "ISPARTA" gives
            ' "ısparta" and "İSTANBUL" gives "istanbul".
            Satir.Cells(0).Value = Replace(Satir.Cells(0).Value, "I", "ı")
            Satir.Cells(0).Value = LCase(Satir.Cells(0).Value)
        Next
        DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()
    End Sub

#End Region

End Class
