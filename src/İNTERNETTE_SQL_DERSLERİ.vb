' Shows a maximized window that lists web resources for learning SQL and related topics: the load
' handler fills ListBox1 with topic names, and KOMUT_ÇALIŞTIR matches the selected name to a
' routine that fills ListView1. The shown routines, LV1_SETUP and Microsoft_Access_SQL, build rows
' as two-string pairs. The first string is the visible title and the second is an address kept in
' a zero-width second column. InitializeComponent must run before any of these, because they all
' read and resize the designer-created controls. The list and view sit side by side in
' SplitContainer1, and the form resizes the container at load so it nearly fills the window.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls, so it must run before the Load
    ''' handler or any routine that uses ListBox1, ListView1 or SplitContainer1.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block means the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is only released on an explicit dispose, not during finalization, and
            ' only if the designer created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs whether or not the container existed, so the form's own handle and child
            ' controls are always released.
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Location = New System.Drawing.Point(27, 37)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(800, 281)
        Me.SplitContainer1.SplitterDistance = 276
        Me.SplitContainer1.SplitterWidth = 15
        Me.SplitContainer1.TabIndex = 0
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 25
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(274, 279)
        Me.ListBox1.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(507, 279)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(314, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(888, 484)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' The designer layout makes the 800-pixel container hold a 276-pixel left panel and a 15-pixel
    ''' splitter. That leaves 509 for the right panel, and minus the two border pixels gives the
    ''' 507-pixel ListView width, while 276 minus two gives the 274-pixel ListBox.
    ''' </summary>
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Label1 As Label

    ''' <summary>
    ''' Sizes ListView1 from the form's current size, then rebuilds its columns and rows from a
    ''' fixed table, so calling it again replaces the view's contents rather than adding to them.
    ''' </summary>
    Sub LV1_SETUP()
        ' The width and height leave a 50-pixel margin. For example, with a form width of 1400 and
        ' a Left of 0, the width becomes 1350.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        Dim ARAY As ArrayList
        Dim satir As ArrayList
        Dim sonsatir As ListViewItem
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The title column takes all but 100 pixels of the view, so with a view width of 1350 it
        ' becomes 1250.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' The address column is hidden by giving it zero width, but each row still carries the
        ' address as its second sub-item.
        ListView1.Columns(1).Width = 0

        ' Each entry added to ARAY is itself an ArrayList of two strings, title first and address
        ' second, and the loop below relies on that order.
        ARAY = New ArrayList()
        satir = New ArrayList()

        ARAY.Add(New ArrayList(New String() {"ASP NET (VB)", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/ASP%20NET%20(VB)"}))
        ARAY.Add(New ArrayList(New String() {"ASP.NET using vb code (Funda Of Web IT)", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/ASP.NET%20using%20vb%20code%20(Funda%20Of%20Web%20IT)"}))
        ARAY.Add(New ArrayList(New String() {"SQL DERSLERİ 60 ADET (Murat Yücedağ)", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/SQL%20DERSLER%C4%B0%2060%20ADET%20(Murat%20Y%C3%BCceda%C4%9F)"}))
        ARAY.Add(New ArrayList(New String() {"SQL Server 2014", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/SQL%20Server%202014"}))
        ARAY.Add(New ArrayList(New String() {"SQL Server Dersleri Eğitim Videoları (Yazılım Eğitim Videoları)", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/SQL%20Server%20Dersleri%20E%C4%9Fitim%20Videolar%C4%B1%20(Yaz%C4%B1l%C4%B1m%20E%C4%9Fitim%20Videolar%C4%B1)"}))
        ARAY.Add(New ArrayList(New String() {"SQL Server ve T-SQL Eğitimleri (Gençay Yıldız)", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/SQL%20Server%20ve%20T-SQL%20E%C4%9Fitimleri%20(Gen%C3%A7ay%20Y%C4%B1ld%C4%B1z)"}))
        ARAY.Add(New ArrayList(New String() {"SQL Serverda Northwind Sorgusu Örnekleri", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/SQL%20Serverda%20Northwind%20Sorgusu%20%C3%96rnekleri"}))
        ARAY.Add(New ArrayList(New String() {"www.tutorialspoint.com-sql", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/www.tutorialspoint.com-sql"}))
        ARAY.Add(New ArrayList(New String() {"www.w3schools.com-sql", "https://www.courses.example/bu/donem/01-GUZ/MYO/BLP105_Veri_Taban%C4%B1_ve_Y%C3%B6netim_Sistemleri/11/www.w3schools.com-sql"}))

        ' Old rows are cleared here because the same ListView is refilled by each topic routine.
        ListView1.Items.Clear()
        Dim sonsatir1 As ListViewItem
        sonsatir1 = New ListViewItem
        For I As Integer = 0 To ARAY.Count - 1
            satir = ARAY(I)
            ' A row whose address is empty is drawn in red and any other row in blue. Every row
            ' added in this routine has an address, so all of them come out blue.
            If satir(1) = "" Then
                ' ToArray with the String type yields a String array. The ListViewItem constructor
                ' uses its first element as the item text and the rest as sub-items.
                sonsatir1 = New ListViewItem(satir.ToArray(Type.GetType("System.String")))
                ' Turning off item style for sub-items lets the item's colour apply to its own
                ' text without forcing the same style on the hidden address cell.
                sonsatir1.UseItemStyleForSubItems = False
                sonsatir1.ForeColor = Color.Red
                ListView1.Items.Add(sonsatir1)
            Else
                sonsatir1 = New ListViewItem(satir.ToArray(Type.GetType("System.String")))
                sonsatir1.UseItemStyleForSubItems = False
                sonsatir1.ForeColor = Color.Blue
                ListView1.Items.Add(sonsatir1)
            End If
        Next I
    End Sub

    ''' <summary>
    ''' The list must be filled here, before any topic routine runs, because the dispatch reads the
    ''' list's selected text.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "İNTERNETTE SQL DERSLERİ"
        ListBox1_ITEMS()
        ' The form is maximized before the sizes are computed, so the container is sized from the
        ' maximized width and height. The container starts at Left 27, so with a width of 1400 it
        ' becomes 1400 - 27 - 50 = 1323.
        WindowState = FormWindowState.Maximized
        SplitContainer1.Width = Me.Width - SplitContainer1.Left - 50
        SplitContainer1.Height = Me.Height - SplitContainer1.Top - 50

    End Sub


    ''' <summary>
    ''' Follows the same steps as LV1_SETUP, with the same columns, hidden address and colour rule,
    ''' but fills the view with the Access SQL reference topics.
    ''' </summary>
    Sub Microsoft_Access_SQL()
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        Dim ARAY As ArrayList
        Dim satir As ArrayList
        Dim sonsatir As ListViewItem
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' As in LV1_SETUP, the visible column is the view width minus 100, and the address column
        ' below is zero wide.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        ARAY = New ArrayList()
        satir = New ArrayList()

        ARAY.Add(New ArrayList(New String() {"Microsoft Access SQL", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/data-manipulation-language"}))
        ARAY.Add(New ArrayList(New String() {"DELETE statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/delete-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"EXECUTE statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/execute-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"INNER JOIN operation", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/inner-join-operation-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"INSERT INTO statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/insert-into-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"LEFT JOIN, RIGHT JOIN operations", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/left-join-right-join-operations-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"PARAMETERS declaration", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/parameters-declaration-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"PROCEDURE clause", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/procedure-clause-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"SELECT statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/select-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"SELECT.INTO statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/select-into-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"SQL subqueries", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/sql-subqueries-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"TRANSACTION statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/transaction-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"TRANSFORM statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/transform-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"UNION operation", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/union-operation-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"UPDATE statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/update-statement-microsoft-access-sql"}))
        ARAY.Add(New ArrayList(New String() {"WITH OWNERACCESS OPTION declaration", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/with-owneraccess-option-declaration-microsoft-access-sql"}))

        ' The view is cleared before adding rows, so switching topics shows only the chosen
        ' topic's rows.
        ListView1.Items.Clear()
        Dim sonsatir1 As ListViewItem
        sonsatir1 = New ListViewItem
        For I As Integer = 0 To ARAY.Count - 1
            satir = ARAY(I)
            ' Every row here has a non-empty address, so none of them takes the red branch.
            If satir(1) = "" Then
                sonsatir1 = New ListViewItem(satir.ToArray(Type.GetType("System.String")))
                sonsatir1.UseItemStyleForSubItems = False
                sonsatir1.ForeColor = Color.Red
                ListView1.Items.Add(sonsatir1)
            Else
                sonsatir1 = New ListViewItem(satir.ToArray(Type.GetType("System.String")))
                sonsatir1.UseItemStyleForSubItems = False
                sonsatir1.ForeColor = Color.Blue
                ListView1.Items.Add(sonsatir1)
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Builds the topic names shown in the list. Each string must match, character for character, a
    ''' test in KOMUT_ÇALIŞTIR for a selection to load anything.
    ''' </summary>
    Sub ListBox1_ITEMS()
        Dim ARAY As ArrayList
        ARAY = New ArrayList()
        ARAY.Add("SQL Server 2014")
        ARAY.Add("SQL Serverda Northwind Sorgusu Örnekleri")
        ARAY.Add("www.w3schools.com-SQL")
        ARAY.Add("www.tutorialspoint.com-SQL")
        ARAY.Add("SQL DERSLERİ 60 ADET (Murat Yücedağ)")
        ARAY.Add("SQL Server ve T-SQL Eğitimleri (Gençay Yıldız)")
        ARAY.Add("www.w3schools.com-ASP")

        ARAY.Add("ASP NET (VB)")
        ARAY.Add("ASP.NET using vb code (Funda Of Web IT)")
        ARAY.Add("Microsoft_Access_SQL")
        ARAY.Add("wwww3schoolscom_HTML")
        ARAY.Add("wwwtutorialspointcom_HTML")
        ' Binding to an Object array of strings makes each entry's display text the string itself,
        ' which is what ListBox1.Text returns for the selected entry.
        ListBox1.DataSource = ARAY.ToArray()
        ' Selecting the first entry is guarded, so an empty list leaves no selection instead of
        ' failing on index 0.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Compares the selected list text with each known topic name and calls the routine that fills
    ''' ListView1 for it. Each test is a separate If rather than ElseIf, so every line is checked on
    ''' each call, and a text that matches no line leaves the view unchanged.
    ''' </summary>
    Sub KOMUT_ÇALIŞTIR()
        ' These comparisons use the exact strings from ListBox1_ITEMS, including their case and
        ' punctuation, so renaming an entry there requires changing its test here.
        If ListBox1.Text = "SQL Server 2014" Then SQL_Server_2014()
        If ListBox1.Text = "www.w3schools.com-ASP" Then wwww3schoolscom_asp()
        If ListBox1.Text = "Microsoft_Access_SQL" Then Microsoft_Access_SQL()
        If ListBox1.Text = "www.w3schools.com-SQL" Then wwww3schoolscom_sql()
        If ListBox1.Text = "www.tutorialspoint.com-SQL" Then wwwtutorialspointcom_sql()
        If ListBox1.Text = "SQL Serverda Northwind Sorgusu Örnekleri" Then SQL_Serverda_Northwind_Sorgusu_Örnekleri()
        If ListBox1.Text = "SQL DERSLERİ 60 ADET (Murat Yücedağ)" Then SQL_DERSLERİ_60_ADET_Alranor_Dratatix()
        If ListBox1.Text = "SQL Server ve T-SQL Eğitimleri (Gençay Yıldız)" Then SQL_Server_ve_T_SQL_Eğitimleri_Gençay_Yıldız()


        ' This second group covers the ASP, Access and HTML entries added to the end of the list.
        If ListBox1.Text = "ASP NET (VB)" Then ASP_NET_VB()
        If ListBox1.Text = "ASP.NET using vb code (Funda Of Web IT)" Then ASPNET_using_vb_code_Funda_Of_Web_IT()
        If ListBox1.Text = "Microsoft_Access_SQL" Then Microsoft_Access_SQL()
        If ListBox1.Text = "wwww3schoolscom_HTML" Then wwww3schoolscom_HTML()
        If ListBox1.Text = "wwwtutorialspointcom_HTML" Then wwwtutorialspointcom_HTML()

    End Sub

End Class
