' Builds the Button1 and TextBox1 pop-up menus, fills DataGridView1 with fixed G79 templates, and
' turns hole rows in the grid into AutoCAD CIRCLE commands copied to the clipboard. Keystrokes
' typed while Button1 has focus build up LSP_SIFRE, and Button1_MouseDown reads it to decide
' whether the extra LSP menu items are shown. Each menu item runs one routine in this class, and
' most of those routines rewrite the grid. KOPYALA_CIRCLE_G81_G83_G85_G86_LSP then reads the grid
' by fixed column and row indexes, so the templates and the copy routine rely on the same column
' layout.
Imports System.Text

Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the characters typed on Button1 since the last Backspace; Button1_MouseDown adds the
    ''' extra LSP menu section only when this equals "MLLCM".
    ''' </summary>
    Private LSP_SIFRE As String

    ''' <summary>
    ''' Holding Ctrl while turning the wheel over the grid changes the row font by 2 points per
    ''' event, then resizes rows and columns to fit the new font.
    ''' </summary>
    Private Sub DataGridView1_MouseWheel(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseWheel
        If Control.ModifierKeys = Keys.Control Then
            ' Errors are ignored, so a size that the Font constructor rejects leaves the current
            ' font in place while the handler keeps going.
            On Error Resume Next
            ' Static, so it is read from the form font only on the first call and then carries
            ' each change over to later wheel events.
            Static fontSize = Me.Font.Size
            If e.Delta < 0 Then
                fontSize -= 2
                DataGridView1.RowsDefaultCellStyle.Font = New Font(Me.Font.Name, fontSize, FontStyle.Bold)
            Else
                fontSize += 2
                If fontSize <= 0 Then fontSize = 2
                DataGridView1.RowsDefaultCellStyle.Font = New Font(Me.Font.Name, fontSize, FontStyle.Bold)
            End If
            DataGridView1.AutoResizeRows()
            DataGridView1.AutoResizeColumns()
        End If
    End Sub

    Private Sub Button1_CausesValidationChanged(sender As Object, e As EventArgs) Handles Button1.CausesValidationChanged

    End Sub

    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button1.KeyDown
        ' Keys pressed with Ctrl or Shift held are ignored, so only plain keystrokes are added.
        If (Control.ModifierKeys And Keys.Control) <> 0 Then Exit Sub
        If (Control.ModifierKeys And Keys.Shift) <> 0 Then Exit Sub
        ' Backspace clears the whole buffer instead of removing one character.
        If e.KeyCode = Keys.Back Then
            LSP_SIFRE = ""
        Else
            ' For letter and digit keys the KeyCode value equals the upper-case ASCII code, so
            ' typing m-l-l-c-m builds "MLLCM".
            LSP_SIFRE &= Chr(e.KeyCode)
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' A left click on TextBox1 opens a one-item menu whose item browses to the folder of the path
    ''' in the box.
    ''' </summary>
    Private Sub TextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("GÖZAT")
            ' The handler is attached to the item just added, which is always the last item after
            ' Items.Add.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() GÖZAT()
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Opens Explorer, maximized, on the directory part of the path in TextBox1, and does nothing
    ''' when that directory does not exist.
    ''' </summary>
    Sub GÖZAT()
        On Error Resume Next
        Dim KLS = System.IO.Path.GetDirectoryName(TextBox1.Text)
        If Not System.IO.Directory.Exists(KLS) Then Exit Sub
        ' The path is wrapped in quotes so that folder names containing spaces reach Explorer as a
        ' single argument.
        Shell("EXPLORER """ & KLS & """", Microsoft.VisualBasic.AppWinStyle.MaximizedFocus)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Clears and rebuilds the menu on every press, so handlers never pile up on old items. The
    ''' starred entries get no handler and only act as section labels.
    ''' </summary>
    Private Sub Button1_MouseDown(sender As Object, e As MouseEventArgs) Handles Button1.MouseDown
        ContextMenuStrip1.Items.Clear()
        ContextMenuStrip1.Items.Add("***YAZILIM OTOMASYONLARI(BY VALRITIA VELLEDEX-18/05/2024)***")
        ContextMenuStrip1.Items.Add("G90")
        ' Each AddHandler targets Items(Count - 1), the entry added on the line before it, so
        ' every Add/AddHandler pair must stay together and in this order.
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() G90()
        ContextMenuStrip1.Items.Add("KAYDET_ACAD_LSP")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() KAYDET_ACAD_LSP()
        ContextMenuStrip1.Items.Add("MİLLERE_KAMA_KANALI_AÇMA_DX")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() MİLLERE_KAMA_KANALI_AÇMA_DX()
        ContextMenuStrip1.Items.Add("MİLLERE_KAMA_KANALI_AÇMA_DY")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() MİLLERE_KAMA_KANALI_AÇMA_DY()
        ContextMenuStrip1.Items.Add("MİLLERE_KAMA_KANALI_AÇMA_DXY")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() MİLLERE_KAMA_KANALI_AÇMA_DXY()
        ContextMenuStrip1.Items.Add("MİLLERE_KAMA_KANALI_AÇMA_DXY2")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() MİLLERE_KAMA_KANALI_AÇMA_DXY2()
        ContextMenuStrip1.Items.Add("DAİRESEL_KANAL_AÇMA")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DAİRESEL_KANAL_AÇMA()
        ContextMenuStrip1.Items.Add("DAİRESEL_KANAL_ÇEMBER_AÇMA")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DAİRESEL_KANAL_ÇEMBER_AÇMA()
        ContextMenuStrip1.Items.Add("***MILLCAM PROGRAMLARI***")
        ContextMenuStrip1.Items.Add("DELİK_DELME_G81")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DELİK_DELME_G81()
        ContextMenuStrip1.Items.Add("DELİK_DELME_GAGALAMALI_G83")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DELİK_DELME_GAGALAMALI_G83()
        ContextMenuStrip1.Items.Add("DELİK_DELME_DİPTE_BEKLEME_G85")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DELİK_DELME_DİPTE_BEKLEME_G85()
        ContextMenuStrip1.Items.Add("DELİK_DELME_G86")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DELİK_DELME_G86()
        ContextMenuStrip1.Items.Add("ÇANAK_FREZELEME_G87")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() ÇANAK_FREZELEME_G87()
        ContextMenuStrip1.Items.Add("DİKDÖRTGEN_FREZELEME_G88")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DİKDÖRTGEN_FREZELEME_G88()
        ContextMenuStrip1.Items.Add("DAİRESEL_FREZELEME_G89")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DAİRESEL_FREZELEME_G89()
        ContextMenuStrip1.Items.Add("DAİRESEL_TAM_FREZELEME_G89")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() DAİRESEL_TAM_FREZELEME_G89()
        ContextMenuStrip1.Items.Add("ÇİZGİSEL_YATAY_KANAL_BOŞALTMA_G79")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() ÇİZGİSEL_YATAY_KANAL_BOŞALTMA_G79()
        ContextMenuStrip1.Items.Add("ÇİZGİSEL_DİKEY_KANAL_BOŞALTMA_G79")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() ÇİZGİSEL_DİKEY_KANAL_BOŞALTMA_G79()
        ContextMenuStrip1.Items.Add("ÇİZGİSEL_AÇILI_KANAL_BOŞALTMA_G79")
        AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() ÇİZGİSEL_AÇILI_KANAL_BOŞALTMA_G79()
        ' The AutoLISP section appears only after the matching keystrokes have been typed on
        ' Button1 (see Button1_KeyDown).
        If LSP_SIFRE = "MLLCM" Then
            ContextMenuStrip1.Items.Add("***AUTOLISP PROGRAMLARI (BY VALRITIA VELLEDEX-18/05/2024)***")
            ContextMenuStrip1.Items.Add("KOPYALA_CIRCLE_G81_G83_G85_G86_LSP(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() KOPYALA_CIRCLE_G81_G83_G85_G86_LSP()
            ContextMenuStrip1.Items.Add("G01P1(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() G01P1()
            ContextMenuStrip1.Items.Add("PL_G90(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() PL_G90()
            ContextMenuStrip1.Items.Add("G90_G01(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() G90_G01()
            ContextMenuStrip1.Items.Add("G90_G81(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() G90_G81()
            ContextMenuStrip1.Items.Add("XC(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() XC()
            ContextMenuStrip1.Items.Add("A2L(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() A2L()
            ContextMenuStrip1.Items.Add("KONTUR(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() KONTUR()
            ContextMenuStrip1.Items.Add("SPIRAL(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() SPIRAL()
            ContextMenuStrip1.Items.Add("HELIX1(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() HELIX1()
            ContextMenuStrip1.Items.Add("BAYRAK(LSP)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, Sub() BAYRAK()
        End If
        ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
    End Sub
    ''' <summary>
    ''' Collects hole centres from the grid and copies to the clipboard an AutoLISP script that
    ''' draws one circle per hole, each with the diameter read from cell (7,2).
    ''' </summary>
    Sub KOPYALA_CIRCLE_G81_G83_G85_G86_LSP()
        With DataGridView1
            ' Commas are turned into dots because AutoLISP needs a dot as the decimal separator;
            ' the same is done for every coordinate below.
            Dim CPT As String = Replace(.Item(7, 2).Value, ",", ".").Trim
            Dim ARR As New ArrayList
            Dim RL As Double
            ' Scanning starts at row 3. The centre of each cycle row is taken from columns 3 and 4
            ' of the row above it (I - 1), so a cycle row in row 0 could not be read anyway.
            For I As Int32 = 3 To .Rows.Count - 1
                ' Rows with code 81, 83 or 85 in column 1 add one hole at the previous row's X/Y.
                If New ArrayList(New String() {"81", "83", "85"}).Contains(.Item(1, I).Value) Then
                    Dim CX As String = Replace(.Item(3, I - 1).Value, ",", ".").Trim
                    Dim CY As String = Replace(.Item(4, I - 1).Value, ",", ".").Trim
                    ARR.Add(New ArrayList(New String() {CX, CY}))
                End If
                ' A code 86 row adds a bolt circle. The centre comes from the previous row, the
                ' hole count from column 3 of this row, and columns 6 and 7 give the offset from
                ' the centre to the first hole.
                If New ArrayList(New String() {"86"}).Contains(.Item(1, I).Value) Then
                    Dim CX2 As Double = Val(Replace(.Item(3, I - 1).Value, ",", ".").Trim)
                    Dim CY2 As Double = Val(Replace(.Item(4, I - 1).Value, ",", ".").Trim)
                    Dim CX1 As Double = Replace(.Item(3, I).Value, ",", ".").Trim
                    Dim IX As Double = Val(Replace(.Item(6, I).Value, ",", "."))
                    Dim IY As Double = Val(Replace(.Item(7, I).Value, ",", "."))
                    ' The Atan of the absolute ratio gives the angle in the first quadrant, and
                    ' the sign tests below move it into the correct quadrant. When IX is 0 the
                    ' ratio is infinite or NaN, so the special cases override it.
                    Dim RT As Double = Math.Abs(Math.Atan(Math.Abs(IY) / Math.Abs(IX)))
                    If IX > 0 And IY > 0 Then RT = RT ' Based On First Quadrant
                    If IX < 0 And IY > 0 Then RT = Math.PI - RT  ' Based On Second Quadrant
                    If IX < 0 And IY < 0 Then RT = Math.PI + RT  ' Based On Third Quadrant
                    If IX > 0 And IY < 0 Then RT = (Math.PI * 2) - RT ' Based On Fourth Quadrant
                    If IX = 0 And IY = 0 Then RT = 0 'Special Case - Point same place
                    If IX = 0 And IY < 0 Then RT = Math.PI * 3 / 2 'Special Case - Point directly below
                    If IX = 0 And IY > 0 Then RT = Math.PI * 1 / 2 'Special Case - Point directly above
                    If IY = 0 And IX = 0 Then RT = 0 'Special Case - Point same place
                    If IY = 0 And IX < 0 Then RT = Math.PI 'Special Case - Point directly left
                    If IY = 0 And IX > 0 Then RT = Math.PI * 2 'Special Case - Point directly right
                    ' The radius is the length of the offset. Example: IX=10, IY=10 gives RT=π/4
                    ' and RL≈14.142.
                    RL = Math.Sqrt(Math.Pow(IX, 2) + Math.Pow(IY, 2))
                    ' Equal angular step between holes. With 4 holes, AD=π/2, and centre (0,0)
                    ' with the offset above gives holes near (10,10), (-10,10), (-10,-10) and
                    ' (10,-10).
                    Dim AD = (Math.PI * 2) / CX1
                    ' II runs from 0 to count-1, so the first hole lies exactly at the offset and
                    ' the rest follow counter-clockwise.
                    For II As Double = 0 To CX1 - 1
                        Dim CX, CY As String
                        CX = Replace(Math.Cos(RT + (AD * II)) * RL + CX2, ",", ".")
                        CY = Replace(Math.Sin(RT + (AD * II)) * RL + CY2, ",", ".")
                        ARR.Add(New ArrayList(New String() {CX, CY}))
                    Next II
                End If
            Next I
            ' Only the radius from the last code 86 row is printed.
            Debug.WriteLine("R1: " & RL)
            M1.DG(ARR)
            Dim texto As New StringBuilder()
            ' OSMODE is set to 0 so that object snaps cannot move the pasted circle centres, and
            ' it is set to 63 again after the last circle.
            texto.AppendLine("(COMMAND ""OSMODE"" 0)")
            For Each EL1 As ArrayList In ARR
                ' Each hole becomes a CIRCLE command with the "D" option, so CPT is used as a
                ' diameter rather than a radius.
                texto.AppendLine("(COMMAND ""CIRCLE"" (LIST " & EL1(0) & " " & EL1(1) & " ) ""D"" " & CPT & ")")
            Next EL1
            texto.AppendLine("(COMMAND ""OSMODE"" 63)")
            ' The script replaces whatever is on the clipboard. The message box only confirms the
            ' copy.
            Clipboard.SetText(texto.ToString)
            MsgBox("KOPYALANAN DELİKLER AUTOCAD PROGRAMINA YAPIŞTIRILABİLİR...", vbInformation)
        End With
    End Sub
    ''' <summary>
    ''' Returns, in this order, the distance, the angle in radians (0 to 2π), the angle in degrees,
    ''' DX and DY from P1 to P2.
    ''' </summary>
    Function POINT_DISTANCE_ANGLE_DERECE_DX_DY(ByVal P1X As Double, ByVal P1Y As Double, ByVal P2X As Double, ByVal P2Y As Double) As ArrayList
        Dim DX As Double = P2X - P1X
        Dim DY As Double = P2Y - P1Y
        ' The quadrant is chosen by the signs of DX and DY, as in the bolt-circle code above.
        ' Example: P1=(0,0), P2=(-3,4) gives atan(4/3)≈0.927, which falls in quadrant 2, so
        ' RT=π-0.927≈2.214.
        Dim RT As Double = Math.Abs(Math.Atan(Math.Abs(DY) / Math.Abs(DX)))
        If DX > 0 And DY > 0 Then RT = RT ' Based On First Quadrant
        If DX < 0 And DY > 0 Then RT = Math.PI - RT  ' Based On Second Quadrant
        If DX < 0 And DY < 0 Then RT = Math.PI + RT  ' Based On Third Quadrant
        If DX > 0 And DY < 0 Then RT = (Math.PI * 2) - RT ' Based On Fourth Quadrant
        If DX = 0 And DY = 0 Then RT = 0 'Special Case - Point same place
        If DX = 0 And DY < 0 Then RT = Math.PI * 3 / 2 'Special Case - Point directly below
        If DX = 0 And DY > 0 Then RT = Math.PI * 1 / 2 'Special Case - Point directly above
        If DY = 0 And DX = 0 Then RT = 0 'Special Case - Point same place
        If DY = 0 And DX < 0 Then RT = Math.PI 'Special Case - Point directly left
        If DY = 0 And DX > 0 Then RT = Math.PI * 2 'Special Case - Point directly right
        ' Continuing the example, ANG≈126.87 and DST=5.
        Dim ANG = RT * 180 / Math.PI
        Dim DST = Math.Sqrt(Math.Pow(DX, 2) + Math.Pow(DY, 2))
        Return New ArrayList(New Double() {DST, RT, ANG, DX, DY})
    End Function
    ''' <summary>
    ''' Replaces the whole grid with a fixed angled-slot G79 template. Each row has 10 cells in grid
    ''' column order, and column 1 holds the code that KOPYALA_CIRCLE_G81_G83_G85_G86_LSP tests.
    ''' </summary>
    Sub ÇİZGİSEL_AÇILI_KANAL_BOŞALTMA_G79()
        Dim MyCollection As New Collection
        With DataGridView1
            MyCollection.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))
            MyCollection.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))
            ' The 00 row before the 79 row puts X/Y at (75,20). The 79 row then ends at (40,20),
            ' and this pair of points is the only thing that differs between the three templates.
            MyCollection.Add(New ArrayList(New String() {"", "00", "", "75", "20", "2", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "79", "", "40", "20", "-10", "", "8", "60", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))
            ' Existing rows are dropped, so any program already in the grid is lost.
            .Rows.Clear()
            For Each EL As ArrayList In MyCollection
                .Rows.Add(EL.ToArray)
            Next EL
            ' Column 0 is renumbered from 1 after the rows are added, so the templates leave it
            ' blank.
            For Each R As DataGridViewRow In .Rows
                R.Cells(0).Value = R.Index + 1
            Next R
            ' Scrolls so that the last template row is visible.
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub
    ''' <summary>
    ''' Same template as the angled version except for the points: from (75,20) to (0,40), which are
    ''' columns 3 and 4 of the 00 and 79 rows.
    ''' </summary>
    Sub ÇİZGİSEL_DİKEY_KANAL_BOŞALTMA_G79()
        Dim MyCollection As New Collection
        With DataGridView1
            MyCollection.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))
            MyCollection.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "00", "", "75", "20", "2", "", "", "", ""}))
            ' The 79 row here uses X=0, Y=40, while the rows above and below match the angled
            ' template.
            MyCollection.Add(New ArrayList(New String() {"", "79", "", "0", "40", "-10", "", "8", "60", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))
            .Rows.Clear()
            For Each EL As ArrayList In MyCollection
                .Rows.Add(EL.ToArray)
            Next EL
            For Each R As DataGridViewRow In .Rows
                R.Cells(0).Value = R.Index + 1
            Next R
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub
    ''' <summary>
    ''' Same template again, with the 00 row starting at (20,40) and the 79 row ending at (40,0).
    ''' </summary>
    Sub ÇİZGİSEL_YATAY_KANAL_BOŞALTMA_G79()
        Dim MyCollection As New Collection
        With DataGridView1
            MyCollection.Add(New ArrayList(New String() {"", "90", "", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "71", "", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "", "0", "0", "10", "1", "10", "1", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "03", "", "", "", "", "", "", "1000"}))
            MyCollection.Add(New ArrayList(New String() {"", "", "08", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "00", "", "20", "40", "2", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "79", "", "40", "0", "-10", "", "8", "60", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "00", "", "", "", "10", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "09", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "05", "", "", "", "", "", "", ""}))
            MyCollection.Add(New ArrayList(New String() {"", "", "30", "", "", "", "", "", "", ""}))
            ' As in the other templates, this clears the grid, adds the rows, numbers column 0
            ' from 1 and scrolls to the end.
            .Rows.Clear()
            For Each EL As ArrayList In MyCollection
                .Rows.Add(EL.ToArray)
            Next EL
            For Each R As DataGridViewRow In .Rows
                R.Cells(0).Value = R.Index + 1
            Next R
            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub
End Class
