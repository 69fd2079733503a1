' Stand-in for Internet Explorer's automation object (ProgId InternetExplorer.Application) and
' for Shell.Application's window list, which COM serves on Windows. Compiled into the program
' only off Windows, where CreateObject finds these classes by their ProgId. It loads a page
' with HtmlAgilityPack and reaches its forms the ways quoter.vb does; it runs no script, and a
' submitted form is printed to standard output (its name, then name=value for each field)
' before the form's action is loaded.
Imports System.Dynamic
Imports System.Net
Imports System.Runtime.InteropServices
Imports HtmlAgilityPack

<ProgId("InternetExplorer.Application")> _
Public Class InternetExplorer
    Friend Shared ReadOnly OpenWindows As New List(Of InternetExplorer)

    Public Property Visible As Boolean
    Public ReadOnly Property Busy As Boolean
    Public ReadOnly Property ReadyState As Integer = 4
    Public Property Document As HTMLDocument

    Public Sub New()
        Document = New HTMLDocument(Me, New HtmlAgilityPack.HtmlDocument(), Nothing)
        OpenWindows.Add(Me)
    End Sub

    ' A page that cannot be loaded leaves an empty document, as IE's error page would.
    Public Sub Navigate2(ByVal url As String)
        If url.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then Return
        Dim page As New HtmlAgilityPack.HtmlDocument()
        Dim address As Uri = Nothing
        Try
            address = New Uri(url)
            Using client As New WebClient()
                client.Encoding = System.Text.Encoding.UTF8
                page.LoadHtml(client.DownloadString(address))
            End Using
        Catch ex As Exception
            page = New HtmlAgilityPack.HtmlDocument()
        End Try
        Document = New HTMLDocument(Me, page, address)
    End Sub

    Public Sub Quit()
        OpenWindows.Remove(Me)
    End Sub
End Class

<ProgId("Shell.Application")> _
Public Class Shell
    Public ReadOnly Property Windows As IEnumerable
        Get
            Return InternetExplorer.OpenWindows.ToArray()
        End Get
    End Property
End Class

' Late-bound members arrive here by name: all, forms, getElementById, Title, else a form's name.
Public Class HTMLDocument
    Inherits HTMLElementCollection

    Friend ReadOnly Browser As InternetExplorer
    Friend ReadOnly Address As Uri
    Private ReadOnly Page As HtmlAgilityPack.HtmlDocument
    Private ReadOnly Elements As New List(Of HTMLElement)

    Friend Sub New(ByVal browser As InternetExplorer, ByVal page As HtmlAgilityPack.HtmlDocument, ByVal address As Uri)
        MyBase.New(New List(Of HTMLFormElement))
        Me.Browser = browser
        Me.Page = page
        Me.Address = address
        For Each node As HtmlNode In page.DocumentNode.Descendants("form")
            Dim form As New HTMLFormElement(Me, node)
            Items.Add(form)
            Elements.AddRange(form.Fields)
        Next
    End Sub

    Protected Overrides Function Member(ByVal name As String, ByVal args() As Object) As Object
        Select Case name.ToLowerInvariant()
            Case "all"
                Return Pick(New HTMLElementCollection(Elements), args)
            Case "forms"
                Return Pick(New HTMLElementCollection(Items), args)
            Case "getelementbyid"
                Return Elements.Find(Function(e) e.Id = CStr(args(0)))
            Case "title"
                Dim title As HtmlNode = Page.DocumentNode.SelectSingleNode("//title")
                Return If(title Is Nothing, "", HtmlEntity.DeEntitize(title.InnerText))
        End Select
        Return MyBase.Member(name, args)
    End Function
End Class

Friend Interface INamedElement
    ReadOnly Property Name As String
    ReadOnly Property Id As String
End Interface

