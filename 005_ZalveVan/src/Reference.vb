' Defines the data types exchanged with an XML web service and the event argument types that carry
' the results of its asynchronous calls. Each data class is a property bag: private fields hold
' the state, and public read/write properties expose it, because XmlSerializer reads and writes
' public properties and relies on the implicit parameterless constructor. Each completion class
' receives an object array of results with any exception, a cancellation flag and caller state.
' Its Result property checks for error or cancellation before casting the first array element to
' the matching data class or value type. Several completion classes share one result class, so a
' change to a data class reaches every operation that returns it.
Option Strict Off
Option Explicit On



''' <summary>
''' ReaderVersion is the result type of both CheckReaderVersion and CheckKnotenVersion completions.
''' XmlTypeAttribute places the type in a fixed XML namespace, and each property name becomes an
''' element name. Renaming a property here therefore changes what the serializer expects, and that
''' value then silently stays at its default.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class ReaderVersion
    Inherits Object
    
    ''' <summary>
    ''' Backing fields stay private. SerializableAttribute lets runtime serialization copy these
    ''' fields directly, while XmlSerializer only sees the public read/write properties, so both
    ''' routes end up on the same fields.
    ''' </summary>
    Private strMeldungField As String
    
    Private strVersionField As String
    
    Private strPfadField As String
    
    ''' <summary>
    ''' Declared Long despite the prefix, so it holds a 64-bit whole number. A fractional size
    ''' cannot be represented here, and the value reads 0 when nothing was set or received.
    ''' </summary>
    Private dblFileSizeField As Long
    
    ''' <summary>
    ''' The accessors store and return the field with no checks. XmlSerializer leaves a Nothing
    ''' string out of the XML instead of writing it empty, so Nothing and an empty string can reach
    ''' the receiver as different results.
    ''' </summary>
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
    
    Public Property strVersion() As String
        Get
            Return Me.strVersionField
        End Get
        Set
            Me.strVersionField = value
        End Set
    End Property
    
    Public Property strPfad() As String
        Get
            Return Me.strPfadField
        End Get
        Set
            Me.strPfadField = value
        End Set
    End Property
    
    Public Property dblFileSize() As Long
        Get
            Return Me.dblFileSizeField
        End Get
        Set
            Me.dblFileSizeField = value
        End Set
    End Property
End Class

''' <summary>
''' AppAngebot is what AppGetAngebot completions cast their first result to. The flag and the
''' DataSet are independent fields, and nothing here keeps dsAngebot non-Nothing when bolInOrdnung
''' is True.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class AppAngebot
    Inherits Object
    
    Private strMeldungField As String
    
    ''' <summary>
    ''' Boolean defaults to False, so an instance created locally, or deserialized from XML that
    ''' lacks this element, reports False.
    ''' </summary>
    Private bolInOrdnungField As Boolean
    
    ''' <summary>
    ''' DataSet implements IXmlSerializable, so the serializer writes its schema and rows inline
    ''' instead of mapping its properties. The field holds a reference, so changes made to the
    ''' DataSet after assignment show through dsAngebot.
    ''' </summary>
    Private dsAngebotField As System.Data.DataSet
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
    
    Public Property bolInOrdnung() As Boolean
        Get
            Return Me.bolInOrdnungField
        End Get
        Set
            Me.bolInOrdnungField = value
        End Set
    End Property
    
    Public Property dsAngebot() As System.Data.DataSet
        Get
            Return Me.dsAngebotField
        End Get
        Set
            Me.dsAngebotField = value
        End Set
    End Property
End Class

