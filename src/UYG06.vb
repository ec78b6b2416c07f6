' Draws a grid of crossing diagonal lines into a new bitmap shown in PictureBox1, clears that
' picture, and opens the KOD_GÖSTER_RTF form with a color-highlighted listing of drawing code. The
' drawing runs entirely inside Button2's handler, and the listing is assembled as one RTF string
' before being handed to the other form.
Imports System.Drawing
Imports System.Text
Public Class UYG06
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim RESIM As New Bitmap(600, 600)
        Using ÇİZ As Graphics = Graphics.FromImage(RESIM), KALEM As New Pen(Color.Black, 3)
        ' x1 takes 25 values from -600 to 600, and x2 lies 600 to its right, so every line falls
        ' at 45 degrees. For example, x1 = -300 draws (-300,0)-(300,600) and the mirrored
        ' (300,0)-(-300,600); parts outside the canvas are clipped.
        For x1 = -600 To 600 Step 50
            Dim x2 = x1 + 600
            ÇİZ.DrawLine(KALEM, x1, 0, x2, 600)
            ÇİZ.DrawLine(KALEM, x2, 0, x1, 600)
        Next
        End Using
        ' The new image is assigned before the old one is disposed, so the box never holds a
        ' disposed image.
        Dim ESKİ As Image = PictureBox1.Image
        PictureBox1.Image = RESIM
        If ESKİ IsNot Nothing Then ESKİ.Dispose()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        PictureBox1.Image = Nothing
    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim str As New StringBuilder
        ' The font and color tables define the codes used below: \cf1 blue for keywords, \cf4 teal
        ' for type names, \cf3 black for plain text and \highlight2 a white background.
        str.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        str.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;}")
        str.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 UYG06\cf3\par")
        str.AppendLine("\par")
        str.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        str.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (600, 600)\par")
        ' Non-ASCII letters in the identifier are written as RTF escapes with font switches,
        ' because the text is otherwise plain ANSI.
        str.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        str.AppendLine("  \cf1 For\cf3  x1 = -600 \cf1 To\cf3  600 \cf1 Step\cf3  50\par")
        str.AppendLine("   \cf1 Dim\cf3  x2 = x1 + 600\par")
        str.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), x1, 0, x2, 600)\par")
        str.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), x2, 0, x1, 600)\par")
        str.AppendLine("  \cf1 Next\cf3\par")
        str.AppendLine("  PictureBox1.Image = RESIM\par")
        str.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        str.AppendLine("\par")
        str.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        str.AppendLine("  PictureBox1.Image = \cf1 Nothing\cf3\par")
        str.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        str.AppendLine("\par")
        str.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        str.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        str.AppendLine("}")
        str.AppendLine("")
        ' The Rtf setter parses the whole string, so the braces opened above must balance.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = str.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
