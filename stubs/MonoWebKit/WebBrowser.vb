' Stand-in for the web engine that Mono's System.Windows.Forms.WebBrowser takes from an assembly,
' which Debian does not ship: with MONO_BROWSER_ENGINE=webkit Mono loads this one, mono-webkit, and
' creates Mono.WebKit.WebBrowser through the interfaces of Mono.WebBrowser.dll. It draws nothing.
' It loads each page (http through the proxy that http_proxy names, with the cookies the site set;
' local files from disk), builds a document of the page's URL, title and tags, the inputs of a form
' kept with the form, raises the load events on the UI thread once the call that started them has
' returned, keeps each browser's history, and submits a page's form. Members that nothing reaches
' do nothing.
Namespace Mono.WebKit
    ' The class that Mono creates. Visual Basic cannot declare an event whose delegate returns a
    ' value, as IWebBrowser.CreateNewWindow does, so it does not implement IWebBrowser itself: an
    ' instance is a remoting proxy (ProxyAttribute), and EngineProxy hands each IWebBrowser call to
    ' an Engine by name.
    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    Public Class EngineProxyAttribute
        Inherits Runtime.Remoting.Proxies.ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return New EngineProxy(serverType).GetTransparentProxy()
        End Function
    End Class

    ' Calls the Engine's member of the same name and signature; a member it lacks (the engine's
    ' focus, rendering and mouse events, which nothing here uses) does nothing.
    Public Class EngineProxy
        Inherits Runtime.Remoting.Proxies.RealProxy
        Implements Runtime.Remoting.IRemotingTypeInfo

        Private ReadOnly engine As New Engine()
        ' Mono's RealProxy field naming the context that the proxy's target is in.
        Private Shared ReadOnly TargetContext As Reflection.FieldInfo = GetType(Runtime.Remoting.Proxies.RealProxy).GetField("_targetContext", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        ' Mono calls a context-bound proxy's member directly, with no Invoke, on a thread in the
        ' context that the proxy names. A proxy made here names none, and Mono's finalizer thread
        ' is in none, so the Shutdown that a browser's finalizer calls would run the interface's
        ' bodiless member: the proxy names a context of its own, which no thread is in.
        Public Sub New(ByVal serverType As Type)
            MyBase.New(serverType)
            TargetContext.SetValue(Me, New Runtime.Remoting.Contexts.Context())
        End Sub

        Public Property TypeName As String Implements Runtime.Remoting.IRemotingTypeInfo.TypeName
        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements Runtime.Remoting.IRemotingTypeInfo.CanCastTo
            Return fromType Is GetType(IWebBrowser) OrElse fromType.IsInstanceOfType(engine)
        End Function

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim construct = TryCast(msg, Runtime.Remoting.Activation.IConstructionCallMessage)
            If construct IsNot Nothing Then Return Runtime.Remoting.Services.EnterpriseServicesHelper.CreateConstructionReturnMessage(construct, GetTransparentProxy())
            Dim c As IMethodCallMessage = msg
            Dim m As Reflection.MethodInfo = GetType(Engine).GetMethod(c.MethodName, c.MethodSignature)
            Dim type As Type = DirectCast(c.MethodBase, Reflection.MethodInfo).ReturnType
            Try
                If m IsNot Nothing Then Return New ReturnMessage(m.Invoke(engine, c.Args), Nothing, 0, c.LogicalCallContext, c)
                Return New ReturnMessage(If(type.IsValueType AndAlso type IsNot GetType(Void), Activator.CreateInstance(type), Nothing), Nothing, 0, c.LogicalCallContext, c)
            Catch ex As Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, c)
            End Try
        End Function
    End Class

    ' The engine: IWebBrowser's members that Mono's WebBrowser uses, and its navigation.
    Public Class Engine
        Implements INavigation

        ' The cookies are the browser's, shared by all its windows.
        Private Shared ReadOnly Cookies As New Net.CookieContainer()
        ' Mono's WebBrowserBase field that its Document waits for.
        Private Shared ReadOnly DocumentReady As Reflection.FieldInfo = GetType(Windows.Forms.WebBrowserBase).GetField("documentReady", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Private ReadOnly history As New List(Of String)
        Private index As Integer = -1
        ' Counts the navigations asked for: a posted load runs only while it is the latest, and
        ' waiting is True until it begins.
        Private asked As Integer, waiting As Boolean
        Private current As Document

        Public ReadOnly Property Document As IDocument
            Get
                Return current
            End Get
        End Property
        Public ReadOnly Property Navigation As INavigation
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property Initialized As Boolean = True

        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            Return True
        End Function
        Public Sub Shutdown()
            asked += 1
        End Sub

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event ProgressChanged As ProgressChangedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler

#Region "Navigation and history"
        Public Sub Go(ByVal url As String) Implements INavigation.Go
            Open(Absolute(url), Nothing)
        End Sub
        Public Sub Go(ByVal url As String, ByVal flags As LoadFlags) Implements INavigation.Go
            Go(url)
        End Sub
        Public Sub Go(ByVal index As Integer, ByVal relative As Boolean) Implements INavigation.Go
            If relative Then index += Me.index
            If index < 0 OrElse index >= history.Count Then Return
            Me.index = index
            Open(history(index), Nothing, False)
        End Sub
        Public Sub Go(ByVal index As Integer) Implements INavigation.Go
            Go(index, False)
        End Sub
        Public Function Back() As Boolean Implements INavigation.Back
            Dim could As Boolean = CanGoBack
            Go(-1, True)
            Return could
        End Function
        Public Function Forward() As Boolean Implements INavigation.Forward
            Dim could As Boolean = CanGoForward
            Go(1, True)
            Return could
        End Function
        ' No home page is set: a blank one.
        Public Sub Home() Implements INavigation.Home
            Go("about:blank")
        End Sub
        Public Sub Reload() Implements INavigation.Reload
            Reload(ReloadOption.Full)
        End Sub
        ' Mono's WebBrowser reloads (its Refresh, ReloadOption.Proxy) whenever its form is enabled or
        ' disabled, as a repaint: only ReloadOption.Full fetches the page anew, with its load events;
        ' any other option makes the page on show ready again and raises none. A reload asked for
        ' while another page is on its way, which would drop that page, is left out.
        Public Sub Reload(ByVal opt As ReloadOption) Implements INavigation.Reload
            If Not waiting AndAlso index >= 0 Then Open(history(index), Nothing, False, opt <> ReloadOption.Full)
        End Sub
        ' Drops a load that has been asked for and not yet begun.
        Public Sub [Stop]() Implements INavigation.Stop
            asked += 1
            waiting = False
        End Sub
        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Return index > 0
            End Get
        End Property
        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Return index < history.Count - 1
            End Get
        End Property
        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Return history.Count
            End Get
        End Property

        ' A URL as the address box or the program gives it: a path (the program's own files, written
        ' with "\") becomes a file URL, a bare host name an http one.
        Private Shared Function Absolute(ByVal url As String) As String
            If Regex.IsMatch(url, "^[A-Za-z][\w+.-]*:") Then Return url
            Dim path As String = url.Replace("\"c, "/"c)
            If path.StartsWith("/") Then Return New Uri(IO.Path.GetFullPath(path)).AbsoluteUri
            Return "http://" & url
        End Function

        ' Loads url (with body as a form's POST when it is not Nothing) once the caller has returned,
        ' as a browser's message loop would; a new page (not one of the history's) goes into it.
        Friend Sub Open(ByVal url As String, ByVal body As Byte(), Optional ByVal isNew As Boolean = True, Optional ByVal cached As Boolean = False)
            asked += 1
            waiting = True
            Dim mine As Integer = asked
            Threading.SynchronizationContext.Current.Post(Sub(state) Show(url, body, isNew, cached, mine), Nothing)
        End Sub

        Private Sub Show(ByVal url As String, ByVal body As Byte(), ByVal isNew As Boolean, ByVal cached As Boolean, ByVal mine As Integer)
            If mine <> asked Then Return
            waiting = False
            If cached Then
                MakeReady()
                Return
            End If
            Dim started As New LoadStartedEventArgs(url, "")
            RaiseEvent LoadStarted(Me, started)
            If started.Cancel Then Return
            Dim page As Document = Fetch(url, body)
            ' A new page goes into the history; the page shown again (as a reload) takes its place.
            If isNew AndAlso (index < 0 OrElse history(index) <> page.Url) Then
                history.RemoveRange(index + 1, history.Count - index - 1)
                history.Add(page.Url)
                index = history.Count - 1
            Else
                history(index) = page.Url
            End If
            current = page
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(page.Url))
            RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(page.Size, page.Size))
            MakeReady()
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(page.Url))
        End Sub

        ' Mono's WebBrowser makes its HtmlDocument only when its Document is read, and its
        ' DocumentTitle is empty until then: the page's document is made ready for it, as a
        ' browser's is when the load finishes.
        Private Sub MakeReady()
            If LoadFinishedEvent Is Nothing Then Return
            For Each control As Windows.Forms.WebBrowser In LoadFinishedEvent.GetInvocationList().Select(Function(h) h.Target)
                DocumentReady.SetValue(control, True)
                Dim made As Windows.Forms.HtmlDocument = control.Document
            Next
        End Sub

        ' The page at url: http through the proxy with the browser's cookies, redirects followed, or
        ' a local file. A failed fetch still gives a page, as a browser shows its error page.
        Private Function Fetch(ByVal url As String, ByVal body As Byte()) As Document
            Dim data As Byte() = {}, type As String = "", final As String = url
            Try
                Dim u As New Uri(url)
                If u.IsFile Then
                    data = IO.File.ReadAllBytes(u.LocalPath)
                ElseIf u.Scheme <> "about" Then
                    Dim req As Net.HttpWebRequest = Net.WebRequest.Create(u)
                    req.CookieContainer = Cookies
                    If body IsNot Nothing Then
                        req.Method = "POST"
                        req.ContentType = "application/x-www-form-urlencoded"
                        req.ServicePoint.Expect100Continue = False
                        Using s As IO.Stream = req.GetRequestStream()
                            s.Write(body, 0, body.Length)
                        End Using
                    End If
                    Dim res As Net.WebResponse
                    Try
                        res = req.GetResponse()
                    Catch ex As Net.WebException When ex.Response IsNot Nothing
                        res = ex.Response
                    End Try
                    Using ms As New IO.MemoryStream
                        res.GetResponseStream().CopyTo(ms)
                        data = ms.ToArray()
                    End Using
                    type = res.ContentType
                    final = res.ResponseUri.AbsoluteUri
                    res.Close()
                End If
            Catch ex As System.Exception
                data = Text.Encoding.UTF8.GetBytes("<html><head><title>" & Net.WebUtility.HtmlEncode(ex.Message) & "</title></head></html>")
                type = "text/html; charset=utf-8"
            End Try
            Return New Document(Me, final, data, type)
        End Function
