' Builds the context menus for Button33 and generates Visual Basic source text for a routine that
' draws rotated text. A left mouse press fills ContextMenuStrip1 with three list entries and shows
' it at the cursor. A right press, allowed only when LSP_SIFRE equals "TLSP", rebuilds the same
' strip with a long flat list plus three cascading submenus, each item wired to a handler on the
' form. TEXT_ROTATED_BL is one of those handlers: it assembles the source of a Sub that draws a
' string at a point with alignment, rotation and offsets, copies it to the clipboard and returns
' it. Both menus share ContextMenuStrip1, so each branch clears it before adding items.
Imports System.Text
Imports System.Threading.Thread
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every mouse press over Button33. A left press never enters the right-button branch,
    ''' but it still reaches the LSP_SIFRE check below before the method returns.
    ''' </summary>
    Private Sub Button33_MouseDown(sender As Object, e As MouseEventArgs) Handles Button33.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Only the left branch sets the font. The right-click menu keeps whatever font was
            ' last assigned, for example Me.Font from an earlier left press.
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("LİST_OF_POINT_RESİM (X,Y)")
            ' Items.Count - 1 is the index of the item just added, so each handler attaches to its
            ' own entry. VB's relaxed delegate conversion lets a method without the sender and e
            ' parameters serve as a Click handler. TEXT_ROTATED_BL is one such method, and its
            ' return value is discarded when it is called this way.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LİST_OF_POINT_RESİM

            ContextMenuStrip1.Items.Add("LİST_OF_DOUBLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LİST_OF_DOUBLE

            ContextMenuStrip1.Items.Add("LİST_OF_STRING")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LİST_OF_STRING

            ' MousePosition is in screen coordinates, which this Show overload expects, so the
            ' menu opens at the cursor rather than relative to the button.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

        ' Everything below runs only when LSP_SIFRE holds exactly "TLSP". Otherwise a right press
        ' does nothing, and a left press simply ends here after its menu is already shown.
        If LSP_SIFRE <> "TLSP" Then Exit Sub
        '----------------------SAĞ TIKLAMA MENÜSÜ--------------------------------------------------------
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Clearing drops the left-click entries and the items from any earlier right press.
            ' Without this, each press would append another full set of entries to the strip, and
            ' the menu would show duplicates.
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("LSP_TEXT NO")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TEXT_NO

            ContextMenuStrip1.Items.Add("LSP_TEXT (X, Y)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TEXT_XY

            ContextMenuStrip1.Items.Add("LSP_TEXT (XN YN)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TEXT_XNYN

            ContextMenuStrip1.Items.Add("LSP_TEXT P(X, Y)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TEXT_PXY

            ContextMenuStrip1.Items.Add("LSP_TEXT PN(X, Y)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TEXT_PNXY

            ContextMenuStrip1.Items.Add("Absolute Kartezyen Koordinat Sistemi (X , Y)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Absolute_Kartezyen_Koordinat_Sistemi

            ContextMenuStrip1.Items.Add("Absolute Polar Koordinat Sistemi  (BOY<AÇI) ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Absolute_Polar_Koordinat_Sistemi

            ContextMenuStrip1.Items.Add("Relative Polar Koordinat Sistemi  (@BOY<AÇI)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Relative_Polar_Koordinat_Sistemi

            ContextMenuStrip1.Items.Add("Relative Kartezyen Koordinat Sistemi  (@X , Y)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Relative_Kartezyen_Koordinat_Sistemi

            ' In ToolStrip text a single & marks a mnemonic, so && is needed to show a literal
            ' ampersand. The entry reads "MT1 (MT1&RECT)".
            ContextMenuStrip1.Items.Add("MT1 (MT1&&RECT)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf MT1_RECT

            ContextMenuStrip1.Items.Add("MT2 (MT2&&RECT)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf MT2_RECT

            ContextMenuStrip1.Items.Add("MTC (CIRCLE)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf MTC

            ContextMenuStrip1.Items.Add("MTR (RECTANG)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf MTR

            ContextMenuStrip1.Items.Add("MTRC (RECTANG-CIRCLE)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf MTRC

            ContextMenuStrip1.Items.Add("txt2mtxt")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf txt2mtxt


            ContextMenuStrip1.Items.Add("Circle_Diameter_UPDATE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf Circle_Diameter_UPDATE

            ContextMenuStrip1.Items.Add("LSP_DWG2COLLECTION")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LSP_DWG2COLLECTION

            ContextMenuStrip1.Items.Add("A2L")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf A2L

            ContextMenuStrip1.Items.Add("ARC_CIRCLE_2_ARCS")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARC_CIRCLE_2_ARCS

            ContextMenuStrip1.Items.Add("PLINE_2_XLS")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LSP_PLINE_2_XLS

            '------------------------------FREZE ----------------------------
            Dim PL_FREZE_NC As New ToolStripMenuItem("PL_FREZE_NC")
            ' PL_FREZE_NC becomes a cascading submenu. Its entries go into DropDownItems with the
            ' same last-index pattern, and the parent is added to the strip only after it is
            ' filled, so it appears after the flat entries.
            PL_FREZE_NC.DropDownItems.Add("LSP_G90_NC_FREZE_START")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf LSP_G90_NC_FREZE_START

            PL_FREZE_NC.DropDownItems.Add("LSP_CNC_FREZE_TXT")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf LSP_CNC_FREZE_TXT

            PL_FREZE_NC.DropDownItems.Add("LSP_TEXT_XY_FREZE")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf LSP_TEXT_XY_FREZE


            PL_FREZE_NC.DropDownItems.Add("LSP_G90_G81")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf LSP_G90_G81

            PL_FREZE_NC.DropDownItems.Add("LSP_G91_G81")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf LSP_G91_G81

            PL_FREZE_NC.DropDownItems.Add("LSP_G01F")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf LSP_G01F

            PL_FREZE_NC.DropDownItems.Add("PLINE_2_NC_G90")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf PLINE_2_NC_G90

            PL_FREZE_NC.DropDownItems.Add("PLINE_2_NC_G91")
            AddHandler PL_FREZE_NC.DropDownItems(PL_FREZE_NC.DropDownItems.Count - 1).Click, AddressOf PLINE_2_NC_G91

            ContextMenuStrip1.Items.Add(PL_FREZE_NC)

            Dim PL_TORNA_NC As New ToolStripMenuItem("PL_TORNA_NC")
            ' The turning group uses the same submenu pattern. It is attached after the milling
            ' group, so it appears below it.
            PL_TORNA_NC.DropDownItems.Add("LSP_G90_NC_TORNA_START")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf LSP_G90_NC_TORNA_START


            PL_TORNA_NC.DropDownItems.Add("LSP_TEXT_XZ_TORNA")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf LSP_TEXT_XZ_TORNA

            PL_TORNA_NC.DropDownItems.Add("LSP_G01T")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf LSP_G01T

            PL_TORNA_NC.DropDownItems.Add("TKONTUR1_UST_NC")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf TKONTUR1_UST_NC

            PL_TORNA_NC.DropDownItems.Add("TKONTUR1_UST_DYN")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf TKONTUR1_UST_DYN

            PL_TORNA_NC.DropDownItems.Add("TKONTUR1_ALT_DYN")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf TKONTUR1_ALT_DYN

            PL_TORNA_NC.DropDownItems.Add("PL_G90_TORNA")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf PL_G90_TORNA

            PL_TORNA_NC.DropDownItems.Add("PL_G91_TORNA")
            AddHandler PL_TORNA_NC.DropDownItems(PL_TORNA_NC.DropDownItems.Count - 1).Click, AddressOf PL_G91_TORNA

            ContextMenuStrip1.Items.Add(PL_TORNA_NC)




            Dim DWG_TO_VB As New ToolStripMenuItem("DWG_TO_VB")

            ' DWG_TO_VB groups the code-generating handlers, including TEXT_ROTATED_BL defined
            ' below.
            DWG_TO_VB.DropDownItems.Add("ACAD_LSP_VB_VBCIZ")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf ACAD_LSP_VB_VBCIZ

            DWG_TO_VB.DropDownItems.Add("VB_BL")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf VB_BL

            DWG_TO_VB.DropDownItems.Add("VB_BL_CIZ")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf VB_BL_CIZ

            DWG_TO_VB.DropDownItems.Add("TEXT_ROTATED_BL")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf TEXT_ROTATED_BL

            DWG_TO_VB.DropDownItems.Add("VB_MC")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf VB_MC

            DWG_TO_VB.DropDownItems.Add("VB_MC_CIZ")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf VB_MC_CIZ


            DWG_TO_VB.DropDownItems.Add("TEXT_ROTATED_MC")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf TEXT_ROTATED_MC

            DWG_TO_VB.DropDownItems.Add("DWG2VB")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf DWG2VB

            DWG_TO_VB.DropDownItems.Add("PL_2_LISTOFPOINT")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf PL_2_LISTOFPOINT

            DWG_TO_VB.DropDownItems.Add("LSP_E1")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_E1

            DWG_TO_VB.DropDownItems.Add("LSP_ENTMAKE")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_ENTMAKE

            DWG_TO_VB.DropDownItems.Add("LSP_B1(VB6_OLD)")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B1

            DWG_TO_VB.DropDownItems.Add("LSP_B2(VB6_OLD)")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B2

            DWG_TO_VB.DropDownItems.Add("LSP_B3(DIZI-OLD1")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B3

            DWG_TO_VB.DropDownItems.Add("LSP_B4(VB6)")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B4

            DWG_TO_VB.DropDownItems.Add("LSP_B5(FUNCTION RESİM)")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B5

            ' The doubled ampersand displays as "POLY&ARC" in the submenu.
            DWG_TO_VB.DropDownItems.Add("LSP_B6(POLY&&ARC SUPPORT)NOT COMPLETED")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B6

            DWG_TO_VB.DropDownItems.Add("LSP_B7(EXPLODE CIRCLE)")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B7

            DWG_TO_VB.DropDownItems.Add("LSP_B8(POLY->LINE")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B8

            DWG_TO_VB.DropDownItems.Add("LSP_B9(COLLECTION)")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_B9

            DWG_TO_VB.DropDownItems.Add("LSP_DB")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_DB

            DWG_TO_VB.DropDownItems.Add("LSP_ELL2P")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_ELL2P


            DWG_TO_VB.DropDownItems.Add("LSP_TEXT_REPLACE")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_TEXT_REPLACE

            DWG_TO_VB.DropDownItems.Add("CIZ_DRAWSTRING")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf CIZ_DRAWSTRING

            DWG_TO_VB.DropDownItems.Add("LSP_AUTOLISP")
            AddHandler DWG_TO_VB.DropDownItems(DWG_TO_VB.DropDownItems.Count - 1).Click, AddressOf LSP_AUTOLISP

            ContextMenuStrip1.Items.Add(DWG_TO_VB)

            ' The menu is shown once, after all three submenus are attached. The final order is
            ' the flat entries, then PL_FREZE_NC, PL_TORNA_NC and DWG_TO_VB.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

    End Sub

    ''' <summary>
    ''' Produces the generated Sub as one string. When chosen from the menu the returned string is
    ''' discarded, so the clipboard copy is the only output the user receives.
    ''' </summary>
    Function TEXT_ROTATED_BL() As String
        ' AppendLine ends each piece with a newline, so every call becomes one line of the
        ' generated source. Generated lines ending in " _" use VB line continuation to keep the
        ' parameter list one statement.
        Dim CD As New StringBuilder
        CD.AppendLine("Sub TEXT_ROTATED_BL(CIZ As Graphics, _")
        CD.AppendLine("Optional PB As PictureBox = Nothing,")
        ' Doubled quotes inside the VB literal emit a single quote, so the generated default is
        ' the string literal "VBNET".
        CD.AppendLine("Optional METIN As String = ""VBNET"", _")
        CD.AppendLine("Optional ACI As Double = 0, _")
        CD.AppendLine("Optional X1 As Integer = 0, Optional Y1 As Integer = 0, _")
        CD.AppendLine("Optional MC As String = ""MC"", _")
        CD.AppendLine("Optional FONTADI As String = ""ARIAL"", _")
        CD.AppendLine("Optional FONTSIZE As Single = 12, _")
        CD.AppendLine("Optional RENK As Brush = Nothing, _")
        CD.AppendLine("Optional FONT_STYLE As FontStyle = FontStyle.Regular, _")
        ' In the generated Sub, ACI2 both turns the anchor point about the origin and adds to the
        ' text rotation. DX and DY shift the anchor after that.
        CD.AppendLine("Optional ACI2 As Integer = 0, _")
        CD.AppendLine("Optional DX As Integer = 0, _")
        CD.AppendLine("Optional DY As Integer = 0)")
        CD.AppendLine("REM ***WRITTEN BY VALRITIA VELLEDEX***11/9/2022***")
        ' FORMAT decides where the text box sits relative to the point (0, 0) passed to DrawString
        ' later. MC therefore picks which edge or corner of the text lands on the anchor.
        CD.AppendLine("Dim FORMAT As New StringFormat")
        ' MC is read as two letters: the first sets vertical alignment, the second horizontal. An
        ' unknown letter, or an MC shorter than two characters, leaves the StringFormat default of
        ' Near; Mid returns an empty string past the end. For example, "BL" gives Far vertically and
        ' Near horizontally.
        CD.AppendLine("If Mid(MC, 1, 1) = ""M"" Then FORMAT.LineAlignment = StringAlignment.Center")
        CD.AppendLine("If Mid(MC, 1, 1) = ""T"" Then FORMAT.LineAlignment = StringAlignment.Near")
        CD.AppendLine("If Mid(MC, 1, 1) = ""B"" Then FORMAT.LineAlignment = StringAlignment.Far")
        CD.AppendLine("If Mid(MC, 2, 1) = ""C"" Then FORMAT.Alignment = StringAlignment.Center")
        CD.AppendLine("If Mid(MC, 2, 1) = ""L"" Then FORMAT.Alignment = StringAlignment.Near")
        CD.AppendLine("If Mid(MC, 2, 1) = ""R"" Then FORMAT.Alignment = StringAlignment.Far")
        CD.AppendLine("")
        CD.AppendLine("REM *** BY VALRITIA VELLEDEX (8/09/2022)***")
        ' Optional parameter defaults must be constants, so the Brush defaults to Nothing and is
        ' replaced here with black.
        CD.AppendLine("If RENK Is Nothing Then RENK = Brushes.Black")
        CD.AppendLine("")
        ' Saving and then resetting makes the placement ignore any transform the caller set on
        ' CIZ. Restore at the end hands CIZ back unchanged, so repeated calls do not accumulate
        ' translations or rotations.
        CD.AppendLine("Dim GR = CIZ.Save")
        CD.AppendLine("CIZ.ResetTransform()")
        CD.AppendLine("Dim ACI0, ACI1, R, X11, Y11 As Double")
        CD.AppendLine("")
        ' R is the distance of (X1, Y1) from the origin. For example, X1 30 and Y1 40 give R 50.
        CD.AppendLine("R = Math.Sqrt(X1 ^ 2 + Y1 ^ 2)")
        CD.AppendLine("If X1 = 0 Then ACI0 = 180 Else")
        CD.AppendLine("ACI0 = FN_ANGLE_DEG_P1_P2(X1, Y1, 0, 0)")
        CD.AppendLine("")
        ' ACI0 comes from FN_ANGLE_DEG_P1_P2 on the point and the origin. Subtracting ACI2 gives
        ' the angle at which the point is placed again on the same radius R.
        CD.AppendLine("ACI1 = (ACI0 - ACI2)")
        CD.AppendLine("")
        ' The degrees are converted to radians for Math.Cos and Math.Sin. For example, R 50 and
        ' ACI1 90 give X11 near 0 and Y11 50.
        CD.AppendLine("X11 = R * Math.Cos(Math.PI / 180 * ACI1)")
        CD.AppendLine("Y11 = R * Math.Sin(Math.PI / 180 * ACI1)")
        ' Only a nonzero ACI2 together with a nonzero X1 replaces the anchor with the negated
        ' turned point. With ACI2 0 the anchor stays at the caller's X1 and Y1.
        CD.AppendLine("If ACI2 <> 0 And X1 <> 0 Then")
        CD.AppendLine("X1 = -X11")
        CD.AppendLine("Y1 = -Y11")
        CD.AppendLine("End If")
        ' Y is measured up from the bottom of PB, with DX and DY as extra offsets. PB.Height 300,
        ' Y1 50 and DY 10 put the anchor at pixel row 240. Without PB the bottom is row 0.
        CD.AppendLine("CIZ.TranslateTransform((X1 + DX), (If(PB Is Nothing, 0, PB.Height) - DY - Y1) + 0)")
        ' The rotation follows the translation, so it turns the text about the anchor, not about
        ' the top-left of the surface. GDI+ turns clockwise for positive angles when Y points
        ' down, so negating ACI makes a positive ACI turn counter-clockwise on screen. For
        ' example, ACI 90 with ACI2 0 gives RotateTransform(-90), and the text reads bottom to
        ' top.
        CD.AppendLine("CIZ.RotateTransform(-ACI + ACI2)")
        CD.AppendLine("Using FNT As New Font(FONTADI, FONTSIZE, FONT_STYLE)")
        ' After the transforms, (0, 0) is the anchor itself, and FORMAT aligns the text around it.
        CD.AppendLine("CIZ.DrawString(METIN, FNT, RENK, 0, 0, FORMAT)")
        CD.AppendLine("End Using")
        CD.AppendLine("FORMAT.Dispose()")
        ' Restore returns the saved state from CIZ.Save, undoing both the reset and the new
        ' translation and rotation.
        CD.AppendLine("CIZ.Restore(GR)")

        CD.AppendLine("End Sub")
        ' The text is copied to the clipboard for pasting into another project. The same content
        ' is also returned for callers that use the string directly.
        Clipboard.SetText(CD.ToString)


        Return CD.ToString
    End Function

End Class