' Reached by position, or by name or id as IE's collections are; an unknown name raises
' MissingMemberException, as IE's automation does.
Public Class HTMLElementCollection
    Inherits DynamicObject
    Implements IEnumerable

    Protected ReadOnly Items As IList

    Friend Sub New(ByVal items As IList)
        Me.Items = items
    End Sub

    Public Function Item(ByVal key As Object) As Object
        If TypeOf key Is Integer Then Return Items(CInt(key))
        For Each element As INamedElement In Items
            If String.Equals(element.Name, CStr(key), StringComparison.OrdinalIgnoreCase) OrElse _
                String.Equals(element.Id, CStr(key), StringComparison.OrdinalIgnoreCase) Then Return element
        Next
        Throw New MissingMemberException("HTMLElementCollection", CStr(key))
    End Function

    ' x(key) on a late-bound object: the object itself without a key, else its item.
    Friend Shared Function Pick(ByVal target As Object, ByVal args() As Object) As Object
        If args.Length = 0 Then Return target
        Return DirectCast(target, HTMLElementCollection).Item(args(0))
    End Function

    Protected Overridable Function Member(ByVal name As String, ByVal args() As Object) As Object
        Return Pick(Item(name), args)
    End Function

    Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
        result = Member(binder.Name, New Object() {})
        Return True
    End Function

    Public Overrides Function TryInvokeMember(ByVal binder As InvokeMemberBinder, ByVal args() As Object, ByRef result As Object) As Boolean
        result = Member(binder.Name, args)
        Return True
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Items.GetEnumerator()
    End Function
End Class

' A form is reached as the collection of its fields, besides Submit and All.
Public Class HTMLFormElement
    Inherits HTMLElementCollection
    Implements INamedElement

    Friend ReadOnly Property Name As String Implements INamedElement.Name
    Friend ReadOnly Property Id As String Implements INamedElement.Id
    Friend ReadOnly Fields As List(Of HTMLElement)
    Private ReadOnly Document As HTMLDocument
    Private ReadOnly Action As String

    Friend Sub New(ByVal document As HTMLDocument, ByVal node As HtmlNode)
        MyBase.New(New List(Of HTMLElement))
        Fields = DirectCast(Items, List(Of HTMLElement))
        Me.Document = document
        Name = node.GetAttributeValue("name", "")
        Id = node.GetAttributeValue("id", "")
        Action = HtmlEntity.DeEntitize(node.GetAttributeValue("action", ""))
        For Each field As HtmlNode In node.Descendants()
            Select Case field.Name
                Case "input"
                    Fields.Add(New HTMLInputElement(Me, field))
                Case "textarea", "select"
                    Fields.Add(New HTMLElement(Me, field))
            End Select
        Next
    End Sub

    Public Sub Submit()
        Console.WriteLine("form " & Name)
        For Each field As HTMLElement In Fields
            If field.Name <> "" Then Console.WriteLine(field.Name & "=" & field.Value)
        Next
        If Action = "" Then Return
        Document.Browser.Navigate2(If(Document.Address Is Nothing, Action, New Uri(Document.Address, Action).AbsoluteUri))
    End Sub

    Protected Overrides Function Member(ByVal name As String, ByVal args() As Object) As Object
        Select Case name.ToLowerInvariant()
            Case "submit"
                Submit()
                Return Nothing
            Case "all"
                Return Pick(Me, args)
        End Select
        Return MyBase.Member(name, args)
    End Function
End Class

' A textarea or select; inputs are HTMLInputElement, the name that quoter.vb looks for.
Public Class HTMLElement
    Implements INamedElement

    Friend ReadOnly Property Name As String Implements INamedElement.Name
    Friend ReadOnly Property Id As String Implements INamedElement.Id
    Private ReadOnly Form As HTMLFormElement
    Private ReadOnly Node As HtmlNode

    Public Property Value As String

    Friend Sub New(ByVal form As HTMLFormElement, ByVal node As HtmlNode)
        Me.Form = form
        Me.Node = node
        Name = node.GetAttributeValue("name", "")
        Id = node.GetAttributeValue("id", "")
        Select Case node.Name
            Case "textarea"
                Value = HtmlEntity.DeEntitize(node.InnerText)
            Case "select"
                Dim chosen As HtmlNode = If(node.SelectSingleNode(".//option[@selected]"), node.SelectSingleNode(".//option"))
                If chosen IsNot Nothing Then Value = HtmlEntity.DeEntitize(chosen.GetAttributeValue("value", chosen.InnerText))
            Case Else
                Value = HtmlEntity.DeEntitize(node.GetAttributeValue("value", ""))
        End Select
    End Sub

    ' Clicking a submit input submits its form; no other click has an effect here.
    Public Sub Click()
        Dim type As String = Node.GetAttributeValue("type", "").ToLowerInvariant()
        If Node.Name = "input" AndAlso (type = "submit" OrElse type = "image") Then Form.Submit()
    End Sub

    ' No script runs here, so an event reaches no handler.
    Public Function fireEvent(ByVal eventName As String) As Boolean
        Return True
    End Function
End Class

Public Class HTMLInputElement
    Inherits HTMLElement

    Friend Sub New(ByVal form As HTMLFormElement, ByVal node As HtmlNode)
        MyBase.New(form, node)
    End Sub
End Class
