' Defines the data shapes that XmlSerializer reads and writes as XML: document-set entries,
' registry error lists, list and find requests, and a combined retrieve message. Each class keeps
' its values in private fields behind public properties. The properties' attributes decide element
' order, whether a value is an attribute, a child element or text, and schema data types. Every
' setter stores the value and then calls its own class's RaisePropertyChanged, so bound listeners
' see the new value when the event fires. The classes share no state and link only through
' property types, for example RegistryErrorList holding RegistryError items.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ReferralNetWS
    
    ''' <summary>
    ''' One entry in a document-set listing. AnonymousType makes the serializer treat it as an
    ''' inline type of its parent element rather than a named schema type. Its five child elements
    ''' are written in Order 0 to 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class DocumentSetsResponseTypeDocumentSet
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing until set, and the serializer writes no uid element for a Nothing string.
        ''' </summary>
        Private uidField As String
        
        Private classificationField As String
        
        Private templateClassificationField As String
        
        ''' <summary>
        ''' Date is a value type with no matching Specified member, so a missing element leaves
        ''' Date.MinValue, and that value is still written back on output.
        ''' </summary>
        Private dateTimeField As Date
        
        ''' <summary>
        ''' Works the same way as dateTime: an absent size reads as 0, and 0 is always written out.
        ''' </summary>
        Private sizeField As Long
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="anyURI", Order:=0)>  _
        Public Property uid() As String
            Get
                Return Me.uidField
            End Get
            Set
                Me.uidField = value
                ' The string must match the property name exactly, since listeners use it to tell
                ' which property changed. Renaming the property without updating this text
                ' silently breaks those updates.
                Me.RaisePropertyChanged("uid")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("classification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property templateClassification() As String
            Get
                Return Me.templateClassificationField
            End Get
            Set
                Me.templateClassificationField = value
                Me.RaisePropertyChanged("templateClassification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property dateTime() As Date
            Get
                Return Me.dateTimeField
            End Get
            Set
                Me.dateTimeField = value
                Me.RaisePropertyChanged("dateTime")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property size() As Long
            Get
                Return Me.sizeField
            End Get
            Set
                Me.sizeField = value
                Me.RaisePropertyChanged("size")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
        ''' reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the test and the call cannot leave Nothing to invoke.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Is binds tighter than Not in VB, so this reads as Not (handler Is Nothing) and
            ' raises nothing when no one has subscribed.
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0")>  _
    Public Class RegistryErrorList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' There is no wrapper element, so each array item is written as a sibling RegistryError
        ''' element directly inside the list element.
        ''' </summary>
        Private registryErrorField() As RegistryError
        
        ''' <summary>
        ''' Written as an attribute on the list element itself, not as a child, and left out
        ''' entirely while Nothing.
        ''' </summary>
        Private highestSeverityField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RegistryError", Order:=0)>  _
        Public Property RegistryError() As RegistryError()
            Get
                Return Me.registryErrorField
            End Get
            Set
                Me.registryErrorField = value
                ' Only replacing the whole array raises a notification. Assigning into a slot of
                ' the existing array goes through no setter and raises none.
                Me.RaisePropertyChanged("RegistryError")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property highestSeverity() As String
            Get
                Return Me.highestSeverityField
            End Get
            Set
                Me.highestSeverityField = value
                Me.RaisePropertyChanged("highestSeverity")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise the event for its own properties. Passing
        ''' Nothing is by convention read by listeners as "all properties changed".
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0")>  _
    Public Class RegistryError
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' codeContext, errorCode, location and severity all map to XML attributes of the
        ''' RegistryError element, and a Nothing value drops that attribute.
        ''' </summary>
        Private codeContextField As String
        
        Private errorCodeField As String
        
        ''' <summary>
        ''' Starts with the same text as the DefaultValue on severity. The serializer omits the
        ''' attribute when the value equals that default, and a document without the attribute keeps
        ''' this starting value. The two must therefore change together, or a default severity is
        ''' lost or misread.
        ''' </summary>
        Private severityField As String = "urn:oasis:names:tc:ebxml-regrep:ErrorSeverityType:Error"
        
        Private locationField As String
        
        ''' <summary>
        ''' Holds the element's character content rather than a child element. An error with
        ''' errorCode and location set is written as one RegistryError element carrying those
        ''' attributes, with this string as its text.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property codeContext() As String
            Get
                Return Me.codeContextField
            End Get
            Set
                Me.codeContextField = value
                Me.RaisePropertyChanged("codeContext")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property errorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
                Me.RaisePropertyChanged("errorCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI"),  _
         System.ComponentModel.DefaultValueAttribute("urn:oasis:names:tc:ebxml-regrep:ErrorSeverityType:Error")>  _
        Public Property severity() As String
            Get
                Return Me.severityField
            End Get
            Set
                ' Setting severity back to the default text still raises a notification, but the
                ' next serialization will omit the attribute.
                Me.severityField = value
                Me.RaisePropertyChanged("severity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property location() As String
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("location")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' The notification uses the capitalised name "Value" to match this property,
                ' unlike the lower-case names of the other properties.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class ListDocumentSetsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as FilterType.ALL, so a request built without setting Filter still sends an ALL
        ''' filter. As an enum element with no DefaultValue, it is always written.
        ''' </summary>
        Private filterField As FilterType = FilterType.ALL
        
        ''' <summary>
        ''' Optional. While Nothing, the uid element is omitted and only the Filter element is sent.
        ''' </summary>
        Private uidField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Filter() As FilterType
            Get
                Return Me.filterField
            End Get
            Set
                Me.filterField = value
                ' Raised even when the new filter equals the old one, because the setter does not
                ' compare values.
                Me.RaisePropertyChanged("Filter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="anyURI", Order:=1)>  _
        Public Property uid() As String
            Get
                Return Me.uidField
            End Get
            Set
                Me.uidField = value
                Me.RaisePropertyChanged("uid")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveDocumentSet
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the class's own namespace, this child element is placed in the registry-services
        ''' namespace given on its property attribute.
        ''' </summary>
        Private registryResponseField As RegistryResponseType
        
        ''' <summary>
        ''' Its type comes from a third namespace. Because of the Order values, RegistryResponse is
        ''' written first and this element second.
        ''' </summary>
        Private provideAndRegisterDocumentSetRequestField As ProvideAndRegisterDocumentSetRequestType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public Property RegistryResponse() As RegistryResponseType
            Get
                Return Me.registryResponseField
            End Get
            Set
                Me.registryResponseField = value
                Me.RaisePropertyChanged("RegistryResponse")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:ihe:iti:xds-b:2007", Order:=1)>  _
        Public Property ProvideAndRegisterDocumentSetRequest() As ProvideAndRegisterDocumentSetRequestType
            Get
                Return Me.provideAndRegisterDocumentSetRequestField
            End Get
            Set
                Me.provideAndRegisterDocumentSetRequestField = value
                ' Both properties may be Nothing at once. Each one that is Nothing is simply not
                ' written, leaving an empty parent element.
                Me.RaisePropertyChanged("ProvideAndRegisterDocumentSetRequest")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class FindRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as FindType.EMAIL, so a FindRequestType with only Value set is sent with the
        ''' EMAIL filter.
        ''' </summary>
        Private filterField As FindType = FindType.EMAIL
        
        ''' <summary>
        ''' Unlike RegistryError.Value, this Value is a child element (Order 1) following Filter,
        ''' not the element's text content.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Filter() As FindType
            Get
                Return Me.filterField
            End Get
            Set
                Me.filterField = value
                Me.RaisePropertyChanged("Filter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' The name string matches the capitalised property, keeping notifications
                ' consistent with RegistryError.Value.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Also skipped when nothing is subscribed, so setting properties during
            ' deserialization, before any binding exists, costs only the null check.
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
