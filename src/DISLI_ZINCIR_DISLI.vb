' Form that looks up chain pitches and shows them with their tooth heights in a fixed table. On
' load it puts an image in PictureBox1, builds the table in DataGridView2 with TABLO, then fills
' ComboBox1 from that table and ComboBox2 with counts from 10 to 100. A change of selection in
' either combo box calls HESAPLAMA_GOSTER. TABLO must run before COMBOBOX1_YUKLE, because
' COMBOBOX1_YUKLE reads DataGridView2.DataSource as its DataTable.
Partial Public Class DISLI_ZINCIR_DISLI
    Inherits System.Windows.Forms.Form

    Public BAŞLIK As String = "DİŞLİ ZİNCİR DİŞLİ HESAPLAMA"
    Public Z As Integer

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents ComboBox3 As ComboBox

    ''' <summary>
    ''' Binds a nine-row pitch table to DGV and adds a caption TextBox, sized to the grid's width,
    ''' to this form's controls. DGV must already have a Parent, because its BackColor is read.
    ''' </summary>
    Public Sub TABLO(ByVal DGV As DataGridView)
        Dim DATAT As DataTable = New DataTable
        With DATAT.Columns
            .Add("Adım mm", GetType(String))
            .Add("Adım inç", GetType(String))
            .Add("Diş Yük. mm", GetType(String))
        End With
        ' The numbers are passed as objects and converted to text, because all three columns are
        ' typed String.
        DATAT.Rows.Add(8, "", 5.3)
        DATAT.Rows.Add(10, "", 6.6)
        DATAT.Rows.Add(12.7, "1/2""", 8.5)
        DATAT.Rows.Add(15.7, "5/8", 10)
        DATAT.Rows.Add(19.05, "3/4""", 12.7)
        DATAT.Rows.Add(25.4, "1""", 16.5)
        DATAT.Rows.Add(31.75, "1 1/4""", 21)
        DATAT.Rows.Add(38.1, "1 1/2""", 25)
        DATAT.Rows.Add(44.45, "1 3/4""", 30)
        DGV.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGV.RowHeadersVisible = False
        DGV.AllowUserToAddRows = False
        DGV.DataSource = DATAT
        DGV.AutoResizeRows()
        DGV.ClearSelection()
        DGV.BackgroundColor = DGV.Parent.BackColor
        DGV.BorderStyle = 0
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.EnableHeadersVisualStyles = False
        DGV.ColumnHeadersDefaultCellStyle.ForeColor = Color.Blue
        DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.White

        Dim TB2 As New TextBox
        With TB2
            .Name = "TB2"
            .Text = "Adım ve diş yüksekliği"
            .Size = New Size(DGV.Width, 40)
            ' Puts the caption 12 pixels plus its own height above the grid.
            .Location = New Point(DGV.Left, DGV.Top - TB2.Height - 12)
            .TextAlign = 2
            .BorderStyle = 0
            .ForeColor = Color.Red
            .BackColor = DGV.Parent.BackColor
            .Visible = True
        End With

        Me.Controls.Add(TB2)
        TB2.BringToFront()
    End Sub

    Private Sub DISLI_ZINCIR_DISLI_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        DataGridView2.ClearSelection()
        DataGridView1.ClearSelection()
        ComboBox3.SelectionLength = 0
    End Sub

    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.AutoScaleMode = 0
        Me.Text = BAŞLIK
        Call DOSYA_BYTE_png(PictureBox1, "IMG-2523.png", True, False, False)
        Call TABLO(DataGridView2)
        Call COMBOBOX1_YUKLE()

        Call COMBOBOX2_YUKLE()
    End Sub

    Public Sub COMBOBOX1_YUKLE()
        Dim DTSS As DataTable = DataGridView2.DataSource
        ' ToTable with True keeps only distinct values of the first column, which gives all nine
        ' pitches here, since no two rows share one.
        Dim UST As DataTable = DTSS.DefaultView.ToTable(True, DTSS.Columns(0).ColumnName)

        ComboBox1.DataSource = UST
        ComboBox1.ValueMember = UST.Columns(0).ColumnName
        ComboBox1.DisplayMember = UST.Columns(0).ColumnName
        ' Changing the selection fires SelectedIndexChanged, so HESAPLAMA_GOSTER can run here
        ' before ComboBox2 has any items.
        ComboBox1.SelectedIndex = 0

        ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
    End Sub
    Public Sub COMBOBOX2_YUKLE()
        ' The counter is the public field Z, so after loading Z holds 101, and the list has 91
        ' entries.
        For Z = 10 To 100
            ComboBox2.Items.Add(Z)
        Next
        ComboBox2.SelectedIndex = 0
        ComboBox2.DropDownStyle = ComboBoxStyle.DropDown
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call HESAPLAMA_GOSTER()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Call HESAPLAMA_GOSTER()
    End Sub

    ''' <summary>
    ''' Same clearing as the form's GotFocus handler, so neither grid shows a highlighted cell.
    ''' </summary>
    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        DataGridView2.ClearSelection()
        DataGridView1.ClearSelection()
        ComboBox3.SelectionLength = 0
    End Sub
End Class
