' Client proxy for a SOAP web service reached over HTTP, offering every remote operation in three
' ways: a blocking call, a Begin/End pair built on IAsyncResult, and an event-based ...Async call
' whose outcome arrives through a matching ...Completed event. All three forms go through the base
' protocol's Invoke, BeginInvoke or InvokeAsync. These send the argument array under the parameter
' names of the named method, in declaration order, and hand back an object array whose first
' element is the return value. Every outgoing request first passes through the overridden
' GetWebRequest. It reads shared proxy settings (server, authentication code, domain, user,
' password) and either installs an explicit proxy with cached credentials or gives the default
' proxy the current user's credentials. The service address is taken from application settings at
' construction and can be changed through Url before any call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding name and namespace here, together with the SOAP action and namespaces on each
''' method, are written into every request, so they must match the service description the server
''' publishes. DebuggerStepThrough makes the debugger step over these members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="RENBEDORServiceSoap", [Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class RENBEDORService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion delegate for the event-based form of one operation. It stays Nothing until the
    ''' first ...Async call of that operation, is then created once and reused by every later call,
    ''' and points at the private handler that turns the raw completion into the public Completed
    ''' event.
    ''' </summary>
    Private CheckSoftwareOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckReaderVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckKnotenVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ShowLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AktivateLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReAktivateLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckLicenseZusatzOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckLizenzOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AktivateAppLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeAktivateAppLicenseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckAppLizenzOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' UpdateStart and UpdateEnde each have their own completion delegate and event, so their
    ''' event-based calls complete independently, each reported through its own event when its reply
    ''' arrives.
    ''' </summary>
    Private UpdateStartOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateEndeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProduktgruppenDatenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateServerDatenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWBDatenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateGetFileDatenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateGetFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateGetFileIndexOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The four App... operations also each keep a separate delegate, so a handler attached to one
    ''' of their Completed events never sees the replies of the others.
    ''' </summary>
    Private AppProblemMeldungOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AppABSDruckMeldungOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AppGetAngebotOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AppBuyAngebotOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Sub New()
        ' The base constructor runs first and sets up the protocol defaults, such as timeout and
        ' encoding, before the address is taken from the settings.
        MyBase.New
        ' Service address (setting). Url is read when each request is created, so a caller may
        ' change it after construction and the change applies to later calls only.
        Me.Url = My.Settings.RENBEDORServiceUrl
    End Sub
    
    '''<remarks/>
    Public Event CheckSoftwareCompleted As CheckSoftwareCompletedEventHandler
    
    '''<remarks/>
    Public Event CheckReaderVersionCompleted As CheckReaderVersionCompletedEventHandler
    
    '''<remarks/>
    Public Event CheckKnotenVersionCompleted As CheckKnotenVersionCompletedEventHandler
    
    '''<remarks/>
    Public Event ShowLicenseCompleted As ShowLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event AktivateLicenseCompleted As AktivateLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event ReAktivateLicenseCompleted As ReAktivateLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event CheckLicenseZusatzCompleted As CheckLicenseZusatzCompletedEventHandler
    
    '''<remarks/>
    Public Event CheckLizenzCompleted As CheckLizenzCompletedEventHandler
    
    '''<remarks/>
    Public Event AktivateAppLicenseCompleted As AktivateAppLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event DeAktivateAppLicenseCompleted As DeAktivateAppLicenseCompletedEventHandler
    
    '''<remarks/>
    Public Event CheckAppLizenzCompleted As CheckAppLizenzCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateStartCompleted As UpdateStartCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateEndeCompleted As UpdateEndeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateProduktgruppenDatenCompleted As UpdateProduktgruppenDatenCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateServerDatenCompleted As UpdateServerDatenCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWBDatenCompleted As UpdateWBDatenCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateGetFileDatenCompleted As UpdateGetFileDatenCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateGetFileCompleted As UpdateGetFileCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateGetFileIndexCompleted As UpdateGetFileIndexCompletedEventHandler
    
    '''<remarks/>
    Public Event AppProblemMeldungCompleted As AppProblemMeldungCompletedEventHandler
    
    '''<remarks/>
    Public Event AppABSDruckMeldungCompleted As AppABSDruckMeldungCompletedEventHandler
    
    '''<remarks/>
    Public Event AppGetAngebotCompleted As AppGetAngebotCompletedEventHandler
    
    '''<remarks/>
    Public Event AppBuyAngebotCompleted As AppBuyAngebotCompletedEventHandler
    
    '''-------------------------------------------------------------------------------------
    '''Logik zum Überschreiben von MustInherit WebClientProtocol.GetWebRequest
    '''<summary>
    '''Überschreiben der GetWebRequest-Funktion um Parameter der Proxy-Verbindung
    '''zu setzen.
    '''</summary>
    '''<param name="uri">The uri.</param>
    '''<returns>A System.Net.WebRequest.</returns>
    '''<remarks>
    '''</remarks>
    Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
        ' Typed as HttpWebRequest because the HTTP-only members KeepAlive and ProtocolVersion are
        ' set further down.
        Dim lclWebRequest As System.Net.HttpWebRequest
        ' Explicit proxy, built only when a proxy server is configured; on the default path it is
        ' never assigned.
        Dim lclProxyObj As System.Net.WebProxy
        ' Authentication scheme name used as the key for the cached proxy credential; the
        ' credential is offered only when the proxy challenges with that scheme.
        Dim lclAuthWord As String
        ' A fresh credential cache is built for every request, so a change to the shared user,
        ' password or domain takes effect on the next call without recreating this proxy object.
        Dim lclCredCache As System.Net.CredentialCache

        ' The base class builds the request for the current Url and copies this object's settings
        ' onto it. For http and https addresses it returns an HttpWebRequest; any other scheme in
        ' Url would make this cast fail with an InvalidCastException.
        lclWebRequest = CType(MyBase.GetWebRequest(uri), System.Net.HttpWebRequest)

        ' A non-empty proxy server selects the explicit-proxy path. An empty string keeps the
        ' request's default proxy and only supplies default credentials to it.
        If (strSYSProxyServer <> "") Then
            ' InStr returns 0 when the lower-cased address contains no https scheme, so only such
            ' addresses are forced to plain http. An address that contains https is used exactly
            ' as configured.
            If (InStr(LCase(strSYSProxyServer), "https://") = 0) Then
                strSYSProxyServer = Replace(strSYSProxyServer, "http://", "", 1, -1, CompareMethod.Text)
                strSYSProxyServer = "http://" & strSYSProxyServer
            End If
        
            ' Starts empty, so an authentication code outside 0 to 9 leaves no scheme name for the
            ' cache entry below.
            lclAuthWord = ""
            ' Maps the stored numeric code to a scheme name. For example, code 1 gives 'Basic', so
            ' the cached credential is handed out only if the proxy asks for Basic authentication,
            ' and code 3 gives 'Ntlm' for an NTLM challenge.
            Select Case strSYSProxyAuthType
                Case 0
                    lclAuthWord = "Anonymous"
                Case 1
                    lclAuthWord = "Basic"
                Case 2
                    lclAuthWord = "Negotiate"
                Case 3
                    lclAuthWord = "Ntlm"
                Case 4
                    lclAuthWord = "Digest"
                Case 5
                    ' Codes 5 to 9 name further schemes. As with the others, the cache only
                    ' returns the credential when the proxy's challenge names the same scheme.
                    lclAuthWord = "Sicily"
                Case 6
                    lclAuthWord = "Dpa"
                Case 7
                    lclAuthWord = "Msn"
                Case 8
                    lclAuthWord = "External"
                Case 9
                    lclAuthWord = "Kerberos"
            End Select

            '--- Proxy Objekt zuweisen
            lclProxyObj = New System.Net.WebProxy(strSYSProxyServer, True)
            If (Trim(strSYSProxyDomain) <> "") Then
                ' The cache entry is keyed by the normalized proxy address plus the scheme name.
                ' New Uri throws a UriFormatException if that address is not a valid absolute URI,
                ' which stops the request before anything is sent.
                lclCredCache = New System.Net.CredentialCache
                lclCredCache.Add(New System.Uri(strSYSProxyServer), lclAuthWord, New System.Net.NetworkCredential(Trim(strSYSProxyDomain) & "\" & strSYSProxyUser, strSYSProxyPassword))
                ' The credentials belong to the proxy, not to the request, so they answer the
                ' proxy's own authentication challenge. Credentials for the service itself come
                ' from the request's Credentials, which the base class copies from this object.
                lclProxyObj.Credentials = lclCredCache
            Else
                lclCredCache = New System.Net.CredentialCache
                lclCredCache.Add(New System.Uri(strSYSProxyServer), lclAuthWord, New System.Net.NetworkCredential(strSYSProxyUser, strSYSProxyPassword))
                lclProxyObj.Credentials = lclCredCache
            End If

            ' Attaching the explicit proxy replaces whatever default proxy the request was created
            ' with.
            lclWebRequest.Proxy = lclProxyObj
            ' The connection is closed after each response instead of being kept open for reuse by
            ' the next call.
            lclWebRequest.KeepAlive = False
            ' Through the explicit proxy, requests go out as HTTP/1.0. Together with KeepAlive
            ' off, this path uses neither persistent connections nor other HTTP/1.1 features such
            ' as chunked transfer.
            lclWebRequest.ProtocolVersion = System.Net.HttpVersion.Version10
        Else
            ' No proxy is configured: the request keeps the proxy it was created with, and that
            ' proxy receives the credentials of the security context the process runs under.
            lclWebRequest.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
        End If

        ' This request is what Invoke, BeginInvoke and InvokeAsync send, so every operation below
        ' goes through the proxy setup above.
        Return lclWebRequest
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/CheckSoftware", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckSoftware(ByVal intProgrammart As Short) As Double
        ' Invoke locates this method by the name given, reads its SOAP attribute and parameter
        ' list, and sends intProgrammart as the single wrapped element. The reply comes back as an
        ' object array whose first element is the return value, converted here to Double. A SOAP
        ' fault or transport error is thrown from Invoke, so no value is returned in that case.
        Dim results() As Object = Me.Invoke("CheckSoftware", New Object() {intProgrammart})
        Return CType(results(0),Double)
    End Function
    
    '''<remarks/>
    Public Function BeginCheckSoftware(ByVal intProgrammart As Short, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking. The callback runs when the reply arrives, and
        ' asyncState travels unchanged on the returned IAsyncResult for it to read.
        Return Me.BeginInvoke("CheckSoftware", New Object() {intProgrammart}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCheckSoftware(ByVal asyncResult As System.IAsyncResult) As Double
        ' Expects the IAsyncResult from BeginCheckSoftware. It blocks until the reply is in,
        ' throws any fault that occurred, and converts the first result element exactly as the
        ' blocking call does.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Double)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CheckSoftwareAsync(ByVal intProgrammart As Short)
        ' Passing Nothing as userState means this call cannot be told apart from other pending
        ' CheckSoftware calls in the Completed event, nor cancelled by state.
        Me.CheckSoftwareAsync(intProgrammart, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckSoftwareAsync(ByVal intProgrammart As Short, ByVal userState As Object)
        ' The delegate is created on first use and kept in its field, so every later CheckSoftware
        ' call reuses the same delegate instead of building a new one.
        If (Me.CheckSoftwareOperationCompleted Is Nothing) Then
            Me.CheckSoftwareOperationCompleted = AddressOf Me.OnCheckSoftwareOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply, a fault or a cancellation arrives, the
        ' delegate is run through the synchronization context that was current at this call, so a
        ' caller on a UI thread receives its event on that thread.
        Me.InvokeAsync("CheckSoftware", New Object() {intProgrammart}, Me.CheckSoftwareOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Bridges the base class's completion callback to the public event. arg carries the
    ''' InvokeCompletedEventArgs the base class built for this call.
    ''' </summary>
    Private Sub OnCheckSoftwareOperationCompleted(ByVal arg As Object)
        ' Reads the VB event's backing field. With no handler attached, the completion is dropped
        ' silently, including any error it carries.
        If (Not (Me.CheckSoftwareCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are copied into the typed event arguments,
            ' so a handler should check Error and Cancelled before it reads the Double result.
            RaiseEvent CheckSoftwareCompleted(Me, New CheckSoftwareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/CheckReaderVersion", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckReaderVersion(ByVal intProgrammart As Short) As ReaderVersion
        ' Same single Short argument as CheckSoftware, but the first reply element is converted to
        ' ReaderVersion. The XML serializer must therefore be able to build that type from the
        ' response element.
        Dim results() As Object = Me.Invoke("CheckReaderVersion", New Object() {intProgrammart})
        Return CType(results(0),ReaderVersion)
    End Function
    
    '''<remarks/>
    Public Function BeginCheckReaderVersion(ByVal intProgrammart As Short, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback for Begin/End runs on the thread that completed the I/O, not through a
        ' synchronization context. A UI caller must marshal back to its own thread from there.
        Return Me.BeginInvoke("CheckReaderVersion", New Object() {intProgrammart}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCheckReaderVersion(ByVal asyncResult As System.IAsyncResult) As ReaderVersion
        ' Calling End with an IAsyncResult from a different operation's Begin method does not
        ' belong to this pattern; pair it only with BeginCheckReaderVersion.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ReaderVersion)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CheckReaderVersionAsync(ByVal intProgrammart As Short)
        Me.CheckReaderVersionAsync(intProgrammart, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckReaderVersionAsync(ByVal intProgrammart As Short, ByVal userState As Object)
        ' The lazy delegate setup is repeated per operation, so each operation has its own handler
        ' and its own event.
        If (Me.CheckReaderVersionOperationCompleted Is Nothing) Then
            Me.CheckReaderVersionOperationCompleted = AddressOf Me.OnCheckReaderVersionOperationCompleted
        End If
        Me.InvokeAsync("CheckReaderVersion", New Object() {intProgrammart}, Me.CheckReaderVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckReaderVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckReaderVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive ReaderVersion through the typed arguments. Error or Cancelled set
            ' means no usable result came back.
            RaiseEvent CheckReaderVersionCompleted(Me, New CheckReaderVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/CheckKnotenVersion", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckKnotenVersion(ByVal intProgrammart As Short) As ReaderVersion
        ' Sends its own SOAP action, distinct from CheckReaderVersion, but deserializes into the
        ' same ReaderVersion type, so both replies must share that shape.
        Dim results() As Object = Me.Invoke("CheckKnotenVersion", New Object() {intProgrammart})
        Return CType(results(0),ReaderVersion)
    End Function
    
    '''<remarks/>
    Public Function BeginCheckKnotenVersion(ByVal intProgrammart As Short, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same Short argument as the blocking form, in the same single-element array.
        Return Me.BeginInvoke("CheckKnotenVersion", New Object() {intProgrammart}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCheckKnotenVersion(ByVal asyncResult As System.IAsyncResult) As ReaderVersion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The conversion matches CheckKnotenVersion, so the blocking and Begin/End forms return
        ' the same type for the same reply.
        Return CType(results(0),ReaderVersion)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CheckKnotenVersionAsync(ByVal intProgrammart As Short)
        Me.CheckKnotenVersionAsync(intProgrammart, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckKnotenVersionAsync(ByVal intProgrammart As Short, ByVal userState As Object)
        If (Me.CheckKnotenVersionOperationCompleted Is Nothing) Then
            Me.CheckKnotenVersionOperationCompleted = AddressOf Me.OnCheckKnotenVersionOperationCompleted
        End If
        ' The completion is raised as CheckKnotenVersionCompleted, not
        ' CheckReaderVersionCompleted, even though both carry ReaderVersion.
        Me.InvokeAsync("CheckKnotenVersion", New Object() {intProgrammart}, Me.CheckKnotenVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckKnotenVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckKnotenVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckKnotenVersionCompleted(Me, New CheckKnotenVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/ShowLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ShowLicense(ByVal strLizenzkey As String) As LizenzWebDetail
        ' strLizenzkey is sent as the only element, and the first reply element is converted to
        ' LizenzWebDetail, the same type returned by the license activation and check calls below.
        Dim results() As Object = Me.Invoke("ShowLicense", New Object() {strLizenzkey})
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginShowLicense(ByVal strLizenzkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of ShowLicense; asyncState is not sent to the server and is only handed back
        ' through the IAsyncResult.
        Return Me.BeginInvoke("ShowLicense", New Object() {strLizenzkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndShowLicense(ByVal asyncResult As System.IAsyncResult) As LizenzWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ShowLicenseAsync(ByVal strLizenzkey As String)
        ' Calls through to the overload below with Nothing as userState, so the completion event
        ' cannot identify which of several pending calls it belongs to.
        Me.ShowLicenseAsync(strLizenzkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ShowLicenseAsync(ByVal strLizenzkey As String, ByVal userState As Object)
        If (Me.ShowLicenseOperationCompleted Is Nothing) Then
            Me.ShowLicenseOperationCompleted = AddressOf Me.OnShowLicenseOperationCompleted
        End If
        Me.InvokeAsync("ShowLicense", New Object() {strLizenzkey}, Me.ShowLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnShowLicenseOperationCompleted(ByVal arg As Object)
        ' As with every operation here, no subscriber means the LizenzWebDetail result is
        ' discarded.
        If (Not (Me.ShowLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ShowLicenseCompleted(Me, New ShowLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/AktivateLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AktivateLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String) As LizenzWebDetail
        ' The four strings are sent positionally under the parameter names strKunde, strOrt,
        ' strLizenzkey and strRegistrierkey. Swapping two of them at a call site compiles, because
        ' all are String, but sends each value under the wrong element name.
        Dim results() As Object = Me.Invoke("AktivateLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey})
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginAktivateLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Argument order in this array must match the blocking method's parameter list, since the
        ' serializer takes names and types from the method named in the first argument.
        Return Me.BeginInvoke("AktivateLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndAktivateLicense(ByVal asyncResult As System.IAsyncResult) As LizenzWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Returns the same LizenzWebDetail type as the blocking call, converted from the first
        ' reply element.
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub AktivateLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String)
        Me.AktivateLicenseAsync(strKunde, strOrt, strLizenzkey, strRegistrierkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AktivateLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal userState As Object)
        If (Me.AktivateLicenseOperationCompleted Is Nothing) Then
            Me.AktivateLicenseOperationCompleted = AddressOf Me.OnAktivateLicenseOperationCompleted
        End If
        ' The userState given here is passed back unchanged in AktivateLicenseCompleted and is the
        ' key CancelAsync uses to abort this particular call.
        Me.InvokeAsync("AktivateLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey}, Me.AktivateLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnAktivateLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.AktivateLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AktivateLicenseCompleted(Me, New AktivateLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/ReAktivateLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReAktivateLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String) As LizenzWebDetail
        ' Same four string parameters and return type as AktivateLicense, but sent with its own
        ' SOAP action. The method name string is what tells the two requests apart.
        Dim results() As Object = Me.Invoke("ReAktivateLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey})
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginReAktivateLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; the array order mirrors the blocking call exactly.
        Return Me.BeginInvoke("ReAktivateLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndReAktivateLicense(ByVal asyncResult As System.IAsyncResult) As LizenzWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ReAktivateLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String)
        Me.ReAktivateLicenseAsync(strKunde, strOrt, strLizenzkey, strRegistrierkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ReAktivateLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal userState As Object)
        If (Me.ReAktivateLicenseOperationCompleted Is Nothing) Then
            Me.ReAktivateLicenseOperationCompleted = AddressOf Me.OnReAktivateLicenseOperationCompleted
        End If
        ' Completion is reported through ReAktivateLicenseCompleted, separate from the event of
        ' the first activation call.
        Me.InvokeAsync("ReAktivateLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey}, Me.ReAktivateLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnReAktivateLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReAktivateLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReAktivateLicenseCompleted(Me, New ReAktivateLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/CheckLicenseZusatz", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckLicenseZusatz(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String) As LizenzWebDetail
        ' Takes three strings, without the registration key that the activation calls send, and
        ' returns LizenzWebDetail from the first reply element.
        Dim results() As Object = Me.Invoke("CheckLicenseZusatz", New Object() {strKunde, strOrt, strLizenzkey})
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginCheckLicenseZusatz(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form sends the same three-element array as the blocking call.
        Return Me.BeginInvoke("CheckLicenseZusatz", New Object() {strKunde, strOrt, strLizenzkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCheckLicenseZusatz(ByVal asyncResult As System.IAsyncResult) As LizenzWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),LizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CheckLicenseZusatzAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String)
        Me.CheckLicenseZusatzAsync(strKunde, strOrt, strLizenzkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckLicenseZusatzAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal userState As Object)
        If (Me.CheckLicenseZusatzOperationCompleted Is Nothing) Then
            Me.CheckLicenseZusatzOperationCompleted = AddressOf Me.OnCheckLicenseZusatzOperationCompleted
        End If
        ' InvokeAsync captures the current synchronization context at this point, so the matching
        ' event is raised back on that context.
        Me.InvokeAsync("CheckLicenseZusatz", New Object() {strKunde, strOrt, strLizenzkey}, Me.CheckLicenseZusatzOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckLicenseZusatzOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckLicenseZusatzCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckLicenseZusatzCompleted(Me, New CheckLicenseZusatzCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/CheckLizenz", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckLizenz(ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As CheckLizenzDetail
        ' Two Date values lead the eight arguments and travel as XML dateTime elements. Date is a
        ' value type, so passing Nothing gives its default value (midnight, 1 January of year 1)
        ' rather than leaving the element out. The six strings follow in the order given.
        Dim results() As Object = Me.Invoke("CheckLizenz", New Object() {datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey})
        Return CType(results(0),CheckLizenzDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginCheckLizenz(ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same eight values in the same order as the blocking form, with callback and
        ' asyncState kept out of the SOAP body.
        Return Me.BeginInvoke("CheckLizenz", New Object() {datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCheckLizenz(ByVal asyncResult As System.IAsyncResult) As CheckLizenzDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The first reply element is converted to CheckLizenzDetail, a type used only by this
        ' operation.
        Return CType(results(0),CheckLizenzDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CheckLizenzAsync(ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String)
        Me.CheckLizenzAsync(datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckLizenzAsync(ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal userState As Object)
        If (Me.CheckLizenzOperationCompleted Is Nothing) Then
            Me.CheckLizenzOperationCompleted = AddressOf Me.OnCheckLizenzOperationCompleted
        End If
        ' Both dates are boxed into the object array. Their values are fixed at this call even if
        ' the caller's variables change before the request is sent.
        Me.InvokeAsync("CheckLizenz", New Object() {datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, Me.CheckLizenzOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckLizenzOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckLizenzCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive CheckLizenzDetail through the typed event arguments, after checking
            ' Error and Cancelled.
            RaiseEvent CheckLizenzCompleted(Me, New CheckLizenzCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/AktivateAppLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AktivateAppLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String) As AppLizenzWebDetail
        ' Same argument layout as AktivateLicense but with the App keys, and the reply is
        ' converted to AppLizenzWebDetail instead of LizenzWebDetail.
        Dim results() As Object = Me.Invoke("AktivateAppLicense", New Object() {strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey})
        Return CType(results(0),AppLizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginAktivateAppLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; its four-element array matches the blocking call.
        Return Me.BeginInvoke("AktivateAppLicense", New Object() {strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndAktivateAppLicense(ByVal asyncResult As System.IAsyncResult) As AppLizenzWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AppLizenzWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub AktivateAppLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String)
        Me.AktivateAppLicenseAsync(strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AktivateAppLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String, ByVal userState As Object)
        If (Me.AktivateAppLicenseOperationCompleted Is Nothing) Then
            Me.AktivateAppLicenseOperationCompleted = AddressOf Me.OnAktivateAppLicenseOperationCompleted
        End If
        ' Completion is raised as AktivateAppLicenseCompleted with the userState given here.
        Me.InvokeAsync("AktivateAppLicense", New Object() {strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey}, Me.AktivateAppLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnAktivateAppLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.AktivateAppLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AktivateAppLicenseCompleted(Me, New AktivateAppLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/DeAktivateAppLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeAktivateAppLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String, ByVal strAppFreischaltkey As String) As Boolean
        ' Five strings are sent, ending with strAppFreischaltkey. The first reply element is
        ' converted to Boolean, so the caller gets only a yes/no outcome, not a detail object.
        Dim results() As Object = Me.Invoke("DeAktivateAppLicense", New Object() {strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey, strAppFreischaltkey})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Function BeginDeAktivateAppLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String, ByVal strAppFreischaltkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form of the deactivation, with the same five-element array.
        Return Me.BeginInvoke("DeAktivateAppLicense", New Object() {strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey, strAppFreischaltkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndDeAktivateAppLicense(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A fault is thrown here rather than reported as False, so a False result comes only from
        ' the server's reply.
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub DeAktivateAppLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String, ByVal strAppFreischaltkey As String)
        Me.DeAktivateAppLicenseAsync(strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey, strAppFreischaltkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeAktivateAppLicenseAsync(ByVal strKunde As String, ByVal strOrt As String, ByVal strAppLizenzkey As String, ByVal strAppRegistrierkey As String, ByVal strAppFreischaltkey As String, ByVal userState As Object)
        If (Me.DeAktivateAppLicenseOperationCompleted Is Nothing) Then
            Me.DeAktivateAppLicenseOperationCompleted = AddressOf Me.OnDeAktivateAppLicenseOperationCompleted
        End If
        ' DeAktivateAppLicenseCompleted delivers the Boolean result through its typed arguments.
        Me.InvokeAsync("DeAktivateAppLicense", New Object() {strKunde, strOrt, strAppLizenzkey, strAppRegistrierkey, strAppFreischaltkey}, Me.DeAktivateAppLicenseOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeAktivateAppLicenseOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeAktivateAppLicenseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeAktivateAppLicenseCompleted(Me, New DeAktivateAppLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/CheckAppLizenz", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckAppLizenz(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As CheckAppLizenzDetail
        ' Sends the six identity strings (name, place, machine ID and three keys) in the order
        ' shared by the update and report calls below, and returns CheckAppLizenzDetail.
        Dim results() As Object = Me.Invoke("CheckAppLizenz", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey})
        Return CType(results(0),CheckAppLizenzDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginCheckAppLizenz(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same six-element array as the blocking call.
        Return Me.BeginInvoke("CheckAppLizenz", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCheckAppLizenz(ByVal asyncResult As System.IAsyncResult) As CheckAppLizenzDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CheckAppLizenzDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CheckAppLizenzAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String)
        Me.CheckAppLizenzAsync(strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckAppLizenzAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal userState As Object)
        If (Me.CheckAppLizenzOperationCompleted Is Nothing) Then
            Me.CheckAppLizenzOperationCompleted = AddressOf Me.OnCheckAppLizenzOperationCompleted
        End If
        ' Completion arrives as CheckAppLizenzCompleted with the userState passed here.
        Me.InvokeAsync("CheckAppLizenz", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, Me.CheckAppLizenzOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckAppLizenzOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckAppLizenzCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckAppLizenzCompleted(Me, New CheckAppLizenzCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateStart", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateStart(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet) As UpdateWebServStart
        ' Adds a DataSet after the six identity strings. The XML serializer writes the DataSet's
        ' contents and schema into the request, so the request grows with the tables the caller
        ' fills. The first reply element becomes UpdateWebServStart.
        Dim results() As Object = Me.Invoke("UpdateStart", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten})
        Return CType(results(0),UpdateWebServStart)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateStart(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The DataSet is placed in the array by reference, so changes the caller makes before the
        ' request is actually written can still reach the server.
        Return Me.BeginInvoke("UpdateStart", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateStart(ByVal asyncResult As System.IAsyncResult) As UpdateWebServStart
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Converts to UpdateWebServStart, the return type used only by this operation.
        Return CType(results(0),UpdateWebServStart)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateStartAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet)
        Me.UpdateStartAsync(strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateStartAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal userState As Object)
        If (Me.UpdateStartOperationCompleted Is Nothing) Then
            Me.UpdateStartOperationCompleted = AddressOf Me.OnUpdateStartOperationCompleted
        End If
        ' The same DataSet-by-reference rule applies to the event-based form until the request has
        ' been sent.
        Me.InvokeAsync("UpdateStart", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, Me.UpdateStartOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateStartOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStartCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateStartCompleted(Me, New UpdateStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateEnde", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateEnde(ByVal strIntern As String, ByVal strStatus As String, ByVal strMeldung As String) As Boolean
        ' Takes three strings, none of them the identity set, and returns a Boolean from the first
        ' reply element.
        Dim results() As Object = Me.Invoke("UpdateEnde", New Object() {strIntern, strStatus, strMeldung})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateEnde(ByVal strIntern As String, ByVal strStatus As String, ByVal strMeldung As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same three strings in the same order.
        Return Me.BeginInvoke("UpdateEnde", New Object() {strIntern, strStatus, strMeldung}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateEnde(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateEndeAsync(ByVal strIntern As String, ByVal strStatus As String, ByVal strMeldung As String)
        Me.UpdateEndeAsync(strIntern, strStatus, strMeldung, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateEndeAsync(ByVal strIntern As String, ByVal strStatus As String, ByVal strMeldung As String, ByVal userState As Object)
        If (Me.UpdateEndeOperationCompleted Is Nothing) Then
            Me.UpdateEndeOperationCompleted = AddressOf Me.OnUpdateEndeOperationCompleted
        End If
        ' UpdateEndeCompleted reports the Boolean result, or the error or cancellation, for this
        ' call.
        Me.InvokeAsync("UpdateEnde", New Object() {strIntern, strStatus, strMeldung}, Me.UpdateEndeOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateEndeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateEndeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateEndeCompleted(Me, New UpdateEndeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateProduktgruppenDaten", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateProduktgruppenDaten(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As UpdateWebDetail
        ' Sends only the six identity strings and returns UpdateWebDetail, the same type the two
        ' data calls below return.
        Dim results() As Object = Me.Invoke("UpdateProduktgruppenDaten", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey})
        Return CType(results(0),UpdateWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateProduktgruppenDaten(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; the array matches the blocking call element for element.
        Return Me.BeginInvoke("UpdateProduktgruppenDaten", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateProduktgruppenDaten(ByVal asyncResult As System.IAsyncResult) As UpdateWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateProduktgruppenDatenAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String)
        Me.UpdateProduktgruppenDatenAsync(strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateProduktgruppenDatenAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal userState As Object)
        If (Me.UpdateProduktgruppenDatenOperationCompleted Is Nothing) Then
            Me.UpdateProduktgruppenDatenOperationCompleted = AddressOf Me.OnUpdateProduktgruppenDatenOperationCompleted
        End If
        ' UpdateProduktgruppenDatenCompleted carries the UpdateWebDetail result for this
        ' userState.
        Me.InvokeAsync("UpdateProduktgruppenDaten", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, Me.UpdateProduktgruppenDatenOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateProduktgruppenDatenOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateProduktgruppenDatenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateProduktgruppenDatenCompleted(Me, New UpdateProduktgruppenDatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateServerDaten", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateServerDaten(ByVal strIDProduktgruppe As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As UpdateWebDetail
        ' Nine arguments: strIDProduktgruppe, then the two Date values, then the six identity
        ' strings. Their positions must follow the parameter list, because the names sent come
        ' from it. The reply is converted to UpdateWebDetail.
        Dim results() As Object = Me.Invoke("UpdateServerDaten", New Object() {strIDProduktgruppe, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey})
        Return CType(results(0),UpdateWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateServerDaten(ByVal strIDProduktgruppe As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same nine values in the same order.
        Return Me.BeginInvoke("UpdateServerDaten", New Object() {strIDProduktgruppe, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateServerDaten(ByVal asyncResult As System.IAsyncResult) As UpdateWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateServerDatenAsync(ByVal strIDProduktgruppe As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String)
        Me.UpdateServerDatenAsync(strIDProduktgruppe, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateServerDatenAsync(ByVal strIDProduktgruppe As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal userState As Object)
        If (Me.UpdateServerDatenOperationCompleted Is Nothing) Then
            Me.UpdateServerDatenOperationCompleted = AddressOf Me.OnUpdateServerDatenOperationCompleted
        End If
        ' Dates passed here are boxed at call time, like the other event-based calls that take
        ' dates.
        Me.InvokeAsync("UpdateServerDaten", New Object() {strIDProduktgruppe, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, Me.UpdateServerDatenOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateServerDatenOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateServerDatenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateServerDatenCompleted(Me, New UpdateServerDatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateWBDaten", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateWBDaten(ByVal strIDWBProdukt As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal bolSmall As Boolean) As UpdateWebDetail
        ' Ten arguments: strIDWBProdukt, the two dates, the six identity strings, and the Boolean
        ' bolSmall last. The Boolean is sent as an XML boolean element, and the reply is converted
        ' to UpdateWebDetail.
        Dim results() As Object = Me.Invoke("UpdateWBDaten", New Object() {strIDWBProdukt, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, bolSmall})
        Return CType(results(0),UpdateWebDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateWBDaten(ByVal strIDWBProdukt As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal bolSmall As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; bolSmall stays the last body element before callback and asyncState.
        Return Me.BeginInvoke("UpdateWBDaten", New Object() {strIDWBProdukt, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, bolSmall}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateWBDaten(ByVal asyncResult As System.IAsyncResult) As UpdateWebDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateWBDatenAsync(ByVal strIDWBProdukt As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal bolSmall As Boolean)
        Me.UpdateWBDatenAsync(strIDWBProdukt, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, bolSmall, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateWBDatenAsync(ByVal strIDWBProdukt As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal bolSmall As Boolean, ByVal userState As Object)
        If (Me.UpdateWBDatenOperationCompleted Is Nothing) Then
            Me.UpdateWBDatenOperationCompleted = AddressOf Me.OnUpdateWBDatenOperationCompleted
        End If
        ' UpdateWBDatenCompleted reports the UpdateWebDetail result for this call.
        Me.InvokeAsync("UpdateWBDaten", New Object() {strIDWBProdukt, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, bolSmall}, Me.UpdateWBDatenOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateWBDatenOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateWBDatenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateWBDatenCompleted(Me, New UpdateWBDatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateGetFileDaten", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateGetFileDaten(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As UpdateWebFileDaten
        ' Eight strings: strDatatableName and strIDFilename followed by the six identity strings.
        ' The reply is converted to UpdateWebFileDaten, distinct from the UpdateWebFileDetail of
        ' UpdateGetFile.
        Dim results() As Object = Me.Invoke("UpdateGetFileDaten", New Object() {strDatatableName, strIDFilename, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey})
        Return CType(results(0),UpdateWebFileDaten)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateGetFileDaten(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same eight strings in the same order.
        Return Me.BeginInvoke("UpdateGetFileDaten", New Object() {strDatatableName, strIDFilename, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateGetFileDaten(ByVal asyncResult As System.IAsyncResult) As UpdateWebFileDaten
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebFileDaten)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateGetFileDatenAsync(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String)
        Me.UpdateGetFileDatenAsync(strDatatableName, strIDFilename, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateGetFileDatenAsync(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal userState As Object)
        If (Me.UpdateGetFileDatenOperationCompleted Is Nothing) Then
            Me.UpdateGetFileDatenOperationCompleted = AddressOf Me.OnUpdateGetFileDatenOperationCompleted
        End If
        ' Completion arrives as UpdateGetFileDatenCompleted with this userState.
        Me.InvokeAsync("UpdateGetFileDaten", New Object() {strDatatableName, strIDFilename, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, Me.UpdateGetFileDatenOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateGetFileDatenOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateGetFileDatenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateGetFileDatenCompleted(Me, New UpdateGetFileDatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateGetFile", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateGetFile(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As UpdateWebFileDetail
        ' Ten arguments: table name, file ID, the two dates in third and fourth place, then the
        ' six identity strings. The reply is converted to UpdateWebFileDetail.
        Dim results() As Object = Me.Invoke("UpdateGetFile", New Object() {strDatatableName, strIDFilename, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey})
        Return CType(results(0),UpdateWebFileDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateGetFile(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; the dates stay in third and fourth position as in the blocking call.
        Return Me.BeginInvoke("UpdateGetFile", New Object() {strDatatableName, strIDFilename, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateGetFile(ByVal asyncResult As System.IAsyncResult) As UpdateWebFileDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebFileDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateGetFileAsync(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String)
        Me.UpdateGetFileAsync(strDatatableName, strIDFilename, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateGetFileAsync(ByVal strDatatableName As String, ByVal strIDFilename As String, ByVal datStichdatum As Date, ByVal datLetztesStichdatum As Date, ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal userState As Object)
        If (Me.UpdateGetFileOperationCompleted Is Nothing) Then
            Me.UpdateGetFileOperationCompleted = AddressOf Me.OnUpdateGetFileOperationCompleted
        End If
        ' UpdateGetFileCompleted delivers UpdateWebFileDetail through its typed arguments.
        Me.InvokeAsync("UpdateGetFile", New Object() {strDatatableName, strIDFilename, datStichdatum, datLetztesStichdatum, strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey}, Me.UpdateGetFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateGetFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateGetFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateGetFileCompleted(Me, New UpdateGetFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/UpdateGetFileIndex", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateGetFileIndex(ByVal strIDFilename As String) As UpdateWebFileIndexDetail
        ' Sends only strIDFilename, with none of the identity strings or keys, and converts the
        ' reply to UpdateWebFileIndexDetail.
        Dim results() As Object = Me.Invoke("UpdateGetFileIndex", New Object() {strIDFilename})
        Return CType(results(0),UpdateWebFileIndexDetail)
    End Function
    
    '''<remarks/>
    Public Function BeginUpdateGetFileIndex(ByVal strIDFilename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same single-element array.
        Return Me.BeginInvoke("UpdateGetFileIndex", New Object() {strIDFilename}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndUpdateGetFileIndex(ByVal asyncResult As System.IAsyncResult) As UpdateWebFileIndexDetail
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebFileIndexDetail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateGetFileIndexAsync(ByVal strIDFilename As String)
        Me.UpdateGetFileIndexAsync(strIDFilename, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateGetFileIndexAsync(ByVal strIDFilename As String, ByVal userState As Object)
        If (Me.UpdateGetFileIndexOperationCompleted Is Nothing) Then
            Me.UpdateGetFileIndexOperationCompleted = AddressOf Me.OnUpdateGetFileIndexOperationCompleted
        End If
        ' UpdateGetFileIndexCompleted reports the index result for this userState.
        Me.InvokeAsync("UpdateGetFileIndex", New Object() {strIDFilename}, Me.UpdateGetFileIndexOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateGetFileIndexOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateGetFileIndexCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateGetFileIndexCompleted(Me, New UpdateGetFileIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/AppProblemMeldung", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AppProblemMeldung(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet) As UpdateWebBegin
        ' Same seven-argument layout as UpdateStart, identity strings plus a DataSet, but the
        ' reply is converted to UpdateWebBegin.
        Dim results() As Object = Me.Invoke("AppProblemMeldung", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten})
        Return CType(results(0),UpdateWebBegin)
    End Function
    
    '''<remarks/>
    Public Function BeginAppProblemMeldung(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; the DataSet goes by reference, as in the blocking call.
        Return Me.BeginInvoke("AppProblemMeldung", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndAppProblemMeldung(ByVal asyncResult As System.IAsyncResult) As UpdateWebBegin
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebBegin)
    End Function
    
    '''<remarks/>
    Public Overloads Sub AppProblemMeldungAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet)
        Me.AppProblemMeldungAsync(strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AppProblemMeldungAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal userState As Object)
        If (Me.AppProblemMeldungOperationCompleted Is Nothing) Then
            Me.AppProblemMeldungOperationCompleted = AddressOf Me.OnAppProblemMeldungOperationCompleted
        End If
        ' AppProblemMeldungCompleted carries the UpdateWebBegin result.
        Me.InvokeAsync("AppProblemMeldung", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, Me.AppProblemMeldungOperationCompleted, userState)
    End Sub
    
    Private Sub OnAppProblemMeldungOperationCompleted(ByVal arg As Object)
        If (Not (Me.AppProblemMeldungCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AppProblemMeldungCompleted(Me, New AppProblemMeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/AppABSDruckMeldung", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AppABSDruckMeldung(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet) As UpdateWebBegin
        ' Identical signature and return type to AppProblemMeldung. Only the SOAP action taken
        ' from the method name separates the two requests.
        Dim results() As Object = Me.Invoke("AppABSDruckMeldung", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten})
        Return CType(results(0),UpdateWebBegin)
    End Function
    
    '''<remarks/>
    Public Function BeginAppABSDruckMeldung(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same seven-element array.
        Return Me.BeginInvoke("AppABSDruckMeldung", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndAppABSDruckMeldung(ByVal asyncResult As System.IAsyncResult) As UpdateWebBegin
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateWebBegin)
    End Function
    
    '''<remarks/>
    Public Overloads Sub AppABSDruckMeldungAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet)
        Me.AppABSDruckMeldungAsync(strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AppABSDruckMeldungAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal userState As Object)
        If (Me.AppABSDruckMeldungOperationCompleted Is Nothing) Then
            Me.AppABSDruckMeldungOperationCompleted = AddressOf Me.OnAppABSDruckMeldungOperationCompleted
        End If
        ' Completion is raised as AppABSDruckMeldungCompleted, separate from the problem report's
        ' event.
        Me.InvokeAsync("AppABSDruckMeldung", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, Me.AppABSDruckMeldungOperationCompleted, userState)
    End Sub
    
    Private Sub OnAppABSDruckMeldungOperationCompleted(ByVal arg As Object)
        If (Not (Me.AppABSDruckMeldungCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AppABSDruckMeldungCompleted(Me, New AppABSDruckMeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/AppGetAngebot", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AppGetAngebot(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet) As AppAngebot
        ' Identity strings plus a DataSet, as in the report calls, with the first reply element
        ' converted to AppAngebot.
        Dim results() As Object = Me.Invoke("AppGetAngebot", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten})
        Return CType(results(0),AppAngebot)
    End Function
    
    '''<remarks/>
    Public Function BeginAppGetAngebot(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form; same argument order as the blocking call.
        Return Me.BeginInvoke("AppGetAngebot", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndAppGetAngebot(ByVal asyncResult As System.IAsyncResult) As AppAngebot
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AppAngebot)
    End Function
    
    '''<remarks/>
    Public Overloads Sub AppGetAngebotAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet)
        Me.AppGetAngebotAsync(strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AppGetAngebotAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal userState As Object)
        If (Me.AppGetAngebotOperationCompleted Is Nothing) Then
            Me.AppGetAngebotOperationCompleted = AddressOf Me.OnAppGetAngebotOperationCompleted
        End If
        ' AppGetAngebotCompleted delivers the AppAngebot result for this userState.
        Me.InvokeAsync("AppGetAngebot", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, Me.AppGetAngebotOperationCompleted, userState)
    End Sub
    
    Private Sub OnAppGetAngebotOperationCompleted(ByVal arg As Object)
        If (Not (Me.AppGetAngebotCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AppGetAngebotCompleted(Me, New AppGetAngebotCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/AppBuyAngebot", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AppBuyAngebot(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet) As AppAngebot
        ' Same signature and AppAngebot return type as AppGetAngebot, sent with its own SOAP
        ' action. Calling the wrong one of the two would compile and send the other request.
        Dim results() As Object = Me.Invoke("AppBuyAngebot", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten})
        Return CType(results(0),AppAngebot)
    End Function
    
    '''<remarks/>
    Public Function BeginAppBuyAngebot(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begin form with the same seven-element array.
        Return Me.BeginInvoke("AppBuyAngebot", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndAppBuyAngebot(ByVal asyncResult As System.IAsyncResult) As AppAngebot
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AppAngebot)
    End Function
    
    '''<remarks/>
    Public Overloads Sub AppBuyAngebotAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet)
        Me.AppBuyAngebotAsync(strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub AppBuyAngebotAsync(ByVal strName As String, ByVal strOrt As String, ByVal strMachineID As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, ByVal dsClientDaten As System.Data.DataSet, ByVal userState As Object)
        If (Me.AppBuyAngebotOperationCompleted Is Nothing) Then
            Me.AppBuyAngebotOperationCompleted = AddressOf Me.OnAppBuyAngebotOperationCompleted
        End If
        ' AppBuyAngebotCompleted reports the result of this call separately from
        ' AppGetAngebotCompleted.
        Me.InvokeAsync("AppBuyAngebot", New Object() {strName, strOrt, strMachineID, strLizenzkey, strRegistrierkey, strFreischaltkey, dsClientDaten}, Me.AppBuyAngebotOperationCompleted, userState)
    End Sub
    
    Private Sub OnAppBuyAngebotOperationCompleted(ByVal arg As Object)
        If (Not (Me.AppBuyAngebotCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As everywhere above, the typed arguments copy Error and Cancelled, so a handler must
            ' check them before reading the AppAngebot result.
            RaiseEvent AppBuyAngebotCompleted(Me, New AppBuyAngebotCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' The base CancelAsync is protected; this public Shadows wrapper lets callers cancel a
        ' pending event-based call by the userState they passed to it. The request is then
        ' aborted, and its completion arrives with Cancelled set.
        MyBase.CancelAsync(userState)
    End Sub
End Class
