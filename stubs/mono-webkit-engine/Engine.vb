' Stand-in for a browser engine, which Debian's Mono lacks. Mono's WebBrowser control loads the
' assembly mono-webkit and creates Mono.WebKit.WebBrowser (../mono-webkit) when
' MONO_BROWSER_ENGINE=webkit; that class is this Engine with the one IWebBrowser event that Visual
' Basic cannot declare. It draws nothing: PageNavigation.Go reads the local file that the url
' names and, as a real engine does, raises the load events that make WebBrowser.Document ready only
' once the caller's message loop runs again; its PageDocument gives the page's <title>. Members
' that nothing calls throw NotImplementedException.
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit
    Public Class Engine

        Private loadedDocument As PageDocument
        Private ReadOnly browserNavigation As New PageNavigation(Me)

        ''' <summary>
        ''' Raises started, committed and finished with the same uri and nothing between them.
        ''' ProgressChanged and StatusChanged are declared but never raised, whereas a browser
        ''' engine reports progress and status while a page loads.
        ''' </summary>
        Friend Sub Loaded(uri As String, page As PageDocument)
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(uri, ""))
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(uri))
            loadedDocument = page
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(uri))
        End Sub

        Public ReadOnly Property Initialized As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property Window As IWindow
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Document As IDocument
            Get
                Return loadedDocument
            End Get
        End Property
        Public Property Offline As Boolean
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As Boolean)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Navigation As INavigation
            Get
                Return browserNavigation
            End Get
        End Property
        Public Event KeyDown As NodeEventHandler
        Public Event KeyPress As NodeEventHandler
        Public Event KeyUp As NodeEventHandler
        Public Event MouseClick As NodeEventHandler
        Public Event MouseDoubleClick As NodeEventHandler
        Public Event MouseDown As NodeEventHandler
        Public Event MouseEnter As NodeEventHandler
        Public Event MouseLeave As NodeEventHandler
        Public Event MouseMove As NodeEventHandler
        Public Event MouseUp As NodeEventHandler
        Public Event Focus As EventHandler
        Public Event Alert As AlertEventHandler
        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event ProgressChanged As ProgressChangedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler
        Public Event StatusChanged As StatusChangedEventHandler
        Public Event SecurityChanged As SecurityChangedEventHandler
        Public Event ContextMenuShown As ContextMenuEventHandler
        Public Event NavigationRequested As NavigationRequestedEventHandler
        ''' <summary>
        ''' Ignores the handle and size and creates no view, so Resize, FocusIn, Activate and the
        ''' others below have nothing to act on and are empty; a browser engine builds its drawing
        ''' widget at this point.
        ''' </summary>
        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            Return True
        End Function
        Public Sub Shutdown()
        End Sub
        Public Sub FocusIn(focus As FocusOption)
        End Sub
        Public Sub FocusOut()
        End Sub
        Public Sub Activate()
        End Sub
        Public Sub Deactivate()
        End Sub
        Public Sub Resize(width As Integer, height As Integer)
        End Sub
        Public Sub Render(data As Byte())
            Throw New NotImplementedException()
        End Sub
        Public Sub Render(html As String)
            Throw New NotImplementedException()
        End Sub
        Public Sub Render(html As String, uri As String, contentType As String)
            Throw New NotImplementedException()
        End Sub
        Public Sub ExecuteScript(script As String)
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class PageNavigation
        Implements INavigation

        Private ReadOnly owner As Engine
        Private currentUrl As String

        Public Sub New(owner As Engine)
            Me.owner = owner
        End Sub

        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Function Back() As Boolean Implements INavigation.Back
            Throw New NotImplementedException()
        End Function
        Public Function Forward() As Boolean Implements INavigation.Forward
            Throw New NotImplementedException()
        End Function
        Public Sub Home() Implements INavigation.Home
            Throw New NotImplementedException()
        End Sub
        Public Sub Reload() Implements INavigation.Reload
            Throw New NotImplementedException()
        End Sub
        ' WebBrowser.Refresh, which the control calls when it is enabled again, reads the page anew.
        Public Sub Reload([option] As ReloadOption) Implements INavigation.Reload
            Go(currentUrl)
        End Sub
        Public Sub [Stop]() Implements INavigation.Stop
            Throw New NotImplementedException()
        End Sub
        Public Sub Go(index As Integer) Implements INavigation.Go
            Throw New NotImplementedException()
        End Sub
        Public Sub Go(index As Integer, relative As Boolean) Implements INavigation.Go
            Throw New NotImplementedException()
        End Sub
        ''' <summary>
        ''' Reads the local file that url names, then posts the load events with a document that
        ''' holds its title to the caller's message loop. A url that names no file loads an empty page.
        ''' </summary>
        Public Sub Go(url As String) Implements INavigation.Go
            currentUrl = url
            Dim title As String = ""
            Dim uri As String = "about:blank"
            ' An http or other remote url, which a browser engine would fetch, fails this test and
            ' gives about:blank with an empty title, as a missing file does.
            If IO.File.Exists(url) Then
                uri = New Uri(IO.Path.GetFullPath(url)).AbsoluteUri
                ' The title is the first <title>…</title> match in the raw text, so it is found
                ' even inside an HTML comment or a script, where a parsed DOM would not see it.
                ' Only the ends are trimmed, while a browser's document.title also collapses inner
                ' runs of whitespace to one space.
                Dim found = Regex.Match(IO.File.ReadAllText(url), "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If found.Success Then title = WebUtility.HtmlDecode(found.Groups(1).Value).Trim()
            End If
            Dim page As New PageDocument(title)
            SynchronizationContext.Current.Post(Sub(state) owner.Loaded(uri, page), Nothing)
        End Sub
        Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class PageDocument
        Implements IDocument

        Private ReadOnly pageTitle As String

        Public Sub New(title As String)
            pageTitle = title
        End Sub

        Public ReadOnly Property Active As IElement Implements IDocument.Active
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property Background As String Implements IDocument.Background
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public Property BackColor As String Implements IDocument.BackColor
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Body As IElement Implements IDocument.Body
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property Charset As String Implements IDocument.Charset
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public Property Cookie As String Implements IDocument.Cookie
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Domain As String Implements IDocument.Domain
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property ForeColor As String Implements IDocument.ForeColor
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property LinkColor As String Implements IDocument.LinkColor
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property Title As String Implements IDocument.Title
            Get
                Return pageTitle
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Url As String Implements IDocument.Url
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Window As IWindow Implements IDocument.Window
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped
        Public Function CreateAttribute(name As String) As IAttribute Implements IDocument.CreateAttribute
            Throw New NotImplementedException()
        End Function
        Public Function CreateElement(tagName As String) As IElement Implements IDocument.CreateElement
            Throw New NotImplementedException()
        End Function
        Public Function GetElementById(id As String) As IElement Implements IDocument.GetElementById
            Throw New NotImplementedException()
        End Function
        Public Function GetElement(x As Integer, y As Integer) As IElement Implements IDocument.GetElement
            Throw New NotImplementedException()
        End Function
        Public Function GetElementsByTagName(id As String) As IElementCollection Implements IDocument.GetElementsByTagName
            Throw New NotImplementedException()
        End Function
        Public Sub Write(text As String) Implements IDocument.Write
            Throw New NotImplementedException()
        End Sub
        Public Function InvokeScript(script As String) As String Implements IDocument.InvokeScript
            Throw New NotImplementedException()
        End Function
        Public Overrides Function GetHashCode() As Integer Implements IDocument.GetHashCode, INode.GetHashCode
            Return MyBase.GetHashCode()
        End Function
        Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property LastChild As INode Implements INode.LastChild
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property LocalName As String Implements INode.LocalName
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property [Next] As INode Implements INode.Next
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Owner As IDocument Implements INode.Owner
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Parent As INode Implements INode.Parent
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Previous As INode Implements INode.Previous
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Type As NodeType Implements INode.Type
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property Value As String Implements INode.Value
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Event Click As NodeEventHandler Implements INode.Click
        Public Event DoubleClick As NodeEventHandler Implements INode.DoubleClick
        Public Event KeyDown As NodeEventHandler Implements INode.KeyDown
        Public Event KeyPress As NodeEventHandler Implements INode.KeyPress
        Public Event KeyUp As NodeEventHandler Implements INode.KeyUp
        Public Event MouseDown As NodeEventHandler Implements INode.MouseDown
        Public Event MouseEnter As NodeEventHandler Implements INode.MouseEnter
        Public Event MouseLeave As NodeEventHandler Implements INode.MouseLeave
        Public Event MouseMove As NodeEventHandler Implements INode.MouseMove
        Public Event MouseOver As NodeEventHandler Implements INode.MouseOver
        Public Event MouseUp As NodeEventHandler Implements INode.MouseUp
        Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
        Public Event OnBlur As NodeEventHandler Implements INode.OnBlur
        Public Function InsertBefore(newChild As INode, refChild As INode) As INode Implements INode.InsertBefore
            Throw New NotImplementedException()
        End Function
        Public Function ReplaceChild(newChild As INode, oldChild As INode) As INode Implements INode.ReplaceChild
            Throw New NotImplementedException()
        End Function
        Public Function RemoveChild(child As INode) As INode Implements INode.RemoveChild
            Throw New NotImplementedException()
        End Function
        Public Function AppendChild(child As INode) As INode Implements INode.AppendChild
            Throw New NotImplementedException()
        End Function
        Public Sub FireEvent(eventName As String) Implements INode.FireEvent
            Throw New NotImplementedException()
        End Sub
        Public Overrides Function Equals(obj As Object) As Boolean Implements INode.Equals
            Return MyBase.Equals(obj)
        End Function
        Public Sub AttachEventHandler(eventName As String, handler As EventHandler) Implements INode.AttachEventHandler
            Throw New NotImplementedException()
        End Sub
        Public Sub DetachEventHandler(eventName As String, handler As EventHandler) Implements INode.DetachEventHandler
            Throw New NotImplementedException()
        End Sub
        Public Sub AttachEventHandler(eventName As String, handler As [Delegate]) Implements INode.AttachEventHandler
            Throw New NotImplementedException()
        End Sub
        Public Sub DetachEventHandler(eventName As String, handler As [Delegate]) Implements INode.DetachEventHandler
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
