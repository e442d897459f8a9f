' Data classes for the XML form of ebXML registry information model types in the
' urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0 namespace, read and written through
' System.Xml.Serialization.XmlSerializer. Each property setter stores the incoming value in its
' private field and then raises PropertyChanged with the property's literal name, so bound views
' see every assignment. The serializer attributes decide whether a property becomes a child
' element or an attribute, the order of child elements, and which defaults are left out of the
' output. No state is shared between instances. SubscriptionType calls the RaisePropertyChanged it
' inherits rather than declaring its own event.
Option Strict On
Option Explicit On


Namespace ReferralNetWS
    
    ''' <summary>
    ''' The XmlInclude list lets XmlSerializer recognise these derived classes wherever a member is
    ''' typed as IdentifiableType. It writes them with an xsi:type marker and rebuilds the right
    ''' class on read. A subclass left off this list fails to serialize through a base-typed
    ''' reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistryObjectType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NotificationType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AdhocQueryType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SubscriptionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FederationType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistryType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PersonType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SpecificationLinkType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ServiceBindingType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ServiceType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistryPackageType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OrganizationType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ExtrinsicObjectType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ExternalLinkType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationSchemeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationNodeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AuditableEventType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AssociationType1)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ExternalIdentifierType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ObjectRefType))>  _
    Public Class IdentifiableType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing, an empty array and a filled array are all allowed; with Nothing, no Slot
        ''' elements are written at all.
        ''' </summary>
        Private slotField() As SlotType1
        
        Private idField As String
        
        Private homeField As String
        
        ''' <summary>
        ''' Because XmlElement sits on an array with no XmlArray wrapper, each entry is written as
        ''' its own repeated Slot element directly under the parent. Order 0 makes Slot the first
        ''' child element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Slot", Order:=0)>  _
        Public Property Slot() As SlotType1()
            Get
                Return Me.slotField
            End Get
            Set
                ' Only the array reference is stored, so replacing an entry inside the array later
                ' raises no PropertyChanged; assign a new array to get the event.
                Me.slotField = value
                Me.RaisePropertyChanged("Slot")
            End Set
        End Property
        
        ''' <summary>
        ''' anyURI only sets the schema type; the string is written unchanged and not checked. A
        ''' Nothing value leaves the attribute out.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property home() As String
            Get
                Return Me.homeField
            End Get
            Set
                Me.homeField = value
                Me.RaisePropertyChanged("home")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised after every setter call, even when the new value equals the old one; callers that
        ''' need to skip no-op updates must compare values themselves.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. The name passed must match the
        ''' property name exactly for data binding to refresh the right member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class InternationalStringType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds one entry per language variant of a text. Nothing writes no LocalizedString
        ''' children.
        ''' </summary>
        Private localizedStringField() As LocalizedStringType
        
        <System.Xml.Serialization.XmlElementAttribute("LocalizedString", Order:=0)>  _
        Public Property LocalizedString() As LocalizedStringType()
            Get
                Return Me.localizedStringField
            End Get
            Set
                Me.localizedStringField = value
                Me.RaisePropertyChanged("LocalizedString")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class LocalizedStringType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private langField As String
        
        ''' <summary>
        ''' The initializer matches the DefaultValue below. XmlSerializer leaves the charset
        ''' attribute out when its value is "UTF-8", and a document without the attribute keeps
        ''' "UTF-8" on read. The round trip therefore stays consistent only while these two literals
        ''' agree.
        ''' </summary>
        Private charsetField As String = "UTF-8"
        
        Private valueField As String
        
        ''' <summary>
        ''' Qualified with the XML namespace, so this is written and read as the standard xml:lang
        ''' attribute, not a plain lang attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="http://www.w3.org/XML/1998/namespace")>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("UTF-8")>  _
        Public Property charset() As String
            Get
                Return Me.charsetField
            End Get
            Set
                Me.charsetField = value
                Me.RaisePropertyChanged("charset")
            End Set
        End Property
        
        ''' <summary>
        ''' The text itself is carried in an attribute named value, not as element content.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class VersionInfoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Works like charset: "1.1" is both the starting value and the DefaultValue, so a
        ''' versionName of "1.1" is omitted on write and restored on read when the attribute is
        ''' missing.
        ''' </summary>
        Private versionNameField As String = "1.1"
        
        Private commentField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("1.1")>  _
        Public Property versionName() As String
            Get
                Return Me.versionNameField
            End Get
            Set
                Me.versionNameField = value
                Me.RaisePropertyChanged("versionName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property comment() As String
            Get
                Return Me.commentField
            End Get
            Set
                Me.commentField = value
                Me.RaisePropertyChanged("comment")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class SubscriptionType
        Inherits RegistryObjectType
        
        ''' <summary>
        ''' The runtime type of each entry picks the element name. A NotifyActionType instance is
        ''' written as NotifyAction and a plain ActionType as Action; on read, the element name
        ''' picks which class is created. Both names share Order 0, so they form one mixed sequence.
        ''' </summary>
        Private itemsField() As ActionType
        
        Private selectorField As String
        
        ''' <summary>
        ''' A Date cannot be Nothing, so whether the attribute is present is tracked separately in
        ''' startTimeFieldSpecified.
        ''' </summary>
        Private startTimeField As Date
        
        ''' <summary>
        ''' XmlSerializer writes the startTime attribute only while this flag is True, and sets it
        ''' to True when it reads the attribute.
        ''' </summary>
        Private startTimeFieldSpecified As Boolean
        
        Private endTimeField As Date
        
        Private endTimeFieldSpecified As Boolean
        
        ''' <summary>
        ''' "P1D" is an xs:duration string meaning one day. It also appears as the DefaultValue
        ''' below, so a one-day interval is omitted on write and restored when the attribute is
        ''' missing on read.
        ''' </summary>
        Private notificationIntervalField As String = "P1D"
        
        <System.Xml.Serialization.XmlElementAttribute("Action", GetType(ActionType), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("NotifyAction", GetType(NotifyActionType), Order:=0)>  _
        Public Property Items() As ActionType()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property selector() As String
            Get
                Return Me.selectorField
            End Get
            Set
                Me.selectorField = value
                Me.RaisePropertyChanged("selector")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property startTime() As Date
            Get
                Return Me.startTimeField
            End Get
            Set
                ' Setting startTime does not set startTimeSpecified. Assigning a date but leaving
                ' the flag False writes no startTime attribute; set both to emit it.
                Me.startTimeField = value
                Me.RaisePropertyChanged("startTime")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. Its name, the property name plus Specified, is
        ''' what XmlSerializer looks for to decide on output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property startTimeSpecified() As Boolean
            Get
                Return Me.startTimeFieldSpecified
            End Get
            Set
                Me.startTimeFieldSpecified = value
                Me.RaisePropertyChanged("startTimeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same Specified pattern as startTime: the attribute is written only when
        ''' endTimeSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property endTime() As Date
            Get
                Return Me.endTimeField
            End Get
            Set
                Me.endTimeField = value
                Me.RaisePropertyChanged("endTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property endTimeSpecified() As Boolean
            Get
                Return Me.endTimeFieldSpecified
            End Get
            Set
                ' Read back as True only when the source document carried an endTime attribute;
                ' otherwise endTime keeps the default Date value.
                Me.endTimeFieldSpecified = value
                Me.RaisePropertyChanged("endTimeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The duration is kept as a string and not parsed. A value that is not a valid xs:duration
        ''' is written out unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="duration"),  _
         System.ComponentModel.DefaultValueAttribute("P1D")>  _
        Public Property notificationInterval() As String
            Get
                Return Me.notificationIntervalField
            End Get
            Set
                Me.notificationIntervalField = value
                Me.RaisePropertyChanged("notificationInterval")
            End Set
        End Property
    End Class
End Namespace