''' <summary>
''' UpdateWebBegin is the result of both AppProblemMeldung and AppABSDruckMeldung completions, so
''' any property added or renamed here affects both operations.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebBegin
    Inherits Object
    
    Private bolInOrdnungField As Boolean
    
    Private strMeldungField As String
    
    Public Property bolInOrdnung() As Boolean
        Get
            Return Me.bolInOrdnungField
        End Get
        Set
            Me.bolInOrdnungField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
End Class

''' <summary>
''' UpdateGetFileIndex completions return this type. dsIndex stays Nothing until a value is set or
''' deserialized, so it needs a check before its tables are used.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebFileIndexDetail
    Inherits Object
    
    Private strMeldungField As String
    
    Private bolInOrdnungField As Boolean
    
    Private dsIndexField As System.Data.DataSet
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
    
    Public Property bolInOrdnung() As Boolean
        Get
            Return Me.bolInOrdnungField
        End Get
        Set
            Me.bolInOrdnungField = value
        End Set
    End Property
    
    Public Property dsIndex() As System.Data.DataSet
        Get
            Return Me.dsIndexField
        End Get
        Set
            Me.dsIndexField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries the file bytes together with the size, name, strIDIndex and strMD5. UpdateWebFileDaten
''' has the same members except bytFile, so UpdateGetFile completions deliver content while
''' UpdateGetFileDaten completions deliver only the descriptive values.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebFileDetail
    Inherits Object
    
    ''' <summary>
    ''' The array is stored by reference with no copy, so changing its elements after assignment
    ''' changes what this object serializes.
    ''' </summary>
    Private bytFileField() As Byte
    
    ''' <summary>
    ''' Nothing in this class ties dblFileSize to bytFile.Length. With a 1000-byte array assigned,
    ''' dblFileSize still reads 0 until it is set separately.
    ''' </summary>
    Private dblFileSizeField As Long
    
    Private strMeldungField As String
    
    Private bolInOrdnungField As Boolean
    
    Private strIDIndexField As String
    
    Private strNameField As String
    
    Private strMD5Field As String
    
    ''' <summary>
    ''' base64Binary makes XmlSerializer write the array as base64 text, four characters for every
    ''' three bytes, rounded up. For example, 1000 bytes become 334 groups, or 1336 characters. A
    ''' Nothing array is left out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property bytFile() As Byte()
        Get
            Return Me.bytFileField
        End Get
        Set
            Me.bytFileField = value
        End Set
    End Property
    
    Public Property dblFileSize() As Long
        Get
            Return Me.dblFileSizeField
        End Get
        Set
            Me.dblFileSizeField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
    
    Public Property bolInOrdnung() As Boolean
        Get
            Return Me.bolInOrdnungField
        End Get
        Set
            Me.bolInOrdnungField = value
        End Set
    End Property
    
    Public Property strIDIndex() As String
        Get
            Return Me.strIDIndexField
        End Get
        Set
            Me.strIDIndexField = value
        End Set
    End Property
    
    Public Property strName() As String
        Get
            Return Me.strNameField
        End Get
        Set
            Me.strNameField = value
        End Set
    End Property
    
    Public Property strMD5() As String
        Get
            Return Me.strMD5Field
        End Get
        Set
            Me.strMD5Field = value
        End Set
    End Property
End Class

