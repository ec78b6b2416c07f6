' A Windows form that docks a list box and a rich text box side by side in a split container, 381
' pixels for the list and the rest for the text, and opens maximized. Each snippet function builds
' a fresh Collection of one-element string arrays. The first item is a title and every later item
' is one line of Visual Basic source held only as text, never compiled or run here. The Collection
' is returned as Object, so callers must cast it back to Collection before reading its items,
' which are 1-based.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    Dim kw As New Collection

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose itself even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, when disposing is True,
            ' and not when the finalizer runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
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
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(758, 614)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 22
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(381, 614)
        Me.ListBox1.TabIndex = 2
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.RichTextBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1143, 614)
        Me.SplitContainer1.SplitterDistance = 381
        Me.SplitContainer1.TabIndex = 3
        '
        'KODLAR
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1143, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "KODLAR"
        Me.Text = "ÖRNEK KODLAR"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents SplitContainer1 As SplitContainer

    ''' <summary>
    ''' The title in item 1 matches this function's name, but other snippet functions use titles
    ''' that differ from their names.
    ''' </summary>
    Function DOSYA_KAYDET_FROM_RESOURCES() As Object
        Dim satirlar As New Collection
        satirlar.Add(New String() {"DOSYA_KAYDET_FROM_RESOURCES"})
        satirlar.Add(New String() {"SaveFileDialog1.InitialDirectory = Application.StartupPath"})
        ' Doubled quotes inside the literal become single quotes in the stored line, so this item
        ' reads SaveFileDialog1.Filter = "DWG|*.DWG|*.*|*.*".
        satirlar.Add(New String() {"SaveFileDialog1.Filter = ""DWG|*.DWG|*.*|*.*"""})
        satirlar.Add(New String() {"SaveFileDialog1.FileName = ""DRAWING.DWG"""})
        satirlar.Add(New String() {"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        satirlar.Add(New String() {"IO.File.WriteAllBytes(SaveFileDialog1.FileName, My.Resources.ResourceManager.GetObject(""DRAWING""))"})
        satirlar.Add(New String() {"Shell(""explorer "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"})
        Return satirlar
    End Function
    Function TEXT_AYIKLA() As Object
        Dim satirlar As New Collection
        satirlar.Add(New String() {"TEXT_AYIKLA"})
        satirlar.Add(New String() {"Function TEXT_AYIKLA(T1)"})
        ' Six trailing quotes before the closing one store three quotes, so the snippet line ends
        ' with ^""" and its string value ends in one literal quote character.
        satirlar.Add(New String() {"Dim H1 = "" /*+,-#'!%{}[]<>|^"""""""})
        satirlar.Add(New String() {"For Each O1 As Char In H1 : T1 = Replace(T1, O1, ""_"") : Next"})
        ' In the stored snippet, five passes that each replace "__" with "_" shrink a run of six
        ' underscores to 3, then 2, then 1.
        satirlar.Add(New String() {"For R = 1 To 5 : T1 = Replace(T1, ""__"", ""_"") : Next R"})
        satirlar.Add(New String() {"Return T1"})
        satirlar.Add(New String() {"End Function"})
        Return satirlar
    End Function
    Function DIZINLER() As Object
        Dim satirlar As New Collection
        satirlar.Add(New String() {"DIZINLER"})
        satirlar.Add(New String() {"Function DIZINLER(DIZIN As String)"})
        satirlar.Add(New String() {"Return Directory.GetDirectories(DIZIN, ""*.*"", SearchOption.AllDirectories)"})
        satirlar.Add(New String() {"End Function"})
        Return satirlar
    End Function
    Function DOSYALAR() As Object
        Dim satirlar As New Collection
        satirlar.Add(New String() {"DOSYALAR"})
        satirlar.Add(New String() {"Function DOSYALAR(DIZIN As String)"})
        satirlar.Add(New String() {"Return Directory.GetFiles(DIZIN, ""*.*"", SearchOption.AllDirectories)"})
        satirlar.Add(New String() {"End Function"})
        Return satirlar
    End Function
    Function DATAGRIDVIEW1_SATIR_SEÇME_VE_İLK_SATIR_YAPMA() As Object
        Dim satirlar As New Collection
        ' This title uses spaces, not the function's underscores, so titles are display text
        ' rather than identifiers.
        satirlar.Add(New String() {"DATAGRIDVIEW SATIR SEÇME VE İLK SATIR YAPMA"})
        satirlar.Add(New String() {"REM ***SATIR SEÇME VE İLK SATIR YAPMA***"})
        ' An empty string is stored as its own item, giving a blank line in the snippet.
        satirlar.Add(New String() {""})
        satirlar.Add(New String() {"Dim RS As Integer = DataGridView1.CurrentCell.RowIndex"})
        satirlar.Add(New String() {"DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()"})
        satirlar.Add(New String() {"DataGridView1.Rows(RS).Selected = True"})
        satirlar.Add(New String() {"DataGridView1.FirstDisplayedScrollingRowIndex = RS"})
        Return satirlar
    End Function
    Function DATAGRIDVIEW1_SEÇİLİ_SATIRLAR_SATIR_NOLAR_SATIR_SEÇ_SON_SATIR_SCROLL() As Object
        Dim satirlar As New Collection
        ' As in the other snippets, item 1 is the title and the items after it are the code lines
        ' in the order they were added.
        satirlar.Add(New String() {"DATAGRIDVIEW_SEÇİLİ_SATIRLAR_SATIR_NOLAR_SATIR_SEÇ_SON_SATIR_SCROLL"})
        satirlar.Add(New String() {"Dim selectedCellCount As Integer = DataGridView1.GetCellCount(DataGridViewElementStates.Selected)"})
        satirlar.Add(New String() {"Dim R As Short"})
        satirlar.Add(New String() {"For i = 0 To selectedCellCount - 1: R = DataGridView1.SelectedCells(i).RowIndex: Next i"})
        satirlar.Add(New String() {"For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString : Next"})
        satirlar.Add(New String() {"DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()"})
        satirlar.Add(New String() {"DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True"})
        satirlar.Add(New String() {"DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1"})
        Return satirlar
    End Function
End Class
