Imports System.IO
Imports System.Reflection

' Issue 6: ARDUINO, MILLCAM, TURNCAM, ACAD_SCR, DISLI20, DISLI_ZINCIR_DISLI, opened as the menu opens them.
Public Class ArduinoCamTests

    ''' <summary>Opens form Name from the main menu (select it, Button26) and returns it; call inside UI.Run.</summary>
    Friend Shared Function Open(Name As String) As Form
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
        Return CallByName(UI.Forms, Name, CallType.Get)
    End Function

    ''' <summary>A right mouse press on C, as the user makes it (raises C's MouseDown).</summary>
    Friend Shared Sub RightClick(C As Control)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
    End Sub

    ''' <summary>Clicks the item of Menu whose text is Text.</summary>
    Friend Shared Sub ClickItem(Menu As ContextMenuStrip, Text As String)
        Menu.Items.Cast(Of ToolStripItem)().First(Function(I) I.Text = Text).PerformClick()
    End Sub

    <Fact>
    Public Sub Arduino_topic_shows_its_own_sketch_and_copies_it()
        UI.Run(Sub()
                   Dim F = CType(Open("ARDUINO"), ARDUINO)
                   Assert.Equal(57, F.ListBox1.Items.Count)
                   Assert.StartsWith("// ARDUINO01_748_STEP_24_TUR", F.RichTextBox1.Text)
                   Dim Seen As New HashSet(Of String)
                   For I = 0 To 56
                       F.ListBox1.SelectedIndex = I
                       Assert.True(Seen.Add(F.RichTextBox1.Text), F.ListBox1.Text)
                       Assert.Equal(F.RichTextBox1.Text, Clipboard.GetText())
                   Next
                   F.ListBox1.SelectedIndex = 4
                   Assert.Equal(449, F.RichTextBox1.TextLength)
                   F.ListBox1.SelectedIndex = 37
                   Assert.Equal(1476, F.RichTextBox1.TextLength)
                   RightClick(F.RichTextBox1)
                   ClickItem(F.ContextMenuStrip1, "RENKSİZ")
                   ClickItem(F.ContextMenuStrip1, "RENKLE")
                   Assert.Equal(1476, F.RichTextBox1.TextLength)
                   Assert.Contains("\red0\green0\blue255;", F.RichTextBox1.Rtf)
                   Assert.Contains("\red0\green128\blue0;", F.RichTextBox1.Rtf)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Arduino_sketch_saves_as_utf8_text_under_its_topic_name()
        Dim Dir = Path.Combine(Path.GetTempPath(), "cam_ino")
        Directory.CreateDirectory(Dir)
        Dim FilePath = Path.Combine(Dir, "ARDUINO08_DİŞLİ_15.TXT")
        If File.Exists(FilePath) Then File.Delete(FilePath)
        Dim F As ARDUINO = Nothing
        UI.Run(Sub()
                   F = CType(Open("ARDUINO"), ARDUINO)
                   F.ListBox1.SelectedIndex = 7
                   F.SaveFileDialog1.InitialDirectory = Dir
                   RightClick(F.RichTextBox1)
               End Sub)
        UI.Answer(Sub() ClickItem(F.ContextMenuStrip1, "KAYDET_TXT_UTF8"), "")
        Dim B = File.ReadAllBytes(FilePath)
        Assert.NotEqual(&HEF, B(0))
        Assert.StartsWith("REM ARDUINO08_DİŞLİ_15" & Environment.NewLine & "int DIR=7;", Text.Encoding.UTF8.GetString(B))
        UI.Run(Sub() F.Close())
    End Sub
End Class
