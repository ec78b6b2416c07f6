' Stand-in for System.Windows.Forms.WebBrowser, HtmlDocument, HtmlElement and HtmlElementCollection: Mono's WebBrowser
' has no browser engine (its Document stays Nothing). The page is parsed by HtmlAgilityPack (NuGet) and shown as plain
' text. Only the members the program calls: DocumentText (set), Document, OpenNew, Write, Links, OuterHtml, InnerText.
Namespace Global.System.Windows.Forms
    Public Class WebBrowser
        Inherits Control

        Private ReadOnly Box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Public ReadOnly Property Document As HtmlDocument

        Public Sub New()
            Controls.Add(Box)
            ' Document is set here, so it is never Nothing in this stub, unlike the .NET Framework
            ' WebBrowser, whose Document is Nothing until a page has loaded.
            Document = New HtmlDocument(Me)
        End Sub

        Public WriteOnly Property DocumentText As String
            Set(value As String)
                Document.OpenNew(True)
                Document.Write(value)
            End Set
        End Property

        ' The text of the page, without tags, scripts and styles, one text piece a line.
        Friend Sub Show(Page As Global.HtmlAgilityPack.HtmlDocument)
            Dim Lines = Page.DocumentNode.Descendants().Where(Function(N) N.NodeType = Global.HtmlAgilityPack.HtmlNodeType.Text AndAlso N.ParentNode.Name <> "script" AndAlso N.ParentNode.Name <> "style").Select(Function(N) Global.HtmlAgilityPack.HtmlEntity.DeEntitize(N.InnerText).Trim()).Where(Function(T) T <> "")
            Box.Text = String.Join(vbCrLf, Lines)
        End Sub
    End Class

    Public Class HtmlDocument
        Private ReadOnly Browser As WebBrowser
        Private ReadOnly Html As New Text.StringBuilder
        Private Page As New Global.HtmlAgilityPack.HtmlDocument

        Friend Sub New(Browser As WebBrowser)
            Me.Browser = Browser
        End Sub

        ''' <summary>
        ''' replaceInHistory is ignored in this stub, which keeps no history, unlike the .NET
        ''' HtmlDocument, where it decides whether the new document replaces the current history
        ''' entry.
        ''' </summary>
        Public Function OpenNew(replaceInHistory As Boolean) As HtmlDocument
            Html.Clear()
            Parse()
            Return Me
        End Function

        Public Sub Write(text As String)
            Html.Append(text)
            Parse()
        End Sub

        Public ReadOnly Property Links As HtmlElementCollection
            Get
                Return New HtmlElementCollection(Page.DocumentNode.SelectNodes("//a[@href]|//area[@href]"))
            End Get
        End Property

        Private Sub Parse()
            Page = New Global.HtmlAgilityPack.HtmlDocument
            Page.LoadHtml(Html.ToString)
            Browser.Show(Page)
        End Sub
    End Class

    Public Class HtmlElementCollection
        Implements IEnumerable

        Private ReadOnly Elements As New List(Of HtmlElement)

        Friend Sub New(Nodes As IEnumerable(Of Global.HtmlAgilityPack.HtmlNode))
            If Nodes IsNot Nothing Then Elements.AddRange(Nodes.Select(Function(N) New HtmlElement(N)))
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Elements.GetEnumerator()
        End Function
    End Class

    Public Class HtmlElement
        Private ReadOnly Node As Global.HtmlAgilityPack.HtmlNode

        Friend Sub New(Node As Global.HtmlAgilityPack.HtmlNode)
            Me.Node = Node
        End Sub

        Public ReadOnly Property OuterHtml As String
            Get
                Return Node.OuterHtml
            End Get
        End Property

        Public ReadOnly Property InnerText As String
            Get
                Return Global.HtmlAgilityPack.HtmlEntity.DeEntitize(Node.InnerText)
            End Get
        End Property
    End Class
End Namespace
