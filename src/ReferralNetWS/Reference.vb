' Defines the data classes that carry web service responses as XML: a shared registry status
' block, plus either a list of transforms, a list of recipient templates, or one template archive
' held as raw bytes. Each of the three Retrieve...ResponseType classes wraps a
' RegistryResponseType in the ebXML registry services namespace. That type in turn nests slots
' built from SlotType1 and ValueListType. XmlSerializer maps every property by its attributes, so
' element names, namespaces and Order values fix the wire shape. Every setter stores the value,
' then raises PropertyChanged with that property's own name.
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
    ''' DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") opens the class as code instead of in a designer. The XmlType
    ''' namespace puts this type in the ebXML registry services schema, which the response wrappers
    ''' below also name explicitly on their RegistryResponse elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0")>  _
    Public Class RegistryResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing array for the slot wrapper. When it is Nothing, XmlSerializer omits the
        ''' ResponseSlotList element entirely. When it is an empty array, an empty wrapper element
        ''' is written instead.
        ''' </summary>
        Private responseSlotListField() As SlotType1
        
        Private registryErrorListField As RegistryErrorList
        
        Private statusField As String
        
        Private requestIdField As String
        
        ''' <summary>
        ''' XmlArray plus XmlArrayItem produce a ResponseSlotList wrapper holding repeated Slot
        ''' children, and the children are placed in the rim namespace. IsNullable false means a
        ''' Nothing entry in the array is skipped rather than written with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Slot", [Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0", IsNullable:=false)>  _
        Public Property ResponseSlotList() As SlotType1()
            Get
                Return Me.responseSlotListField
            End Get
            Set
                ' Stores the caller's array reference, not a copy, so later edits to individual
                ' elements change this object without raising PropertyChanged.
                Me.responseSlotListField = value
                Me.RaisePropertyChanged("ResponseSlotList")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places the error list after the slot list. Once one element member of a class
        ''' carries Order, XmlSerializer requires every element member of that class to carry it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property RegistryErrorList() As RegistryErrorList
            Get
                Return Me.registryErrorListField
            End Get
            Set
                Me.registryErrorListField = value
                Me.RaisePropertyChanged("RegistryErrorList")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as an XML attribute, so it takes no part in element Order. A Nothing value
        ''' leaves the attribute out of the output.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' Also an attribute. Nothing in this class links it to any request object, so callers must
        ''' match it themselves if they need to.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared on each class separately, because none of these classes share a base type other
        ''' than Object.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a subclass can raise the event for its own members. RaiseEvent does nothing
        ''' when no handler is attached. The event fires even when the new value equals the old one,
        ''' and the name passed must match the property name exactly for bindings to refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same serializer and debugger settings as above, but in the rim namespace. This matches the
    ''' namespace the Slot items of ResponseSlotList are given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class SlotType1
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One ValueList element per slot. A slot with several values keeps them all inside this
        ''' single object's array.
        ''' </summary>
        Private valueListField As ValueListType
        
        Private nameField As String
        
        Private slotTypeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ValueList() As ValueListType
            Get
                Return Me.valueListField
            End Get
            Set
                ' Replacing the ValueList object raises ValueList here, but later changes inside
                ' that object raise only the inner object's own event.
                Me.valueListField = value
                Me.RaisePropertyChanged("ValueList")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain attribute with no DataType, so any string is written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        ''' <summary>
        ''' Attribute typed as anyURI. It is carried as an ordinary String on the .NET side.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property slotType() As String
            Get
                Return Me.slotTypeField
            End Get
            Set
                Me.slotTypeField = value
                Me.RaisePropertyChanged("slotType")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ValueListType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the slot's values. Nothing and an empty array both produce no Value elements on
        ''' output.
        ''' </summary>
        Private valueField() As String
        
        ''' <summary>
        ''' XmlElement on an array writes each string as a sibling Value element with no wrapper.
        ''' For example, an array of two strings becomes two consecutive Value elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Value", Order:=0)>  _
        Public Property Value() As String()
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Lives in the referralnet namespace like the response types below. No other class in this set
    ''' has a property of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class LiteClassificationType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private uidField As String
        
        Private descriptionField As String
        
        Private typeField As String
        
        ''' <summary>
        ''' Element typed anyURI and written first. The three child elements of this class always
        ''' appear in the order uid, description, type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="anyURI", Order:=0)>  _
        Public Property uid() As String
            Get
                Return Me.uidField
            End Get
            Set
                Me.uidField = value
                Me.RaisePropertyChanged("uid")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets escape the Visual Basic keyword Type. The XML element name and the
        ''' PropertyChanged name are both plain "type".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property [type]() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class TransformType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Identifier element typed anyURI. It is the first child element of a Transform.
        ''' </summary>
        Private transformUIDField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Boolean is a value type, so an absent element deserializes as False. With no matching
        ''' Specified member in the class, the value is always written.
        ''' </summary>
        Private humanReadableField As Boolean
        
        Private editionField As String
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="anyURI", Order:=0)>  _
        Public Property transformUID() As String
            Get
                Return Me.transformUIDField
            End Get
            Set
                Me.transformUIDField = value
                Me.RaisePropertyChanged("transformUID")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 after the identifier. A Nothing value omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        ''' <summary>
        ''' Written even when False, because a value-type element without a Specified companion has
        ''' no "absent" state.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property humanReadable() As Boolean
            Get
                Return Me.humanReadableField
            End Get
            Set
                Me.humanReadableField = value
                Me.RaisePropertyChanged("humanReadable")
            End Set
        End Property
        
        ''' <summary>
        ''' Last child element, Order 3. It is kept as free text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property edition() As String
            Get
                Return Me.editionField
            End Get
            Set
                Me.editionField = value
                Me.RaisePropertyChanged("edition")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveTransformsResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Shared registry status for this call. It is held as a full RegistryResponseType, so
        ''' slots and errors come with it.
        ''' </summary>
        Private registryResponseField As RegistryResponseType
        
        Private transformField() As TransformType
        
        ''' <summary>
        ''' Overrides the element namespace to the registry services schema, while the class's own
        ''' namespace stays referralnet. The RegistryResponse child is therefore qualified
        ''' differently from its Transform siblings.
        ''' </summary>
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
        
        ''' <summary>
        ''' Element name Transform on an array gives repeated Transform elements directly under the
        ''' response, with no wrapper. A reply with status but no transforms leaves this property
        ''' Nothing after deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Transform", Order:=1)>  _
        Public Property Transform() As TransformType()
            Get
                Return Me.transformField
            End Get
            Set
                Me.transformField = value
                Me.RaisePropertyChanged("Transform")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class TemplateType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' First of nine ordered child elements, typed anyURI.
        ''' </summary>
        Private templateUIDField As String
        
        Private nameField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' A Date can't be Nothing, so a missing lastModified element leaves Date.MinValue.
        ''' Serialization always writes it as an xs:dateTime element.
        ''' </summary>
        Private lastModifiedField As Date
        
        ''' <summary>
        ''' Free-text element at Order 4. The code gives it no further structure.
        ''' </summary>
        Private requiresField As String
        
        ''' <summary>
        ''' Defaults to False when absent. Like the other Booleans here, it is always serialized.
        ''' </summary>
        Private allowsAttachmentsField As Boolean
        
        ''' <summary>
        ''' Kept as a plain string. It is not typed as LiteClassificationType.
        ''' </summary>
        Private classificationField As String
        
        ''' <summary>
        ''' Raw bytes that travel as base64 text. Nothing omits the element.
        ''' </summary>
        Private iconField() As Byte
        
        Private imagePreviewField() As Byte
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="anyURI", Order:=0)>  _
        Public Property templateUID() As String
            Get
                Return Me.templateUIDField
            End Get
            Set
                Me.templateUIDField = value
                Me.RaisePropertyChanged("templateUID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 is the datetime slot between description and requires. Reordering Order values
        ''' changes the element sequence the other side must accept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property lastModified() As Date
            Get
                Return Me.lastModifiedField
            End Get
            Set
                Me.lastModifiedField = value
                Me.RaisePropertyChanged("lastModified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property requires() As String
            Get
                Return Me.requiresField
            End Get
            Set
                Me.requiresField = value
                Me.RaisePropertyChanged("requires")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property allowsAttachments() As Boolean
            Get
                Return Me.allowsAttachmentsField
            End Get
            Set
                Me.allowsAttachmentsField = value
                Me.RaisePropertyChanged("allowsAttachments")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("classification")
            End Set
        End Property
        
        ''' <summary>
        ''' The base64Binary data type makes XmlSerializer encode the byte array as base64 text on
        ''' output and decode it back on input.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=7)>  _
        Public Property icon() As Byte()
            Get
                Return Me.iconField
            End Get
            Set
                Me.iconField = value
                Me.RaisePropertyChanged("icon")
            End Set
        End Property
        
        ''' <summary>
        ''' The same base64 handling as icon, at Order 8, so it is the final child of a Template.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=8)>  _
        Public Property imagePreview() As Byte()
            Get
                Return Me.imagePreviewField
            End Get
            Set
                Me.imagePreviewField = value
                Me.RaisePropertyChanged("imagePreview")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveRecipientTemplatesResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Status block for this call. The RegistryResponse element sits in the registry services
        ''' namespace through the override on its property.
        ''' </summary>
        Private registryResponseField As RegistryResponseType
        
        Private templateField() As TemplateType
        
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
        
        ''' <summary>
        ''' Each TemplateType becomes a sibling Template element. A response carrying three
        ''' templates deserializes into an array of length three, with elements in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Template", Order:=1)>  _
        Public Property Template() As TemplateType()
            Get
                Return Me.templateField
            End Get
            Set
                Me.templateField = value
                Me.RaisePropertyChanged("Template")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveTemplateArchiveResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Status for the archive call, written first at Order 0.
        ''' </summary>
        Private registryResponseField As RegistryResponseType
        
        ''' <summary>
        ''' The whole archive is held in memory as one array. Nothing here streams or splits it.
        ''' </summary>
        Private templateArchiveField() As Byte
        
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
        
        ''' <summary>
        ''' Base64 grows the payload by four characters for every three bytes. For example, a
        ''' 30,000-byte archive becomes 40,000 characters of element text, plus any final padding.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=1)>  _
        Public Property TemplateArchive() As Byte()
            Get
                Return Me.templateArchiveField
            End Get
            Set
                ' Keeps the caller's array reference. Changing bytes afterwards alters what a
                ' later serialization sends, without notifying listeners.
                Me.templateArchiveField = value
                Me.RaisePropertyChanged("TemplateArchive")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as the other classes. It raises TemplateArchive or
        ''' RegistryResponse only when the whole value is replaced.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
