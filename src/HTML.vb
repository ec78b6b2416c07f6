Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    Public F1 As Form
    Dim LB1 As New ListBox

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer-created components are released only on an explicit Dispose, not when the
            ' call comes from the finalizer path with disposing False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(664, 418)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(333, 418)
        Me.ListBox1.TabIndex = 2
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.RichTextBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1001, 418)
        Me.SplitContainer1.SplitterDistance = 333
        Me.SplitContainer1.TabIndex = 4
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1015, 450)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RichTextBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1007, 424)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "HTML DÜZENLEYİCİ"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(1001, 418)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1007, 424)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "HTML KODLARI"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1007, 424)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "HTML KODLARI ÜRETİCİ"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.RichTextBox3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.RichTextBox4)
        Me.SplitContainer2.Size = New System.Drawing.Size(1007, 424)
        Me.SplitContainer2.SplitterDistance = 123
        Me.SplitContainer2.TabIndex = 0
        '
        'RichTextBox3
        '
        Me.RichTextBox3.AcceptsTab = True
        Me.RichTextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox3.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(1007, 123)
        Me.RichTextBox3.TabIndex = 0
        Me.RichTextBox3.Text = ""
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox4.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(1007, 297)
        Me.RichTextBox4.TabIndex = 1
        Me.RichTextBox4.Text = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'HTML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 450)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "HTML"
        Me.Text = "Form1"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Right-hand pane of the "HTML KODLARI" tab, next to ListBox1; RENKLE() colours this box.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Left-hand pane of the same split, taking 333 of its 1001 pixels of width.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Upper pane of the "HTML KODLARI ÜRETİCİ" tab; AcceptsTab makes the Tab key insert a tab
    ''' character instead of moving focus.
    ''' </summary>
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Lower pane of the same tab, below a splitter at 123 pixels; RENKLE4 colours this box.
    ''' </summary>
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Colours RTB on a hidden copy, then copies the result back in one step. Later passes
    ''' overwrite earlier ones: operators, then commands, then keywords, then comments, then quotes.
    ''' </summary>
    Private Sub RENKLE()
        ' Targets RichTextBox1, so callers need not pass the control.
        RENKLE(RichTextBox1)
    End Sub

    Private Sub RENKLE4()
        ' Applies the same colouring to RichTextBox4.
        RENKLE(RichTextBox4)
    End Sub

    ''' <summary>
    ''' Both wrappers end here, and each call reads and rewrites the whole Rtf of the box passed in.
    ''' </summary>
    Private Sub RENKLE(RTB As RichTextBox)
        ' Any failing statement is skipped and the remaining steps still run, so errors never
        ' leave this routine.
        On Error Resume Next
        ' Cond is the search position and match index, n the span from a comment marker to its
        ' line end, and Selpos the caret to restore.
        Dim Cond As Integer, n As Integer, Selpos As Integer
        With RTB
            ' Zoom and caret are saved here because assigning Rtf at the end resets both.
            Dim rca As Double = .ZoomFactor
            Selpos = .SelectionStart

            ' The copy is never added to a form, so selecting and colouring it does not repaint
            ' RTB; only the final Rtf assignment touches the visible box.
            Dim copyRTB As New RichTextBox
            With copyRTB
                .Font = RTB.Font
                .Rtf = RTB.Rtf
                .Visible = False
                Dim sb As New StringBuilder
                sb.Append(.Text)
                ' Reloading as plain text drops every earlier colour, so each run starts from
                ' uncoloured text.
                .Clear()
                .Text = sb.ToString()

                ' Operators
                Dim operators As New ArrayList
                ' These are searched with RichTextBoxFinds.None, so they match anywhere, including
                ' inside words; in "</p>" the "<", "/" and ">" all turn red.
                operators.AddRange(New String() {"(", ")", "{", "}", "C:", "<", ">", "/"})

                For Each operator1 As String In operators
                    Cond = .Find(operator1, 0, .Text.Length, RichTextBoxFinds.None)
                    ' Find returns -1 when nothing is left; after the increment Cond becomes 0 and
                    ' the loop exits.
                    While Cond <> -1 And Cond <> .Text.Length
                        ' On the first pass this finds again the match already found above. Later
                        ' passes start one past the previous match's start, so overlapping hits
                        ' are still found: "//" in "///" is found at 0 and then at 1.
                        Cond = .Find(operator1, Cond, .Text.Length, RichTextBoxFinds.None)
                        ' Find has already selected the match, so only the length needs setting
                        ' before colouring.
                        .SelectionLength = operator1.Length
                        .SelectionColor = Color.Red
                        Cond += 1
                        If Cond = 0 Then Exit While
                    End While
                Next

                ' Arduino Library Commands
                Dim Arduino As New ArrayList
                Arduino.AddRange(New String() {"static", "pinMode", ";", "Serial", "delay", "delayMicroseconds", "digitalWrite", "digitalRead"})

                For Each Comand As String In Arduino
                    ' WholeWord keeps short entries from matching inside longer words.
                    Cond = .Find(Comand, 0, .Text.Length, RichTextBoxFinds.WholeWord)
                    While Cond <> -1 And Cond <> .Text.Length
                        Cond = .Find(Comand, Cond, .Text.Length, RichTextBoxFinds.WholeWord)
                        .SelectionLength = Comand.Length
                        .SelectionColor = Color.DarkOrchid
                        Cond += 1
                        If Cond = 0 Then Exit While
                    End While
                Next

                ' VB Library Commands
                Dim VBNET As New ArrayList
                ' MatchCase is not among the options, so matching ignores case: "to" also colours
                ' "To", and "int" also colours "Int".
                VBNET.AddRange(New String() {"Public", "Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
                ' Repeated entries only recolour the same spans. Entries with a leading space
                ' include that space in the match.
                VBNET.AddRange(New String() {"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
                VBNET.AddRange(New String() {"With", "End With", "True", "If", "Then"})
                VBNET.AddRange(New String() {"For", "to", "Each", "Next", "End If", "Range"})
                VBNET.AddRange(New String() {".Select", ".Count", "Public Class", "Private", " As Object"})
                VBNET.AddRange(New String() {"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
                VBNET.AddRange(New String() {"While", " Not", "Loop", "End If", "Range", "int", "void"})
                VBNET.AddRange(New String() {"End", "Function", "Handles", "Else", "Elseif"})
                VBNET.AddRange(New String() {"ArrayList", " String", " Integer", " Double", "Exit Do"})
                VBNET.AddRange(New String() {"print", "begin"})

                ' Multi-word entries such as "End Sub" match as a whole phrase and are also
                ' coloured again by the separate "End" and "Sub" entries.
                For Each Comand As String In VBNET
                    Cond = .Find(Comand, 0, .Text.Length, RichTextBoxFinds.WholeWord)
                    While Cond <> -1 And Cond <> .Text.Length
                        Cond = .Find(Comand, Cond, .Text.Length, RichTextBoxFinds.WholeWord)
                        .SelectionLength = Comand.Length
                        .SelectionColor = Color.Blue
                        Cond += 1
                        If Cond = 0 Then Exit While
                    End While
                Next

                ' Comments VB,BASH,C#,PHP,etc
                Dim Comment As New ArrayList
                ' A marker without a trailing space finds the same places as its spaced twin. Cond
                ' and n are then the same, so the spaced entry only repeats spans that are already
                ' coloured.
                Comment.AddRange(New String() {"REM ", "REM", "// ", "//", "/*", "/* "})
                For Each Comment1 As String In Comment
                    Cond = .Find(Comment1, 0, .Text.Length, RichTextBoxFinds.None)
                    While Cond <> -1 And Cond <> .Text.Length
                        Cond = .Find(Comment1, Cond, .Text.Length, RichTextBoxFinds.None)
                        .SelectionLength = Comment1.Length
                        If Cond >= 0 Then
                            ' n is the distance from the marker to the next line feed. When
                            ' there is none, n is not positive and only the marker is coloured.
                            ' For example, a marker at 10 with LF at 14 gives n = 4 and a length
                            ' of 5.
                            n = .Find(Chr(&HA), Cond, .Text.Length, RichTextBoxFinds.None) - Cond
                            If n > 0 Then
                                .SelectionStart = Cond
                                ' Because Min caps the marker's share at 1, the span always runs
                                ' from the marker through the line feed, whatever the marker's
                                ' length.
                                .SelectionLength = Math.Min(Comment1.Length, 1) + n
                            End If
                        End If
                        ' When no line feed follows, only the marker itself turns green, because
                        ' its length was set just before.
                        .SelectionColor = Color.Green
                        Cond += 1
                        If Cond = 0 Then Exit While
                    End While
                Next
                Dim CH As New ArrayList, TG As New ArrayList
                ' TG is cleared for each quote marker, so positions are paired within one marker.
                CH.AddRange(New String() {"""", "'", "' "})
                ' "'" and "' " are separate entries, so an apostrophe followed by a space is
                ' counted in both lists and can be paired differently in each.
                For Each palavraa As String In CH
                    TG.Clear()
                    Cond = .Find(palavraa, 0, .Text.Length, RichTextBoxFinds.None)
                    ' All match positions are collected first, and colouring waits until the scan
                    ' is done, so pairs are formed from the full list.
                    Do While (Cond <> -1 And Cond <> .Text.Length)
                        Cond = .Find(palavraa, Cond, .Text.Length, RichTextBoxFinds.None)
                        ' Only real hits are stored; the final -1 from Find is not.
                        If Cond <> -1 Then TG.Add(Cond)
                        Cond += 1
                        If Cond = 0 Then Exit Do
                    Loop
                    ' Positions are paired in order, (0,1), (2,3) and so on, and each span
                    ' includes both quotes. For example, quotes at 5 and 11 give a length of 7.
                    For i As Integer = 0 To TG.Count - 2 Step 2
                        ' With an odd number of positions the last one has no partner and stays
                        ' uncoloured; with fewer than two positions the loop does not run.
                        .SelectionStart = TG(i)
                        .SelectionLength = TG(i + 1) - TG(i) + 1
                        .SelectionColor = Color.Magenta
                    Next
                Next
            End With
            'Istenilen sekilde:
            .Rtf = copyRTB.Rtf
            ' The copy is disposed only after its Rtf has been copied into RTB.
            copyRTB.Dispose()
            ' Going through 1.0 first makes the saved zoom a real change, so it is applied again.
            .ZoomFactor = 1.0F
            .ZoomFactor = rca
            ' Puts the caret back at its saved place with nothing selected, so typing continues
            ' where it was.
            .SelectionStart = Selpos
            .SelectionLength = 0
            ' Select gives RTB the input focus.
            .Select()
        End With

    End Sub
End Class
