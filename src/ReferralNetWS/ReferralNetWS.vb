' Plain data classes that XmlSerializer maps to and from XML messages built on two schema
' namespaces: one for a member-lookup response and its people records, the other for registry
' address, telephone, name, query, notification and object-reference structures. Each type keeps
' one private backing field per property, and every property is marked as either an ordered child
' element or an attribute, which fixes the XML shape. Each setter stores the value and then raises
' PropertyChanged with the property's name, so bound views see every assignment. Derived types do
' not declare their own event; they call the protected RaisePropertyChanged they inherit.
' XmlInclude on a base type lets derived instances sit in base-typed slots and be written with an
' xsi:type marker.
Option Strict Off
Option Explicit On

Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ReferralNetWS
    
    ''' <summary>
    ''' Top-level response of a member lookup: an optional registry status block followed by any
    ''' number of Member records, serialized in that order because of the Order values 0 and 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class FindMemberResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Taken from the registry-services namespace rather than this class's own, so this child
        ''' element is written qualified by that other namespace.
        ''' </summary>
        Private registryResponseField As RegistryResponseType
        
        ''' <summary>
        ''' Holds the array reference itself, not a copy; because the element name is given on the
        ''' property with no array wrapper, each entry is written as a sibling Member element.
        ''' </summary>
        Private memberField() As ActorType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public Property RegistryResponse() As RegistryResponseType
            Get
                Return Me.registryResponseField
            End Get
            Set
                ' The field is assigned before the event fires, so a handler that reads
                ' RegistryResponse back already gets the new value.
                Me.registryResponseField = value
                ' Fires on every assignment, including one that stores the same value again, since
                ' no equality check is made first.
                Me.RaisePropertyChanged("RegistryResponse")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Member", Order:=1)>  _
        Public Property Member() As ActorType()
            Get
                Return Me.memberField
            End Get
            Set
                ' Replacing the whole array raises the event, but changing an entry inside the
                ' array bypasses this setter and raises nothing.
                Me.memberField = value
                ' Entries may be RecipientType instances, since ActorType declares it as an
                ' included derived type.
                Me.RaisePropertyChanged("Member")
            End Set
        End Property
        
        ''' <summary>
        ''' VB creates a hidden PropertyChangedEvent field for this event; it is Nothing while no
        ''' handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters of this class; the name passed must match the property name
        ''' exactly, or listeners filtering on the name will miss the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate to a local first, so a handler removed on another thread between
            ' the test and the call cannot leave a Nothing reference to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Invokes every attached handler in turn with this object as sender; an exception
                ' from a handler propagates to the setter's caller and the field stays changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RecipientType))>  _
    Public Class ActorType
        Inherits PersonNameType
        
        ''' <summary>
        ''' A person record that adds identity, contact and role details to the inherited name
        ''' attributes; it has no event of its own and reports changes through PersonNameType's
        ''' protected RaisePropertyChanged. Its Order values number only its own elements, from 0 to
        ''' 7.
        ''' </summary>
        Private idField As String
        
        Private titleField As String
        
        Private organisationField As String
        
        Private emailAddressField As String
        
        ''' <summary>
        ''' Points to a separate PostalAddressType object that raises its own PropertyChanged; edits
        ''' to that object's fields do not raise Address here.
        ''' </summary>
        Private addressField As PostalAddressType
        
        ''' <summary>
        ''' Same sharing rule as Address: only replacing the whole TelephoneNumberType object raises
        ''' TelephoneNumber on this record.
        ''' </summary>
        Private telephoneNumberField As TelephoneNumberType
        
        Private specialtyField As String
        
        Private displayNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                ' The name passed is lowercase "id" to match the property, and the event is the
                ' one declared on PersonNameType, so a listener on the base event sees ActorType
                ' changes too.
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Organisation() As String
            Get
                Return Me.organisationField
            End Get
            Set
                Me.organisationField = value
                Me.RaisePropertyChanged("Organisation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
                Me.RaisePropertyChanged("EmailAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0", Order:=4)>  _
        Public Property Address() As PostalAddressType
            Get
                ' This and TelephoneNumber are written in the registry information-model
                ' namespace, unlike the other elements of this class.
                Return Me.addressField
            End Get
            Set
                ' The reference is stored as given; passing Nothing leaves the Address element out
                ' when the record is written.
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0", Order:=5)>  _
        Public Property TelephoneNumber() As TelephoneNumberType
            Get
                Return Me.telephoneNumberField
            End Get
            Set
                Me.telephoneNumberField = value
                Me.RaisePropertyChanged("TelephoneNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Specialty() As String
            Get
                Return Me.specialtyField
            End Get
            Set
                Me.specialtyField = value
                Me.RaisePropertyChanged("Specialty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property DisplayName() As String
            Get
                ' Returns only what was stored; it is not computed from the first, middle and last
                ' name attributes.
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
                Me.RaisePropertyChanged("DisplayName")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class PostalAddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every part of the address is written as an XML attribute on one element, not as child
        ''' elements, and a part left as Nothing is simply left out of the output.
        ''' </summary>
        Private cityField As String
        
        Private countryField As String
        
        Private postalCodeField As String
        
        Private stateOrProvinceField As String
        
        Private streetField As String
        
        Private streetNumberField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                ' The name string is lowercase, matching the property, so listeners must compare
                ' against "city", not "City".
                Me.cityField = value
                Me.RaisePropertyChanged("city")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property stateOrProvince() As String
            Get
                Return Me.stateOrProvinceField
            End Get
            Set
                Me.stateOrProvinceField = value
                Me.RaisePropertyChanged("stateOrProvince")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
                Me.RaisePropertyChanged("street")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property streetNumber() As String
            Get
                Return Me.streetNumberField
            End Get
            Set
                Me.streetNumberField = value
                Me.RaisePropertyChanged("streetNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of any event on the records that hold this address; subscribers must attach
        ''' here to see address edits.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same snapshot-before-test pattern as the other types, so the invoke never sees a
            ' handler list that became empty after the test.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class TelephoneNumberType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All parts are kept as text, so a value such as 020 keeps its leading zero and an
        ''' extension such as 12 is never treated as a number.
        ''' </summary>
        Private areaCodeField As String
        
        Private countryCodeField As String
        
        Private extensionField As String
        
        Private numberField As String
        
        Private phoneTypeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property areaCode() As String
            Get
                Return Me.areaCodeField
            End Get
            Set
                ' Assigning stores and notifies in one step; there is no check that the area code
                ' is numeric or of any length.
                Me.areaCodeField = value
                Me.RaisePropertyChanged("areaCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property countryCode() As String
            Get
                Return Me.countryCodeField
            End Get
            Set
                Me.countryCodeField = value
                Me.RaisePropertyChanged("countryCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property extension() As String
            Get
                Return Me.extensionField
            End Get
            Set
                Me.extensionField = value
                Me.RaisePropertyChanged("extension")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("number")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property phoneType() As String
            Get
                Return Me.phoneTypeField
            End Get
            Set
                Me.phoneTypeField = value
                Me.RaisePropertyChanged("phoneType")
            End Set
        End Property
        
        ''' <summary>
        ''' Each TelephoneNumberType instance has its own handler list, so two records sharing one
        ''' instance share these notifications.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ActorType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RecipientType))>  _
    Public Class PersonNameType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Base of ActorType and RecipientType: it declares the three name attributes and the only
        ''' PropertyChanged event and RaisePropertyChanged in that chain. Because the method is
        ''' Protected, derived classes can raise the event but outside code cannot.
        ''' </summary>
        Private firstNameField As String
        
        Private middleNameField As String
        
        Private lastNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                ' A first name set to Nothing drops the firstName attribute from the output, while
                ' an empty string still writes it with no characters.
                Me.firstNameField = value
                Me.RaisePropertyChanged("firstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property middleName() As String
            Get
                Return Me.middleNameField
            End Get
            Set
                Me.middleNameField = value
                Me.RaisePropertyChanged("middleName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
                Me.RaisePropertyChanged("lastName")
            End Set
        End Property
        
        ''' <summary>
        ''' Derived records raise this same event, so one subscription here covers name, contact and
        ''' status changes alike.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called from derived setters as well, with names such as "Status" that are not members of
        ''' this class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class RecipientType
        Inherits ActorType
        
        ''' <summary>
        ''' A recipient record that extends ActorType with three more elements; its Order values
        ''' restart at 0 because they number only the elements this class adds.
        ''' </summary>
        Private networkField As String
        
        ''' <summary>
        ''' The element is named Status after the property; its value type's shape is set by
        ''' StatusType.
        ''' </summary>
        Private statusField As StatusType
        
        Private statusMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Network() As String
            Get
                Return Me.networkField
            End Get
            Set
                ' Raises through the PersonNameType method two levels up, since neither this class
                ' nor ActorType declares one.
                Me.networkField = value
                Me.RaisePropertyChanged("Network")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Status() As StatusType
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property StatusMessage() As String
            Get
                Return Me.statusMessageField
            End Get
            Set
                Me.statusMessageField = value
                Me.RaisePropertyChanged("StatusMessage")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class QueryExpressionType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the query body as raw XML nodes rather than typed members, so its contents are not
        ''' checked against any schema while being read or written.
        ''' </summary>
        Private anyField() As System.Xml.XmlNode
        
        Private queryLanguageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAnyElementAttribute(Order:=0),  _
         System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property [Any]() As System.Xml.XmlNode()
            Get
                ' With both XmlAnyElement and XmlText on the same property, child elements and
                ' text pieces are collected into this one array in document order; a query written
                ' as plain text becomes a single text node.
                Return Me.anyField
            End Get
            Set
                ' Callers who build the query must supply nodes themselves; the same array
                ' reference is kept.
                Me.anyField = value
                Me.RaisePropertyChanged("Any")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property queryLanguage() As String
            Get
                ' Marked as anyURI, so the value is written as an attribute with no parsing of its
                ' own; any string is stored.
                Return Me.queryLanguageField
            End Get
            Set
                Me.queryLanguageField = value
                Me.RaisePropertyChanged("queryLanguage")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NotifyActionType))>  _
    Public MustInherit Class ActionType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An abstract base with no data of its own; it exists to give NotifyActionType a shared
        ''' event and raise method, and XmlInclude lets NotifyActionType be written where ActionType
        ''' is expected.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that only derived action types can raise the event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class NotifyActionType
        Inherits ActionType
        
        ''' <summary>
        ''' Starts as the ObjectRefs option URI, set in the constructor below.
        ''' </summary>
        Private notificationOptionField As String
        
        Private endPointField As String
        
        ''' <summary>
        ''' The constructor runs before the serializer fills any attributes, so the preset value
        ''' survives only when the input has no notificationOption attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigned straight to the field, so no PropertyChanged is raised, and no handler
            ' could be attached yet anyway.
            Me.notificationOptionField = "urn:oasis:names:tc:ebxml-regrep:NotificationOptionType:ObjectRefs"
        End Sub
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI"),  _
         System.ComponentModel.DefaultValueAttribute("urn:oasis:names:tc:ebxml-regrep:NotificationOptionType:ObjectRefs")>  _
        Public Property notificationOption() As String
            Get
                ' Writing omits this attribute whenever it equals the DefaultValue string; the
                ' constructor sets that same string so a round trip keeps it. If the two strings
                ' ever differed, an omitted attribute would read back as the constructor's value,
                ' changing the data.
                Return Me.notificationOptionField
            End Get
            Set
                ' Any URI string is accepted; the setter checks nothing.
                Me.notificationOptionField = value
                Me.RaisePropertyChanged("notificationOption")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property endPoint() As String
            Get
                Return Me.endPointField
            End Get
            Set
                ' Has no preset, so it stays Nothing and is not written until set.
                Me.endPointField = value
                Me.RaisePropertyChanged("endPoint")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class EmailAddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An e-mail entry with two attributes; it is a separate type from the plain string
        ''' EmailAddress held on ActorType.
        ''' </summary>
        Private addressField As String
        
        Private typeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [type]() As String
            Get
                ' Brackets escape the VB keyword Type so it can be used as a property name; the
                ' attribute is written as type.
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ObjectRefListType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A wrapper that writes each reference as a sibling ObjectRef element; a Nothing array
        ''' writes none.
        ''' </summary>
        Private objectRefField() As ObjectRefType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ObjectRef", Order:=0)>  _
        Public Property ObjectRef() As ObjectRefType()
            Get
                Return Me.objectRefField
            End Get
            Set
                ' As with the other array properties, only replacing the whole array is reported,
                ' not changes inside it.
                Me.objectRefField = value
                Me.RaisePropertyChanged("ObjectRef")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Class ObjectRefType
        Inherits IdentifiableType
        
        ''' <summary>
        ''' Set to false in the constructor, which matches the DefaultValue below, so false is never
        ''' written out.
        ''' </summary>
        Private createReplicaField As Boolean
        
        ''' <summary>
        ''' Because the DefaultValue is false, an object with createReplica left false writes no
        ''' createReplica attribute at all.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns the field directly, so constructing the object raises no event.
            Me.createReplicaField = false
        End Sub
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public Property createReplica() As Boolean
            Get
                Return Me.createReplicaField
            End Get
            Set
                Me.createReplicaField = value
                ' RaisePropertyChanged is not declared in this class, so this call resolves to a
                ' member inherited from IdentifiableType.
                Me.RaisePropertyChanged("createReplica")
            End Set
        End Property
    End Class
    
End Namespace
