' Lists study topics in a left-hand list box and shows the material for the chosen topic in a
' details-view list view on the right. Form1_Load fills the list box. Each change of selection
' then calls the topic method whose label matches the selected text.
' VB_NET_UYGULAMALARI_YOUTUBE_TT is one such method: it rebuilds the list view's columns and rows
' from a hard-coded table of title and address pairs. The two controls share a split container, so
' each new selection replaces the right-hand content.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because the load handler and the topic methods read
    ''' ListBox1 and ListView1, which are Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The components container is only disposed on an explicit Dispose call, not during
            ' finalization, and only if the designer created it.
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
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        'ListView1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(648, 450)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        'ListBox1
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 25
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(326, 450)
        Me.ListBox1.TabIndex = 1
        'SplitContainer1
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBox1)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(978, 450)
        Me.SplitContainer1.SplitterDistance = 326
        Me.SplitContainer1.TabIndex = 2
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        'ARASINAV
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(978, 450)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "ARASINAV"
        Me.Text = "ARASINAV"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to these controls' events.
    ''' </summary>
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    ''' <summary>
    ''' The selected text of this list box is the only key the dispatcher uses to pick a topic.
    ''' </summary>
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog

    ''' <summary>
    ''' Each If is tested in turn rather than as ElseIf, but at most one can run because every label
    ''' is distinct. A label that matches no line does nothing. Each string must match the text
    ''' added in Form1_Load exactly, including spaces and parentheses, or that topic never opens.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Setting the DataSource and SelectedIndex during load raises this event, so the first
        ' topic is already drawn before the user clicks anything.
        If ListBox1.Text = "Microsoft.VisualBasic.Conversion Module" Then Microsoft_VisualBasic_Conversion_Module()
        If ListBox1.Text = "Microsoft.VisualBasic.Collection Class" Then Microsoft_VisualBasic_Collection_Class()
        If ListBox1.Text = "Microsoft.VisualBasic.ControlChars Class" Then Microsoft_VisualBasic_ControlChars_Class()
        If ListBox1.Text = "Microsoft.VisualBasic.Information Module" Then Microsoft_VisualBasic_Information_Module()
        If ListBox1.Text = "Microsoft.VisualBasic.Interaction Module" Then Microsoft_VisualBasic_Interaction_Module()
        If ListBox1.Text = "Microsoft.VisualBasic.Strings Module" Then Microsoft_VisualBasic_Strings_Module()
        If ListBox1.Text = "Microsoft.VisualBasic.VbMath Module" Then Microsoft_VisualBasic_VbMath_Module()
        If ListBox1.Text = "Math Functions (Visual Basic)" Then Math_Functions_Visual_Basic()
        If ListBox1.Text = "Operators Listed by Functionality" Then Operators_Listed_by_Functionality()
        If ListBox1.Text = "Convert.ToString Method" Then Convert_ToString_Method()
        ' Non-English labels such as this one are compared verbatim, so renaming the entry in
        ' Form1_Load also requires changing it here.
        If ListBox1.Text = "Veri Tipleri" Then Veri_Tipleri()
        If ListBox1.Text = "Loop Structures" Then Loop_Structures()
        If ListBox1.Text = "Microsoft.VisualBasic.DateAndTime Module" Then Microsoft_VisualBasic_DateAndTime_Module()
        If ListBox1.Text = "Microsoft.VisualBasic.FileSystem Module" Then Microsoft_VisualBasic_FileSystem_Module()
        If ListBox1.Text = "If...Then...Else Statement" Then If_Then_Else_Statement()
        If ListBox1.Text = "Statements (Visual Basic)" Then Statements_Visual_Basic()
        If ListBox1.Text = "A-E Statements" Then A_E_Statements()
        If ListBox1.Text = "F-P Statements" Then F_P_Statements()
        If ListBox1.Text = "Q-Z Statements" Then Q_Z_Statements()
        If ListBox1.Text = "Microsoft Access SQL" Then Microsoft_Access_SQL()
        If ListBox1.Text = "SQL Server 2014" Then SQL_Server_2014()
        If ListBox1.Text = "SqlDataAdapter" Then SqlDataAdapter()
        If ListBox1.Text = "SQL Tutorial(www.w3schools.com)" Then SQL_Tutorial_www_w3schools_com()
        If ListBox1.Text = "HTML Tutorial(www.w3schools.com)" Then HTML_Tutorial_www_w3schools_com()
        If ListBox1.Text = "MySQL Tutorial(www.w3schools.com)" Then MySQL_Tutorial()
        If ListBox1.Text = "VBNET(YOUTUBE-TT)" Then VBNET_YOUTUBE_TT()
        If ListBox1.Text = "VB NET UYGULAMALARI(YOUTUBE-TT)" Then VB_NET_UYGULAMALARI_YOUTUBE_TT()

    End Sub


    ''' <summary>
    ''' The order of the Add calls is the order shown in the list box, which differs from the test
    ''' order in the dispatcher; only the text has to agree.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Dim dizi As New ArrayList
        dizi.Add("Microsoft.VisualBasic.Conversion Module")
        dizi.Add("Microsoft.VisualBasic.Collection Class")
        dizi.Add("Microsoft.VisualBasic.ControlChars Class")
        dizi.Add("Microsoft.VisualBasic.DateAndTime Module")
        dizi.Add("Microsoft.VisualBasic.FileSystem Module")
        dizi.Add("Microsoft.VisualBasic.Information Module")
        dizi.Add("Microsoft.VisualBasic.Interaction Module")
        dizi.Add("Microsoft.VisualBasic.Strings Module")
        dizi.Add("Microsoft.VisualBasic.VbMath Module")
        dizi.Add("Math Functions (Visual Basic)")
        dizi.Add("Operators Listed by Functionality")
        dizi.Add("Convert.ToString Method")
        dizi.Add("Veri Tipleri")
        dizi.Add("Loop Structures")
        dizi.Add("If...Then...Else Statement")
        dizi.Add("Statements (Visual Basic)")
        dizi.Add("A-E Statements")
        dizi.Add("F-P Statements")
        dizi.Add("Q-Z Statements")
        dizi.Add("Microsoft Access SQL")
        dizi.Add("SQL Server 2014")
        dizi.Add("SqlDataAdapter")
        dizi.Add("HTML Tutorial(www.w3schools.com)")
        dizi.Add("SQL Tutorial(www.w3schools.com)")
        dizi.Add("MySQL Tutorial(www.w3schools.com)")
        dizi.Add("VBNET(YOUTUBE-TT)")
        dizi.Add("VB NET UYGULAMALARI(YOUTUBE-TT)")

        ' The ArrayList is bound as an Object array, so each item's displayed text is the string
        ' itself, and that text is what ListBox1.Text returns.
        ListBox1.DataSource = dizi.ToArray()
        ' Selecting index 0 makes sure a topic is chosen on first display; with an empty list this
        ' assignment would throw.
        ListBox1.SelectedIndex = 0
        ' The height leaves a 50-pixel margin below the list box's top edge within the current
        ' form height.
        ListBox1.Height = Me.Height - ListBox1.Top - 50
    End Sub

    ''' <summary>
    ''' A single ArrayList of two-element ArrayLists, each holding a title and an address, becomes
    ''' one list view row per entry. An entry whose address is empty is drawn as a red heading; all
    ''' others are drawn in blue.
    ''' </summary>
    Public Sub VB_NET_UYGULAMALARI_YOUTUBE_TT()
        ' The size is recomputed from the form on every call, with a 50-pixel margin on the right
        ' and bottom.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' The columns are cleared first, so choosing this topic again does not keep stacking
        ' further KONU ADI and ADRES columns.
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The title column takes the list view width less 100. For example, a width of 950 gives a
        ' title column of 850.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero width hides the address column while the address stays stored as the row's second
        ' subitem.
        ListView1.Columns(1).Width = 0

        Dim dizi, buyukDizi As New ArrayList
        ' This first entry has an empty address, which the loop below uses as the marker for a red
        ' heading row.
        buyukDizi.Add(New ArrayList({"VB NET UYGULAMALARI(YOUTUBE-TT)", ""}))
        buyukDizi.Add(New ArrayList({"ESKENAR UCGEN", "https://www.youtube.com/watch?v=hO1AlXKMpgA&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=1&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"LISTBOX FORNEXT SQRT", "https://www.youtube.com/watch?v=hR-aUMh9ltE&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=2&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"PICTUREBOX", "https://www.youtube.com/watch?v=BHytVpz-Mbw&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=3&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"TEXTBOX", "https://www.youtube.com/watch?v=38GnExTvDzw&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=4&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"TEXTBOX LABEL ROUND", "https://www.youtube.com/watch?v=z0d_cfrLz0o&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=5&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"CIZIM", "https://www.youtube.com/watch?v=hiZLHxWMFbs&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=6&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"HESAPLAMA GOSTERME", "https://www.youtube.com/watch?v=i2mcP5HDiz0&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=7&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"HESAPLA LABELDE GOSTER", "https://www.youtube.com/watch?v=pNTe8rTWo-k&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=8&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"INPUTBOX KULLANIMI", "https://www.youtube.com/watch?v=ST4dCFuwE5g&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=9&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"KALAN BUL DOSYAYA YAZ", "https://www.youtube.com/watch?v=ZaEhTA7c30w&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=10&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"KOK ALMA YUVARLATMA", "https://www.youtube.com/watch?v=BO0vqZD56oE&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=11&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"LISTBOX KULLANIMI", "https://www.youtube.com/watch?v=H9nloLfYVBg&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=12&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"METIN KUTUSU TEMIZLEME", "https://www.youtube.com/watch?v=Fe7PChSGUKg&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=13&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"TEXTBOX KULLANIMI", "https://www.youtube.com/watch?v=d9C8B9BEYVg&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=14&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"PROGRAM KAYIT YERI AYARLAMA", "https://www.youtube.com/watch?v=x0Z4k5vwnrY&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=15&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"DIK UCGEN PARAMETRE HESAPLAMA", "https://www.youtube.com/watch?v=VlqMJujskd8&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=16&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"ACCESS SQL OTOMASYONU", "https://www.youtube.com/watch?v=6-msfw4BJwo&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=17&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"BARCODE", "https://www.youtube.com/watch?v=zr-MiYdhagM&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=18&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"BASIT YAZDIRMA ULAMASI", "https://www.youtube.com/watch?v=COVMTK_lDII&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=19&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"DATAGRIDVIEW KULLANIMI", "https://www.youtube.com/watch?v=iH4Osb1LnXc&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=20&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"DIK UCGEN ACILARI CIZIM", "https://www.youtube.com/watch?v=D3VJ0pdH5uM&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=21&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"DIK UCGEN ACILARI HESAPLAMA", "https://www.youtube.com/watch?v=1IDxhkdiKFQ&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=22&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"DIK UCGEN CIZIM", "https://www.youtube.com/watch?v=eZRI0H_rnE0&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=23&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"GENEL ORTALAMA HESAPLAMA YAZILIMI", "https://www.youtube.com/watch?v=pcQ2eP-AUog&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=24&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"PERVANE DONDURME", "https://www.youtube.com/watch?v=8zVHk70tnpA&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=25&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"YAZDIRMA TEBRIK MEKTUPLARI", "https://www.youtube.com/watch?v=qdDGgddCz-c&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=26&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"DENKLEM HESAPLAMA", "https://www.youtube.com/watch?v=vFkMBW6T-jM&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=27&pp=iAQB"}))
        buyukDizi.Add(New ArrayList({"ACCESS PERSONEL SQL OLEDB", "https://www.youtube.com/watch?v=cdeO_JRJ9z0&list=PLakZHT3OcdDf7kN8AxsNGj-5BAO14p3HP&index=28&pp=iAQB"}))

        ' Rows left over from the previously selected topic are removed before the new ones are
        ' added.
        ListView1.Items.Clear()
        ' This first instance is discarded, since every iteration replaces lvi with a new item.
        Dim lvi As New ListViewItem
        For i As Integer = 0 To buyukDizi.Count - 1 Step 1
            ' The element comes back as Object and is narrowed to ArrayList implicitly, which
            ' works only because every entry added above is an ArrayList.
            dizi = buyukDizi(i)
            ' The Object element is compared to a String by late binding. Only the heading entry
            ' has an empty address, so it alone takes this branch.
            If dizi(1) = "" Then
                ' ToArray with the String type yields a String array: element 0 becomes the row
                ' text and element 1 becomes the hidden address subitem. Any element that is not a
                ' String would make this conversion throw.
                lvi = New ListViewItem(dizi.ToArray(GetType(System.String)))
                ' With UseItemStyleForSubItems turned off, each subitem keeps its own style, so
                ' the item's ForeColor colours only the title cell.
                lvi.UseItemStyleForSubItems = False
                lvi.ForeColor = Color.Red
                ListView1.Items.Add(lvi)
            Else
                ' Apart from the blue colour, this branch builds the row exactly as the heading
                ' branch does, so changing how rows are built means editing both branches.
                lvi = New ListViewItem(dizi.ToArray(GetType(System.String)))
                lvi.UseItemStyleForSubItems = False
                lvi.ForeColor = Color.Blue
                ListView1.Items.Add(lvi)
            End If
        Next
    End Sub

End Class
