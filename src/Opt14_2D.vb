''' <summary>
''' Solves the quadratic equation Ax² + Bx + C = 0 from three text boxes on a form, showing the
''' discriminant, a message label and up to two roots in three more boxes. Two buttons run the same
''' computation, one with Select Case and one with If/ElseIf, so they give the same output for the
''' same input. A right-click menu is rebuilt on each right-click and only writes sample coefficient
''' sets into the boxes or clears them. Two menu items save the six boxes to a text file and load
''' them back, and both use one registry value that remembers the last folder either dialog used. A
''' third button passes a colored RTF code listing to the KOD_GÖSTER_RTF form for display.
''' </summary>
Public Class Opt14_2D

    ''' <summary>
    ''' Reads A, B and C, computes the discriminant B² − 4AC and picks one of three outcomes by its
    ''' sign. Every branch writes the discriminant to TextBox4 and a message to Label1, and sets
    ''' both root boxes, blanking any it does not use so that no root from an earlier run stays on
    ''' screen.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim A, B, C, DELTA, X1, X2 As Single
        ' Option Strict is off here, so each box is converted from text to Single implicitly; with
        ' an empty or non-numeric box nothing is shown.
        If Not IsNumeric(TextBox1.Text) Or Not IsNumeric(TextBox2.Text) Or Not IsNumeric(TextBox3.Text) Then Exit Sub
        A = TextBox1.Text : B = TextBox2.Text : C = TextBox3.Text
        ' B ^ 2 is computed as a Double, and the whole result is narrowed back to Single on
        ' assignment. With A=3, B=5, C=2 the result is 25 − 24 = 1.
        DELTA = B ^ 2 - 4 * A * C

        ' The comparisons are exact on the Single value, so the zero case is taken only when the
        ' discriminant is exactly 0, as with A=2, B=4, C=2, where 16 − 16 = 0.
        Select Case DELTA
            Case Is < 0
                ' Me.Refresh after each assignment repaints the form right away instead of waiting
                ' until the handler returns.
                TextBox4.Text = DELTA : Me.Refresh()
                Label1.Text = "HİÇ KÖK YOKTUR" : Me.Refresh()
                TextBox5.Text = "" : Me.Refresh()
                TextBox6.Text = "" : Me.Refresh()
            Case Is = 0
                TextBox4.Text = DELTA
                Label1.Text = "TEK KÖK VARDIR" : Me.Refresh()
                ' The double root is −B/(2A). For 2, 4, 2 this is −4/4 = −1.
                X1 = -B / (2 * A)
                TextBox5.Text = X1 : Me.Refresh()
                TextBox6.Text = "" : Me.Refresh()
            Case Is > 0
                TextBox4.Text = DELTA : Me.Refresh()
                Label1.Text = "İKİ KÖK VARDIR" : Me.Refresh()
                ' Math.Sqrt works on Double, so DELTA is widened and each quotient is narrowed
                ' back to Single. For 3, 5, 2 this gives X1 = (−5 − 1)/6 = −1 and X2 = (−5 + 1)/6
                ' ≈ −0.6667. X1 is the root with the minus sign, which is the smaller root only
                ' when A is positive.
                X1 = (-B - Math.Sqrt(DELTA)) / (2 * A)
                X2 = (-B + Math.Sqrt(DELTA)) / (2 * A)
                TextBox5.Text = X1 : Me.Refresh()
                TextBox6.Text = X2 : Me.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same input check, formula and outputs as Button1_Click, written with If/ElseIf
    ''' instead. A change to the formula or to the messages has to be made in both handlers to keep
    ''' them matching.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim A, B, C, DELTA, X1, X2 As Single
        If Not IsNumeric(TextBox1.Text) Or Not IsNumeric(TextBox2.Text) Or Not IsNumeric(TextBox3.Text) Then Exit Sub
        A = TextBox1.Text : B = TextBox2.Text : C = TextBox3.Text
        DELTA = B ^ 2 - 4 * A * C

        If DELTA < 0 Then
            TextBox4.Text = DELTA : Me.Refresh()
            Label1.Text = "HİÇ KÖK YOKTUR" : Me.Refresh()
            TextBox5.Text = "" : Me.Refresh()
            TextBox6.Text = "" : Me.Refresh()
        ElseIf DELTA = 0 Then
            TextBox4.Text = DELTA : Me.Refresh()
            Label1.Text = "TEK KÖK VARDIR" : Me.Refresh()
            X1 = -B / (2 * A)
            TextBox5.Text = X1 : Me.Refresh()
            TextBox6.Text = "" : Me.Refresh()
        ElseIf DELTA > 0 Then
            TextBox4.Text = DELTA : Me.Refresh()
            Label1.Text = "İKİ KÖK VARDIR" : Me.Refresh()
            X1 = (-B - Math.Sqrt(DELTA)) / (2 * A)
            X2 = (-B + Math.Sqrt(DELTA)) / (2 * A)
            TextBox5.Text = X1 : Me.Refresh()
            TextBox6.Text = X2 : Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' On a right mouse press on the form's own surface, rebuilds ContextMenuStrip1 from scratch
    ''' and shows it. Items.Clear runs first so that repeated right-clicks do not pile up duplicate
    ''' items and handlers.
    ''' </summary>
    Private Sub Opt14_2D_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("DELTA<0")
            ' Items.Count − 1 points at the item just added, so each handler attaches to its own
            ' entry. The parameterless subs are accepted as Click handlers through VB's relaxed
            ' delegate conversion.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DELTA_SIFIRDAN_KÜÇÜK
            ContextMenuStrip1.Items.Add("DELTA=0")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DELTA_SIFIRDAN_EŞİT
            ContextMenuStrip1.Items.Add("DELTA>0")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DELTA_SIFIRDAN_BÜYÜK
            ContextMenuStrip1.Items.Add("DEĞERLERİ_TEMİZLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DEĞERLERİ_TEMİZLE
            ' Control.MousePosition is in screen coordinates, which is what this Show overload
            ' expects, so the menu opens at the cursor.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Sample inputs with a negative discriminant: 5² − 4·8·2 = 25 − 64 = −39. The numbers become
    ''' box text by implicit conversion.
    ''' </summary>
    Sub DELTA_SIFIRDAN_KÜÇÜK()
        TextBox1.Text = 8
        TextBox2.Text = 5
        TextBox3.Text = 2
    End Sub
    ''' <summary>
    ''' Sample inputs whose discriminant is exactly 0 (16 − 16), giving the single root −1.
    ''' </summary>
    Sub DELTA_SIFIRDAN_EŞİT()
        TextBox1.Text = 2
        TextBox2.Text = 4
        TextBox3.Text = 2
    End Sub
    ''' <summary>
    ''' Sample inputs whose discriminant is 1, giving the roots −1 and about −0.6667.
    ''' </summary>
    Sub DELTA_SIFIRDAN_BÜYÜK()
        TextBox1.Text = 3
        TextBox2.Text = 5
        TextBox3.Text = 2
    End Sub
    ''' <summary>
    ''' Empties all six boxes and the message label. The open handler calls it before it fills the
    ''' boxes from a file.
    ''' </summary>
    Private Sub DEĞERLERİ_TEMİZLE()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        Label1.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the six boxes to a file the user picks, one per line in the order inputs,
    ''' discriminant, roots, then opens that file's folder in Explorer. Cancelling the dialog leaves
    ''' both the file and the stored folder untouched.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        'HESAPLANAN BİLGİLERİN DOSYAYA YAZILMASI
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue(
           "HKEY_CURRENT_USER\SOFTWARE\VBNET", "SaveFileDialog1.FileName", Application.StartupPath & "\")
        ' The first filter pair shows *.TXT files, and it is the one selected when the dialog
        ' opens.
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "DOSYA.TXT"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Only the folder part is stored, under the same value name the open handler reads, so
        ' whichever dialog was used last sets the starting folder of the next one. When the value
        ' is absent, the startup folder is offered instead.
        My.Computer.Registry.SetValue(
         "HKEY_CURRENT_USER\SOFTWARE\VBNET", "SaveFileDialog1.FileName", IO.Path.GetDirectoryName(SaveFileDialog1.FileName))

        ' The six values are collected in the same order that the open handler assigns them back
        ' to the boxes, so a saved file reloads into the same places.
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine(TextBox1.Text)
        SB.AppendLine(TextBox2.Text)
        SB.AppendLine(TextBox3.Text)
        SB.AppendLine(TextBox4.Text)
        SB.AppendLine(TextBox5.Text)
        SB.AppendLine(TextBox6.Text)
        ' File number 1 is opened for output, which creates the file or overwrites it. PrintLine
        ' adds its own line break after text that already ends in one, so the file ends with an
        ' empty line. The reader uses only the first six lines.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        PrintLine(1, SB.ToString)
        ' FileClose with no argument closes every file opened through FileOpen, including number
        ' 1.
        FileClose()
        'DİZİNE GÖZ ATMA
        Shell("EXPLORER """ & IO.Path.GetDirectoryName(SaveFileDialog1.FileName) & """", AppWinStyle.MaximizedFocus)

    End Sub

    ''' <summary>
    ''' Loads up to six lines from a chosen file into the six boxes in save order. The discriminant,
    ''' message and roots are not recomputed, and Label1 stays empty after the clear.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        'DOSYADAKİ BİLGİLERİN METİN KUTULARINA YAZILMASI
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue(
           "HKEY_CURRENT_USER\SOFTWARE\VBNET", "SaveFileDialog1.FileName", Application.StartupPath & "\")
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "DOSYA.TXT"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.Registry.SetValue(
         "HKEY_CURRENT_USER\SOFTWARE\VBNET", "SaveFileDialog1.FileName", IO.Path.GetDirectoryName(OpenFileDialog1.FileName))

        ' Boxes are cleared first. A file with fewer than six lines fills the earlier boxes and
        ' leaves the rest empty.
        DEĞERLERİ_TEMİZLE()
        ' The ArrayList grows to hold however many lines the file has.
        Dim A1 As New ArrayList
        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        ' EOF is checked before each read, so an empty file adds no items. LineInput returns each
        ' line without its line break.
        Do While Not EOF(1)
            A1.Add(LineInput(1))
        Loop
        FileClose()
        ' Padding to six items makes sure indexes 0 to 5 exist, so the Item lookups below cannot
        ' go out of range. Lines past the sixth are read but never shown.
        Do While A1.Count < 6
            A1.Add("")
        Loop
        TextBox1.Text = A1.Item(0)
        TextBox2.Text = A1.Item(1)
        TextBox3.Text = A1.Item(2)
        TextBox4.Text = A1.Item(3)
        TextBox5.Text = A1.Item(4)
        TextBox6.Text = A1.Item(5)

    End Sub

    ''' <summary>
    ''' Shows a syntax-colored code listing, held as an RTF string, in the KOD_GÖSTER_RTF form. Its
    ''' properties are set on the default instance before Show, so they are already in place when
    ''' the form appears.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The string is RTF markup: font and color tables followed by the listing text. The
        ' doubled quotes are VB's way of writing a quote character inside a string literal.
        Dim RTF As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 Opt14_2D\cf3\par  \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par   \cf1 Dim\cf3  A, B, C, DELTA, X1, X2 \cf1 As\cf3  \cf1 Single\cf3\par   A = TextBox1.Text : B = TextBox2.Text : C = TextBox3.Text\par   DELTA = B ^ 2 - 4 * A * C\par \par   \cf1 Select\cf3  \cf1 Case\cf3  DELTA\par    \cf1 Case\cf3  \cf1 Is\cf3  < 0\par     TextBox4.Text = DELTA : \cf1 Me\cf3 .Refresh()\par     Label1.Text = \cf5 ""H\f1\u304?\f2\'c7\f0  K\f2\'d6\f0 K YOKTUR""\cf3  : \cf1 Me\cf3 .Refresh()\par     TextBox5.Text = \cf5 """"\cf3  : \cf1 Me\cf3 .Refresh()\par     TextBox6.Text = \cf5 """"\cf3  : \cf1 Me\cf3 .Refresh()\par    \cf1 Case\cf3  \cf1 Is\cf3  = 0\par     TextBox4.Text = DELTA\par     Label1.Text = \cf5 ""TEK K\f2\'d6\f0 K VARDIR""\cf3  : \cf1 Me\cf3 .Refresh()\par     X1 = -B / (2 * A)\par     TextBox5.Text = X1 : \cf1 Me\cf3 .Refresh()\par     TextBox6.Text = \cf5 """"\cf3  : \cf1 Me\cf3 .Refresh()\par    \cf1 Case\cf3  \cf1 Is\cf3  > 0\par     TextBox4.Text = DELTA : \cf1 Me\cf3 .Refresh()\par     Label1.Text = \cf5 ""\f1\u304?\f0 K\f1\u304?\f0  K\f2\'d6\f0 K VARDIR""\cf3  : \cf1 Me\cf3 .Refresh()\par     X1 = (-B - \cf4 Math\cf3 .Sqrt(DELTA)) / (2 * A)\par     X2 = (-B + \cf4 Math\cf3 .Sqrt(DELTA)) / (2 * A)\par     TextBox5.Text = X1 : \cf1 Me\cf3 .Refresh()\par     TextBox6.Text = X2 : \cf1 Me\cf3 .Refresh()\par   \cf1 End\cf3  \cf1 Select\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par   \cf1 Dim\cf3  A, B, C, DELTA, X1, X2 \cf1 As\cf3  \cf1 Single\cf3\par   A = TextBox1.Text : B = TextBox2.Text : C = TextBox3.Text\par   DELTA = B ^ 2 - 4 * A * C\par \par   \cf1 If\cf3  DELTA < 0 \cf1 Then\cf3\par    TextBox4.Text = DELTA : \cf1 Me\cf3 .Refresh()\par    Label1.Text = \cf5 ""H\f1\u304?\f2\'c7\f0  K\f2\'d6\f0 K YOKTUR""\cf3  : \cf1 Me\cf3 .Refresh()\par    TextBox5.Text = \cf5 """"\cf3  : \cf1 Me\cf3 .Refresh()\par    TextBox6.Text = \cf5 """"\cf3  : \cf1 Me\cf3 .Refresh()\par   \cf1 ElseIf\cf3  DELTA = 0 \cf1 Then\cf3\par    TextBox4.Text = DELTA : \cf1 Me\cf3 .Refresh()\par    Label1.Text = \cf5 ""TEK K\f2\'d6\f0 K VARDIR""\cf3  : \cf1 Me\cf3 .Refresh()\par    X1 = -B / (2 * A)\par    TextBox5.Text = X1 : \cf1 Me\cf3 .Refresh()\par    TextBox6.Text = \cf5 """"\cf3  : \cf1 Me\cf3 .Refresh()\par   \cf1 ElseIf\cf3  DELTA > 0 \cf1 Then\cf3\par    TextBox4.Text = DELTA : \cf1 Me\cf3 .Refresh()\par    Label1.Text = \cf5 ""\f1\u304?\f0 K\f1\u304?\f0  K\f2\'d6\f0 K VARDIR""\cf3  : \cf1 Me\cf3 .Refresh()\par    X1 = (-B - \cf4 Math\cf3 .Sqrt(DELTA)) / (2 * A)\par    X2 = (-B + \cf4 Math\cf3 .Sqrt(DELTA)) / (2 * A)\par    TextBox5.Text = X1 : \cf1 Me\cf3 .Refresh()\par    TextBox6.Text = X2 : \cf1 Me\cf3 .Refresh()\par   \cf1 End\cf3  \cf1 If\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Opt14_2D_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .MouseDown\par   \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par    ContextMenuStrip1.Items.Clear()\par    ContextMenuStrip1.Items.Add(\cf5 ""DELTA<0""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DELTA_SIFIRDAN_K\f2\'dc\'c7\'dc\f0 K\par    ContextMenuStrip1.Items.Add(\cf5 ""DELTA=0""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DELTA_SIFIRDAN_E\f1\'aa\u304?\f0 T\par    ContextMenuStrip1.Items.Add(\cf5 ""DELTA>0""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DELTA_SIFIRDAN_B\f2\'dc\f0 Y\f2\'dc\f0 K\par    ContextMenuStrip1.Items.Add(\cf5 ""DE\f1\u286?\f0 ERLER\f1\u304?\f0 _TEM\f1\u304?\f0 ZLE""\cf3 )\par    \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DE\f1\u286?\f0 ERLER\f1\u304?\f0 _TEM\f1\u304?\f0 ZLE\par    ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par   \cf1 End\cf3  \cf1 If\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par  \cf1 Sub\cf3  DELTA_SIFIRDAN_K\f2\'dc\'c7\'dc\f0 K()\par   TextBox1.Text = 8\par   TextBox2.Text = 5\par   TextBox3.Text = 2\par  \cf1 End\cf3  \cf1 Sub\cf3\par  \cf1 Sub\cf3  DELTA_SIFIRDAN_E\f1\'aa\u304?\f0 T()\par   TextBox1.Text = 2\par   TextBox2.Text = 4\par   TextBox3.Text = 2\par  \cf1 End\cf3  \cf1 Sub\cf3\par  \cf1 Sub\cf3  DELTA_SIFIRDAN_B\f2\'dc\f0 Y\f2\'dc\f0 K()\par   TextBox1.Text = 3\par   TextBox2.Text = 5\par   TextBox3.Text = 2\par  \cf1 End\cf3  \cf1 Sub\cf3\par  \cf1 Private\cf3  \cf1 Sub\cf3  DE\f1\u286?\f0 ERLER\f1\u304?\f0 _TEM\f1\u304?\f0 ZLE()\par   TextBox1.Clear()\par   TextBox2.Clear()\par   TextBox3.Clear()\par   TextBox4.Clear()\par   TextBox5.Clear()\par   TextBox6.Clear()\par   Label1.Text = \cf5 """"\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par   \cf6 REM HESAPLANAN B\f1\u304?\f0 LG\f1\u304?\f0 LER\f1\u304?\f0 N DOSYAYA YAZILMASI\cf3\par   SaveFileDialog1.InitialDirectory = \cf1 My\cf3 .Computer.Registry.GetValue( _\par      \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET""\cf3 , \cf5 ""SaveFileDialog1.FileName""\cf3 , \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 )\par   SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par   SaveFileDialog1.FileName = \cf5 ""DOSYA.TXT""\cf3\par   \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par   \cf1 My\cf3 .Computer.Registry.SetValue( _\par    \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET""\cf3 , \cf5 ""SaveFileDialog1.FileName""\cf3 , IO.\cf4 Path\cf3 .GetDirectoryName(SaveFileDialog1.FileName))\par \par   \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par   SB.AppendLine(TextBox1.Text)\par   SB.AppendLine(TextBox2.Text)\par   SB.AppendLine(TextBox3.Text)\par   SB.AppendLine(TextBox4.Text)\par   SB.AppendLine(TextBox5.Text)\par   SB.AppendLine(TextBox6.Text)\par   FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output)\par   PrintLine(1, SB.ToString)\par   FileClose()\par   \cf6 REM D\f1\u304?\f0 Z\f1\u304?\f0 NE G\f2\'d6\f0 Z ATMA\cf3\par   Shell(\cf5 ""EXPLORER ""\cf3  & IO.\cf4 Path\cf3 .GetDirectoryName(SaveFileDialog1.FileName), \cf4 AppWinStyle\cf3 .MaximizedFocus)\par \par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  A\f2\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f2\'c7\f0 ToolStripMenuItem.Click\par   \cf6 REM DOSYADAK\f1\u304?\f0  B\f1\u304?\f0 LG\f1\u304?\f0 LER\f1\u304?\f0  MET\f1\u304?\f0 N KUTULARINA YAZILMASI\cf3\par   OpenFileDialog1.InitialDirectory = \cf1 My\cf3 .Computer.Registry.GetValue( _\par      \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET""\cf3 , \cf5 ""SaveFileDialog1.FileName""\cf3 , \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 )\par   OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par   OpenFileDialog1.FileName = \cf5 ""DOSYA.TXT""\cf3\par   \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par   \cf1 My\cf3 .Computer.Registry.SetValue( _\par    \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET""\cf3 , \cf5 ""SaveFileDialog1.FileName""\cf3 , IO.\cf4 Path\cf3 .GetDirectoryName(OpenFileDialog1.FileName))\par \par   DE\f1\u286?\f0 ERLER\f1\u304?\f0 _TEM\f1\u304?\f0 ZLE()\par   \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par   FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par   \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par    A1.Add(LineInput(1))\par   \cf1 Loop\cf3\par   FileClose()\par   TextBox1.Text = A1(0)\par   TextBox2.Text = A1(1)\par   TextBox3.Text = A1(2)\par   TextBox4.Text = A1(3)\par   TextBox5.Text = A1(4)\par   TextBox6.Text = A1(5)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f3\fs29\par }"
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = RTF
        ' Shows the listing at 1.7 times its normal size.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "DOSYA KAYDET VE AÇ.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
