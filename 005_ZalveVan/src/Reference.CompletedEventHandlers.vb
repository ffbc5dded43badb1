' Declares the completion argument class for the asynchronous AppBuyAngebot operation and the
' delegate signatures that completion handlers for each asynchronous operation must match. Each
' delegate receives the sender and an operation-specific argument object.
' AppBuyAngebotCompletedEventArgs combines a raw result array with the error, cancellation and
' user-state fields inherited from AsyncCompletedEventArgs. Its Result property checks that
' inherited state before it unwraps the first array element as an AppAngebot, so handlers should
' read Error or Cancelled before reading Result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Holds the outcome of one completed call: the raw result array plus the exception, cancellation
''' flag and caller token kept by the base class. Handlers receive it as the second parameter of
''' AppBuyAngebotCompletedEventHandler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AppBuyAngebotCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Arrays are reference types, so this holds the same array the constructor received, not a
    ''' copy. Only index 0 is ever read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Being Friend, only code in the same assembly can create an instance. Handlers outside that
    ''' assembly can only read one.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class stores these three values and exposes them as Error, Cancelled and
        ' UserState. RaiseExceptionIfNecessary checks them when Result is read.
        MyBase.New(exception, cancelled, userState)
        ' No check happens here, so an empty or Nothing array is accepted. The problem only shows
        ' up later, when Result is read.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As AppAngebot
        Get
            ' This throws a TargetInvocationException that wraps Error when the call failed, or an
            ' InvalidOperationException when it was cancelled. The index below is therefore
            ' reached only for a call that neither failed nor was cancelled.
            Me.RaiseExceptionIfNecessary
            ' CType turns a Nothing element into Nothing and throws InvalidCastException for an
            ' element of another type. For example, results = {offer} returns offer. An empty
            ' array throws IndexOutOfRangeException, and a Nothing array throws
            ' NullReferenceException.
            Return CType(Me.results(0),AppAngebot)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub AktivateAppLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As AktivateAppLicenseCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub AktivateLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As AktivateLicenseCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub AppABSDruckMeldungCompletedEventHandler(ByVal sender As Object, ByVal e As AppABSDruckMeldungCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub AppBuyAngebotCompletedEventHandler(ByVal sender As Object, ByVal e As AppBuyAngebotCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub AppGetAngebotCompletedEventHandler(ByVal sender As Object, ByVal e As AppGetAngebotCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub AppProblemMeldungCompletedEventHandler(ByVal sender As Object, ByVal e As AppProblemMeldungCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub CheckAppLizenzCompletedEventHandler(ByVal sender As Object, ByVal e As CheckAppLizenzCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub CheckKnotenVersionCompletedEventHandler(ByVal sender As Object, ByVal e As CheckKnotenVersionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub CheckLicenseZusatzCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLicenseZusatzCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub CheckLizenzCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLizenzCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub CheckReaderVersionCompletedEventHandler(ByVal sender As Object, ByVal e As CheckReaderVersionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub CheckSoftwareCompletedEventHandler(ByVal sender As Object, ByVal e As CheckSoftwareCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub DeAktivateAppLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As DeAktivateAppLicenseCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub ReAktivateLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As ReAktivateLicenseCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub ShowLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As ShowLicenseCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateEndeCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateEndeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateGetFileCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGetFileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateGetFileDatenCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGetFileDatenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateGetFileIndexCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGetFileIndexCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateProduktgruppenDatenCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateProduktgruppenDatenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateServerDatenCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateServerDatenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateStartCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateStartCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub UpdateWBDatenCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateWBDatenCompletedEventArgs)
