' Holds a library of VB source snippets stored as text, not as running code. Each function takes
' no arguments and returns a Collection of one-element string arrays. The first item is the
' snippet's name, and each later item is one line of its source. The snippets work together:
' DWG2COL builds sample shapes in the layout COL2LSP reads, and COL2LSP turns those shapes into
' LISP COMMAND lines on the clipboard. GRID_TO_KONTUR and KONTUR_TO_GRID1 move rows between a
' DataGridView and grouped collections, and RTF_KOPYALA_RESIM_TABLO copies an image and a grid
' table as RTF.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Snippet that groups grid rows. Row 0 opens the first group. Each later row is compared in
    ''' column C1 with the first row of the current group, and a different value opens a new group.
    ''' For C1 values A, A, B, A this gives three groups: {A,A}, {B}, {A}. Equal values that are not
    ''' adjacent therefore land in separate groups.
    ''' </summary>
    Public Function GRID_TO_KONTUR()
        Dim KODLAR As New Collection
        KODLAR.Add({"GRID_TO_KONTUR"})

        KODLAR.Add({"Function GRID_TO_KONTUR(DG As DataGridView, Optional C1 As Integer = 0)"})
        KODLAR.Add({"Dim KONTUR As New Collection"})
        KODLAR.Add({"KONTUR.Add(New Collection)"})
        KODLAR.Add({""})
        KODLAR.Add({"Dim R1 As New ArrayList"})
        ' Groups are 1-based Collections, so KONTUR(KONTUR.Count) is the newest group and (1) is
        ' its first row. Each row is a 0-based array of cell values.
        KODLAR.Add({"For C = 0 To DG.ColumnCount - 1 : R1.Add(DG(C, 0).Value) : Next"})
        KODLAR.Add({"KONTUR(KONTUR.Count).Add(R1.ToArray)"})
        KODLAR.Add({""})
        KODLAR.Add({"For R = 1 To DG.Rows.Count - 1"})
        KODLAR.Add({"R1 = New ArrayList"})
        KODLAR.Add({"For C = 0 To DG.ColumnCount - 1 : R1.Add(DG(C, R).Value) : Next"})
        KODLAR.Add({"If R1(C1) <> KONTUR(KONTUR.Count)(1)(C1) Then KONTUR.Add(New Collection)"})
        KODLAR.Add({"KONTUR(KONTUR.Count).Add(R1.ToArray)"})
        KODLAR.Add({"Next R"})
        KODLAR.Add({"Return KONTUR"})
        KODLAR.Add({"End Function"})
        Return KODLAR
    End Function
    ''' <summary>
    ''' Snippet that flattens the groups back into the grid in order. Rows.Add(R) puts a running row
    ''' number in column 0.
    ''' </summary>
    Public Function KONTUR_TO_GRID1()
        Dim KODLAR As New Collection
        KODLAR.Add({"KONTUR_TO_GRID1"})

        KODLAR.Add({"Sub KONTUR_TO_GRID1(KONTUR As Collection, DG As DataGridView)"})
        KODLAR.Add({"Dim R As Long = 0"})
        KODLAR.Add({"DG.Rows.Clear()"})
        KODLAR.Add({"For L = 1 To KONTUR.Count"})
        KODLAR.Add({"For M = 1 To KONTUR(L).Count"})
        KODLAR.Add({"R += 1"})
        KODLAR.Add({"DG.Rows.Add(R)"})
        ' Each row array is shifted one column right, and Math.Min stops at the last grid column.
        ' With 4 columns and a 6-element array, C runs 0 to 2 and fills columns 1 to 3.
        KODLAR.Add({"For C = 0 To Math.Min(UBound(KONTUR(L)(M)), DG.ColumnCount - 2)"})
        KODLAR.Add({"DG(C + 1, DG.Rows.Count - 1).Value = KONTUR(L)(M)(C)"})
        KODLAR.Add({"Next C"})
        KODLAR.Add({"Next M"})
        KODLAR.Add({"Next L"})
        KODLAR.Add({"DG.AutoResizeRows()"})
        KODLAR.Add({"DG.AutoResizeColumns()"})
        KODLAR.Add({"End Sub"})
        Return KODLAR
    End Function
    ''' <summary>
    ''' Snippet that pastes the PictureBox image through the clipboard, which replaces whatever the
    ''' clipboard held. It then appends Label2's text and builds an RTF table with a header row plus
    ''' one row per grid row. Finally it puts the whole box's RTF on the clipboard.
    ''' </summary>
    Public Function RTF_KOPYALA_RESIM_TABLO()
        Dim KODLAR As New Collection
        KODLAR.Add({"RTF_KOPYALA_RESIM_TABLO"})

        KODLAR.Add({"Sub RTF_KOPYALA_RESIM_TABLO(DG As DataGridView, PB As PictureBox)"})
        KODLAR.Add({"Dim RTB As New RichTextBox"})
        KODLAR.Add({"RTB.Font = New Font(""Times New Roman"", 10)"})
        KODLAR.Add({"RTB.SelectionAlignment = HorizontalAlignment.Center"})
        KODLAR.Add({"If PB.Image IsNot Nothing Then"})
        KODLAR.Add({"Clipboard.Clear() : Clipboard.SetImage(PB.Image) : RTB.Paste()"})
        KODLAR.Add({"End If"})
        KODLAR.Add({""})
        KODLAR.Add({"RTB.SelectionStart = RTB.TextLength"})
        KODLAR.Add({"RTB.AppendText(Chr(10) & Label2.Text & Chr(10))"})
        KODLAR.Add({""})
        KODLAR.Add({"Dim RTF As String = ""{\rtf1\ansi\deff0"" & ""\trowd\trqc"" & Chr(10)"})
        KODLAR.Add({"RTF &= ""\trowd\trqc"" & Chr(10)"})
        KODLAR.Add({"For C = 0 To DG.ColumnCount - 1 : RTF &= _"})
        KODLAR.Add({"""\clbrdrt\brdrw15\brdrs\clbrdrl\brdrw15\brdrs\clbrdrb\brdrw15\brdrs\clbrdrr\brdrw15\brdrs"" & _"})
        ' Each cell has single borders and a right edge at (C+1)*1200 twips. For C = 2 the edge is
        ' at 3600.
        KODLAR.Add({"""\cellx"" & (C * 1200 + 1200) & Chr(10) : Next"})
        KODLAR.Add({"For C = 0 To DG.ColumnCount - 1 : RTF &= DG.Columns(C).HeaderText & ""\intbl\cell"" & Chr(10) : Next"})
        KODLAR.Add({"RTF &= ""\row"""})
        KODLAR.Add({""})
        KODLAR.Add({"For r = 0 To DG.Rows.Count - 1"})
        KODLAR.Add({"RTF &= ""\trowd\trqc"" & Chr(10)"})
        KODLAR.Add({"For C = 0 To DG.ColumnCount - 1 : RTF &= _"})
        KODLAR.Add({"""\clbrdrt\brdrw15\brdrs\clbrdrl\brdrw15\brdrs\clbrdrb\brdrw15\brdrs\clbrdrr\brdrw15\brdrs"" & _"})
        KODLAR.Add({"""\cellx"" & (C * 1200 + 1200) & Chr(10) : Next"})
        KODLAR.Add({"For C = 0 To DG.ColumnCount - 1 : RTF &= DG(C, r).Value & ""\intbl\cell"" & Chr(10) : Next"})
        KODLAR.Add({"RTF &= ""\row"""})
        KODLAR.Add({"Next r"})
        KODLAR.Add({"RTF &= ""}"""})
        KODLAR.Add({"RTB.SelectionStart = RTB.TextLength"})
        KODLAR.Add({"RTB.SelectionAlignment = HorizontalAlignment.Center"})
        KODLAR.Add({"RTB.SelectedRtf = RTF"})
        KODLAR.Add({""})
        KODLAR.Add({"Clipboard.Clear()"})
        KODLAR.Add({"Clipboard.SetText(RTB.Rtf, TextDataFormat.Rtf)"})
        KODLAR.Add({"End Sub"})
        Return KODLAR
    End Function
    ''' <summary>
    ''' Snippet that reads a collection of shapes. In each shape, item 1 is an array whose field 0
    ''' is the shape type and field 1 is the color name. It starts with OSNAP off and maps the color
    ''' names to color numbers 1 to 7. An unknown name adds no COLOR line, so the previous color
    ''' stays in force.
    ''' </summary>
    Public Function COL2LSP()
        Dim KODLAR As New Collection
        KODLAR.Add({"COL2LSP"})

        KODLAR.Add({"Function COL2LSP(R1 As Collection)"})
        KODLAR.Add({"Dim LSP As New Collection"})
        KODLAR.Add({"LSP.Add({""(COMMAND """"OSNAP"""" """"OFF"""")""})"})
        KODLAR.Add({"For R = 1 To R1.Count"})
        KODLAR.Add({"If R1(R)(1)(1) = ""Black"" Then LSP.Add({""(COMMAND """"COLOR"""" 7)""})"})
        KODLAR.Add({"If R1(R)(1)(1) = ""Red"" Then LSP.Add({""(COMMAND """"COLOR"""" 1)""})"})
        KODLAR.Add({"If R1(R)(1)(1) = ""Yellow"" Then LSP.Add({""(COMMAND """"COLOR"""" 2)""})"})
        KODLAR.Add({"If R1(R)(1)(1) = ""Green"" Then LSP.Add({""(COMMAND """"COLOR"""" 3)""})"})
        KODLAR.Add({"If R1(R)(1)(1) = ""Cyan"" Then LSP.Add({""(COMMAND """"COLOR"""" 4)""})"})
        KODLAR.Add({"If R1(R)(1)(1) = ""Blue"" Then LSP.Add({""(COMMAND """"COLOR"""" 5)""})"})
        KODLAR.Add({"If R1(R)(1)(1) = ""Magenta"" Then LSP.Add({""(COMMAND """"COLOR"""" 6)""})"})
        KODLAR.Add({""})
        KODLAR.Add({"If R1(R)(1)(0) = ""LINE"" Then"})
        KODLAR.Add({"LSP.Add({""(COMMAND """"LINE"""")""})"})
        ' LINE fields 2 to 5 are x1, y1, x2, y2, and every Y is negated to flip the vertical axis.
        ' For example, 162, 301 becomes "162,-301".
        KODLAR.Add({"LSP.Add({""(COMMAND """""" & R1(R)(1)(2) & "","" & Str(R1(R)(1)(3) * -1).Trim & """""")""})"})
        KODLAR.Add({"LSP.Add({""(COMMAND """""" & R1(R)(1)(4) & "","" & Str(R1(R)(1)(5) * -1).Trim & """""")""})"})
        KODLAR.Add({"LSP.Add({""(COMMAND """""""")""})"})
        KODLAR.Add({"End If"})
        KODLAR.Add({""})
        KODLAR.Add({"If R1(R)(1)(0) = ""PLINE"" Then"})
        KODLAR.Add({"LSP.Add({""(COMMAND """"PLINE"""")""})"})
        ' PLINE vertices start at item 2, and each one is an {x, y} pair.
        KODLAR.Add({"For P = 2 To R1(R).COUNT"})
        KODLAR.Add({"LSP.Add({""(COMMAND """""" & R1(R)(P)(0) & "","" & Str(R1(R)(P)(1) * -1).Trim & """""")""})"})
        KODLAR.Add({"Next"})
        KODLAR.Add({"LSP.Add({""(COMMAND """""""")""})"})
        KODLAR.Add({"End If"})
        KODLAR.Add({"If R1(R)(1)(0) = ""ARC"" Then"})
        ' ARC and CIRCLE read fields 2 to 5 as a bounding box (x, y, width, height), with the
        ' center at x+w/2 and -(y+h/2). For the sample circle 455, 228, 107, 107, this gives
        ' center 508.5,-281.5 and radius 53.5.
        KODLAR.Add({"Dim MERKEZ = Str(R1(R)(1)(2) + R1(R)(1)(4) / 2).Trim & "","" & _"})
        KODLAR.Add({"Str(-R1(R)(1)(3) - R1(R)(1)(5) / 2).Trim"})
        KODLAR.Add({""})
        KODLAR.Add({"LSP.Add({""(COMMAND """"ARC"""" """"C"""" "" & _"})
        KODLAR.Add({""" """""" & MERKEZ & """""" "" & _"})
        ' The start point is given relative to the center as radius<field 6. Field 7 is emitted
        ' with a minus sign as the included angle. For the sample arc this is @69<179 with angle
        ' -100.
        KODLAR.Add({""" """"@"" & Str(R1(R)(1)(4) / 2).Trim & ""<"" & Str(R1(R)(1)(6)).Trim() & """""" "" & _"})
        KODLAR.Add({"""""""A"""""" & "" """"-"" & Str(R1(R)(1)(7)).Trim & """""" "" & _"})
        KODLAR.Add({""")""})"})
        KODLAR.Add({"End If"})
        KODLAR.Add({"If R1(R)(1)(0) = ""CIRCLE"" Then"})
        KODLAR.Add({"Dim MERKEZ = Str(R1(R)(1)(2) + R1(R)(1)(4) / 2).Trim & "","" & _"})
        KODLAR.Add({"Str(R1(R)(1)(3) * -1 - R1(R)(1)(5) / 2).Trim"})
        KODLAR.Add({""})
        KODLAR.Add({"LSP.Add({""(COMMAND """"CIRCLE"""" "" & _"})
        KODLAR.Add({""" """""" & MERKEZ & """""" "" & _"})
        KODLAR.Add({""""""""" & Str(R1(R)(1)(4) / 2) & """""""" & _"})
        KODLAR.Add({""")""})"})
        KODLAR.Add({"End If"})
        KODLAR.Add({""})
        KODLAR.Add({"If R1(R)(1)(0) = ""TEXT"" Then"})
        ' TEXT fields: 2 is the string, 4 the height, 5 the alignment name, 6 and 7 the insertion
        ' point, and 8 the rotation. Field 3 is not read. Near, Center and Far map to ML, MC and
        ' MR, and any other value keeps MC.
        KODLAR.Add({"Dim TJ As String = ""MC"""})
        KODLAR.Add({"If R1(R)(1)(5) = ""StringAlignment.Center"" Then TJ = ""MC"""})
        KODLAR.Add({"If R1(R)(1)(5) = ""StringAlignment.Far"" Then TJ = ""MR"""})
        KODLAR.Add({"If R1(R)(1)(5) = ""StringAlignment.Near"" Then TJ = ""ML"""})
        KODLAR.Add({""})
        KODLAR.Add({"Dim MERKEZ = Str(R1(R)(1)(6)).Trim & "","" & Str(R1(R)(1)(7) * -1).Trim"})
        KODLAR.Add({"LSP.Add({""(COMMAND """"TEXT"""" """"J"""" """""" & TJ & """""""" & _"})
        KODLAR.Add({""" """""" & MERKEZ & """""" "" & _"})
        KODLAR.Add({""" """""" & Str(R1(R)(1)(4)).Trim & """""" "" & _"})
        KODLAR.Add({""" """""" & Str(R1(R)(1)(8)).Trim & """""" "" & _"})
        KODLAR.Add({""" """""" & R1(R)(1)(2) & """""" "" & _"})
        KODLAR.Add({""")""})"})
        KODLAR.Add({""})
        KODLAR.Add({"End If"})
        KODLAR.Add({"Next"})
        ' The closing lines reset the color to BYLAYER and set OSMODE to 63.
        KODLAR.Add({"LSP.Add({""(COMMAND """"COLOR"""" """"BYLAYER"""")""})"})
        KODLAR.Add({"LSP.Add({""(COMMAND """"OSMODE"""" """"63"""")""})"})
        KODLAR.Add({"Clipboard.Clear()"})
        KODLAR.Add({"For L = 1 To LSP.Count"})
        ' Each pass reads the current clipboard text and writes it back with one more line. After
        ' the Clear, the clipboard ends up holding every line separated by CRLF.
        KODLAR.Add({"Clipboard.SetText(Clipboard.GetText & LSP(L)(0) & vbCrLf)"})
        KODLAR.Add({"Next"})
        KODLAR.Add({"Return LSP"})
        KODLAR.Add({"End Function"})
        Return KODLAR
    End Function
    ''' <summary>
    ''' Snippet that builds sample shapes in the layout COL2LSP reads. Each shape is a new
    ''' Collection whose first item is its field array. For PLINE, every later item is one point
    ''' pair.
    ''' </summary>
    Public Function DWG2COL()
        Dim KODLAR As New Collection
        KODLAR.Add({"DWG2COL"})
        KODLAR.Add({"Function DWG2COL()"})
        KODLAR.Add({"Dim DWG As New Collection"})
        KODLAR.Add({"Dim P1 As Collection"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.Add({""TEXT"", ""Black"", ""ORHAN"", ""arial"", 20, ""StringAlignment.Far"", 648, 344, 0})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.Add({""TEXT"", ""Black"", ""DEMIRKAYA"", ""arial"", 20, ""StringAlignment.Near"", 648, 344, 0})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.Add({""LINE"", ""Black"", 162, 301, 299, 355})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.Add({""CIRCLE"", ""Cyan"", 455, 228, 107, 107})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.Add({""ARC"", ""Yellow"", 79, 96, 138, 138, 179, 100})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.add({""PLINE"", ""Blue""})"})
        KODLAR.Add({"P1.Add({227, 308})"})
        KODLAR.Add({"P1.Add({404, 100})"})
        KODLAR.Add({"P1.Add({546, 224})"})
        KODLAR.Add({"P1.Add({629, 93})"})
        KODLAR.Add({"P1.Add({733, 264})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.Add({""TEXT"", ""Magenta"", ""orhan"", ""arial"", 20, ""StringAlignment.Far"", 337, 200, 90})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.add({""PLINE"", ""Red""})"})
        KODLAR.Add({"P1.Add({98, 286})"})
        KODLAR.Add({"P1.Add({276, 78})"})
        KODLAR.Add({"P1.Add({417, 202})"})
        KODLAR.Add({"P1.Add({500, 71})"})
        KODLAR.Add({"P1.Add({604, 242})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"P1 = New Collection"})
        KODLAR.Add({"P1.Add({""TEXT"", ""Green"", ""orhan"", ""arial"", 20, ""StringAlignment.Far"", 209, 232, 315})"})
        KODLAR.Add({"DWG.ADD(P1)"})
        KODLAR.Add({"Return DWG"})
        KODLAR.Add({"End Function"})
        Return KODLAR
    End Function
End Class