''' <summary>
''' Same properties as UpdateWebFileDetail without bytFile. UpdateGetFileDaten completions return
''' it, so this result carries no file content.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebFileDaten
    Inherits Object
    
    ''' <summary>
    ''' Long, like its counterpart in UpdateWebFileDetail, so sizes read from either type compare
    ''' without conversion.
    ''' </summary>
    Private dblFileSizeField As Long
    
    Private strMeldungField As String
    
    Private bolInOrdnungField As Boolean
    
    ''' <summary>
    ''' A String, while most numeric-looking identifiers in this file are Long, so matching against
    ''' it has to be a text comparison.
    ''' </summary>
    Private strIDIndexField As String
    
    Private strNameField As String
    
    Private strMD5Field As String
    
    Public Property dblFileSize() As Long
        Get
            Return Me.dblFileSizeField
        End Get
        Set
            Me.dblFileSizeField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
    
    Public Property bolInOrdnung() As Boolean
        Get
            Return Me.bolInOrdnungField
        End Get
        Set
            Me.bolInOrdnungField = value
        End Set
    End Property
    
    Public Property strIDIndex() As String
        Get
            Return Me.strIDIndexField
        End Get
        Set
            Me.strIDIndexField = value
        End Set
    End Property
    
    Public Property strName() As String
        Get
            Return Me.strNameField
        End Get
        Set
            Me.strNameField = value
        End Set
    End Property
    
    Public Property strMD5() As String
        Get
            Return Me.strMD5Field
        End Get
        Set
            Me.strMD5Field = value
        End Set
    End Property
End Class

''' <summary>
''' UpdateWebDetail is the shared result of UpdateProduktgruppenDaten, UpdateServerDaten and
''' UpdateWBDaten completions. Unlike most result classes here it has no bolInOrdnung flag, so only
''' strMeldung and the DataSet describe the outcome.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebDetail
    Inherits Object
    
    ''' <summary>
    ''' Serialized through IXmlSerializable together with its schema, so the receiving side rebuilds
    ''' tables and column types, not only values. The setter keeps the caller's reference.
    ''' </summary>
    Private dsServerDatenField As System.Data.DataSet
    
    Private strMeldungField As String
    
    Public Property dsServerDaten() As System.Data.DataSet
        Get
            Return Me.dsServerDatenField
        End Get
        Set
            Me.dsServerDatenField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
End Class

''' <summary>
''' UpdateStart completions return this type. Besides the flag and strMeldung it carries strIntern,
''' a third string whose content these accessors neither check nor change.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebServStart
    Inherits Object
    
    Private bolInOrdnungField As Boolean
    
    Private strMeldungField As String
    
    Private strInternField As String
    
    Public Property bolInOrdnung() As Boolean
        Get
            Return Me.bolInOrdnungField
        End Get
        Set
            Me.bolInOrdnungField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
    
    Public Property strIntern() As String
        Get
            Return Me.strInternField
        End Get
        Set
            Me.strInternField = value
        End Set
    End Property
End Class

''' <summary>
''' CheckAppLizenz completions return this type. It holds one date where CheckLizenzDetail holds
''' two.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class CheckAppLizenzDetail
    Inherits Object
    
    ''' <summary>
    ''' Date is a value type, so this field is never Nothing. It defaults to DateTime.MinValue, and
    ''' XmlSerializer writes it as xs:dateTime even when it was never set, so a reader sees that
    ''' minimum value rather than a missing element.
    ''' </summary>
    Private datStichdatumField As Date
    
    ''' <summary>
    ''' Reads False when never set, which looks the same as an explicit False received from the
    ''' service.
    ''' </summary>
    Private bolGueltigField As Boolean
    
    Private strMeldungField As String
    
    Public Property datStichdatum() As Date
        Get
            Return Me.datStichdatumField
        End Get
        Set
            Me.datStichdatumField = value
        End Set
    End Property
    
    Public Property bolGueltig() As Boolean
        Get
            Return Me.bolGueltigField
        End Get
        Set
            Me.bolGueltigField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
End Class

