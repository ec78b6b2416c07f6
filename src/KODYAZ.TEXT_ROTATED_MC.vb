' Builds the VB source text of a Sub that draws a string rotated about a chosen point, then puts
' that text on the clipboard and returns it. Nothing is drawn here; the generated Sub is meant to
' be pasted and compiled elsewhere.
Imports System.Text
Imports MySql.Data.MySqlClient
Imports VBNET.Funksiyonlar2
Imports VBNET.Funksiyonlar3
Imports System.Data.Common

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    Public Function TEXT_ROTATED_MC() As String
        Dim ST As New Text.StringBuilder
        ST.AppendLine("Sub TEXT_ROTATED_MC(CIZ As Graphics, _")
        ST.AppendLine("Optional PB As PictureBox = Nothing,")
        ST.AppendLine("Optional METIN As String = ""VBNET"", _")
        ST.AppendLine("Optional ACI As Double = 0, _")
        ST.AppendLine("Optional X1 As Integer = 0, Optional Y1 As Integer = 0, _")
        ST.AppendLine("Optional MC As String = ""MC"", _")
        ST.AppendLine("Optional FONTADI As String = ""ARIAL"", _")
        ST.AppendLine("Optional FONTSIZE As Single = 12, _")
        ST.AppendLine("Optional RENK As Brush = Nothing, _")
        ST.AppendLine("Optional FONT_STYLE As FontStyle = FontStyle.Regular, _")
        ST.AppendLine("Optional ACI2 As Integer = 0, _")
        ST.AppendLine("Optional DX As Integer = 0, _")
        ST.AppendLine("Optional DY As Integer = 0)")
        ST.AppendLine("REM ***WRITTEN BY ALEX MORGAN***11/9/2022***")
        ST.AppendLine("Dim FORMAT As New StringFormat")
        ' The first letter of MC sets the vertical alignment (M, T or B) and the second sets the
        ' horizontal one (C, L or R), so "TL" anchors the text's top-left corner at the origin.
        ' Any other letter leaves that StringFormat setting at its default.
        ST.AppendLine("If Mid(MC, 1, 1) = ""M"" Then FORMAT.LineAlignment = StringAlignment.Center")
        ST.AppendLine("If Mid(MC, 1, 1) = ""T"" Then FORMAT.LineAlignment = StringAlignment.Near")
        ST.AppendLine("If Mid(MC, 1, 1) = ""B"" Then FORMAT.LineAlignment = StringAlignment.Far")
        ST.AppendLine("If Mid(MC, 2, 1) = ""C"" Then FORMAT.Alignment = StringAlignment.Center")
        ST.AppendLine("If Mid(MC, 2, 1) = ""L"" Then FORMAT.Alignment = StringAlignment.Near")
        ST.AppendLine("If Mid(MC, 2, 1) = ""R"" Then FORMAT.Alignment = StringAlignment.Far")
        ST.AppendLine("")
        ST.AppendLine("REM *** BY ALEX MORGAN (18/08/2022)***")
        ST.AppendLine("If RENK Is Nothing Then RENK = Brushes.Black")
        ST.AppendLine("")
        ' The generated Sub saves the graphics state and clears its transform before drawing, then
        ' restores the state at the end, so the caller's transform is unchanged afterwards.
        ST.AppendLine("Dim GR = CIZ.Save")
        ST.AppendLine("CIZ.ResetTransform()")
        ST.AppendLine("Dim ACI0, ACI1, R, X11, Y11 As Double")
        ST.AppendLine("")
        ST.AppendLine("R = Math.Sqrt(X1 ^ 2 + Y1 ^ 2)")
        ST.AppendLine("If X1 = 0 Then ACI0 = 180 Else")
        ST.AppendLine("ACI0 = FN_ANGLE_DEG_P1_P2(X1, Y1, 0, 0)")
        ST.AppendLine("")
        ST.AppendLine("ACI1 = (ACI0 - ACI2)")
        ST.AppendLine("")
        ST.AppendLine("X11 = R * Math.Cos(Math.PI / 180 * ACI1)")
        ST.AppendLine("Y11 = R * Math.Sin(Math.PI / 180 * ACI1)")
        ' Only when both ACI2 and X1 are nonzero is the offset replaced by the negated rotated
        ' point; its distance R from the origin stays the same.
        ST.AppendLine("If ACI2 <> 0 And X1 <> 0 Then")
        ST.AppendLine("X1 = -X11")
        ST.AppendLine("Y1 = -Y11")
        ST.AppendLine("End If")
        ' With a PictureBox the origin is its centre and Y points up. For a 200x100 box with
        ' X1=10, Y1=5 and zero DX/DY, the translation is (110, 45).
        ST.AppendLine("CIZ.TranslateTransform((If(PB Is Nothing, 0, PB.Width \ 2) + X1 + DX), (If(PB Is Nothing, 0, PB.Height \ 2) - DY - Y1) + 0)")
        ' The angle is negated so that a positive ACI turns the text counterclockwise on screen.
        ST.AppendLine("CIZ.RotateTransform(-ACI + ACI2)")
        ST.AppendLine("Using FNT As New Font(FONTADI, FONTSIZE, FONT_STYLE)")
        ST.AppendLine("CIZ.DrawString(METIN, FNT, RENK, 0, 0, FORMAT)")
        ST.AppendLine("End Using")
        ST.AppendLine("FORMAT.Dispose()")
        ST.AppendLine("CIZ.Restore(GR)")
        ST.AppendLine("End Sub")
        Clipboard.SetText(ST.ToString)
        Return ST.ToString
    End Function


End Class