#End Region
    End Class

    ' What the document and its elements share. Nothing here is reached but Owner.
    Public Class Node
        Implements INode

        Public ReadOnly Property Owner As IDocument Implements INode.Owner
        Protected Sub New(ByVal owner As IDocument)
            Me.Owner = owner
        End Sub

        Public Function AppendChild(ByVal child As INode) As INode Implements INode.AppendChild
            Return child
        End Function
        Public Function InsertBefore(ByVal newChild As INode, ByVal refChild As INode) As INode Implements INode.InsertBefore
            Return newChild
        End Function
        Public Function RemoveChild(ByVal child As INode) As INode Implements INode.RemoveChild
            Return child
        End Function
        Public Function ReplaceChild(ByVal newChild As INode, ByVal oldChild As INode) As INode Implements INode.ReplaceChild
            Return oldChild
        End Function
        Public Sub AttachEventHandler(ByVal eventName As String, ByVal handler As [Delegate]) Implements INode.AttachEventHandler
        End Sub
        Public Sub AttachEventHandler(ByVal eventName As String, ByVal handler As EventHandler) Implements INode.AttachEventHandler
        End Sub
        Public Sub DetachEventHandler(ByVal eventName As String, ByVal handler As [Delegate]) Implements INode.DetachEventHandler
        End Sub
        Public Sub DetachEventHandler(ByVal eventName As String, ByVal handler As EventHandler) Implements INode.DetachEventHandler
        End Sub
        Public Sub FireEvent(ByVal eventName As String) Implements INode.FireEvent
        End Sub
        Public Overrides Function Equals(ByVal obj As Object) As Boolean Implements INode.Equals
            Return obj Is Me
        End Function
        Public Overrides Function GetHashCode() As Integer Implements INode.GetHashCode
            Return MyBase.GetHashCode()
        End Function

        Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
        Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
        Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
        Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
        Public ReadOnly Property LastChild As INode Implements INode.LastChild
        Public ReadOnly Property LocalName As String Implements INode.LocalName
        Public ReadOnly Property [Next] As INode Implements INode.Next
        Public ReadOnly Property Parent As INode Implements INode.Parent
        Public ReadOnly Property Previous As INode Implements INode.Previous
        Public ReadOnly Property Type As NodeType Implements INode.Type
        Public Property Value As String Implements INode.Value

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
        Public Event OnBlur As NodeEventHandler Implements INode.OnBlur
        Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
    End Class

    ' A page: its URL, its title, its charset, and an element for each of its start tags.
    Public Class Document
        Inherits Node
        Implements IDocument

        Private ReadOnly browser As Engine
        Friend ReadOnly Encoding As Text.Encoding = Text.Encoding.Default
        Friend ReadOnly Size As Integer

        Friend Sub New(ByVal browser As Engine, ByVal url As String, ByVal data As Byte(), ByVal type As String)
            MyBase.New(Nothing)
            Me.browser = browser
            Me.Url = url
            Size = data.Length
            ' The charset that a byte order mark names, as a browser reads it first, else the one
            ' the server names, else the page's own meta tag, else the system's.
            Dim bom As Text.Encoding = {Text.Encoding.UTF8, Text.Encoding.Unicode, Text.Encoding.BigEndianUnicode}.FirstOrDefault(Function(e) data.Take(e.GetPreamble().Length).SequenceEqual(e.GetPreamble()))
            Dim m As Match = Regex.Match(type & " " & Text.Encoding.ASCII.GetString(data, 0, Math.Min(data.Length, 1024)), "charset=[""']?([\w-]+)", RegexOptions.IgnoreCase)
            If bom IsNot Nothing Then
                Encoding = bom
            ElseIf m.Success Then
                Try
                    Encoding = Text.Encoding.GetEncoding(m.Groups(1).Value)
                Catch ex As ArgumentException ' an unknown name: the system's
                End Try
            End If
            Dim html As String = Encoding.GetString(data)
            Title = Net.WebUtility.HtmlDecode(Regex.Match(html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Groups(1).Value.Trim())
            Dim root As New Element(Me, "HTML", ""), form As Element = Nothing
            For Each t As Match In Regex.Matches(html, "<(/?)(\w+)([^>]*)>")
                Dim name As String = t.Groups(2).Value.ToUpperInvariant()
                If t.Groups(1).Value = "/" Then
                    If name = "FORM" Then form = Nothing
                    Continue For
                End If
                Dim e As New Element(Me, name, t.Groups(3).Value)
                root.Items.Add(e)
                If name = "FORM" Then
                    form = e
                    Forms.Add(e)
                ElseIf form IsNot Nothing AndAlso {"INPUT", "SELECT", "TEXTAREA", "BUTTON"}.Contains(name) Then
                    form.Items.Add(e)
                End If
            Next
            DocumentElement = root
        End Sub

        Public ReadOnly Property Url As String Implements IDocument.Url
        Public Property Title As String Implements IDocument.Title
        Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
        Public ReadOnly Property Forms As IElementCollection = New Elements() Implements IDocument.Forms

        ' Mono's HtmlElement.InvokeMember("submit") asks for eval ('submit()') naming no element: the
        ' page's form is submitted. No other script is run.
        Public Function InvokeScript(ByVal script As String) As String Implements IDocument.InvokeScript
            If script.Contains("submit()") AndAlso Forms.Count > 0 Then DirectCast(Forms(0), Element).Submit(browser)
            Return ""
        End Function

        Private Function DocumentHash() As Integer Implements IDocument.GetHashCode
            Return GetHashCode()
        End Function
        Public Function CreateAttribute(ByVal name As String) As IAttribute Implements IDocument.CreateAttribute
            Return Nothing
        End Function
        Public Function CreateElement(ByVal tagName As String) As IElement Implements IDocument.CreateElement
            Return New Element(Me, tagName.ToUpperInvariant(), "")
        End Function
        Public Function GetElement(ByVal x As Integer, ByVal y As Integer) As IElement Implements IDocument.GetElement
            Return Nothing
        End Function
        Public Function GetElementById(ByVal id As String) As IElement Implements IDocument.GetElementById
            Return Nothing
        End Function
        Public Function GetElementsByTagName(ByVal id As String) As IElementCollection Implements IDocument.GetElementsByTagName
            Return DocumentElement.GetElementsByTagName(id)
        End Function
        Public Sub Write(ByVal text As String) Implements IDocument.Write
        End Sub

        Public Property Charset As String Implements IDocument.Charset
            Get
                Return Encoding.WebName
            End Get
            Set(ByVal value As String)
            End Set
        End Property
        Public ReadOnly Property Active As IElement Implements IDocument.Active
        Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
        Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
        Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
        Public Property BackColor As String Implements IDocument.BackColor
        Public Property Background As String Implements IDocument.Background
        Public ReadOnly Property Body As IElement Implements IDocument.Body
        Public Property Cookie As String Implements IDocument.Cookie
        Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
        Public ReadOnly Property Domain As String Implements IDocument.Domain
        Public Property ForeColor As String Implements IDocument.ForeColor
        Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
        Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
        Public Property LinkColor As String Implements IDocument.LinkColor
        Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
        Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
        Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
        Public ReadOnly Property Window As IWindow Implements IDocument.Window
        Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped
    End Class

    ' A start tag with its attributes. Items are the elements it holds: all of the page's for the
    ' root, its inputs for a form. InnerText is an input's value, the only text read or written.
    Public Class Element
        Inherits Node
        Implements IElement

        Friend ReadOnly Items As New Elements()
        Private ReadOnly attrs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal owner As Document, ByVal tagName As String, ByVal attributes As String)
            MyBase.New(owner)
            Me.TagName = tagName
            For Each a As Match In Regex.Matches(attributes, "([\w.:-]+)(?:\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s""'>]+)))?")
                attrs(a.Groups(1).Value) = Net.WebUtility.HtmlDecode(a.Groups(2).Value & a.Groups(3).Value & a.Groups(4).Value)
            Next
        End Sub

        Public ReadOnly Property TagName As String Implements IElement.TagName
        Public ReadOnly Property All As IElementCollection Implements IElement.All
            Get
                Return Items
            End Get
        End Property
        Public ReadOnly Property Children As IElementCollection Implements IElement.Children
            Get
                Return Items
            End Get
        End Property
        Public Function HasAttribute(ByVal name As String) As Boolean Implements IElement.HasAttribute
            Return attrs.ContainsKey(name)
        End Function
        Public Function GetAttribute(ByVal name As String) As String Implements IElement.GetAttribute
            Return If(HasAttribute(name), attrs(name), "")
        End Function
        Public Sub SetAttribute(ByVal name As String, ByVal value As String) Implements IElement.SetAttribute
            attrs(name) = value
        End Sub
        Public Property InnerText As String Implements IElement.InnerText
            Get
                Return GetAttribute("value")
            End Get
            Set(ByVal value As String)
                SetAttribute("value", value)
            End Set
        End Property
        Public Function GetElementsByTagName(ByVal id As String) As IElementCollection Implements IElement.GetElementsByTagName
            Dim found As New Elements()
            found.AddRange(Items.Cast(Of Element).Where(Function(e) e.TagName = id.ToUpperInvariant()).ToArray())
            Return found
        End Function

        ' A form sends its named inputs (buttons aside) to its action, by its method, url-encoded in
        ' its page's charset.
        Friend Sub Submit(ByVal browser As Engine)
            Dim page As Document = Owner
            Dim fields As String = String.Join("&", Items.Cast(Of Element).
                Where(Function(e) e.HasAttribute("name") AndAlso Not {"submit", "button", "reset", "image"}.Contains(e.GetAttribute("type").ToLowerInvariant())).
                Select(Function(e) Web.HttpUtility.UrlEncode(e.GetAttribute("name"), page.Encoding) & "=" & Web.HttpUtility.UrlEncode(e.InnerText, page.Encoding)))
            Dim action As String = New Uri(New Uri(page.Url), GetAttribute("action")).AbsoluteUri
            If GetAttribute("method").ToLowerInvariant() = "post" Then
                browser.Open(action, Text.Encoding.ASCII.GetBytes(fields))
            Else
                browser.Open(action.Split("?"c)(0) & "?" & fields, Nothing)
            End If
        End Sub

        Private Function ElementHash() As Integer Implements IElement.GetHashCode
            Return GetHashCode()
        End Function
        Public Overloads Function AppendChild(ByVal child As IElement) As IElement Implements IElement.AppendChild
            Items.Add(child)
            Return child
        End Function
        Public Sub Blur() Implements IElement.Blur
        End Sub
        Public Sub Focus() Implements IElement.Focus
        End Sub
        Public Sub ScrollIntoView(ByVal alignWithTop As Boolean) Implements IElement.ScrollIntoView
        End Sub
        Public ReadOnly Property ClientHeight As Integer Implements IElement.ClientHeight
        Public ReadOnly Property ClientWidth As Integer Implements IElement.ClientWidth
        Public ReadOnly Property ContentStream As IO.Stream Implements IElement.ContentStream
        Public Property Disabled As Boolean Implements IElement.Disabled
        Public Property InnerHTML As String Implements IElement.InnerHTML
        Public ReadOnly Property OffsetHeight As Integer Implements IElement.OffsetHeight
        Public ReadOnly Property OffsetLeft As Integer Implements IElement.OffsetLeft
        Public ReadOnly Property OffsetParent As IElement Implements IElement.OffsetParent
        Public ReadOnly Property OffsetTop As Integer Implements IElement.OffsetTop
        Public ReadOnly Property OffsetWidth As Integer Implements IElement.OffsetWidth
        Public Property OuterHTML As String Implements IElement.OuterHTML
        Public Property OuterText As String Implements IElement.OuterText
        Public ReadOnly Property ScrollHeight As Integer Implements IElement.ScrollHeight
        Public Property ScrollLeft As Integer Implements IElement.ScrollLeft
        Public Property ScrollTop As Integer Implements IElement.ScrollTop
        Public ReadOnly Property ScrollWidth As Integer Implements IElement.ScrollWidth
        Public Property Style As String Implements IElement.Style
        Public Property TabIndex As Integer Implements IElement.TabIndex
    End Class

    ' A list of elements; Mono's HtmlElementCollection reads it by enumerating it.
    Public Class Elements
        Inherits ArrayList
        Implements IElementCollection

        Private Property Element(ByVal i As Integer) As IElement Implements IElementCollection.Item
            Get
                Return MyBase.Item(i)
            End Get
            Set(ByVal value As IElement)
                MyBase.Item(i) = value
            End Set
        End Property
        Private Property Node(ByVal i As Integer) As INode Implements INodeList.Item
            Get
                Return MyBase.Item(i)
            End Get
            Set(ByVal value As INode)
                MyBase.Item(i) = value
            End Set
        End Property
        Private Function Hash() As Integer Implements IElementCollection.GetHashCode, INodeList.GetHashCode
            Return GetHashCode()
        End Function
    End Class
End Namespace