''' <summary>
''' AktivateAppLicense completions return this type. It bundles six strings and three Long values,
''' and no accessor validates, trims or relates any of them.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class AppLizenzWebDetail
    Inherits Object
    
    ''' <summary>
    ''' Long despite the int prefix, so values above 2,147,483,647 fit here. Under VB's default
    ''' overflow checking, assigning such a value to an Integer throws OverflowException.
    ''' </summary>
    Private intAppLizenznummerField As Long
    
    Private strKundeField As String
    
    Private strOrtField As String
    
    ''' <summary>
    ''' The three key properties are plain strings with no format rule enforced here, so whatever
    ''' text arrives in the XML is stored unchanged.
    ''' </summary>
    Private strAppLizenzkeyField As String
    
    Private strAppRegistrierkeyField As String
    
    Private strAppFreischaltkeyField As String
    
    ''' <summary>
    ''' intApplicationnummer and intLizenzart are both Long, so they default to 0 when the XML omits
    ''' them, which cannot be told apart from an explicit 0.
    ''' </summary>
    Private intApplicationnummerField As Long
    
    Private intLizenzartField As Long
    
    Private strMeldungField As String
    
    Public Property intAppLizenznummer() As Long
        Get
            Return Me.intAppLizenznummerField
        End Get
        Set
            Me.intAppLizenznummerField = value
        End Set
    End Property
    
    Public Property strKunde() As String
        Get
            Return Me.strKundeField
        End Get
        Set
            Me.strKundeField = value
        End Set
    End Property
    
    Public Property strOrt() As String
        Get
            Return Me.strOrtField
        End Get
        Set
            Me.strOrtField = value
        End Set
    End Property
    
    Public Property strAppLizenzkey() As String
        Get
            Return Me.strAppLizenzkeyField
        End Get
        Set
            Me.strAppLizenzkeyField = value
        End Set
    End Property
    
    Public Property strAppRegistrierkey() As String
        Get
            Return Me.strAppRegistrierkeyField
        End Get
        Set
            Me.strAppRegistrierkeyField = value
        End Set
    End Property
    
    Public Property strAppFreischaltkey() As String
        Get
            Return Me.strAppFreischaltkeyField
        End Get
        Set
            Me.strAppFreischaltkeyField = value
        End Set
    End Property
    
    Public Property intApplicationnummer() As Long
        Get
            Return Me.intApplicationnummerField
        End Get
        Set
            Me.intApplicationnummerField = value
        End Set
    End Property
    
    Public Property intLizenzart() As Long
        Get
            Return Me.intLizenzartField
        End Get
        Set
            Me.intLizenzartField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
End Class

''' <summary>
''' CheckLizenz completions return this type. datLetztesStichdatum is a second, independent date,
''' and nothing here orders it relative to datStichdatum.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class CheckLizenzDetail
    Inherits Object
    
    Private datStichdatumField As Date
    
    ''' <summary>
    ''' Like datStichdatum, it defaults to DateTime.MinValue, so comparing the two dates on an unset
    ''' instance finds them equal.
    ''' </summary>
    Private datLetztesStichdatumField As Date
    
    Private bolGueltigField As Boolean
    
    Private strMeldungField As String
    
    Public Property datStichdatum() As Date
        Get
            Return Me.datStichdatumField
        End Get
        Set
            Me.datStichdatumField = value
        End Set
    End Property
    
    Public Property datLetztesStichdatum() As Date
        Get
            Return Me.datLetztesStichdatumField
        End Get
        Set
            Me.datLetztesStichdatumField = value
        End Set
    End Property
    
    Public Property bolGueltig() As Boolean
        Get
            Return Me.bolGueltigField
        End Get
        Set
            Me.bolGueltigField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
End Class

