' KODLAR is a form whose functions each return a Visual Basic Collection of ready-made source-code
' lines. Each element is a one-element string array: the first element holds the snippet's title
' and the rest hold code text in order. Nothing here runs the snippet code; it only builds the
' text. The largest snippet walks a form's controls and builds a language-switching routine on the
' clipboard. The smaller snippets hold a mouse-handler stub and early-exit guards for a missing
' file or folder.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The lines stored here make up a complete generated program. In that program, the entry Sub
    ''' gathers {type, name, text} triples from the form into its own C1 collection. DIL_KOD_KOPYALA
    ''' then turns each triple into a line of a DİL_AYARLA Sub and writes that Sub to the clipboard.
    ''' </summary>
    Function DİL_SECIM_PROGRAMI_HAZIRLA()
        Dim C1 As Collection : C1 = New Microsoft.VisualBasic.Collection()
        C1.Add({"DİL_SECIM_PROGRAMI_HAZIRLA"}) '[%1]
        C1.Add({"Sub DİL_SECIM_PROGRAMI_HAZIRLA(F1 As Form)"}) '[%2]
        C1.Add({"REM HAFIZADA HAZIRLAMA DIL_SECIM_PROGRAMI_HAZIRLA(Me)"}) '[%3]   
        C1.Add({"REM KULLANIMI DİL_AYARLA(1)"}) '[%4]   
        C1.Add({"Dim C1 As New Collection"}) '[%5]   
        C1.Add({"Dim menues As New List(Of ToolStripItem)"}) '[%5]   
        ' The Form triple is added first, so it lands at index 1 of the generated collection. The
        ' copy step depends on this when it reads C1(1)(2) for the form caption.
        C1.Add({"C1.Add({""Form"", F1.Name, F1.Text})"}) '[%5] 
        C1.Add({""}) '[%5]   
        ' Only the form's direct children of these six types are handled. Other controls, and
        ' anything nested inside them, produce no entries.
        C1.Add({"For Each OBJ In F1.Controls"}) '6
        C1.Add({"If TypeName(OBJ) = ""MenuStrip"" Then DIL_MenuStrip(OBJ, C1)"}) '7
        C1.Add({"If TypeName(OBJ) = ""Label"" Then DIL_Label(OBJ, C1)"}) '7
        C1.Add({"If TypeName(OBJ) = ""Button"" Then DIL_Button(OBJ, C1)"}) '8
        C1.Add({"If TypeName(OBJ) = ""DataGridView"" Then DIL_DataGridView(OBJ, C1)"}) '9
        C1.Add({"If TypeName(OBJ) = ""TabControl"" Then DIL_TabControl(OBJ, C1)"}) '10
        C1.Add({"If TypeName(OBJ) = ""Panel"" Then DIL_Panel(OBJ, C1)"}) '10
        C1.Add({"Next OBJ"}) '11   
        C1.Add({"DEBUG_CCCA_PRINT(C1, A1_C2_CA3_CCA4_CCCA5:=3, DERINLIK:=999)"}) '
        C1.Add({"DIL_KOD_KOPYALA(C1)"}) '
        C1.Add({"End Sub"}) '11   
        ' Gathers every item from the menu tree into a flat list before recording anything. Each
        ' item, separators included, becomes a triple, but the copy step turns only
        ' ToolStripMenuItem entries into code.
        C1.Add({"Sub DIL_MenuStrip(OBJ As Object, C1 As Collection)"}) '11   
        C1.Add({"Dim menues As New List(Of ToolStripItem)"}) '11   
        C1.Add({"For Each t As ToolStripItem In OBJ.Items"}) '11   
        C1.Add({"DIL_GetMenues(t, menues)"}) '11   
        C1.Add({"Next"}) '11   
        C1.Add({""}) '11   
        C1.Add({"For Each t As ToolStripItem In menues"}) '11   
        C1.Add({"C1.Add({TypeName(t), t.Name, t.Text})"}) '11   
        C1.Add({"Next"}) '11   
        C1.Add({"End Sub"}) '11   
        C1.Add({"Sub DIL_Label(OBJ As Object, C1 As Collection)"}) '11   
        C1.Add({"If TypeName(OBJ) = ""Label"" Then C1.Add({TypeName(OBJ), OBJ.Name, OBJ.Text})"}) '11   
        C1.Add({"End Sub"}) '11   
        C1.Add({"Sub DIL_Button(OBJ As Object, C1 As Collection)"}) '11   
        C1.Add({"If TypeName(OBJ) = ""Button"" Then C1.Add({TypeName(OBJ), OBJ.Name, OBJ.Text})"}) '11   
        C1.Add({"End Sub"}) '11   
        C1.Add({"Sub DIL_TabPage(OBJ As Object, C1 As Collection)"}) '11   
        C1.Add({"If TypeName(OBJ) = ""TabPage"" Then C1.Add({TypeName(OBJ), OBJ.Name, OBJ.Text})"}) '11   
        C1.Add({"End Sub"}) '11   
        C1.Add({"Sub DIL_DataGridView(OBJ As Object, C1 As Collection)"}) '11   
        C1.Add({"If TypeName(OBJ) = ""DataGridView"" Then"}) '11   
        C1.Add({"For C = 0 To OBJ.Columns.Count - 1"}) '11   
        ' Each column gets its own entry. The type is "DataGridView.Columns" and the name is a
        ' full indexer expression such as "DataGridView1.Columns(0)", so the copy step can append
        ' ".HeaderText" straight to it.
        C1.Add({"C1.Add({TypeName(OBJ) & "".Columns"", OBJ.Name & "".Columns("" & C & "")"", OBJ.Columns(C).HeaderText})"}) '11   
        C1.Add({"Next"}) '11   
        ' The grid's own entry comes after its columns. This ensures the generated
        ' AutoResizeColumns call runs after all header texts have been set.
        C1.Add({"C1.Add({TypeName(OBJ), OBJ.Name, OBJ.Text})"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"End Sub"}) '11   
        C1.Add({"Sub DIL_TabControl(OBJ As Object, C1 As Collection)"}) '11   
        C1.Add({"If TypeName(OBJ) = ""TabControl"" Then"}) '11   
        C1.Add({"C1.Add({TypeName(OBJ), OBJ.Name, OBJ.Text})"}) '11   
        ' Iterating a TabControl's Controls yields its pages, which are recorded with type
        ' "TabPage". Each page's children are then checked against the same type list, and
        ' TabControl and Panel recurse.
        C1.Add({"For Each o In OBJ.Controls"}) '11   
        C1.Add({"C1.Add({TypeName(o), o.Name, o.Text})"}) '11   
        C1.Add({"For Each p In o.controls"}) '11   
        C1.Add({"If TypeName(p) = ""DataGridView"" Then DIL_DataGridView(p, C1)"}) '11   
        C1.Add({"If TypeName(p) = ""Label"" Then DIL_Label(p, C1)"}) '11   
        C1.Add({"If TypeName(p) = ""Button"" Then DIL_Button(p, C1)"}) '11   
        C1.Add({"If TypeName(p) = ""TabControl"" Then DIL_TabControl(p, C1)"}) '11   
        C1.Add({"If TypeName(p) = ""Panel"" Then DIL_Panel(p, C1)"}) '11   
        C1.Add({"Next"}) '11   
        C1.Add({"Next"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"End Sub"}) '11   
        C1.Add({"Sub DIL_Panel(OBJ As Object, C1 As Collection)"}) '11   
        C1.Add({"If TypeName(OBJ) = ""Panel"" Then"}) '11   
        C1.Add({"C1.Add({TypeName(OBJ), OBJ.Name, OBJ.Name})"}) '11   
        C1.Add({"For Each o In OBJ.Controls"}) '11   
        C1.Add({"If TypeName(o) = ""TabControl"" Then DIL_TabControl(o, C1)"}) '11   
        C1.Add({"If TypeName(o) = ""DataGridView"" Then DIL_DataGridView(o, C1)"}) '11   
        C1.Add({"If TypeName(o) = ""Label"" Then DIL_Label(o, C1)"}) '11   
        C1.Add({"If TypeName(o) = ""Button"" Then DIL_Button(o, C1)"}) '11   
        C1.Add({"Next"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"End Sub"}) '11   
        C1.Add({""}) '11   
        ' Rebuilds the clipboard text by reading it back and appending on every step. The Clear
        ' and the first SetText must come before the loop, or each new line would be appended to
        ' old clipboard content.
        C1.Add({"Sub DIL_KOD_KOPYALA(C1 As Collection)"}) '11   
        C1.Add({"Clipboard.Clear()"}) '11   
        C1.Add({"Clipboard.SetText(""SUB DİL_AYARLA(OPTIONAL DIL_SECILEN=1)"" & vbCrLf)"}) '11   
        ' The generated Sub defaults to choice 1, and a call with 0 leaves every text unchanged.
        C1.Add({"Clipboard.SetText(Clipboard.GetText & ""If DIL_SECILEN = 0 Then Exit Sub"" & vbCrLf)"}) '11   
        C1.Add({"For L = 1 To C1.Count"}) '11   
        C1.Add({"If C1(L)(0) = ""Form"" Then"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & ""me.text"" & _"}) '11   
        ' Both Choose arguments start as the same current text, so DİL_AYARLA(1) and DİL_AYARLA(2)
        ' give equal results until one copy is edited. For a Label named Label1 with text Ad, the
        ' line is Label1.Text=Choose(DIL_SECILEN, "Ad","Ad"). Choose returns Nothing for an index
        ' above 2.
        C1.Add({"""=Choose(DIL_SECILEN, """""" & C1(1)(2) & """""","""""" & C1(1)(2) & """""")"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"If C1(L)(0) = ""Label"" Then"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & C1(L)(1) & "".Text"" & _"}) '11   
        C1.Add({"""=Choose(DIL_SECILEN, """""" & C1(L)(2) & """""","""""" & C1(L)(2) & """""")"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"If C1(L)(0) = ""Button"" Then"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & C1(L)(1) & "".Text"" & _"}) '11   
        C1.Add({"""=Choose(DIL_SECILEN, """""" & C1(L)(2) & """""","""""" & C1(L)(2) & """""")"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({""}) '11   
        C1.Add({"If C1(L)(0) = ""ToolStripMenuItem"" Then"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & C1(L)(1) & "".Text"" & _"}) '11   
        C1.Add({"""=Choose(DIL_SECILEN, """""" & C1(L)(2) & """""","""""" & C1(L)(2) & """""")"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"If C1(L)(0) = ""Panel"" Then"}) '11   
        ' Panels get no text assignment, only a rem line naming them, which marks where their
        ' children's lines begin.
        C1.Add({"Clipboard.SetText(Clipboard.GetText & ""rem "" & C1(L)(1) & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"If C1(L)(0) = ""TabControl"" Then"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & C1(L)(1) & "".Text"" & _"}) '11   
        C1.Add({"""=Choose(DIL_SECILEN, """""" & C1(L)(2) & """""","""""" & C1(L)(2) & """""")"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"If C1(L)(0) = ""TabPage"" Then"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & C1(L)(1) & "".Text"" & _"}) '11   
        C1.Add({"""=Choose(DIL_SECILEN, """""" & C1(L)(2) & """""","""""" & C1(L)(2) & """""")"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({""}) '11   
        C1.Add({"If C1(L)(0) = ""DataGridView.Columns"" Then"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & C1(L)(1) & "".HeaderText"" & _"}) '11   
        C1.Add({"""=Choose(DIL_SECILEN, """""" & C1(L)(2) & """""","""""" & C1(L)(2) & """""")"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"If C1(L)(0) = ""DataGridView"" Then"}) '11   
        ' Unlike the other entries, a grid entry emits a method call rather than an assignment.
        C1.Add({"Clipboard.SetText(Clipboard.GetText & C1(L)(1) & "".AutoResizeColumns()"" & vbCrLf)"}) '11   
        C1.Add({"End If"}) '11   

        C1.Add({"Next"}) '11   
        C1.Add({"Clipboard.SetText(Clipboard.GetText & ""END SUB"" & vbCrLf)"}) '11   
        C1.Add({"'DEBUG_CCCA_PRINT(C1, A1_C2_CA3_CCA4_CCCA5:=3, DERINLIK:=999)"}) '11   
        C1.Add({"MsgBox(""DİL_AYARLA(1) YAZILIMI HAZIRLANDI..."")"}) '11   
        C1.Add({"End Sub"}) '11   
        ' A depth-first walk that adds each item before its drop-down children. For File with
        ' children Open and Save, the list order is File, Open, Save. The ByRef list is shared
        ' across all recursion levels.
        C1.Add({"Public Sub DIL_GetMenues(ByVal Current As ToolStripItem, ByRef menues As List(Of ToolStripItem))"}) '11   
        C1.Add({"menues.Add(Current)"}) '11   
        C1.Add({"If TypeOf (Current) Is ToolStripMenuItem Then"}) '11   
        C1.Add({"For Each menu As ToolStripItem In DirectCast(Current, ToolStripMenuItem).DropDownItems"}) '11   
        C1.Add({"DIL_GetMenues(menu, menues)"}) '11   
        C1.Add({"Next"}) '11   
        C1.Add({"End If"}) '11   
        C1.Add({"End Sub"}) '11   
        Return C1
    End Function

    ''' <summary>
    ''' The stored handler fires on a right mouse press over RichTextBox1 and tests whether Ctrl and
    ''' Shift are both held. Its If body is empty, ready for code to be added.
    ''' </summary>
    Function KONTROL_TUŞU_İLE_BİRLİKTE_BASMAK()
        Dim C1 As Collection : C1 = New Microsoft.VisualBasic.Collection()
        C1.Add({"KONTOL_TUŞU_İLE_BİRLİKTE_BASMAK"}) '[%1]
        C1.Add({"Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown"}) 'CODE_LINE,EKRAN
        ' ModifierKeys must equal exactly Control Or Shift. If Alt is also held, the comparison
        ' fails.
        C1.Add({"If (Control.ModifierKeys = (Keys.Control Or Keys.Shift)) And e.Button = Windows.Forms.MouseButtons.Right Then"}) 'CODE_LINE,EKRAN
        C1.Add({"End If"}) 'CODE_LINE,EKRAN
        C1.Add({"End Sub"}) 'CODE_LINE,EKRAN
        Return C1
    End Function

    ''' <summary>
    ''' A one-line guard that leaves the enclosing Sub when the path in DOSYA does not exist as a
    ''' file. The code that uses it must declare DOSYA.
    ''' </summary>
    Function DOSYA_YOKSA()
        Dim C1 As Collection : C1 = New Microsoft.VisualBasic.Collection()
        C1.Add({"DOSYA_YOKSA"})
        C1.Add({"If System.IO.File.Exists(DOSYA) = False Then Exit Sub"})
        Return C1
    End Function

    ''' <summary>
    ''' The same guard for a folder path held in DIZIN. File.Exists and Directory.Exists each return
    ''' False for a path of the other kind, so the two guards are not interchangeable.
    ''' </summary>
    Function DIZIN_YOKSA()
        Dim C1 As Collection : C1 = New Microsoft.VisualBasic.Collection()
        C1.Add({"DIZIN_YOKSA"})
        C1.Add({"If System.IO.Directory.Exists(DIZIN) = False Then Exit Sub"})
        Return C1
    End Function

End Class
