' Stand-in for Internet Explorer's page model (COM: mshtml), which no machine here has: the named input, select
' and textarea elements of a page, parsed by HtmlAgilityPack. Every value a field is given is written to standard output.
Namespace mshtml

    Public Class HTMLDocument

        Private ReadOnly mElements As New List(Of HTMLElement)

        Friend Sub New(ByVal pHWND As Integer, ByVal pHtml As String)
            Dim page As New HtmlAgilityPack.HtmlDocument
            page.LoadHtml(pHtml)
            Dim nodes = page.DocumentNode.SelectNodes("//input[@name]|//select[@name]|//textarea[@name]")
            If nodes Is Nothing Then Return
            For Each node In nodes
                Dim elem As HTMLElement
                Select Case node.Name
                    Case "input" : elem = New HTMLInputElement
                    Case "textarea" : elem = New HTMLTextAreaElement
                    Case Else : elem = New HTMLSelectElement
                End Select
                elem.HWND = pHWND
                elem.Name = node.GetAttributeValue("name", "")
                elem.Position = mElements.Where(Function(e) e.Name = elem.Name).Count()
                mElements.Add(elem)
            Next
        End Sub

        ''' <summary>
        ''' The elements of that name in page order.
        ''' </summary>
        Public Function GetElementsByName(ByVal name As String) As HTMLElementCollection
            Return New HTMLElementCollection(mElements.Where(Function(e) e.Name = name).ToList())
        End Function
    End Class

    Public Class HTMLElementCollection

        Private ReadOnly mItems As List(Of HTMLElement)

        Friend Sub New(ByVal pItems As List(Of HTMLElement))
            mItems = pItems
        End Sub

        ''' <summary>
        ''' Nothing past the end.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                If index < mItems.Count Then Return mItems(index)
                Return Nothing
            End Get
        End Property
    End Class

    Public MustInherit Class HTMLElement

        Friend HWND As Integer
        Friend Name As String
        Friend Position As Integer
        Private mInnerText As String

        Public Property InnerText As String
            Get
                Return mInnerText
            End Get
            Set(ByVal value As String)
                mInnerText = value
                Show("= " & value)
            End Set
        End Property

        ''' <summary>
        ''' Only writes the name and value to standard output. In mshtml, SetAttribute also sets the
        ''' attribute on the element; here nothing is stored, so the element's state stays
        ''' unchanged.
        ''' </summary>
        Public Sub SetAttribute(ByVal strAttributeName As String, ByVal AttributeValue As Object)
            Show(strAttributeName & "=" & CStr(AttributeValue))
        End Sub

        Private Sub Show(ByVal pText As String)
            Console.WriteLine("[IE {0}] {1}({2}) {3}", HWND, Name, Position, pText)
        End Sub
    End Class

    Public Class HTMLInputElement
        Inherits HTMLElement
    End Class

    Public Class HTMLTextAreaElement
        Inherits HTMLElement
    End Class

    Public Class HTMLSelectElement
        Inherits HTMLElement
    End Class

End Namespace
