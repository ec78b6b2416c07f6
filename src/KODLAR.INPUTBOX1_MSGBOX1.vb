' Builds text snippets of Visual Basic source for two reusable dialog helpers, an input box and a
' three-button message box, and returns them without running them. INPUTBOX1 and MSGBOX1 each fill
' a fresh Collection and return it as Object. Item 1 of each collection is the snippet's name, and
' every later item is a one-element String array holding one source line, in order. The stored
' text has three parts: the dialog function, its button click handlers, and a resize handler. The
' handlers report the choice through the host form's DialogResult.
Imports System.Drawing.Drawing2D
Imports MySql.Data.MySqlClient

Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a 1-based Collection: item 1 is {"INPUTBOX1"} and the following items are the lines
    ''' of the input-box function and its helper subs.
    ''' </summary>
    Function INPUTBOX1() As Object
        Dim CL As New Collection
        CL.Add(New String() {"INPUTBOX1"})
        CL.Add(New String() {"Function INPUTBOX1( _"})
        ' A doubled quote inside a VB string literal stands for one quote, so this line is stored
        ' as Optional SORU As String = "BİLGİ GİRİŞİ...", with ordinary quotes; the same applies
        ' to every later line that contains quotes.
        CL.Add(New String() {"Optional SORU As String = ""BİLGİ GİRİŞİ..."","})
        CL.Add(New String() {"Optional TITLE As String = ""UYARI"","})
        CL.Add(New String() {"Optional B1_EVET_TEXT As String = ""EVET"","})
        CL.Add(New String() {"Optional B2_HAYIR_TEXT As String = ""HAYIR"","})
        CL.Add(New String() {"Optional B3_İPTAL_TEXT As String = ""KAPAT"","})
        CL.Add(New String() {"Optional P1 As Point = Nothing"})
        CL.Add(New String() {") _"})
        CL.Add(New String() {"As String"})
        CL.Add(New String() {""})
        ' Point is a structure, so comparing it with Nothing matches Point(0,0). A caller who
        ' passes (0,0) therefore also gets the default position (30,100).
        CL.Add(New String() {"If P1 = Nothing Then P1 = New Point(30, 100)"})
        CL.Add(New String() {"Dim F1 As New Form"})
        CL.Add(New String() {"F1.Name = ""F1"""})
        CL.Add(New String() {"F1.Size = New Size(500, 220)"})
        CL.Add(New String() {"F1.AutoScaleMode = Windows.Forms.AutoScaleMode.None"})
        CL.Add(New String() {"F1.Font = New Font(""ARIAL"", 14)"})
        CL.Add(New String() {"F1.Text = TITLE"})
        CL.Add(New String() {"F1.Icon = System.Drawing.SystemIcons.Warning"})
        CL.Add(New String() {"F1.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D"})
        ' The border style is assigned twice; the later Sizable value is the one that takes
        ' effect.
        CL.Add(New String() {"F1.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable"})
        CL.Add(New String() {"F1.StartPosition = FormStartPosition.Manual"})
        CL.Add(New String() {"F1.Location = P1"})
        ' This AddHandler is stored as a commented-out line, so the input-box text never attaches
        ' INPUTBOX1_F1_Resize and the layout stays at its initial positions.
        CL.Add(New String() {"'AddHandler F1.Resize, AddressOf INPUTBOX1_F1_Resize"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim RTB0 As New RichTextBox"})
        CL.Add(New String() {"RTB0.Name = ""TB1"""})
        CL.Add(New String() {"RTB0.Text = SORU"})
        ' Layout with the 500x220 form: RTB0 is 450x50 at (20,10). That places RTB1 at
        ' y=10+50+10=70 and LB1 at y=70+50+10=130.
        CL.Add(New String() {"RTB0.Size = New Size(F1.Width - 50, 50)"})
        CL.Add(New String() {"RTB0.Location = New Point(20, 0 + 10)"})
        CL.Add(New String() {"RTB0.TabStop = False"})
        CL.Add(New String() {"RTB0.Multiline = True"})
        CL.Add(New String() {"RTB0.WordWrap = True"})
        CL.Add(New String() {"RTB0.BorderStyle = BorderStyle.None"})
        CL.Add(New String() {"RTB0.BackColor = F1.BackColor"})
        CL.Add(New String() {"F1.Controls.Add(RTB0)"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim RTB1 As New RichTextBox"})
        CL.Add(New String() {"RTB1.Name = ""RTB1"""})
        CL.Add(New String() {"'RTB1.Text = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, _"})
        CL.Add(New String() {"'Me.Name & ""\"" & ""RTB1.Text"", ""1"")"})
        ' The registry read above is commented out, so the answer box always starts with the text
        ' "1".
        CL.Add(New String() {"RTB1.Text = ""1"""})
        CL.Add(New String() {"RTB1.Size = New Size(F1.Width - 50, 50)"})
        CL.Add(New String() {"RTB1.Location = New Point(20, RTB0.Location.Y + RTB0.Height + 10)"})
        CL.Add(New String() {"RTB1.TabIndex = 0"})
        CL.Add(New String() {"RTB1.TabStop = True"})
        CL.Add(New String() {"RTB1.Multiline = True"})
        CL.Add(New String() {"RTB1.WordWrap = True"})
        CL.Add(New String() {"F1.Controls.Add(RTB1)"})
        CL.Add(New String() {""})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim LB1 As New Label"})
        CL.Add(New String() {"LB1.Name = ""LB1"""})
        CL.Add(New String() {"LB1.Location = New Point(10, RTB1.Location.Y + RTB1.Height + 10)"})
        CL.Add(New String() {"LB1.Size = New Size(28, 28)"})
        CL.Add(New String() {"LB1.Image = System.Drawing.SystemIcons.Question.ToBitmap"})
        CL.Add(New String() {"F1.Controls.Add(LB1)"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim B1_EVET As New Button"})
        CL.Add(New String() {"B1_EVET.Name = ""B1_EVET"""})
        CL.Add(New String() {"B1_EVET.Text = B1_EVET_TEXT"})
        CL.Add(New String() {"B1_EVET.AutoSize = True"})
        ' Buttons are chained left to right, each 10 pixels after the previous one's right edge.
        ' B1 lands at x=10+28+10=48 on LB1's row, and B2 and B3 depend on the AutoSize widths that
        ' their texts produce.
        CL.Add(New String() {"B1_EVET.Location = New Point(LB1.Location.X + LB1.Width + 10, LB1.Location.Y)"})
        CL.Add(New String() {"B1_EVET.TabIndex = 1"})
        CL.Add(New String() {"AddHandler B1_EVET.Click, AddressOf INPUTBOX1_B1_EVET_Click"})
        ' B1_EVET becomes the form's accept button, and the stored text adds B2_HAYIR as the
        ' cancel button, so Esc clicks "No" rather than the third button.
        CL.Add(New String() {"F1.AcceptButton = B1_EVET"})
        CL.Add(New String() {"F1.Controls.Add(B1_EVET)"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim B2_HAYIR As New Button"})
        CL.Add(New String() {"B2_HAYIR.Name = ""B2_HAYIR"""})
        CL.Add(New String() {"B2_HAYIR.Text = B2_HAYIR_TEXT"})
        CL.Add(New String() {"B2_HAYIR.AutoSize = True"})
        CL.Add(New String() {"B2_HAYIR.Location = New Point(B1_EVET.Location.X + B1_EVET.Width + 10, B1_EVET.Location.Y)"})
        CL.Add(New String() {"B2_HAYIR.TabIndex = 2"})
        CL.Add(New String() {"AddHandler B2_HAYIR.Click, AddressOf INPUTBOX1_B2_HAYIR_Click"})
        CL.Add(New String() {"F1.Controls.Add(B2_HAYIR)"})
        CL.Add(New String() {"F1.CancelButton = B2_HAYIR"})
        CL.Add(New String() {"Dim B3_İPTAL As New Button"})
        CL.Add(New String() {"B3_İPTAL.Name = ""B3_İPTAL"""})
        CL.Add(New String() {"B3_İPTAL.Text = B3_İPTAL_TEXT"})
        CL.Add(New String() {"B3_İPTAL.AutoSize = True"})
        CL.Add(New String() {"B3_İPTAL.Location = New Point(B2_HAYIR.Location.X + B2_HAYIR.Width + 10, B2_HAYIR.Location.Y)"})
        ' The third button is still sized, placed and wired, but it starts hidden, so the visible
        ' input box offers only two choices.
        CL.Add(New String() {"B3_İPTAL.Visible = False"})
        CL.Add(New String() {"B3_İPTAL.TabIndex = 3"})
        CL.Add(New String() {"AddHandler B3_İPTAL.Click, AddressOf INPUTBOX1_B3_İPTAL_Click"})
        CL.Add(New String() {"F1.Controls.Add(B3_İPTAL)"})
        ' RTB1 is given focus with its default text selected, so typing replaces that text.
        CL.Add(New String() {"RTB1.SelectAll()"})
        CL.Add(New String() {"RTB1.Select()"})
        ' ShowDialog's return value is ignored. The result comes from Me.DialogResult, which the
        ' click handlers set before hiding the active form; hiding the modal form ends ShowDialog.
        CL.Add(New String() {"F1.ShowDialog()"})
        ' The typed text is written to HKEY_CURRENT_USER under a key built from the product name
        ' and the form name, whichever button closed the dialog.
        CL.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, _"})
        CL.Add(New String() {"Me.Name & ""\"" & ""RTB1.Text"", RTB1.Text)"})
        CL.Add(New String() {""})
        ' The function returns the typed text only for Yes; any other result, including closing
        ' with the title-bar button, returns an empty string. Both branches reset Me.DialogResult
        ' to None so the next call starts clean.
        CL.Add(New String() {"If Me.DialogResult = Windows.Forms.DialogResult.Yes Then"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.None"})
        CL.Add(New String() {"Return RTB1.Text"})
        CL.Add(New String() {"Else"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.None"})
        CL.Add(New String() {"Return """""})
        CL.Add(New String() {"End If"})
        CL.Add(New String() {""})
        CL.Add(New String() {"End Function"})

        ' Each handler stores Yes, No or Cancel in the host form's DialogResult, then hides
        ' whichever form is active, which is the dialog while it has focus.
        CL.Add(New String() {"Sub INPUTBOX1_B1_EVET_Click()"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.Yes"})
        CL.Add(New String() {"ActiveForm.Hide()"})
        CL.Add(New String() {"End Sub"})
        CL.Add(New String() {"Sub INPUTBOX1_B2_HAYIR_Click()"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.No"})
        CL.Add(New String() {"ActiveForm.Hide()"})
        CL.Add(New String() {"End Sub"})
        CL.Add(New String() {"Sub INPUTBOX1_B3_İPTAL_Click()"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.Cancel"})
        CL.Add(New String() {"ActiveForm.Hide()"})
        CL.Add(New String() {"End Sub"})

        ' The resize handler gathers the form and its direct child controls into a Collection
        ' keyed by Name. The Contains checks avoid the error that Collection.Add raises on a
        ' duplicate key. The handler then reflows the controls top to bottom through late-bound
        ' calls on those entries.
        CL.Add(New String() {"Private Sub INPUTBOX1_F1_Resize(sender As Object, e As EventArgs)"})
        CL.Add(New String() {"Dim P1 As New Point, CL As New Collection"})
        CL.Add(New String() {"If CL.Contains(sender.NAME) = False Then CL.Add(sender, sender.NAME)"})
        CL.Add(New String() {"For Each ctrl In sender.Controls"})
        CL.Add(New String() {"If CL.Contains(ctrl.NAME) = False Then CL.Add(ctrl, ctrl.NAME)"})
        CL.Add(New String() {"Next"})
        ' The RTB1 height is F1.Height-100-RTB1.Top. At the initial 220-pixel height and top 70
        ' that gives 220-100-70=50, the same as the starting size, and the rows below follow the
        ' same chaining as the initial layout.
        CL.Add(New String() {"CL(""RTB1"").Size = New Size(CL(""F1"").Width - 50, CL(""F1"").Height - 100 - CL(""RTB1"").TOP)"})
        CL.Add(New String() {"CL(""LB1"").Location = New Point(10, CL(""RTB1"").Location.Y + CL(""RTB1"").Height + 10)"})
        CL.Add(New String() {"CL(""B1_EVET"").Location = New Point(CL(""LB1"").Location.X + CL(""LB1"").Width + 10, CL(""LB1"").Location.Y)"})
        CL.Add(New String() {"CL(""B2_HAYIR"").Location = New Point(CL(""B1_EVET"").Location.X + CL(""B1_EVET"").Width + 10, CL(""B1_EVET"").Location.Y)"})
        CL.Add(New String() {"CL(""B3_İPTAL"").Location = New Point(CL(""B2_HAYIR"").Location.X + CL(""B2_HAYIR"").Width + 10, CL(""B2_HAYIR"").Location.Y)"})
        CL.Add(New String() {"End Sub"})

        ' The Collection is returned as Object, so callers must cast it or use late binding to
        ' reach its items.
        Return CL
    End Function

    ''' <summary>
    ''' Builds the same kind of Collection for the message box: item 1 is {"MSGBOX1"} and the rest
    ''' are the source lines of a function returning DialogResult plus its handlers.
    ''' </summary>
    Function MSGBOX1() As Object
        Dim CL As New Collection
        CL.Add(New String() {"MSGBOX1"})
        CL.Add(New String() {"Function MSGBOX1( _"})
        CL.Add(New String() {"Optional SORU As String = ""İŞLEM YAPILACAKTIR..."","})
        CL.Add(New String() {"Optional TITLE As String = ""UYARI"","})
        CL.Add(New String() {"Optional B1_EVET_TEXT As String = ""EVET"","})
        CL.Add(New String() {"Optional B2_HAYIR_TEXT As String = ""HAYIR"","})
        CL.Add(New String() {"Optional B3_İPTAL_TEXT As String = ""İPTAL"") _"})
        CL.Add(New String() {"As System.Windows.Forms.DialogResult"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim F1 As New Form"})
        CL.Add(New String() {"F1.Name = ""F1"""})
        CL.Add(New String() {"F1.Size = New Size(400, 200)"})
        ' Unlike the input box, this dialog has no position parameter and always opens centred on
        ' the screen.
        CL.Add(New String() {"F1.StartPosition = FormStartPosition.CenterScreen"})
        CL.Add(New String() {"F1.AutoScaleMode = Windows.Forms.AutoScaleMode.None"})
        CL.Add(New String() {"F1.Font = New Font(""ARIAL"", 14)"})
        CL.Add(New String() {"F1.Text = TITLE"})
        CL.Add(New String() {"F1.Icon = System.Drawing.SystemIcons.Warning"})
        CL.Add(New String() {"F1.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable"})
        ' Here the resize handler is attached, so resizing the message box reflows its controls.
        CL.Add(New String() {"AddHandler F1.Resize, AddressOf MSGBOX1_F1_Resize"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim RTB1 As New RichTextBox"})
        CL.Add(New String() {"RTB1.Name = ""RTB1"""})
        CL.Add(New String() {"RTB1.Text = SORU"})
        ' With the 400x200 form, RTB1 is 350x100 at (20,10). LB1 then sits at y=10+100+10=120 and
        ' B1_EVET at (48,120).
        CL.Add(New String() {"RTB1.Size = New Size(F1.Width - 50, F1.Height - 100)"})
        CL.Add(New String() {"RTB1.Location = New Point(20, 0 + 10)"})
        CL.Add(New String() {"RTB1.TabStop = False"})
        CL.Add(New String() {"RTB1.Multiline = True"})
        ' The message text box does not wrap, so long lines scroll horizontally instead.
        CL.Add(New String() {"RTB1.WordWrap = False"})
        CL.Add(New String() {"F1.Controls.Add(RTB1)"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim LB1 As New Label"})
        CL.Add(New String() {"LB1.Name = ""LB1"""})
        CL.Add(New String() {"LB1.Location = New Point(10, RTB1.Location.Y + RTB1.Height + 10)"})
        CL.Add(New String() {"LB1.Size = New Size(28, 28)"})
        CL.Add(New String() {"LB1.Image = System.Drawing.SystemIcons.Question.ToBitmap"})
        CL.Add(New String() {"F1.Controls.Add(LB1)"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim B1_EVET As New Button"})
        CL.Add(New String() {"B1_EVET.Name = ""B1_EVET"""})
        CL.Add(New String() {"B1_EVET.Text = B1_EVET_TEXT"})
        CL.Add(New String() {"B1_EVET.AutoSize = True"})
        CL.Add(New String() {"B1_EVET.Location = New Point(LB1.Location.X + LB1.Width + 10, LB1.Location.Y)"})
        ' In the message box the first button takes tab index 0, because the read-only text box is
        ' excluded from the tab order.
        CL.Add(New String() {"B1_EVET.TabIndex = 0"})
        CL.Add(New String() {"AddHandler B1_EVET.Click, AddressOf MSGBOX1_B1_EVET_Click"})
        CL.Add(New String() {"F1.Controls.Add(B1_EVET)"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim B2_HAYIR As New Button"})
        CL.Add(New String() {"B2_HAYIR.Name = ""B2_HAYIR"""})
        CL.Add(New String() {"B2_HAYIR.Text = B2_HAYIR_TEXT"})
        CL.Add(New String() {"B2_HAYIR.AutoSize = True"})
        CL.Add(New String() {"B2_HAYIR.Location = New Point(B1_EVET.Location.X + B1_EVET.Width + 10, B1_EVET.Location.Y)"})
        CL.Add(New String() {"B2_HAYIR.TabIndex = 1"})
        CL.Add(New String() {"AddHandler B2_HAYIR.Click, AddressOf MSGBOX1_B2_HAYIR_Click"})
        CL.Add(New String() {"F1.Controls.Add(B2_HAYIR)"})
        CL.Add(New String() {""})
        CL.Add(New String() {"Dim B3_İPTAL As New Button"})
        CL.Add(New String() {"B3_İPTAL.Name = ""B3_İPTAL"""})
        CL.Add(New String() {"B3_İPTAL.Text = B3_İPTAL_TEXT"})
        CL.Add(New String() {"B3_İPTAL.AutoSize = True"})
        CL.Add(New String() {"B3_İPTAL.Location = New Point(B2_HAYIR.Location.X + B2_HAYIR.Width + 10, B2_HAYIR.Location.Y)"})
        CL.Add(New String() {"B3_İPTAL.TabIndex = 2"})
        CL.Add(New String() {"AddHandler B3_İPTAL.Click, AddressOf MSGBOX1_B3_İPTAL_Click"})

        CL.Add(New String() {"F1.Controls.Add(B3_İPTAL)"})
        ' The visible third button is the cancel button, so Esc yields Cancel. B1_EVET gets
        ' initial focus, but it is not set as the accept button.
        CL.Add(New String() {"F1.CancelButton = B3_İPTAL"})
        CL.Add(New String() {"B1_EVET.Select()"})
        CL.Add(New String() {"F1.ShowDialog()"})
        ' The result is copied before Me.DialogResult is reset to None. Closing with the title-bar
        ' button runs no handler, so it returns whatever value was already there, normally None.
        CL.Add(New String() {"Dim CEVAP As System.Windows.Forms.DialogResult = Me.DialogResult"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.None"})
        CL.Add(New String() {"Return CEVAP"})
        CL.Add(New String() {"End Function"})

        CL.Add(New String() {"Sub MSGBOX1_B1_EVET_Click()"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.Yes"})
        CL.Add(New String() {"ActiveForm.Hide()"})
        CL.Add(New String() {"End Sub"})
        CL.Add(New String() {"Sub MSGBOX1_B2_HAYIR_Click()"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.No"})
        CL.Add(New String() {"ActiveForm.Hide()"})
        CL.Add(New String() {"End Sub"})
        CL.Add(New String() {"Sub MSGBOX1_B3_İPTAL_Click()"})
        CL.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.Cancel"})
        CL.Add(New String() {"ActiveForm.Hide()"})
        CL.Add(New String() {"End Sub"})

        ' This has the same keyed-collection reflow as the input box, except that RTB1 height does
        ' not subtract its top offset.
        CL.Add(New String() {"Private Sub MSGBOX1_F1_Resize(sender As Object, e As EventArgs)"})
        CL.Add(New String() {"Dim P1 As New Point, CL As New Collection"})
        CL.Add(New String() {"If CL.Contains(sender.NAME) = False Then CL.Add(sender, sender.NAME)"})
        CL.Add(New String() {"For Each ctrl In sender.Controls"})
        CL.Add(New String() {"If CL.Contains(ctrl.NAME) = False Then CL.Add(ctrl, ctrl.NAME)"})
        CL.Add(New String() {"Next"})
        ' At the initial 200-pixel height, the RTB1 height is 200-100=100, matching its starting
        ' size. Growing the form to 300 makes the box 200 high and pushes the icon and buttons to
        ' y=10+200+10=220.
        CL.Add(New String() {"CL(""RTB1"").Size = New Size(CL(""F1"").Width - 50, CL(""F1"").Height - 100)"})
        CL.Add(New String() {"CL(""LB1"").Location = New Point(10, CL(""RTB1"").Location.Y + CL(""RTB1"").Height + 10)"})
        CL.Add(New String() {"CL(""B1_EVET"").Location = New Point(CL(""LB1"").Location.X + CL(""LB1"").Width + 10, CL(""LB1"").Location.Y)"})
        CL.Add(New String() {"CL(""B2_HAYIR"").Location = New Point(CL(""B1_EVET"").Location.X + CL(""B1_EVET"").Width + 10, CL(""B1_EVET"").Location.Y)"})
        CL.Add(New String() {"CL(""B3_İPTAL"").Location = New Point(CL(""B2_HAYIR"").Location.X + CL(""B2_HAYIR"").Width + 10, CL(""B2_HAYIR"").Location.Y)"})
        CL.Add(New String() {"End Sub"})

        ' The caller receives the message-box lines in the same order they were added, with the
        ' name as item 1.
        Return CL
    End Function

End Class
