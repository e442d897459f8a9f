Option Strict On
Option Explicit On

Namespace ReferralNetWS
    
    ''' <summary>
    ''' Root of the registry object types in the rim namespace. Every class derived from it gets the
    ''' Name and Classification child elements and the objectType attribute on top of what
    ''' IdentifiableType provides. Each setter reports its change through the RaisePropertyChanged
    ''' it inherits.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class RegistryObjectType
        Inherits IdentifiableType
        
        ''' <summary>
        ''' Null means no Name element is written: XmlElementAttribute leaves IsNullable false here,
        ''' so the serializer omits the element instead of writing xsi:nil.
        ''' </summary>
        Private nameField As InternationalStringType
        
        ''' <summary>
        ''' Holds the classifications written as direct children of this object. A null or empty
        ''' array yields no Classification elements at all.
        ''' </summary>
        Private classificationField() As ClassificationType
        
        Private objectTypeField As String
        
        ''' <summary>
        ''' Order 0 puts Name ahead of Classification (Order 1). Once one element in a type sets
        ''' Order, XmlSerializer requires Order on every element of that type, so any element added
        ''' here needs its own value, such as 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As InternationalStringType
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                ' The literal must match the property name exactly, because binding code looks the
                ' property up by this string. Renaming the property without changing the literal
                ' reports a name that no longer exists.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        ''' <summary>
        ''' There is no XmlArray wrapper, so each array item becomes its own Classification element
        ''' directly inside the parent. Two items give two sibling Classification elements right
        ''' after Name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Classification", Order:=1)>  _
        Public Property Classification() As ClassificationType()
            Get
                Return Me.classificationField
            End Get
            Set
                ' The array reference is stored as given, so the caller and this object share the
                ' same array. Replacing one of its items later raises no event; only assigning a
                ' new array does.
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        ''' <summary>
        ''' objectType is an attribute, so Order does not apply to it, and a null value leaves the
        ''' attribute out of the output entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property objectType() As String
            Get
                Return Me.objectTypeField
            End Get
            Set
                Me.objectTypeField = value
                Me.RaisePropertyChanged("objectType")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds three string attributes to the inherited Name and Classification elements. Because it
    ''' is itself a RegistryObjectType, a classification can carry its own nested Classification
    ''' list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ClassificationType
        Inherits RegistryObjectType
        
        ''' <summary>
        ''' Nothing here checks that the string names an object. Any text, including null, is
        ''' accepted and written back as it stands.
        ''' </summary>
        Private classifiedObjectField As String
        
        Private classificationNodeField As String
        
        Private nodeRepresentationField As String
        
        ''' <summary>
        ''' A null value drops the attribute, and reading XML without the attribute leaves the
        ''' property null, so null and absent round-trip the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property classifiedObject() As String
            Get
                Return Me.classifiedObjectField
            End Get
            Set
                Me.classifiedObjectField = value
                Me.RaisePropertyChanged("classifiedObject")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a plain string identifier, not as a reference to a node object, so no lookup
        ''' happens when the value is set.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property classificationNode() As String
            Get
                Return Me.classificationNodeField
            End Get
            Set
                Me.classificationNodeField = value
                Me.RaisePropertyChanged("classificationNode")
            End Set
        End Property
        
        ''' <summary>
        ''' Has no DataType, unlike the two attributes above, so it is written as an ordinary string
        ''' attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property nodeRepresentation() As String
            Get
                Return Me.nodeRepresentationField
            End Get
            Set
                Me.nodeRepresentationField = value
                Me.RaisePropertyChanged("nodeRepresentation")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds the mimeType and isOpaque attributes to the inherited registry object members. It
    ''' declares no elements, so its XML children are exactly those of RegistryObjectType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ExtrinsicObjectType
        Inherits RegistryObjectType
        
        Private mimeTypeField As String
        
        ''' <summary>
        ''' This class gives isOpaque no default value and no Specified member. The serializer
        ''' therefore writes the attribute on every ExtrinsicObjectType, as false when it was never
        ''' set.
        ''' </summary>
        Private isOpaqueField As Boolean
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property mimeType() As String
            Get
                Return Me.mimeTypeField
            End Get
            Set
                Me.mimeTypeField = value
                Me.RaisePropertyChanged("mimeType")
            End Set
        End Property
        
        ''' <summary>
        ''' On reading, a missing isOpaque attribute leaves the field at False, so an absent
        ''' attribute and an explicit false cannot be told apart.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property isOpaque() As Boolean
            Get
                Return Me.isOpaqueField
            End Get
            Set
                Me.isOpaqueField = value
                Me.RaisePropertyChanged("isOpaque")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The XML type name comes from TypeName, not from the class name, so this type appears on the
    ''' wire as AssociationType. Renaming the class leaves the XML unchanged; changing TypeName
    ''' would alter it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="AssociationType", [Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class AssociationType1
        Inherits RegistryObjectType
        
        ''' <summary>
        ''' Kept as a string identifier. The meaning of each association type value is left to
        ''' whoever reads it.
        ''' </summary>
        Private associationTypeField As String
        
        ''' <summary>
        ''' sourceObject and targetObject hold only identifiers. This class keeps no reference to
        ''' the objects themselves.
        ''' </summary>
        Private sourceObjectField As String
        
        Private targetObjectField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property associationType() As String
            Get
                Return Me.associationTypeField
            End Get
            Set
                Me.associationTypeField = value
                Me.RaisePropertyChanged("associationType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property sourceObject() As String
            Get
                Return Me.sourceObjectField
            End Get
            Set
                Me.sourceObjectField = value
                Me.RaisePropertyChanged("sourceObject")
            End Set
        End Property
        
        ''' <summary>
        ''' Like sourceObject, a null value omits the attribute rather than writing an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property targetObject() As String
            Get
                Return Me.targetObjectField
            End Get
            Set
                Me.targetObjectField = value
                Me.RaisePropertyChanged("targetObject")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' RegistryPackageType and the classes after it declare no members of their own. Each gives the
    ''' serializer a separate type name in the rim namespace while carrying only the inherited Name,
    ''' Classification, objectType and IdentifiableType members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class RegistryPackageType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Has no members of its own, so its XML content is identical to that of any other
    ''' RegistryObjectType; only the type name differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class NotificationType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Like its siblings, all state lives in the base classes, so setting Name here raises
    ''' PropertyChanged with "Name" through the inherited setter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class AdhocQueryType
        Inherits RegistryObjectType
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class FederationType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Has no members of its own; code that needs to tell it from its siblings has to test the
    ''' runtime type, for example with TypeOf.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class RegistryType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Base of UserType below. It adds nothing itself, so PersonType and UserType serialize the
    ''' same members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class PersonType
        Inherits RegistryObjectType
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class SpecificationLinkType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Has no members of its own; any data beyond the inherited members is dropped when a document
    ''' of this type is read, because XmlSerializer skips content it has no member for.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ServiceBindingType
        Inherits RegistryObjectType
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ServiceType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Has no members of its own; only the inherited name, classifications and objectType are kept.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class OrganizationType
        Inherits RegistryObjectType
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ExternalLinkType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Has no members of its own; classification nodes and schemes appear only as string
    ''' identifiers on ClassificationType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ClassificationSchemeType
        Inherits RegistryObjectType
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ClassificationNodeType
        Inherits RegistryObjectType
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class AuditableEventType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Has no members of its own; only the inherited name, classifications and objectType are kept.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ExternalIdentifierType
        Inherits RegistryObjectType
    End Class
    
    ''' <summary>
    ''' Inherits PersonType, which adds nothing, so a UserType carries exactly the
    ''' RegistryObjectType members. TypeOf x Is PersonType is True for a UserType, which matters if
    ''' code branches on it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class UserType
        Inherits PersonType
    End Class
    
    ''' <summary>
    ''' Base for registry requests in the rs namespace. XmlInclude registers SubmitObjectsRequest,
    ''' so a serializer built for this type can also read and write the derived type wherever a
    ''' RegistryRequestType is declared, marking it with xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SubmitObjectsRequest))>  _
    Public Class RegistryRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The Slot items use the rim namespace even though this type lives in rs, as the
        ''' XmlArrayItem below states.
        ''' </summary>
        Private requestSlotListField() As SlotType1
        
        Private idField As String
        
        Private commentField As String
        
        ''' <summary>
        ''' XmlArray adds a wrapper, so three slots give one RequestSlotList element holding three
        ''' Slot elements. A null array omits the wrapper. With IsNullable false, a null entry is
        ''' skipped instead of being written as xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Slot", [Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0", IsNullable:=false)>  _
        Public Property RequestSlotList() As SlotType1()
            Get
                Return Me.requestSlotListField
            End Get
            Set
                Me.requestSlotListField = value
                Me.RaisePropertyChanged("RequestSlotList")
            End Set
        End Property
        
        ''' <summary>
        ''' The request id, written as an attribute; null omits it.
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
        
        ''' <summary>
        ''' Free text written as an attribute; null omits it, while an empty string is written as an
        ''' empty attribute.
        ''' </summary>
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
        
        ''' <summary>
        ''' This type inherits Object directly, so it must declare the INotifyPropertyChanged event
        ''' itself rather than take it from a base class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that SubmitObjectsRequest's setter can report through this same event.
        ''' RaiseEvent does nothing when no handler is attached, so setters work whether or not
        ''' anything listens.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' AnonymousType together with XmlRoot makes this class the top-level SubmitObjectsRequest
    ''' element in the lcm namespace. When it is nested, the owning property supplies the element
    ''' name, as in ProvideAndRegisterDocumentSetRequestType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:lcm:3.0"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:lcm:3.0", IsNullable:=false)>  _
    Public Class SubmitObjectsRequest
        Inherits RegistryRequestType
        
        ''' <summary>
        ''' Typed as IdentifiableType so one list can mix any classes derived from it, such as
        ''' ExtrinsicObjectType and AssociationType1.
        ''' </summary>
        Private registryObjectListField() As IdentifiableType
        
        ''' <summary>
        ''' Order counts within each class, so the inherited RequestSlotList is written first and
        ''' this list second. The wrapper uses the rim namespace, and each entry is an Identifiable
        ''' element whatever its runtime class.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0", Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Identifiable", IsNullable:=false)>  _
        Public Property RegistryObjectList() As IdentifiableType()
            Get
                Return Me.registryObjectListField
            End Get
            Set
                Me.registryObjectListField = value
                Me.RaisePropertyChanged("RegistryObjectList")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body of the IHE XDS.b provide-and-register exchange. The metadata goes first as a
    ''' SubmitObjectsRequest element in the lcm namespace, followed by one Document element per
    ''' entry in the xds-b namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:ihe:iti:xds-b:2007")>  _
    Public Class ProvideAndRegisterDocumentSetRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the metadata submission. Assigning an instance shares it, so later edits to that
        ''' instance appear here without raising this object's event.
        ''' </summary>
        Private submitObjectsRequestField As SubmitObjectsRequest
        
        ''' <summary>
        ''' The document bodies that travel alongside the metadata; null or empty writes no Document
        ''' elements.
        ''' </summary>
        Private documentField() As ProvideAndRegisterDocumentSetRequestTypeDocument
        
        ''' <summary>
        ''' The element namespace is set here rather than taken from the class, so the child stays
        ''' in lcm while its parent sits in xds-b.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:lcm:3.0", Order:=0)>  _
        Public Property SubmitObjectsRequest() As SubmitObjectsRequest
            Get
                Return Me.submitObjectsRequestField
            End Get
            Set
                Me.submitObjectsRequestField = value
                Me.RaisePropertyChanged("SubmitObjectsRequest")
            End Set
        End Property
        
        ''' <summary>
        ''' There is no wrapper, so two entries give two sibling Document elements after
        ''' SubmitObjectsRequest. The XDS.b profile pairs each Document id with the id of a
        ''' submitted ExtrinsicObject.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Document", Order:=1)>  _
        Public Property Document() As ProvideAndRegisterDocumentSetRequestTypeDocument()
            Get
                Return Me.documentField
            End Get
            Set
                Me.documentField = value
                Me.RaisePropertyChanged("Document")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One document body: an id attribute plus the content as element text. AnonymousType means it
    ''' has no XSD type name of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:ihe:iti:xds-b:2007")>  _
    Public Class ProvideAndRegisterDocumentSetRequestTypeDocument
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idField As String
        
        ''' <summary>
        ''' Raw bytes; base64 conversion happens only when the object is serialized.
        ''' </summary>
        Private valueField() As Byte
        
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
        
        ''' <summary>
        ''' XmlText with base64Binary makes the bytes the base64 text of the Document element
        ''' itself, next to its id. Every 3 bytes take 4 characters, so 300 bytes give 400
        ''' characters, and 4 bytes give 8 characters ending in ==.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="base64Binary")>  _
        Public Property Value() As Byte()
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A response in the referralnet namespace: a RegistryResponse element from the rs namespace
    ''' comes first, followed by one DocumentSet element per array entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class DocumentSetsResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Null omits the RegistryResponse element, so a reader sees only DocumentSet children.
        ''' </summary>
        Private registryResponseField As RegistryResponseType
        
        Private documentSetField() As DocumentSetsResponseTypeDocumentSet
        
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
        ''' There is no wrapper, so each DocumentSet entry is a direct child after RegistryResponse;
        ''' null or empty writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("DocumentSet", Order:=1)>  _
        Public Property DocumentSet() As DocumentSetsResponseTypeDocumentSet()
            Get
                Return Me.documentSetField
            End Get
            Set
                Me.documentSetField = value
                Me.RaisePropertyChanged("DocumentSet")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries one certificate: issuer and keyEncipherment as attributes, and the certificate bytes
    ''' as base64 text of the element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveMemberPublicKeysResponseCertificate
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private issuerField As String
        
        ''' <summary>
        ''' No default value or Specified member is declared here, so keyEncipherment is always
        ''' written, as false when never set, and a missing attribute reads back as False.
        ''' </summary>
        Private keyEnciphermentField As Boolean
        
        Private valueField() As Byte
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property issuer() As String
            Get
                Return Me.issuerField
            End Get
            Set
                Me.issuerField = value
                Me.RaisePropertyChanged("issuer")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property keyEncipherment() As Boolean
            Get
                Return Me.keyEnciphermentField
            End Get
            Set
                Me.keyEnciphermentField = value
                Me.RaisePropertyChanged("keyEncipherment")
            End Set
        End Property
        
        ''' <summary>
        ''' Same base64 text rule as Document.Value: 3 bytes become 4 characters.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="base64Binary")>  _
        Public Property Value() As Byte()
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no properties, so an instance is written as an empty element. When reading,
    ''' XmlSerializer skips any child content it has no member for.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class TransformDocumentSetRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no properties, so nothing from a received message is kept beyond the element
    ''' itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class MarkDocumentSetReadFailureExRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no properties; RaisePropertyChanged exists here but nothing in the class calls it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class MarkDocumentSetEventRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no properties, so serializing it writes only an empty element in the referralnet
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class InviteRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no properties, so any content of a received response is skipped when reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class TransformDocumentSetResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no properties; event data in a received message is not kept, because the serializer
    ''' has no member to put it in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveDocumentSetEventsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no properties; as with the other empty types here, reading one yields an object
    ''' with no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveClassificationsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
