' Turns the lines typed into RTB01_KAYNAK into Visual Basic array declarations, and opens a
' right-click popup that runs text commands by name. The Button5 menu calls the DIZI generators.
' Each generator reads the source lines, writes the generated code into RTB02_KOD, copies it to
' the clipboard and calls RENKLE. A right-click in RTB01_KAYNAK builds a new F1_LB01 popup listing
' the K1_LB01 names. Picking an item disposes the popup and hands the item's text to
' KOMUTÇALIŞTIR_LB01, so every listed name must match a Case label exactly. The remaining handlers
' lay out and answer the find/replace dialog.
Imports System.Text
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Diagnostics.Eventing

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Either mouse button rebuilds the menu from scratch and opens it at the cursor. Each Add is
    ''' followed by an AddHandler on the item at Count - 1, which pairs every handler with the item
    ''' just added. Clear stops items and handlers from piling up on repeated presses.
    ''' </summary>
    Private Sub Button5_MouseDown(sender As Object, e As MouseEventArgs) Handles Button5.MouseDown
        If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Left Then
            Me.ContextMenuStrip1.Font = Font
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("D1 (...)As Double")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DIZI_SAYI1
            ContextMenuStrip1.Items.Add("D1 (""..."",""..."")As Double")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DIZI_SAYI2
            ContextMenuStrip1.Items.Add("D1 (""..."")As String")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DIZI1
            ContextMenuStrip1.Items.Add("D1 (""..."",""..."")As String")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DIZI2
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)

        End If
    End Sub

    ''' <summary>
    ''' Builds a one-dimensional Double array with one element per source line, so the upper bound
    ''' is the line count minus one. Commas become dots so decimal-comma input becomes a valid
    ''' literal. For the lines "1,5" and "2" the output is "Dim D1(1) As Double", "D1(0)= 1.5" and
    ''' "D1(1)= 2". Empty text gives "Dim D1(-1)" with no element lines.
    ''' </summary>
    Sub DIZI_SAYI1()
        Dim BIR00 As New ArrayList
        Dim LST1 As New StringBuilder
        BIR00.AddRange(RTB01_KAYNAK.Lines.ToArray)
        LST1.AppendLine("Dim D1(" & "" & BIR00.Count - 1 & ")" & " As Double")
        For I1 = 0 To BIR00.Count - 1
            LST1.AppendLine("D1(" & I1 & ")= " & Replace(BIR00.Item(I1), ",", "."))
        Next
        RTB02_KOD.Text = LST1.ToString
        Clipboard.SetText(LST1.ToString)
        RENKLE()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same as DIZI_SAYI1 but for String elements, wrapped in quotes. Embedded quotes are doubled
    ''' so the literal stays valid, for example a"b becomes "a""b".
    ''' </summary>
    Sub DIZI1()
        Dim BIR00 As New ArrayList
        Dim LST1 As New StringBuilder
        BIR00.AddRange(RTB01_KAYNAK.Lines.ToArray)
        LST1.AppendLine("Dim D1(" & "" & BIR00.Count - 1 & ")" & " As String")
        For I1 = 0 To BIR00.Count - 1
            LST1.AppendLine("D1(" & I1 & ")= " & """" & Replace(BIR00.Item(I1), """", """""") & """")
        Next
        RTB02_KOD.Text = LST1.ToString
        Clipboard.SetText(LST1.ToString)
        RENKLE()
        Exit Sub
    End Sub

    Sub DIZI2()
        Dim BIR00 As New ArrayList
        Dim BIR01 As New ArrayList
        Dim LST1 As New StringBuilder
        BIR00.AddRange(RTB01_KAYNAK.Lines.ToArray)

        For I1 = 0 To BIR00.Count - 1
            BIR00.Item(I1) = Split(BIR00.Item(I1), vbTab)
        Next
        ' Guards against empty input, where Item(0) would fail. The column bound then becomes -1.
        If BIR00.Count > 0 Then BIR01.AddRange(BIR00.Item(0))

        LST1.AppendLine("Dim D1(" & "" & BIR00.Count - 1 & "," & BIR01.Count - 1 & ")" & " As String")
        For I1 = 0 To BIR00.Count - 1
            ' A fresh list per row, so each row emits as many elements as it actually has.
            BIR01 = New ArrayList
            BIR01.AddRange(BIR00.Item(I1))
            For I2 = 0 To BIR01.Count - 1
                LST1.AppendLine("D1(" & I1 & "," & I2 & ")= " & """" & Replace(BIR01.Item(I2), """", """""") & """")
            Next
        Next
        RTB02_KOD.Text = LST1.ToString
        Clipboard.SetText(LST1.ToString)
        RENKLE()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Tab-separated two-dimensional version of DIZI_SAYI1. The bounds follow DIZI2, and commas are
    ''' turned into dots as in the one-dimensional case.
    ''' </summary>
    Sub DIZI_SAYI2()
        Dim BIR00 As New ArrayList
        Dim BIR01 As New ArrayList
        Dim LST1 As New StringBuilder
        BIR00.AddRange(RTB01_KAYNAK.Lines.ToArray)

        For I1 = 0 To BIR00.Count - 1
            BIR00.Item(I1) = Split(BIR00.Item(I1), vbTab)
        Next
        If BIR00.Count > 0 Then BIR01.AddRange(BIR00.Item(0))
        LST1.AppendLine("Dim D1(" & "" & BIR00.Count - 1 & "," & BIR01.Count - 1 & ")" & " As Double")

        For I1 = 0 To BIR00.Count - 1
            BIR01 = New ArrayList
            BIR01.AddRange(BIR00.Item(I1))
            For I2 = 0 To BIR01.Count - 1
                LST1.AppendLine("D1(" & I1 & "," & I2 & ")= " & Replace(BIR01.Item(I2), ",", "."))
            Next
        Next

        RTB02_KOD.Text = LST1.ToString
        Clipboard.SetText(LST1.ToString)
        RENKLE()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns early when FRM_BULDEĞİŞTİR_FRM_SHOW gives False. Otherwise, column 1 of grid rows 0
    ''' and 1 supplies the search and replacement text, and every occurrence in the whole source
    ''' text is replaced.
    ''' </summary>
    Sub FRM_BULDEĞİŞTİR_KOMUT_ÇALIŞTIR()

        If FRM_BULDEĞİŞTİR_FRM_SHOW() = False Then Exit Sub
        Dim AA As Object = FRM_BULDEĞİŞTİR_DGV.Item(1, 0).Value

        Dim BB As Object = FRM_BULDEĞİŞTİR_DGV.Item(1, 1).Value
        RTB01_KAYNAK.Text = Replace(RTB01_KAYNAK.Text, AA, BB)
    End Sub



#Region "FARESAĞ MOUSEUP_LB01"
    ''' <summary>
    ''' Only the right button opens the command popup, filled with the K1_LB01 names.
    ''' </summary>
    Private Sub RTB01_KAYNAK_MouseUp(sender As Object, e As MouseEventArgs) Handles RTB01_KAYNAK.MouseUp
        If e.Button = MouseButtons.Right Then
            FARESAĞ_FORM_LİSTBOX_LB01_GÖSTER(K1_LB01)
            Exit Sub
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles RTB01_KAYNAK.TextChanged

    End Sub

    ''' <summary>
    ''' The order here is the order shown in the popup. Adding a name without a matching Case in
    ''' KOMUTÇALIŞTIR_LB01 makes it a silent no-op.
    ''' </summary>
    Function K1_LB01() As ArrayList
        Dim A1 As New ArrayList
        A1.Add("KOPYALA")
        A1.Add("YAPIŞTIR")
        A1.Add("DOSYA_AÇ")

        A1.Add("DİZİNDEN_DOSYA_ADLARINI_AL")
        A1.Add("DİZİNDEN_DOSYA_İÇERİKLERİ_DEFAULT")
        A1.Add("DİZİNDEN_DOSYA_İÇERİKLERİ_UTF8")
        A1.Add("SATIRLARDAN_DOSYA_İÇERİKLERİ")

        A1.Add("DİZİNE_GÖZAT")
        A1.Add("HARFNOTU_ÇARPAN")
        A1.Add("DERSLER_MF_MM")
        A1.Add("DERSLER_FEF_IST")
        A1.Add("İLLER")
        A1.Add("İLLER_PLAKA")
        A1.Add("İLLER_TELEFONKODU")
        A1.Add("RENKLER")
        A1.Add("RENK_NO")

        A1.Add("YOK_100_TO_4")
        A1.Add("YOK_4_TO_100")

        A1.Add("GÜNLER")
        A1.Add("GÜNLER_NO")
        A1.Add("AYLAR")
        A1.Add("AYLAR_NO")
        A1.Add("YILDIZ_NOKTALARI")

        A1.Add("SATIR_İŞLEMLERİ")
        A1.Add("TIRNAKSIZ_SEKMELİ_YAPIŞTIR")
        A1.Add("TIRNAKLI_SEKMELİ_YAPIŞTIR")

        A1.Add("TAM_SAYILAR")
        A1.Add("RASGELE_TAM_SAYILAR")
        A1.Add("RASGELE_ONDALIKLI_SAYILAR")
        A1.Add("SIRALA_METİN_ARTAN")
        A1.Add("SIRALA_METİN_AZALAN")
        A1.Add("SIRALA_SAYI_ARTAN")
        A1.Add("SIRALA_SAYI_AZALAN")

        A1.Add("SÜTUN_SİL")
        A1.Add("SÜTUN_TIRNAK_İŞARETİ_İŞLEMİ")
        A1.Add("FRM_BULDEĞİŞTİR_KOMUT_ÇALIŞTIR")
        A1.Add("KONİK_DİŞLİ_FORMULLERİ")


        Return A1
    End Function
    ''' <summary>
    ''' Dispatches on the selected item's text. The -1 check skips calls made with nothing selected,
    ''' and text that matches no Case runs nothing.
    ''' </summary>
    Sub KOMUTÇALIŞTIR_LB01(sender As ListBox)


        If sender.SelectedIndex = -1 Then Exit Sub
        Dim A1 As ArrayList = K1_LB01()


        Select Case sender.Text
            Case "KOPYALA"
                KOPYALA()
            Case "YAPIŞTIR"
                YAPIŞTIR()

            Case "DOSYA_AÇ"
                DOSYA_AÇ()

            Case "DİZİNDEN_DOSYA_ADLARINI_AL"
                DİZİNDEN_DOSYA_ADLARINI_AL()
            Case "DİZİNDEN_DOSYA_İÇERİKLERİ_DEFAULT"
                DİZİNDEN_DOSYA_İÇERİKLERİ_DEFAULT()
            Case "DİZİNDEN_DOSYA_İÇERİKLERİ_UTF8"
                DİZİNDEN_DOSYA_İÇERİKLERİ_UTF8()
            Case "SATIRLARDAN_DOSYA_İÇERİKLERİ"
                SATIRLARDAN_DOSYA_İÇERİKLERİ()

            Case "DİZİNE_GÖZAT"
                DİZİNE_GÖZAT()

            Case "DERSLER_MF_MM"
                DERSLER_MF_MM()
            Case "DERSLER_FEF_IST"
                DERSLER_FEF_IST()

            Case "HARFNOTU_ÇARPAN"
                HARFNOTU_ÇARPAN()

            Case "İLLER"
                İLLER()
            Case "İLLER_PLAKA"
                İLLER_PLAKA()
            Case "İLLER_TELEFONKODU"
                İLLER_TELEFONKODU()

            Case "RENKLER"
                RENKLER()
            Case "RENK_NO"
                RENK_NO()

            Case "YOK_100_TO_4"
                YOK_100_TO_4()
            Case "YOK_4_TO_100"
                YOK_4_TO_100()

            Case "GÜNLER"
                GÜNLER()
            Case "GÜNLER_NO"
                GÜNLER_NO()
            Case "AYLAR"
                AYLAR()
            Case "AYLAR_NO"
                AYLAR_NO()
            Case "YILDIZ_NOKTALARI"
                YILDIZ_NOKTALARI()

            Case "SATIR_İŞLEMLERİ"
                SATIR_İŞLEMLERİ()
            Case "TIRNAKSIZ_SEKMELİ_YAPIŞTIR"
                TIRNAKSIZ_SEKMELİ_YAPIŞTIR()
            Case "TIRNAKLI_SEKMELİ_YAPIŞTIR"
                TIRNAKLI_SEKMELİ_YAPIŞTIR()

            Case "TAM_SAYILAR"
                TAM_SAYILAR()
            Case "RASGELE_TAM_SAYILAR"
                RASGELE_TAM_SAYILAR()
            Case "RASGELE_ONDALIKLI_SAYILAR"
                RASGELE_ONDALIKLI_SAYILAR()

            Case "SIRALA_METİN_ARTAN"
                SIRALA_METİN_ARTAN()
            Case "SIRALA_METİN_AZALAN"
                SIRALA_METİN_AZALAN()
            Case "SIRALA_SAYI_ARTAN"
                SIRALA_SAYI_ARTAN()
            Case "SIRALA_SAYI_AZALAN"
                SIRALA_SAYI_AZALAN()

            Case "SÜTUN_SİL"
                SÜTUN_SİL()
            Case "SÜTUN_TIRNAK_İŞARETİ_İŞLEMİ"

                SÜTUN_TIRNAK_İŞARETİ_İŞLEMİ()

            Case "FRM_BULDEĞİŞTİR_KOMUT_ÇALIŞTIR"
                FRM_BULDEĞİŞTİR_KOMUT_ÇALIŞTIR()
            Case "KONİK_DİŞLİ_FORMULLERİ"
                KONİK_DİŞLİ_FORMULLERİ()


        End Select
    End Sub
    ''' <summary>
    ''' Sizes the popup to its content. The widest item is measured on a scratch bitmap, and 40 is
    ''' added for the width. The height is the item count times one line height plus 50, capped at
    ''' the main form's height. With the 37 K1_LB01 names and a 19-pixel line, that gives 37 * 19 +
    ''' 50 = 753.
    ''' </summary>
    Sub FARESAĞ_FORM_LİSTBOX_LB01_GÖSTER(A1 As ArrayList)

        Dim LB1 As New ListBox


        LB1.Font = New Font("ARIAL", 12)
        F1_LB01 = New Form
        F1_LB01.AutoScaleMode = AutoScaleMode.None


        F1_LB01.ShowIcon = False
        F1_LB01.ControlBox = False
        F1_LB01.Text = "KOMUTLAR"

        F1_LB01.WindowState = FormWindowState.Normal
        LB1.Parent = F1_LB01
        LB1.Dock = DockStyle.Fill
        Dim BMP1 As New Bitmap(Me.Width, Me.Height)
        Dim GR1 As Graphics = Graphics.FromImage(BMP1)
        Dim MW As Integer = 0
        For SAY1 As Integer = 0 To A1.Count - 1
            MW = Math.Max(MW, GR1.MeasureString(A1(SAY1), LB1.Font).Width)
        Next
        F1_LB01.Width = MW + 40
        F1_LB01.Height = Math.Min(A1.Count * GR1.MeasureString("A", LB1.Font).Height + 50, Me.Height)
        GR1.Dispose()
        BMP1.Dispose()

        Dim EKRANCB As Size = Screen.AllScreens(0).WorkingArea.Size
        ' Places the popup vertically centred on the cursor, with its left edge at the cursor.
        Dim KONUM1 As New Point(MousePosition.X, MousePosition.Y - F1_LB01.Height \ 2)

        F1_LB01.StartPosition = FormStartPosition.Manual
        F1_LB01.Location = KONUM1

        ' Clamps the popup to the primary screen's working area, first its height and then its
        ' bottom and right edges. A negative top is finally reset to 10.
        If F1_LB01.Height > EKRANCB.Height - 100 Then F1_LB01.Height = EKRANCB.Height
        If F1_LB01.Top + F1_LB01.Height > EKRANCB.Height Then
            F1_LB01.Top = EKRANCB.Height - F1_LB01.Height
        End If
        If F1_LB01.Left + F1_LB01.Width > EKRANCB.Width Then F1_LB01.Left = EKRANCB.Width - F1_LB01.Width


        If F1_LB01.Top < 0 Then F1_LB01.Top = 10

        AddHandler LB1.MouseUp, AddressOf LSTBX1_LB01_MouseUp
        AddHandler LB1.KeyDown, AddressOf LSTBX1_LB01_KeyDown
        AddHandler F1_LB01.Deactivate, AddressOf F1_LB01_Deactivate

        ' Binding the data source selects the first item. Clearing the selection afterwards keeps
        ' the -1 guards from running a command nobody picked.
        LB1.DataSource = A1.ToArray

        LB1.ClearSelected()
        F1_LB01.Show()
        F1_LB01.Select()

    End Sub
    ''' <summary>
    ''' Clicking anywhere else disposes the popup. The next right-click builds a new one.
    ''' </summary>
    Sub F1_LB01_Deactivate(sender As Form, e As EventArgs)
        F1_LB01.Dispose()

    End Sub

    ''' <summary>
    ''' The popup is disposed before the command runs, so the command works with it already gone.
    ''' </summary>
    Sub LSTBX1_LB01_MouseUp(sender As ListBox, e As EventArgs)
        If sender.SelectedIndex = -1 Then Exit Sub
        F1_LB01.Dispose()
        KOMUTÇALIŞTIR_LB01(sender)
    End Sub

    ''' <summary>
    ''' Escape closes the popup without running anything. Enter runs the selected item the same way
    ''' a mouse click does.
    ''' </summary>
    Sub LSTBX1_LB01_KeyDown(sender As ListBox, e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then F1_LB01.Dispose() : Exit Sub
        If sender.SelectedIndex = -1 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            F1_LB01.Dispose()
            KOMUTÇALIŞTIR_LB01(sender)
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Lets the grid fill the form, leaving 50 pixels on the right and 100 below. Both buttons are
    ''' centred at y = 20 with a 20-pixel gap, Cancel on the left. For a 400-wide form with 75-wide
    ''' buttons: (400 - 75 - 75 - 20) / 2 = 115, so Cancel sits at x = 115 and Enter at 115 + 75 +
    ''' 20 = 210.
    ''' </summary>
    Sub FRM_BULDEĞİŞTİR_FRM_Resize(sender As Object, e As EventArgs)
        FRM_BULDEĞİŞTİR_DGV.Size = New Size(FRM_BULDEĞİŞTİR_FRM.Width - FRM_BULDEĞİŞTİR_DGV.Left - 50, FRM_BULDEĞİŞTİR_FRM.Height - FRM_BULDEĞİŞTİR_DGV.Top - 100)
        Dim bosluk_btn_y1 As Integer = 20

        Dim bosluk_btn_yx As Integer = (FRM_BULDEĞİŞTİR_FRM.Width - FRM_BULDEĞİŞTİR_BTN_ENTER.Width - FRM_BULDEĞİŞTİR_BTN_CANCEL.Width - bosluk_btn_y1) / 2

        Dim konum_btn_cncl As New Point(CInt(bosluk_btn_yx), 20)
        FRM_BULDEĞİŞTİR_BTN_CANCEL.Location = konum_btn_cncl

        Dim konum_btn_enter As New Point(CInt(konum_btn_cncl.X + FRM_BULDEĞİŞTİR_BTN_ENTER.Width + bosluk_btn_y1), 20)

        FRM_BULDEĞİŞTİR_BTN_ENTER.Location = konum_btn_enter
    End Sub
    ''' <summary>
    ''' The sender's Text is read late-bound. The answer flag is set only when that text equals the
    ''' Enter button's text, but the form closes in every case.
    ''' </summary>
    Sub FRM_BULDEĞİŞTİR_BTN_ENTER_Click(sender As Object, e As EventArgs)
        If FRM_BULDEĞİŞTİR_BTN_ENTER.Text = sender.text Then
            FRM_BULDEĞİŞTİR_CEVAP = True
        End If
        FRM_BULDEĞİŞTİR_FRM.Close()

    End Sub

End Class
