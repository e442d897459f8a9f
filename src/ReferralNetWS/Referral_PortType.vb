Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace ReferralNetWS
    
    ''' <summary>
    ''' XmlSerializer writes each member by its exact identifier text, such as ALL or FROM, in the
    ''' referralnet namespace, because no member carries its own XmlEnum name. Renaming a member
    ''' therefore changes the value on the wire, and an unknown incoming value fails
    ''' deserialization. The underlying integers follow declaration order, ALL being 0 through FROM
    ''' being 4. An unset FilterType field defaults to 0, which is ALL, and reordering members would
    ''' change that default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Enum FilterType
        
        '''<remarks/>
        ALL
        
        '''<remarks/>
        AFTER
        
        '''<remarks/>
        BEFORE
        
        '''<remarks/>
        EQUAL
        
        '''<remarks/>
        FROM
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rim:3.0")>  _
    Public Enum RegistryTypeConformanceProfile
        
        '''<remarks/>
        registryFull
        
        '''<remarks/>
        registryLite
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Enum StatusType
        
        '''<remarks/>
        NORMAL
        
        '''<remarks/>
        [STOP]
        
        '''<remarks/>
        WARNING
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1028.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:global-health:referralnet")>  _
    Public Enum FindType
        
        '''<remarks/>
        EMAIL
        
        '''<remarks/>
        ID
        
        '''<remarks/>
        NAME
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="urn:global-health:referralnet", ConfigurationName:="ReferralNetWS.Referral_PortType")>  _
    Public Interface Referral_PortType
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveVersion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveVersion(ByVal request As RetrieveVersionRequest) As RetrieveVersionResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/ListDocumentSets", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function ListDocumentSets(ByVal request As ListDocumentSetsRequest1) As ListDocumentSetsResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/ProvideAndRegisterDocumentSet-b", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function ProvideAndRegisterDocumentSetb(ByVal request As ProvideAndRegisterDocumentSetbRequest) As ProvideAndRegisterDocumentSetbResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveDocumentSet", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveDocumentSet(ByVal request As RetrieveDocumentSetRequest) As RetrieveDocumentSetResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveDocumentSetMeta", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveDocumentSetMeta(ByVal request As RetrieveDocumentSetMetaRequest) As RetrieveDocumentSetMetaResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/DeleteDocumentSet", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function DeleteDocumentSet(ByVal request As DeleteDocumentSetRequest) As DeleteDocumentSetResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/FindMember", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function FindMember(ByVal request As FindMemberRequest) As FindMemberResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/ValidateMember", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function ValidateMember(ByVal request As ValidateMemberRequest) As ValidateMemberResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/FindRecipientByName", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function FindRecipientByName(ByVal request As FindRecipientByNameRequest1) As FindRecipientByNameResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/FindRecipientByUID", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function FindRecipientByUID(ByVal request As FindRecipientByUIDRequest) As FindRecipientByUIDResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/FindRecipientByEmail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function FindRecipientByEmail(ByVal request As FindRecipientByEmailRequest) As FindRecipientByEmailResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/FindRecipientByCertificateEmail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function FindRecipientByCertificateEmail(ByVal request As FindRecipientByCertificateEmailRequest) As FindRecipientByCertificateEmailResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RevokeDocumentSet", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RevokeDocumentSet(ByVal request As RevokeDocumentSetRequest) As RevokeDocumentSetResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveRecipientPublicKeys", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveRecipientPublicKeys(ByVal request As RetrieveRecipientPublicKeysRequest) As RetrieveRecipientPublicKeysResponse1
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveMemberPublicKeys", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveMemberPublicKeys(ByVal request As RetrieveMemberPublicKeysRequest) As RetrieveMemberPublicKeysResponse1
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/MarkDocumentSetRead", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function MarkDocumentSetRead(ByVal request As MarkDocumentSetReadRequest) As MarkDocumentSetReadResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/MarkDocumentSetReadFailure", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function MarkDocumentSetReadFailure(ByVal request As MarkDocumentSetReadFailureRequest) As MarkDocumentSetReadFailureResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/MarkDocumentSetReadFailureEx", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function MarkDocumentSetReadFailureEx(ByVal request As MarkDocumentSetReadFailureExRequest1) As MarkDocumentSetReadFailureExResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/MarkDocumentSetEvent", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function MarkDocumentSetEvent(ByVal request As MarkDocumentSetEventRequest1) As MarkDocumentSetEventResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveDocumentSetEvents", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveDocumentSetEvents(ByVal request As RetrieveDocumentSetEventsRequest) As RetrieveDocumentSetEventsResponse1
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveTemplateArchive", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveTemplateArchive(ByVal request As RetrieveTemplateArchiveRequest) As RetrieveTemplateArchiveResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveRecipientTemplates", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveRecipientTemplates(ByVal request As RetrieveRecipientTemplatesRequest) As RetrieveRecipientTemplatesResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveTransforms", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveTransforms(ByVal request As RetrieveTransformsRequest) As RetrieveTransformsResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/TransformDocumentSet", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function TransformDocumentSet(ByVal request As TransformDocumentSetRequest1) As TransformDocumentSetResponse1
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/RetrieveClassifications", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function RetrieveClassifications(ByVal request As RetrieveClassificationsRequest) As RetrieveClassificationsResponse1
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/FindRecipientNatural", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function FindRecipientNatural(ByVal request As FindRecipientNaturalRequest) As FindRecipientNaturalResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:global-health:referralnet/Invite", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(RegistryRequestType))>  _
        Function Invite(ByVal request As InviteRequest1) As InviteResponse
    End Interface
End Namespace