''' <summary>
''' LizenzWebDetail is the shared result of ShowLicense, AktivateLicense, ReAktivateLicense and
''' CheckLicenseZusatz completions, so a change to its members changes all four results at once.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://msdn.microsoft.com/vbasic/")>  _
Public Class LizenzWebDetail
    Inherits Object
    
    Private intLizenznummerField As Long
    
    Private strKundeField As String
    
    Private strOrtField As String
    
    Private strLizenzkeyField As String
    
    Private strRegistrierkeyField As String
    
    Private strFreischaltkeyField As String
    
    ''' <summary>
    ''' Kept as a string separate from strLizenzkey; the accessors neither combine nor compare the
    ''' two.
    ''' </summary>
    Private strLizenzkeyZusatzField As String
    
    ''' <summary>
    ''' A String identifier, while intIDProduktgruppe below is Long, so code matching these against
    ''' other data needs a text comparison for one and a numeric comparison for the other.
    ''' </summary>
    Private strIDLizenztypField As String
    
    Private intLizenzartField As Long
    
    Private intIDProduktgruppeField As Long
    
    Private strMeldungField As String
    
    Public Property intLizenznummer() As Long
        Get
            Return Me.intLizenznummerField
        End Get
        Set
            Me.intLizenznummerField = value
        End Set
    End Property
    
    Public Property strKunde() As String
        Get
            Return Me.strKundeField
        End Get
        Set
            Me.strKundeField = value
        End Set
    End Property
    
    Public Property strOrt() As String
        Get
            Return Me.strOrtField
        End Get
        Set
            Me.strOrtField = value
        End Set
    End Property
    
    Public Property strLizenzkey() As String
        Get
            Return Me.strLizenzkeyField
        End Get
        Set
            Me.strLizenzkeyField = value
        End Set
    End Property
    
    Public Property strRegistrierkey() As String
        Get
            Return Me.strRegistrierkeyField
        End Get
        Set
            Me.strRegistrierkeyField = value
        End Set
    End Property
    
    Public Property strFreischaltkey() As String
        Get
            Return Me.strFreischaltkeyField
        End Get
        Set
            Me.strFreischaltkeyField = value
        End Set
    End Property
    
    Public Property strLizenzkeyZusatz() As String
        Get
            Return Me.strLizenzkeyZusatzField
        End Get
        Set
            Me.strLizenzkeyZusatzField = value
        End Set
    End Property
    
    Public Property strIDLizenztyp() As String
        Get
            Return Me.strIDLizenztypField
        End Get
        Set
            Me.strIDLizenztypField = value
        End Set
    End Property
    
    Public Property intLizenzart() As Long
        Get
            Return Me.intLizenzartField
        End Get
        Set
            Me.intLizenzartField = value
        End Set
    End Property
    
    Public Property intIDProduktgruppe() As Long
        Get
            Return Me.intIDProduktgruppeField
        End Get
        Set
            Me.intIDProduktgruppeField = value
        End Set
    End Property
    
    Public Property strMeldung() As String
        Get
            Return Me.strMeldungField
        End Get
        Set
            Me.strMeldungField = value
        End Set
    End Property
End Class

''' <summary>
''' CheckSoftware completions carry a Double result rather than a data class. Like every completion
''' class below, it keeps the raw results array and unpacks only its first element when Result is
''' read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckSoftwareCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the array passed to the constructor. Result reads index 0 only, so any further
    ''' elements are ignored.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to the same assembly, so outside code can receive these arguments
    ''' from an event but cannot create them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class stores the exception, cancellation flag and userState. userState lets a
        ' caller tell apart several calls of the same operation that finish in a different order
        ' than they started.
        MyBase.New(exception, cancelled, userState)
        ' The array reference is kept, not copied, so whatever sits in slot 0 when Result is read
        ' is what gets returned.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Double
        Get
            ' RaiseExceptionIfNecessary throws TargetInvocationException wrapping Error when the
            ' call failed, and otherwise InvalidOperationException when it was cancelled. Because
            ' of this check, Result never hands back a value from a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' CType from Object to Double goes through the VB conversion helpers. A boxed 2.5
            ' returns 2.5, a Nothing slot returns 0, and a Nothing or empty array throws before
            ' any conversion takes place.
            Return CType(Me.results(0),Double)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckReaderVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Same result type as CheckKnotenVersion, so code handling either completion can treat the
    ''' ReaderVersion value the same way.
    ''' </summary>
    Public ReadOnly Property Result() As ReaderVersion
        Get
            Me.RaiseExceptionIfNecessary
            ' CType to a class type acts as a reference cast. A ReaderVersion in slot 0 is
            ' returned as is, Nothing stays Nothing, and any other type throws
            ' InvalidCastException.
            Return CType(Me.results(0),ReaderVersion)
        End Get
    End Property
End Class

''' <summary>
''' CheckKnotenVersion completions. Apart from its name this class matches
''' CheckReaderVersionCompletedEventArgs, so both return the same ReaderVersion fields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckKnotenVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ReaderVersion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ReaderVersion)
        End Get
    End Property
End Class

