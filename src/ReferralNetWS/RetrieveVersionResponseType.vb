' Holds the service's reply to a version query, shaped for XmlSerializer: a registry response
' element in the ebXML rs namespace, followed by a version string. The element orders 0 and 1 fix
' their sequence in the XML. Each property setter stores the value and then raises PropertyChanged
' with that property's name, so listeners see values set during deserialization as well as later.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ReferralNetWS
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Class RetrieveVersionResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private registryResponseField As RegistryResponseType
        
        Private versionField As String
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
                Me.RaisePropertyChanged("version")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the handler to a local before testing it, so a listener removed between the
            ' check and the call cannot cause a null invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
