' Defines the XML message shapes for a referral network service: a request that finds recipients
' by name, optionally narrowed by organisation, specialty and postal location, and responses that
' pair an ebXML registry status with arrays of recipients or certificates. Every property keeps
' its value in a private backing field, and every setter raises PropertyChanged with the
' property's name right after storing. XmlSerializer reads and writes these classes, using the
' Order values to fix the element sequence. Certificate key-usage flags travel as XML attributes
' that are written only when their Specified partner is True.
Namespace ReferralNetWS
    
    ''' <summary>
    ''' AnonymousType:=true means the XML name comes from the element that carries this content
    ''' rather than from the class name. The three properties below follow the name members that
    ''' this class inherits from PersonNameType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class FindRecipientByNameRequest
        Inherits PersonNameType
        
        ''' <summary>
        ''' Nothing here makes XmlSerializer leave out the Organisation element, so an unset filter
        ''' simply does not appear in the request.
        ''' </summary>
        Private organisationField As String
        
        Private specialtyField As String
        
        ''' <summary>
        ''' Holds a PostalAddressType reference. Leaving it Nothing omits the location element, just
        ''' as with the string filters.
        ''' </summary>
        Private locationField As PostalAddressType
        
        ''' <summary>
        ''' Once any member of a class uses Order, XmlSerializer requires Order on all of its
        ''' element members and throws when it builds the serializer otherwise. Any new element
        ''' property must therefore get the next number, which would be 3 here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Organisation() As String
            Get
                Return Me.organisationField
            End Get
            Set
                ' The value is stored before notifying, so a handler that reads Organisation sees
                ' the new value. The notification fires on every set, even when the value is
                ' unchanged.
                Me.organisationField = value
                ' RaisePropertyChanged is not declared in this class, so this call resolves to the
                ' one inherited from PersonNameType.
                Me.RaisePropertyChanged("Organisation")
            End Set
        End Property
        
        ''' <summary>
        ''' No element name is given, so the lower-case property name becomes the element name.
        ''' Renaming the property to Specialty would change the wire format to a different element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property specialty() As String
            Get
                Return Me.specialtyField
            End Get
            Set
                Me.specialtyField = value
                Me.RaisePropertyChanged("specialty")
            End Set
        End Property
        
        ''' <summary>
        ''' As with specialty, the element is named after the property, so location must keep its
        ''' lower-case spelling to match the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property location() As PostalAddressType
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("location")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The response to a recipient search: a registry status followed by zero or more Recipient
    ''' elements, in that fixed order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RecipientResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This member is serialized in the ebXML registry-services namespace, not in the
        ''' referralnet namespace of the class. A reader must match both the element name and that
        ''' namespace.
        ''' </summary>
        Private registryResponseField As RegistryResponseType
        
        ''' <summary>
        ''' Stays Nothing until it is set or a response is deserialized into it, so callers should
        ''' test for Nothing before reading its length.
        ''' </summary>
        Private recipientField() As RecipientType
        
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
        ''' Naming the element on an array property makes each item a repeated sibling Recipient
        ''' element with no wrapping container. For example, two recipients produce two consecutive
        ''' Recipient elements right after RegistryResponse.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Recipient", Order:=1)>  _
        Public Property Recipient() As RecipientType()
            Get
                Return Me.recipientField
            End Get
            Set
                ' Only the array reference is stored. Later changes to individual items in the
                ' same array raise no PropertyChanged, and only assigning a new array does.
                Me.recipientField = value
                Me.RaisePropertyChanged("Recipient")
            End Set
        End Property
        
        ''' <summary>
        ''' Lets bindings and observers track changes. Each setter in the class reports its own
        ''' property name through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived types can raise the event for their own properties. Passing a
        ''' name that matches no property still raises the event with that name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters are cheap when no
            ' one is listening.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The same shape as RecipientResponse, but carrying the recipients' certificates instead of
    ''' recipient records: a registry status, then repeated Certificate elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveRecipientPublicKeysResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private registryResponseField As RegistryResponseType
        
        ''' <summary>
        ''' Stays Nothing until assigned or filled by deserialization, so a response with no
        ''' certificates needs a Nothing check before iteration.
        ''' </summary>
        Private certificateField() As RetrieveRecipientPublicKeysResponseCertificate
        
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
        ''' Each array item becomes its own Certificate element, with no container element, placed
        ''' after RegistryResponse as Order 1 requires.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Certificate", Order:=1)>  _
        Public Property Certificate() As RetrieveRecipientPublicKeysResponseCertificate()
            Get
                Return Me.certificateField
            End Get
            Set
                ' Stores the array reference as given, so editing an item's properties later
                ' raises that item's own event but not this one.
                Me.certificateField = value
                Me.RaisePropertyChanged("Certificate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One certificate entry: an issuer and nine key-usage flags carried as attributes, with the
    ''' certificate bytes as the element's text. Each flag has a companion Specified property that
    ''' controls whether the attribute appears at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveRecipientPublicKeysResponseCertificate
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing leaves the issuer attribute out entirely when the element is written.
        ''' </summary>
        Private issuerField As String
        
        ''' <summary>
        ''' Each flag field pairs with the Specified field that follows it. The flag holds the
        ''' value, and the Specified field records whether the attribute is present.
        ''' </summary>
        Private digitalSignatureField As Boolean
        
        ''' <summary>
        ''' When deserializing, XmlSerializer sets this to True only if the digitalSignature
        ''' attribute was present. An absent attribute and an explicit false therefore both give a
        ''' False flag, and only this field tells them apart.
        ''' </summary>
        Private digitalSignatureFieldSpecified As Boolean
        
        Private nonRepudiationField As Boolean
        
        Private nonRepudiationFieldSpecified As Boolean
        
        Private keyEnciphermentField As Boolean
        
        Private keyEnciphermentFieldSpecified As Boolean
        
        Private dataEnciphermentField As Boolean
        
        Private dataEnciphermentFieldSpecified As Boolean
        
        Private keyAgreementField As Boolean
        
        Private keyAgreementFieldSpecified As Boolean
        
        Private keyCertSignField As Boolean
        
        Private keyCertSignFieldSpecified As Boolean
        
        Private cRLSignField As Boolean
        
        Private cRLSignFieldSpecified As Boolean
        
        Private encipherOnlyField As Boolean
        
        Private encipherOnlyFieldSpecified As Boolean
        
        Private decipherOnlyField As Boolean
        
        Private decipherOnlyFieldSpecified As Boolean
        
        ''' <summary>
        ''' Raw certificate bytes, exchanged as the element's base64 text content.
        ''' </summary>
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
        
        ''' <summary>
        ''' Setting only this property does not put the attribute on the wire. For example,
        ''' digitalSignature = True with digitalSignatureSpecified still False writes no
        ''' digitalSignature attribute at all.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property digitalSignature() As Boolean
            Get
                Return Me.digitalSignatureField
            End Get
            Set
                Me.digitalSignatureField = value
                Me.RaisePropertyChanged("digitalSignature")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this switch out of the XML itself, while XmlSerializer still uses the
        ''' name pattern to decide whether digitalSignature is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property digitalSignatureSpecified() As Boolean
            Get
                Return Me.digitalSignatureFieldSpecified
            End Get
            Set
                Me.digitalSignatureFieldSpecified = value
                Me.RaisePropertyChanged("digitalSignatureSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property nonRepudiation() As Boolean
            Get
                Return Me.nonRepudiationField
            End Get
            Set
                Me.nonRepudiationField = value
                Me.RaisePropertyChanged("nonRepudiation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nonRepudiationSpecified() As Boolean
            Get
                Return Me.nonRepudiationFieldSpecified
            End Get
            Set
                Me.nonRepudiationFieldSpecified = value
                Me.RaisePropertyChanged("nonRepudiationSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' As with the other flags, writing this attribute requires setting
        ''' keyEnciphermentSpecified to True as well as the value.
        ''' </summary>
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
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property keyEnciphermentSpecified() As Boolean
            Get
                Return Me.keyEnciphermentFieldSpecified
            End Get
            Set
                Me.keyEnciphermentFieldSpecified = value
                Me.RaisePropertyChanged("keyEnciphermentSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property dataEncipherment() As Boolean
            Get
                Return Me.dataEnciphermentField
            End Get
            Set
                Me.dataEnciphermentField = value
                Me.RaisePropertyChanged("dataEncipherment")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dataEnciphermentSpecified() As Boolean
            Get
                Return Me.dataEnciphermentFieldSpecified
            End Get
            Set
                Me.dataEnciphermentFieldSpecified = value
                Me.RaisePropertyChanged("dataEnciphermentSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property keyAgreement() As Boolean
            Get
                Return Me.keyAgreementField
            End Get
            Set
                Me.keyAgreementField = value
                Me.RaisePropertyChanged("keyAgreement")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property keyAgreementSpecified() As Boolean
            Get
                Return Me.keyAgreementFieldSpecified
            End Get
            Set
                Me.keyAgreementFieldSpecified = value
                Me.RaisePropertyChanged("keyAgreementSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property keyCertSign() As Boolean
            Get
                Return Me.keyCertSignField
            End Get
            Set
                Me.keyCertSignField = value
                Me.RaisePropertyChanged("keyCertSign")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property keyCertSignSpecified() As Boolean
            Get
                Return Me.keyCertSignFieldSpecified
            End Get
            Set
                Me.keyCertSignFieldSpecified = value
                Me.RaisePropertyChanged("keyCertSignSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The attribute name follows the property spelling, with a lower-case c then RLSign, so
        ''' the casing must be kept to match incoming XML.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property cRLSign() As Boolean
            Get
                Return Me.cRLSignField
            End Get
            Set
                Me.cRLSignField = value
                Me.RaisePropertyChanged("cRLSign")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True alongside cRLSign for the attribute to be written. After reading, it
        ''' is False when the attribute was missing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cRLSignSpecified() As Boolean
            Get
                Return Me.cRLSignFieldSpecified
            End Get
            Set
                Me.cRLSignFieldSpecified = value
                Me.RaisePropertyChanged("cRLSignSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property encipherOnly() As Boolean
            Get
                Return Me.encipherOnlyField
            End Get
            Set
                Me.encipherOnlyField = value
                Me.RaisePropertyChanged("encipherOnly")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property encipherOnlySpecified() As Boolean
            Get
                Return Me.encipherOnlyFieldSpecified
            End Get
            Set
                Me.encipherOnlyFieldSpecified = value
                Me.RaisePropertyChanged("encipherOnlySpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property decipherOnly() As Boolean
            Get
                Return Me.decipherOnlyField
            End Get
            Set
                Me.decipherOnlyField = value
                Me.RaisePropertyChanged("decipherOnly")
            End Set
        End Property
        
        ''' <summary>
        ''' The last of the nine flag and Specified pairs. A new flag would need both a value
        ''' property with XmlAttribute and an XmlIgnore Specified partner following this same
        ''' pattern.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property decipherOnlySpecified() As Boolean
            Get
                Return Me.decipherOnlyFieldSpecified
            End Get
            Set
                Me.decipherOnlyFieldSpecified = value
                Me.RaisePropertyChanged("decipherOnlySpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlText makes these bytes the element's character content, encoded as base64, so every 3
        ''' bytes become 4 characters. For example, a 300-byte value becomes 400 characters of text
        ''' inside the Certificate element.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="base64Binary")>  _
        Public Property Value() As Byte()
            Get
                Return Me.valueField
            End Get
            Set
                ' The byte array reference is kept as given. Changing bytes inside it afterwards
                ' raises no notification.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter above calls this with its own property name, including the Specified
        ''' properties, so observers see both the value and presence changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Mirrors RetrieveRecipientPublicKeysResponse, but its Certificate items are
    ''' RetrieveMemberPublicKeysResponseCertificate objects. Arrays of the two certificate types are
    ''' therefore not interchangeable between the two responses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveMemberPublicKeysResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private registryResponseField As RegistryResponseType
        
        ''' <summary>
        ''' Stays Nothing until assigned or deserialized, the same as in the recipient key response.
        ''' </summary>
        Private certificateField() As RetrieveMemberPublicKeysResponseCertificate
        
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
        ''' Items are written as repeated Certificate siblings after RegistryResponse. Adding an
        ''' element property to this class would need Order 2 or higher.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Certificate", Order:=1)>  _
        Public Property Certificate() As RetrieveMemberPublicKeysResponseCertificate()
            Get
                Return Me.certificateField
            End Get
            Set
                ' The array reference is stored without copying, so only assigning a new array
                ' raises PropertyChanged for Certificate.
                Me.certificateField = value
                Me.RaisePropertyChanged("Certificate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived types can reuse it. The event args carry only the property
        ''' name and not the old or new value, so handlers must read the property again.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