''' <summary>
''' First of four completion classes whose Result is LizenzWebDetail. Each is tied to its own
''' operation but unpacks the same type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowLicenseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LizenzWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            ' Result reads results(0) again on each access without caching, so repeated reads
            ' return the same object reference, not a fresh copy.
            Return CType(Me.results(0),LizenzWebDetail)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AktivateLicenseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LizenzWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LizenzWebDetail)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReAktivateLicenseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LizenzWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LizenzWebDetail)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckLicenseZusatzCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LizenzWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LizenzWebDetail)
        End Get
    End Property
End Class

''' <summary>
''' Result is CheckLizenzDetail, whose two dates hold DateTime.MinValue whenever the reply leaves
''' them unset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckLizenzCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As CheckLizenzDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CheckLizenzDetail)
        End Get
    End Property
End Class

''' <summary>
''' AktivateAppLicense completions unpack an AppLizenzWebDetail, the only result type here with the
''' App-prefixed key properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AktivateAppLicenseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As AppLizenzWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),AppLizenzWebDetail)
        End Get
    End Property
End Class

''' <summary>
''' DeAktivateAppLicense completions return a plain Boolean instead of a data class, so no
''' strMeldung accompanies the outcome.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DeAktivateAppLicenseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' CType to Boolean maps a Nothing slot to False, so a missing value and a real False
            ' look the same to the caller. A boxed True comes back True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' CheckAppLizenz completions unpack CheckAppLizenzDetail, the single-date counterpart of
''' CheckLizenzDetail.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckAppLizenzCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As CheckAppLizenzDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CheckAppLizenzDetail)
        End Get
    End Property
End Class

''' <summary>
''' UpdateStart completions unpack UpdateWebServStart, which adds strIntern to the usual flag and
''' strMeldung.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateStartCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebServStart
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebServStart)
        End Get
    End Property
End Class

''' <summary>
''' UpdateEnde completions, like DeAktivateAppLicense, reduce the outcome to one Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateEndeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' First of three completion classes that unpack UpdateWebDetail. Their results differ only by
''' which operation filled the DataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateProduktgruppenDatenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebDetail)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateServerDatenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebDetail)
        End Get
    End Property
End Class

''' <summary>
''' UpdateWBDaten completions share UpdateWebDetail with the two classes above, so one handler body
''' can read the DataSet and strMeldung of all three.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateWBDatenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebDetail)
        End Get
    End Property
End Class

''' <summary>
''' UpdateGetFileDaten completions unpack the descriptive file values without any byte content.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateGetFileDatenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebFileDaten
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebFileDaten)
        End Get
    End Property
End Class

''' <summary>
''' Result exposes bytFile as the same array held by these arguments, and every handler of the event
''' receives the same arguments object. Changes made to the array by one handler are therefore seen
''' by any later handler reading Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateGetFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The cast throws InvalidCastException if slot 0 holds an UpdateWebFileDaten instead, because
    ''' the two classes share members but not a type.
    ''' </summary>
    Public ReadOnly Property Result() As UpdateWebFileDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebFileDetail)
        End Get
    End Property
End Class

''' <summary>
''' UpdateGetFileIndex completions unpack UpdateWebFileIndexDetail, whose DataSet may be Nothing
''' even when no exception occurred.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateGetFileIndexCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebFileIndexDetail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebFileIndexDetail)
        End Get
    End Property
End Class

''' <summary>
''' AppProblemMeldung and the next class both unpack UpdateWebBegin, so their results can be handled
''' by the same code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AppProblemMeldungCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebBegin
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebBegin)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AppABSDruckMeldungCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpdateWebBegin
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateWebBegin)
        End Get
    End Property
End Class

''' <summary>
''' AppGetAngebot completions unpack AppAngebot. As in every class here, an error or cancellation
''' raises its exception before the cast in the getter runs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AppGetAngebotCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As AppAngebot
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),AppAngebot)
        End Get
    End Property
End Class
