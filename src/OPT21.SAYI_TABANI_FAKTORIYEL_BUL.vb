' Form handlers for several separate tools: one steps through tab-separated lines of bilgi.txt,
' two convert numbers between decimal and a chosen base, fractional part included, and two compute
' factorials up to 20. Each handler reads text boxes, checks the input, and writes to a text box
' or message box; the form's controls are the only state they share. Digits above 9 are written as
' letters, starting with A for 10, and the fractional digits are typed in a separate box.
Partial Public Class OPT21
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        Dim saydir As Integer = 0
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        FileOpen(1, "bilgi.txt", OpenMode.Input)
        Do While Not EOF(1)
            ' Each line's first three tab-separated fields overwrite the boxes, so only the last
            ' line read stays shown.
            Dim dizi() As String = Split(LineInput(1), vbTab)
            saydir += 1
            TextBox13.Text = dizi(0)
            TextBox14.Text = dizi(1)
            TextBox15.Text = dizi(2)
            ' Answering No stops early; FileClose still closes the file.
            If vbYes <> MsgBox("SATIR " & saydir & " OKUNDU ", vbYesNo, "DEVAM EDECEK MİSİNİZ?") Then Exit Do
        Loop
        FileClose()
    End Sub


    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        If Not IsNumeric(TextBox16.Text) Or Not IsNumeric(TextBox18.Text) Then Exit Sub
        Dim sayı As Long = TextBox16.Text
        Dim taban As Long = TextBox18.Text
        TextBox19.Text = ""
        TabControl1.Select()
        If TextBox17.Text.Length > 15 Then MsgBox("ONDALIK KISIM EN FAZLA 15 BASAMAKLI OLABİLİR!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ONDALIK KISIM " & TextBox17.Text.Length & " BASAMAK!") : Exit Sub
        If taban <= 1 Or taban > 200 Then MsgBox("SAYI TABANI YANLIŞ!", MsgBoxStyle.Critical) : Exit Sub
        Dim sonuç As New ArrayList
        Dim spt As String
        ' Digits come out least significant first: 255 in base 16 gives remainder 15 ("F") and
        ' quotient 15, and the step after the loop adds the last "F", so the reversed result is
        ' "FF".
        While sayı >= taban
            spt = sayı Mod taban

            For i = 10 To taban
                If spt = Trim(i) Then
                    ' Remainders from 10 upward become letters, Chr(55 + 10) being A.
                    spt = Chr(55 + i)
                End If
            Next
            sonuç.Add(spt)
            sayı \= taban
        End While
        spt = sayı
        For i = 10 To taban
            If spt = Trim(i) Then
                spt = Chr(55 + i)
            End If
        Next
        sonuç.Add(spt)
        Dim dizi() As Object = sonuç.ToArray
        Array.Reverse(dizi)
        TextBox19.Text = Join(dizi, "")

        Dim sayi As String = TextBox17.Text


        If sayi.Length < 1 Then Exit Sub
        ' The fraction digits are read as a decimal fraction, so "5" becomes 0.5.
        Dim dy As Decimal = sayi / (10 ^ (sayi.Length))
        Dim sonuc2 As New ArrayList
        Dim c As Integer = -1
        ' Each pass takes one digit of weight taban^c; 0.5 in base 2 gives 1 and leaves zero, so
        ' the output ends ",1". At most 23 digits are made.
        Do While dy > 0.0000000000000001 And c > -24
            Dim kuvvet As Decimal = taban ^ c
            Dim ints As Integer = Int(dy / kuvvet)
            dy -= ints * kuvvet
            If ints <= 9 Then sonuc2.Add(ints.ToString)
            If ints >= 10 Then sonuc2.Add(Chr(55 + ints))
            c -= 1
        Loop
        TextBox19.Text += "," & Join(sonuc2.ToArray, "")
    End Sub

    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        TextBox33.Text = ""
        TabControl1.Select()
        If TextBox31.Text.Length > 15 Then MsgBox("ONDALIK KISIM EN FAZLA 15 BASAMAKLI OLABİLİR!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ONDALIK KISIM " & TextBox31.Text.Length & " BASAMAK!") : Exit Sub

        ' Reversing puts the least significant digit first, at exponent 0: "1F" in base 16 becomes
        ' "F1", giving 15 + 1*16 = 31.
        Dim sayı As String = StrReverse(TextBox30.Text)
        If Not IsNumeric(TextBox32.Text) Then Exit Sub
        Dim taban As Long = TextBox32.Text
        Dim spt As Long
        Dim top As Long
        Dim us As Long
        For Each c In sayı
            If IsNumeric(c) Then
                spt = Val(c)
            Else
                ' Letters map back with A as 10; a digit not below the base stops with an error.
                spt = Asc(c) - 55
            End If
            If spt >= taban Then
                TextBox33.Text = ("SAYI TABANI YANLIŞ!")
                Exit Sub
            End If
            top += spt * (taban ^ us)
            us += 1
        Next
        TextBox33.Text = top

        Dim sayi As String = TextBox31.Text
        Dim dcml As Double = 0
        us = -1
        For Each c In sayi
            If IsNumeric(c) Then
                spt = Val(c)
            Else
                spt = Asc(c) - 55
            End If
            If spt >= taban Then
                TextBox33.Text = ("SAYI TABANI YANLIŞ!")
                Exit Sub
            End If
            dcml += spt * (taban ^ us)
            us -= 1
        Next

        ' The fraction is cut from the Double's text at a comma, so it appears only when the
        ' culture uses a comma as decimal separator.
        Dim kesir() As String = Split(dcml, ",")
        If kesir.Length > 1 Then
            TextBox33.Text = top & "," & kesir(1)
        End If
        TabControl1.Select()
    End Sub

    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        If Not IsNumeric(TextBox20.Text) Then Exit Sub
        Dim sayi As Integer = TextBox20.Text
        Dim sonuc As Long = 1
        ' 20! is the largest factorial that fits in a Long; inputs of 1 or less leave 1.
        If sayi > 20 Then
            TextBox21.Text = "SAYI EN FAZLA 20 OLABİLİR!"
            Exit Sub
        End If
        For i = 2 To sayi
            sonuc *= i
        Next
        TextBox21.Text = sonuc.ToString
    End Sub

    Function faktoriyel_bul(ByVal rakam As Integer) As Long
        If rakam <= 0 Then Return 1
        ' Any argument at or below 0 returns 1; each level multiplies as a Double, then converts
        ' back to Long on return.
        Dim b = CDbl(faktoriyel_bul(rakam - 1))
        Dim y = b * rakam
        Return y
    End Function

    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles Button23.Click
        If Not IsNumeric(TextBox20.Text) Then Exit Sub
        Dim sayi As Integer = TextBox20.Text
        If sayi > 20 Then
            MsgBox("SAYI EN FAZLA 20 OLABİLİR!")
            Exit Sub
        End If
        MsgBox(faktoriyel_bul(sayi))
    End Sub

End Class
