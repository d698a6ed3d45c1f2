' Stand-in for the MSHTML document object model (namespace mshtml) that the Internet Explorer
' automation reads. There is no browser here: a document holds the elements added to it (none
' unless something builds them), so look-ups find what is there and nothing else.
Namespace mshtml

    ''' <summary>
    ''' Declares MSHTML's interfaces and element classes as plain .NET types. An HTMLDocument keeps
    ''' its elements in its all collection, and each look-up by name, id or tag copies the matches,
    ''' compared without regard to case, into a new collection. Unlike MSHTML's live collections,
    ''' elements added later never appear in one already returned.
    ''' </summary>
    Public Interface IHTMLDocument
    End Interface

    Public Interface IHTMLDocument2
        Inherits IHTMLDocument
    End Interface

    Public Interface IHTMLControlElement
    End Interface

    Public Interface IHTMLControlRange
        Sub add(item As IHTMLControlElement)
        Function execCommand(cmdID As String, Optional showUI As Boolean = False, Optional value As Object = Nothing) As Boolean
    End Interface

    Public Interface IHTMLImgElement
        Property src As String
        Property width As Integer
        Property height As Integer
    End Interface

    Public Interface IHTMLInputElement
        Property value As String
        Property name As String
    End Interface

    Public Class HTMLDocument
        Implements IHTMLDocument2

        Public ReadOnly Property all As New IHTMLElementCollection()
        Public Property url As String = "about:blank"
        Public Property body As New HTMLBody()

        Public Function getElementsByName(v As String) As IHTMLElementCollection
            Return New IHTMLElementCollection(all.Items.Where(Function(e) String.Equals(e.name, v, StringComparison.OrdinalIgnoreCase)))
        End Function

        Public Function getElementById(v As String) As HTMLElement
            Return all.Items.FirstOrDefault(Function(e) String.Equals(e.id, v, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function getElementsByTagName(v As String) As IHTMLElementCollection
            Return New IHTMLElementCollection(all.Items.Where(Function(e) String.Equals(e.tagName, v, StringComparison.OrdinalIgnoreCase)))
        End Function

        Public ReadOnly Property images As IHTMLElementCollection
            Get
                Return getElementsByTagName("img")
            End Get
        End Property

        Public Sub close()
        End Sub

        ''' <summary>A WinForms browser's page as the MSHTML document the code reads: its address, no elements.</summary>
        Public Shared Widening Operator CType(ByVal d As System.Windows.Forms.HtmlDocument) As HTMLDocument
            Return New HTMLDocument() With {.url = If(d Is Nothing OrElse d.Url Is Nothing, "about:blank", d.Url.ToString())}
        End Operator
    End Class

    Public Class IHTMLElementCollection
        Implements IEnumerable
        Friend ReadOnly Items As List(Of HTMLElement)

        Public Sub New()
            Items = New List(Of HTMLElement)
        End Sub

        Friend Sub New(items As IEnumerable(Of HTMLElement))
            Me.Items = items.ToList()
        End Sub

        Public ReadOnly Property length As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>item(index) or item(name, index): the element, or Nothing when there is none.</summary>
        Public Function item(Optional name As Object = Nothing, Optional index As Object = Nothing) As Object
            ' When a name matches several elements, this gives the one at index, or the first when
            ' no index is given. MSHTML would give a collection of them instead.
            Dim list As List(Of HTMLElement) = Items
            If TypeOf name Is String Then
                list = Items.Where(Function(e) String.Equals(e.name, CStr(name), StringComparison.OrdinalIgnoreCase) OrElse
                                               String.Equals(e.id, CStr(name), StringComparison.OrdinalIgnoreCase)).ToList()
            ElseIf name IsNot Nothing AndAlso index Is Nothing Then
                index = name
            End If
            Dim i As Integer = If(index Is Nothing, 0, CInt(index))
            Return If(i < list.Count, list(i), Nothing)
        End Function

        Public Sub Add(element As HTMLElement)
            Items.Add(element)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public Class HTMLElement
        Implements IHTMLControlElement
        Public Property tagName As String = ""
        Public Property id As String = ""
        Public Property name As String = ""
        Public Property innerText As String = ""
        Public Event onclick As EventHandler

        ''' <summary>
        ''' Only raises onclick; MSHTML also carries out the element's default action, such as
        ''' following a link.
        ''' </summary>
        Public Sub click()
            RaiseEvent onclick(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class HTMLInputElement
        Inherits HTMLElement
        Implements IHTMLInputElement
        Public Property value As String = "" Implements IHTMLInputElement.value
        Public Property name1 As String Implements IHTMLInputElement.name
            Get
                Return name
            End Get
            Set(v As String)
                name = v
            End Set
        End Property
    End Class

    Public Class HTMLAnchorElement
        Inherits HTMLElement
    End Class

    Public Class HTMLButtonElement
        Inherits HTMLElement
        Public Property value As String = ""
    End Class

    Public Class HTMLSelectElement
        Inherits HTMLElement
        Public Property value As String = ""
    End Class

    Public Class HTMLImg
        Inherits HTMLElement
        Implements IHTMLImgElement
        Public Property src As String = "" Implements IHTMLImgElement.src
        Public Property width As Integer Implements IHTMLImgElement.width
        Public Property height As Integer Implements IHTMLImgElement.height
    End Class

    Public Class HTMLTable
        Inherits HTMLElement
        Public ReadOnly Property rows As New IHTMLElementCollection()
    End Class

    Public Class HTMLTableRow
        Inherits HTMLElement
        Public ReadOnly Property cells As New IHTMLElementCollection()
    End Class

    Public Class HTMLTableCell
        Inherits HTMLElement
    End Class

    Public Class HTMLBody
        Inherits HTMLElement
        Public Function createControlRange() As Object
            Return New ControlRange()
        End Function
    End Class

    ''' <summary>A control range; execCommand("Copy") has no clipboard image to give here, so it answers False.</summary>
    Public Class ControlRange
        Implements IHTMLControlRange
        Private ReadOnly _items As New List(Of IHTMLControlElement)
        Public Sub add(item As IHTMLControlElement) Implements IHTMLControlRange.add
            _items.Add(item)
        End Sub
        Public Function execCommand(cmdID As String, Optional showUI As Boolean = False, Optional value As Object = Nothing) As Boolean Implements IHTMLControlRange.execCommand
            Return False
        End Function
    End Class

End Namespace
