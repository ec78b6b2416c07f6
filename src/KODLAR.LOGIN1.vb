' Builds and returns, as data, the VB source text of a login dialog function, its three button
' handlers and a sample click handler that calls it. Nothing here runs that dialog. LOGIN1 only
' fills a Collection with one source line per item and hands it back. The stored LOGIN1 builds a
' Form at run time and shows it modally. Its handlers report the clicked button through the host
' form's DialogResult, and the stored function reads that value back and resets it once the dialog
' returns.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call builds a new Collection with no input, so callers get the same fixed content every
    ''' time. The declared return type is Object, so a caller must cast the result to Collection
    ''' before indexing it.
    ''' </summary>
    Public Function LOGIN1() As Object
        ' Collection indexing is 1-based, so item 1 is the entry added first. Each item is a
        ' one-element String array, so a line's text sits at item(n)(0).
        Dim e As New Collection
        ' The first entry is a bare name rather than source code. Any code that pastes or lists
        ' the lines should treat item 1 as a title and start at item 2.
        e.Add(New String() {"LOGIN1"})
        ' From here on, each doubled quote inside a literal stores a single quote character. For
        ' example, the literal ""UYARI"" becomes "UYARI" in the text.
        e.Add(New String() {"Function LOGIN1( _"})
        e.Add(New String() {"Optional SORU As String = ""POSTA SİSTEMİNE GİRİŞ YAPILACAKTIR...""," })
        e.Add(New String() {"Optional TITLE As String = ""UYARI""," })
        e.Add(New String() {"Optional B1_EVET_TEXT As String = ""GİRİŞ""," })
        e.Add(New String() {"Optional B2_HAYIR_TEXT As String = ""İPTAL""," })
        e.Add(New String() {"Optional B3_İPTAL_TEXT As String = ""KAPAT""," })
        e.Add(New String() {"Optional KULLANICI_ADI As String = ""KULLANICI ADI""," })
        e.Add(New String() {"Optional ŞİFRE As String = ""ŞİFRE""," })
        e.Add(New String() {"Optional P1 As Point = Nothing"})
        e.Add(New String() {") _"})
        e.Add(New String() {"As String"})
        e.Add(New String() {""})
        ' In the stored code, Nothing for a Point compares equal to Point(0, 0). So an omitted P1,
        ' or an explicit (0, 0), becomes (30, 100).
        e.Add(New String() {"If P1 = Nothing Then P1 = New Point(30, 100)"})
        e.Add(New String() {"Dim F1 As New Form"})
        e.Add(New String() {"F1.Name = ""F1"""})
        e.Add(New String() {"F1.Size = New Size(500, 320)"})
        e.Add(New String() {"F1.AutoScaleMode = Windows.Forms.AutoScaleMode.None"})
        e.Add(New String() {"F1.Font = New Font(""ARIAL"", 14)"})
        e.Add(New String() {"F1.Text = TITLE"})
        e.Add(New String() {"F1.Icon = System.Drawing.SystemIcons.Warning"})
        e.Add(New String() {"F1.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D"})
        e.Add(New String() {"F1.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow"})
        e.Add(New String() {"F1.StartPosition = FormStartPosition.CenterScreen"})
        e.Add(New String() {"F1.Location = P1"})
        e.Add(New String() {"'AddHandler F1.Resize, AddressOf LOGIN1_F1_Resize"})
        e.Add(New String() {""})
        e.Add(New String() {"Dim RTB0 As New RichTextBox"})
        e.Add(New String() {"RTB0.Name = ""TB1"""})
        e.Add(New String() {"RTB0.ForeColor = Color.Red"})
        e.Add(New String() {"RTB0.Text = SORU"})
        ' Controls are stacked by chaining each Y coordinate to the one above. With the form 500
        ' wide, RTB0 is 450 wide at (20, 0) and 30 high. That places LB1 at Y = 30, and RTB1
        ' starts at 30 plus LB1's auto-sized height.
        e.Add(New String() {"RTB0.Size = New Size(F1.Width - 50, 30)"})
        e.Add(New String() {"RTB0.Location = New Point(20, 0)"})
        e.Add(New String() {"RTB0.TabStop = False"})
        e.Add(New String() {"RTB0.Multiline = True"})
        e.Add(New String() {"RTB0.WordWrap = True"})
        e.Add(New String() {"RTB0.BorderStyle = BorderStyle.None"})
        e.Add(New String() {"RTB0.BackColor = F1.BackColor"})
        e.Add(New String() {"F1.Controls.Add(RTB0)"})
        e.Add(New String() {"Dim LB1 As New Label"})
        e.Add(New String() {"LB1.Name = ""LB1"""})
        e.Add(New String() {"LB1.Location = New Point(RTB0.Location.X, RTB0.Location.Y + RTB0.Height)"})
        e.Add(New String() {"LB1.AutoSize = True"})
        e.Add(New String() {"'LB1.Image = System.Drawing.SystemIcons.Question.ToBitmap"})
        e.Add(New String() {"LB1.ForeColor = Color.Blue"})
        e.Add(New String() {"LB1.Text = KULLANICI_ADI"})
        e.Add(New String() {"F1.Controls.Add(LB1)"})
        e.Add(New String() {""})
        e.Add(New String() {"Dim RTB1 As New RichTextBox"})
        e.Add(New String() {"RTB1.Name = ""RTB1"""})
        e.Add(New String() {"'RTB1.Text = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, _"})
        e.Add(New String() {"'Me.Name & ""\"" & ""RTB1.Text"", ""1"")"})
        e.Add(New String() {"RTB1.Text = ""USER1"""})
        e.Add(New String() {"RTB1.Size = New Size(F1.Width - 50, 50)"})
        e.Add(New String() {"RTB1.Location = New Point(20, LB1.Location.Y + LB1.Height)"})
        e.Add(New String() {"RTB1.TabIndex = 0"})
        e.Add(New String() {"RTB1.TabStop = True"})
        e.Add(New String() {"RTB1.Multiline = True"})
        e.Add(New String() {"RTB1.WordWrap = True"})
        e.Add(New String() {"F1.Controls.Add(RTB1)"})
        e.Add(New String() {""})
        e.Add(New String() {"Dim LB2 As New Label"})
        e.Add(New String() {"LB2.Name = ""LB2"""})
        e.Add(New String() {"LB2.Location = New Point(RTB1.Location.X, RTB1.Location.Y + RTB1.Height)"})
        e.Add(New String() {"LB2.AutoSize = True"})
        e.Add(New String() {"LB2.Text = ŞİFRE"})
        e.Add(New String() {"LB2.ForeColor = Color.Blue"})
        e.Add(New String() {"F1.Controls.Add(LB2)"})
        e.Add(New String() {"Dim RTB2 As New TextBox"})
        e.Add(New String() {"RTB2.Name = ""RTB2"""})
        e.Add(New String() {"'RTB2.Text = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, _"})
        e.Add(New String() {"'Me.Name & ""\"" & ""RTB2.Text"", ""1"")"})
        ' This box is a TextBox rather than a RichTextBox, because PasswordChar exists only on
        ' TextBox. It is the box whose text the stored function returns on confirmation.
        e.Add(New String() {"RTB2.PasswordChar = ""*"""})
        e.Add(New String() {"RTB2.Text = ""****"""})
        e.Add(New String() {"RTB2.Size = New Size(F1.Width - 50, 50)"})
        e.Add(New String() {"RTB2.Location = New Point(20, LB2.Location.Y + LB2.Height)"})
        e.Add(New String() {"RTB2.TabIndex = 0"})
        e.Add(New String() {"RTB2.TabStop = True"})
        e.Add(New String() {"RTB2.Multiline = True"})
        e.Add(New String() {"RTB2.WordWrap = True"})
        e.Add(New String() {"F1.Controls.Add(RTB2)"})
        e.Add(New String() {""})
        e.Add(New String() {"Dim B1_EVET As New Button"})
        e.Add(New String() {"B1_EVET.Name = ""B1_EVET"""})
        e.Add(New String() {"B1_EVET.Text = B1_EVET_TEXT"})
        e.Add(New String() {"B1_EVET.AutoSize = True"})
        ' The button row sits 10 pixels below the password box. Each later button is placed 10
        ' pixels to the right of the previous one's measured width.
        e.Add(New String() {"B1_EVET.Location = New Point(RTB2.Location.X + 10, RTB2.Location.Y + RTB2.Height + 10)"})
        e.Add(New String() {"B1_EVET.TabIndex = 1"})
        e.Add(New String() {"AddHandler B1_EVET.Click, AddressOf LOGIN1_B1_EVET_Click"})
        e.Add(New String() {"F1.AcceptButton = B1_EVET"})
        e.Add(New String() {"F1.Controls.Add(B1_EVET)"})
        e.Add(New String() {""})
        e.Add(New String() {"Dim B2_HAYIR As New Button"})
        e.Add(New String() {"B2_HAYIR.Name = ""B2_HAYIR"""})
        e.Add(New String() {"B2_HAYIR.Text = B2_HAYIR_TEXT"})
        e.Add(New String() {"B2_HAYIR.AutoSize = True"})
        e.Add(New String() {"B2_HAYIR.Location = New Point(B1_EVET.Location.X + B1_EVET.Width + 10, B1_EVET.Location.Y)"})
        e.Add(New String() {"B2_HAYIR.TabIndex = 2"})
        e.Add(New String() {"AddHandler B2_HAYIR.Click, AddressOf LOGIN1_B2_HAYIR_Click"})
        e.Add(New String() {"F1.Controls.Add(B2_HAYIR)"})
        ' Together with AcceptButton, this lets Enter trigger the first button's handler and
        ' Escape trigger the second's.
        e.Add(New String() {"F1.CancelButton = B2_HAYIR"})
        e.Add(New String() {"Dim B3_İPTAL As New Button"})
        e.Add(New String() {"B3_İPTAL.Name = ""B3_İPTAL"""})
        e.Add(New String() {"B3_İPTAL.Text = B3_İPTAL_TEXT"})
        e.Add(New String() {"B3_İPTAL.AutoSize = True"})
        e.Add(New String() {"B3_İPTAL.Location = New Point(B2_HAYIR.Location.X + B2_HAYIR.Width + 10, B2_HAYIR.Location.Y)"})
        ' The third button is added but hidden. Only the first two buttons or closing the window
        ' can end the dialog.
        e.Add(New String() {"B3_İPTAL.Visible = False"})
        e.Add(New String() {"B3_İPTAL.TabIndex = 3"})
        e.Add(New String() {"AddHandler B3_İPTAL.Click, AddressOf LOGIN1_B3_İPTAL_Click"})
        e.Add(New String() {"F1.Controls.Add(B3_İPTAL)"})
        ' SelectAll followed by Select focuses the user-name box with its default text
        ' highlighted, so typing replaces it.
        e.Add(New String() {"RTB1.SelectAll()"})
        e.Add(New String() {"RTB1.Select()"})
        ' The form height is set after the buttons exist, because it depends on the second
        ' button's final Y and height.
        e.Add(New String() {"F1.Height = B2_HAYIR.Location.Y + B2_HAYIR.Height + 50"})
        e.Add(New String() {"F1.Refresh()"})
        e.Add(New String() {"F1.ShowDialog()"})
        ' The registry write runs after ShowDialog returns, whichever way the dialog was closed.
        ' It saves the user-name text under the host form's name.
        e.Add(New String() {"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, _"})
        e.Add(New String() {"Me.Name & ""\"" & ""RTB1.Text"", RTB1.Text)"})
        e.Add(New String() {""})
        ' The handlers set the host form's DialogResult, not F1's. That value decides the return:
        ' Yes returns the password text, and any other value returns an empty string. Both
        ' branches reset it to None so the next call starts clean.
        e.Add(New String() {"If Me.DialogResult = Windows.Forms.DialogResult.Yes Then"})
        e.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.None"})
        e.Add(New String() {"Return RTB2.Text"})
        e.Add(New String() {"Else"})
        e.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.None"})
        e.Add(New String() {"Return """""})
        e.Add(New String() {"End If"})
        e.Add(New String() {"End Function"})
        ' The stored handlers take no parameters and are attached with AddHandler. Each one
        ' records its result and hides the active form, which ends the modal ShowDialog.
        e.Add(New String() {"Sub LOGIN1_B1_EVET_Click()"})
        e.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.Yes"})
        e.Add(New String() {"ActiveForm.Hide()"})
        e.Add(New String() {"End Sub"})
        e.Add(New String() {"Sub LOGIN1_B2_HAYIR_Click()"})
        e.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.No"})
        e.Add(New String() {"ActiveForm.Hide()"})
        e.Add(New String() {"End Sub"})
        e.Add(New String() {"Sub LOGIN1_B3_İPTAL_Click()"})
        e.Add(New String() {"Me.DialogResult = Windows.Forms.DialogResult.Cancel"})
        e.Add(New String() {"ActiveForm.Hide()"})
        e.Add(New String() {"End Sub"})
        ' The stored sample keeps its value in a Static local, so it persists across clicks. Once
        ' a match is stored, later clicks open KODYAZ without showing the login dialog again. The
        ' text names b1 and KODYAZ, which the code it is pasted into must provide.
        e.Add(New String() {"Private Sub b1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click"})
        e.Add(New String() {"Static ŞİFRE = """""})
        e.Add(New String() {"If ŞİFRE = ""vbnet"" Then"})
        e.Add(New String() {"KODYAZ.ShowDialog()"})
        ' Mid(..., 1, 5) compares only the first five characters of the returned password with a
        ' fixed literal. A cancelled dialog returns an empty string, so it never matches.
        e.Add(New String() {"ElseIf Mid(LOGIN1(""KOD LİSTESİ KULLANICILARI""), 1, 5) = ""vbnet"" Then"})
        e.Add(New String() {"ŞİFRE = ""vbnet"""})
        e.Add(New String() {"KODYAZ.ShowDialog()"})
        e.Add(New String() {"End If"})
        e.Add(New String() {"End Sub"})
        ' The collection holds entry 1 as the name and the remaining entries as the source lines
        ' in order.
        Return e
    End Function

End Class
