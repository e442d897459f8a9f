Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ArgusResults
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class services
    
    Private serviceField() As servicesService
    
    <System.Xml.Serialization.XmlElementAttribute("service")>  _
    Public Property service() As servicesService()
        Get
            Return Me.serviceField
        End Get
        Set
            Me.serviceField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class servicesService
    
    Private service_sitenameField As String
    
    Private service_servicenameField As String
    
    Private service_foreign_keyField As UInteger
    
    Private addressField As servicesServiceAddress
    
    Private serviceidentifiersField() As servicesServiceServiceidentifier
    
    Private practitionersField() As servicesServicePractitioner
    
    Public Property service_sitename() As String
        Get
            Return Me.service_sitenameField
        End Get
        Set
            Me.service_sitenameField = value
        End Set
    End Property
    
    Public Property service_servicename() As String
        Get
            Return Me.service_servicenameField
        End Get
        Set
            Me.service_servicenameField = value
        End Set
    End Property
    
    Public Property service_foreign_key() As UInteger
        Get
            Return Me.service_foreign_keyField
        End Get
        Set
            Me.service_foreign_keyField = value
        End Set
    End Property
    
    Public Property address() As servicesServiceAddress
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("serviceidentifier", IsNullable:=false)>  _
    Public Property serviceidentifiers() As servicesServiceServiceidentifier()
        Get
            Return Me.serviceidentifiersField
        End Get
        Set
            Me.serviceidentifiersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("practitioner", IsNullable:=false)>  _
    Public Property practitioners() As servicesServicePractitioner()
        Get
            Return Me.practitionersField
        End Get
        Set
            Me.practitionersField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class servicesServicePractitioner
    
    Private prac_givennameField As String
    
    Private prac_snField As String
    
    Private prac_foreign_keyField As UInteger
    
    Private practitioneridentifiersField() As servicesServicePractitionerPractitioneridentifier
    
    Public Property prac_givenname() As String
        Get
            Return Me.prac_givennameField
        End Get
        Set
            Me.prac_givennameField = value
        End Set
    End Property
    
    Public Property prac_sn() As String
        Get
            Return Me.prac_snField
        End Get
        Set
            Me.prac_snField = value
        End Set
    End Property
    
    Public Property prac_foreign_key() As UInteger
        Get
            Return Me.prac_foreign_keyField
        End Get
        Set
            Me.prac_foreign_keyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("practitioneridentifier", IsNullable:=false)>  _
    Public Property practitioneridentifiers() As servicesServicePractitionerPractitioneridentifier()
        Get
            Return Me.practitioneridentifiersField
        End Get
        Set
            Me.practitioneridentifiersField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class servicesServiceAddress
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class servicesServiceServiceidentifier
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class servicesServicePractitionerPractitioneridentifier
End Class
End Namespace

Namespace ArgusResultsFinal
Public Class ServicePractitioner

    Private service_sitenameField As String

    Private service_servicenameField As String

    Private service_foreign_keyField As UInteger

    Private service_e_capableField As Boolean

    Private prac_givennameField As String

    Private prac_snField As String

    Private prac_foreign_keyField As UInteger

    Public Property service_sitename() As String
        Get
            Return Me.service_sitenameField
        End Get
        Set
            Me.service_sitenameField = value
        End Set
    End Property

    Public Property service_servicename() As String
        Get
            Return Me.service_servicenameField
        End Get
        Set
            Me.service_servicenameField = value
        End Set
    End Property

    Public Property service_e_capable() As Boolean
        Get
            Return Me.service_e_capableField
        End Get
        Set
            Me.service_e_capableField = value
        End Set
    End Property

    Public Property service_foreign_key() As UInteger
        Get
            Return Me.service_foreign_keyField
        End Get
        Set
            Me.service_foreign_keyField = value
        End Set
    End Property

    Public Property prac_givenname() As String
        Get
            Return Me.prac_givennameField
        End Get
        Set
            Me.prac_givennameField = value
        End Set
    End Property

    Public Property prac_sn() As String
        Get
            Return Me.prac_snField
        End Get
        Set
            Me.prac_snField = value
        End Set
    End Property

    Public Property prac_foreign_key() As UInteger
        Get
            Return Me.prac_foreign_keyField
        End Get
        Set
            Me.prac_foreign_keyField = value
        End Set
    End Property

End Class
End Namespace

Namespace ArgusResults
Public Class message

    Public Property messageid() As String

    Public Property trackingid() As String
End Class

End Namespace
