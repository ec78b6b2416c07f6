' A Windows Forms form whose button, text-box, mouse and timer handlers each run a separate small
' exercise and write the result into the form's own list boxes, text boxes or picture box. The
' exercises spell a number of up to three digits in Turkish words, list the primes and perfect
' squares up to 100, compute a geometric mean, factorials and an average, sort five fixed numbers
' in an array and in a Collection, draw shapes, list the Sundays between two dates, show a clock,
' keep a running total, split text at spaces and append a line to a file. The handlers share no
' variables, only controls. The clock's TextBox5 and TextBox6 change only while Button13 has left
' Timer1 enabled.
Option Explicit On
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Management
Partial Public Class OPT21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach handlers to these controls, for
    ''' example Button18_Click to Button18.Click.
    ''' </summary>
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KODGÖSTERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Val reads the leading number of the text, and the value is split into hundreds, tens and
    ''' ones digits, each used as an index into a word table. For 347, y=3, x=4 and z=7, which gives
    ''' "ÜÇYÜZ KIRKYEDİ". A value of 1000 or more, or a negative one, gives an index outside 0 to 9.
    ''' On Error Resume Next then skips the assignment, and the clearing step leaves TextBox2 empty.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        On Error Resume Next
        TextBox2.Text = ""
        Dim birler() As String = New String() {"", "BİR", "İKİ", "ÜÇ", "DÖRT", "BEŞ", "ALTI", "YEDİ", "SEKİZ", "DOKUZ"}
        Dim onlar() As String = New String() {"", "ON", "YİRMİ", "OTUZ", "KIRK", "ELLİ", "ALTMIŞ", "YETMİŞ", "SEKSEN", "DOKSAN"}
        Dim yuzler() As String = New String() {"", "YÜZ", "İKİYÜZ", "ÜÇYÜZ", "DÖRTYÜZ", "BEŞYÜZ", "ALTIYÜZ", "YEDİYÜZ", "SEKİZYÜZ", "DOKUZYÜZ"}
        Dim y, x, z As Integer
        y = Val(TextBox1.Text) \ 100
        x = (Val(TextBox1.Text) - y * 100) \ 10
        z = (Val(TextBox1.Text) - y * 100) - x * 10
        TextBox2.Text = yuzler(y) & " " & onlar(x) & birler(z)
    End Sub

    ''' <summary>
    ''' Lists 2 to 100 in ListBox1 and copies to ListBox2 each entry that no whole number from a-1
    ''' down to 2 divides. For a=2 the inner loop runs from 1 down to 2 and never executes, so 2
    ''' counts as prime. For 9 the loop stops at k=3.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        For i = 2 To 100

            ListBox1.Items.Add(i)
        Next
        Dim ilk As Integer
        ilk = ListBox1.Items.Count - 1
        For y = 0 To ilk
            Dim a As Double
            a = Val(ListBox1.Items.Item(y))
            Dim m As Integer
            m = 1
            Dim j As Double
            j = a - 1
            For k = j To 2 Step -1
                If a Mod k = 0 Then
                    m = 0
                    Exit For
                End If
            Next
            If m = 1 Then
                ListBox2.Items.Add(a)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A number is a perfect square when the square of its square root, truncated by Int, gives it
    ''' back. For 49 that is 7²=49, so 49 is kept. For 50 it is Int(7.07)=7 and 49≠50, so 50 is
    ''' dropped.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ListBox3.Items.Clear()
        ListBox4.Items.Clear()
        For i = 1 To 100
            ListBox3.Items.Add(i)

        Next

        Dim ilk As Integer
        ilk = ListBox3.Items.Count - 1
        For j = 0 To ilk
            Dim a As Double
            a = Val(ListBox3.Items.Item(j))
            Dim b As Integer
            b = 0
            Dim sqr As Double
            sqr = Int(Sqrt(a))
            If a - sqr ^ 2 = 0 Then b = 1

            If b = 1 Then
                ListBox4.Items.Add(a)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Multiplies the ten even numbers 2 to 20 into a Double and takes the 10th root, which is
    ''' their geometric mean. The product 3,715,891,200 is too large for Integer, and the result is
    ''' about 9.06.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ListBox5.Items.Clear()
        Dim i As Integer
        For i = 1 To 20
            If i Mod 2 = 0 Then

                ListBox5.Items.Add(i)
            End If

        Next
        Dim sonuc As Double, ilk As Integer
        sonuc = 1

        ilk = ListBox5.Items.Count - 1
        For k = 0 To ilk

            sonuc = sonuc * Val(ListBox5.Items.Item(k))

        Next
        TextBox3.Text = sonuc ^ (1 / ListBox5.Items.Count)
    End Sub

    ''' <summary>
    ''' Each odd number from 1 to 17 gets its own product loop. A Double holds 17! =
    ''' 355,687,428,096,000 exactly.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ListBox6.Items.Clear()


        Dim i As Integer
        For i = 1 To 18
            If i Mod 2 = 1 Then
                ListBox6.Items.Add(i)

            End If

        Next
        ListBox7.Items.Clear()
        Dim ilk As Integer
        ilk = ListBox6.Items.Count - 1
        For y = 0 To ilk
            Dim a As Integer
            a = Val(ListBox6.Items(y))
            Dim sonuc As Double
            sonuc = 1

            For x = 1 To a

                sonuc = sonuc * x
            Next
            ListBox7.Items.Add(sonuc)


        Next

    End Sub

    ''' <summary>
    ''' Position i is compared with every later position, and the two values are swapped whenever
    ''' the later one is smaller, so after pass i it holds the smallest remaining value. The last
    ''' position needs no pass of its own, hence UBound-1. The first pass turns {13,15,9,17,12} into
    ''' {9,15,13,17,12}, and the final order is 9,12,13,15,17.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim i, j, Dizi(), ilk, gecici As Integer

        Dizi = New Integer() {13, 15, 9, 17, 12}
        ilk = UBound(Dizi) - 1
        For i = 0 To ilk
            j = i + 1
            For k = j To UBound(Dizi)
                If Dizi(k) < Dizi(i) Then
                    gecici = Dizi(i)
                    Dizi(i) = Dizi(k)
                    Dizi(k) = gecici
                End If

            Next

        Next
        ListBox8.Items.Clear()
        For i = 0 To UBound(Dizi)
            ListBox8.Items.Add(Dizi(i))

        Next
    End Sub

    ''' <summary>
    ''' Collection indexes start at 1.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim i, j As Integer
        Dim Kolek As New Collection
        Kolek.Add(13)
        Kolek.Add(15)
        Kolek.Add(9)
        Kolek.Add(17)
        Kolek.Add(12)
        For i = 1 To Kolek.Count - 1


            For k = i + 1 To Kolek.Count

                If Kolek(k) < Kolek(i) Then

                    ' The smaller item is inserted before position i, which shifts the old copy
                    ' from k to k+1. Removing k+1 therefore deletes that copy and keeps Count at
                    ' 5. With i=1 and k=3, {13,15,9,17,12} becomes {9,13,15,17,12}.
                    Kolek.Add(Kolek(k), , i)

                    Kolek.Remove(k + 1)

                End If

            Next
        Next
        ListBox9.Items.Clear()
        For i = 1 To Kolek.Count

            ListBox9.Items.Add(Kolek.Item(i))

        Next

    End Sub

    ''' <summary>
    ''' Each term is 2^n+1, giving 2, 3, 5, 9, 17, 33, 65, 129 and 257. The next value, 513, ends
    ''' the loop before it is added.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        Dim sonSayi As Double
        sonSayi = 2
        ListBox10.Items.Clear()
        While sonSayi < 500
            ListBox10.Items.Add(sonSayi)

            sonSayi = (sonSayi * 2) - 1

        End While


    End Sub

    ''' <summary>
    ''' The Singles start at 0, so this is 2550 / 50 = 51, the mean of the even numbers up to 100.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim i As Integer
        Dim sayac As Single
        Dim toplam As Single
        For i = 1 To 100

            If i Mod 2 = 0 Then
                sayac = sayac + 1
                toplam = toplam + i
            End If
        Next
        TextBox4.Text = toplam / sayac
    End Sub

    ''' <summary>
    ''' Draws on a bitmap the size of the picture box. Using disposes the Graphics object, the pens
    ''' and the font when drawing ends. The shapes are a 160-pixel square, its inscribed circle and
    ''' both diagonals.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim pencere As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Using palet As Graphics = Graphics.FromImage(pencere), mavi As New Pen(Color.Blue, 8), kirmizi As New Pen(Color.Red, 8), yesil As New Pen(Color.Green, 3), yazi As New Font("Arial", 14)

            palet.DrawRectangle(mavi, 20, 20, 160, 160)
            palet.DrawEllipse(kirmizi, 20, 20, 160, 160)
            palet.DrawLine(yesil, 20, 20, 20 + 160, 20 + 160)
            palet.DrawLine(yesil, 20 + 160, 20, 20, 20 + 160)
            palet.DrawString("B.Ü.", yazi, Brushes.Black, 80, 50)
        End Using
        ' The old image is kept so it can be disposed only after the new bitmap replaces it, and
        ' the box is never left showing a disposed image.
        Dim eski As Image = PictureBox1.Image
        PictureBox1.Image = pencere
        If eski IsNot Nothing Then eski.Dispose()
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        ' Coordinates are in pixels, relative to the picture box's client area.
        Label13.Text = e.X & "/" & e.Y
    End Sub

    ''' <summary>
    ''' It has no Handles clause, so this file attaches it to no event.
    ''' </summary>
    Private Sub Label14_Click(sender As Object, e As EventArgs)
        PictureBox1.Image = Nothing
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        PictureBox1.Image = Nothing
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim tarih1, tarih2 As Date
        ' The InputBox text is converted to Date using the current culture. Cancel, which returns
        ' the empty string, or text that cannot be converted ends the handler.
        Dim giris1 As String = InputBox("İLK TARİHİ GİRİNİZ", "UYARI", "1/1/" & Today.Year)
        If Not IsDate(giris1) Then Exit Sub
        ' Both defaults are built as day/month/year text, so how they convert depends on the
        ' current culture's date order.
        Dim giris2 As String = InputBox("SON TARİHİ GİRİNİZ", "UYARI", "31/12/" & Today.Year)
        If Not IsDate(giris2) Then Exit Sub
        tarih1 = giris1 : tarih2 = giris2
        ListBox11.Items.Clear()
        ' Steps one day at a time and keeps the days that Weekday reports as 1, which is Sunday
        ' when Sunday is the first day. If the first date is later than the second, the list stays
        ' empty.
        While tarih1 <= tarih2
            If Weekday(tarih1, FirstDayOfWeek.Sunday) = 1 Then
                ListBox11.Items.Add(tarih1 & "----" & Format(tarih1, "dddd"))
            End If
            tarih1 = DateAdd(DateInterval.Day, 1, tarih1)
        End While
    End Sub

    ''' <summary>
    ''' Each click toggles the timer. Stopping it also clears both clock boxes, which no further
    ''' tick will refill.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Select Case Timer1.Enabled
            Case False
                Timer1.Enabled = True

            Case True

                Timer1.Enabled = False
                TextBox5.Text = ""
                TextBox6.Text = ""

        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        TextBox5.Text = Today & " " & Format(Today, "dddd")
        ' "hh" is a 12-hour clock with no AM/PM mark, so 13:05:09 shows as 01:05:09.
        TextBox6.Text = Format(Now, "hh:mm:ss")
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        TextBox7.Text = ""
        TextBox8.Text = ""
        ListBox12.Items.Clear()
        ' Moves focus to TextBox7 so typing can start right away.
        TextBox7.Select()
    End Sub

    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyDown
        ' Or evaluates both sides, and the handler goes on only for Enter with numeric text.
        ' Entering 5 and then 2.5 shows a total of 7.5.
        If e.KeyCode <> Keys.Return Or Not IsNumeric(TextBox7.Text) Then Exit Sub
        ListBox12.Items.Add(TextBox7.Text)
        Dim toplam As Double
        For Each r In ListBox12.Items
            ' Entries are stored as text and converted as they are summed; text that is not a number
            ' is not added. The whole list is summed again on each Enter.
            toplam += r
        Next
        TextBox8.Text = toplam
        ' Clears the box for the next number.
        TextBox7.Text = ""
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim kumele() As String, kume As String
        kume = TextBox9.Text
        ' Split breaks the text at each single space. Two spaces in a row give an empty item, and
        ' an empty text box gives one empty item.
        kumele = Split(kume, " ")
        ListBox13.Items.Clear()
        For Each m In kumele
            ListBox13.Items.Add(m)
        Next
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' Opens bilgi.txt, relative to the current directory, for appending as file number 1, and
        ' creates it if it does not exist. The three fields are written as one tab-separated line.
        ' FileClose with no arguments closes every file opened with FileOpen.
        FileOpen(1, "bilgi.txt", OpenMode.Append)
        PrintLine(1, TextBox10.Text & vbTab & TextBox11.Text & vbTab & TextBox12.Text)
        FileClose()


    End Sub

End Class
