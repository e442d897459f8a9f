Option Strict On
Option Explicit On

Namespace ReferralNetWS
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="RetrieveVersionRequest", WrapperNamespace:="urn:global-health:referralnet", IsWrapped:=true)>  _
    Partial Public Class RetrieveVersionRequest
        
        ''' <summary>
        ''' Parameterless constructor. The request has no body members, and IsWrapped with
        ''' WrapperName gives a body that is just an empty RetrieveVersionRequest element in the
        ''' referralnet namespace.
        ''' </summary>
        Public Sub New()
            ' Only runs Object's constructor. No field needs setting.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveVersionResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveVersionResponse", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveVersionResponse1 As RetrieveVersionResponseType
        
        ''' <summary>
        ''' WCF needs a parameterless constructor to create the response before it fills the body
        ''' member from the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds the response with its only body member already set. The field ends in 1, but Name
        ''' makes its element RetrieveVersionResponse.
        ''' </summary>
        Public Sub New(ByVal RetrieveVersionResponse1 As RetrieveVersionResponseType)
            MyBase.New
            ' The field stores the argument unchanged. Passing Nothing leaves the body member
            ' empty.
            Me.RetrieveVersionResponse1 = RetrieveVersionResponse1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ListDocumentSetsRequest1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public ListDocumentSetsRequest As ListDocumentSetsRequest
        
        ''' <summary>
        ''' Used when WCF builds the message, or when a caller sets ListDocumentSetsRequest
        ''' afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' IsWrapped:=false puts the ListDocumentSetsRequest element directly in the SOAP body,
        ''' with no operation wrapper around it.
        ''' </summary>
        Public Sub New(ByVal ListDocumentSetsRequest As ListDocumentSetsRequest)
            MyBase.New
            ' The body member has no Name override, so the field name is the element name, and
            ' renaming the field would change what goes on the wire.
            Me.ListDocumentSetsRequest = ListDocumentSetsRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ListDocumentSetsResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public DocumentSetsResponse As DocumentSetsResponseType
        
        ''' <summary>
        ''' Lets WCF create the response before it reads the DocumentSetsResponse element into the
        ''' field.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The field is named DocumentSetsResponse, not after this class, and that name is the
        ''' element WCF expects in the reply.
        ''' </summary>
        Public Sub New(ByVal DocumentSetsResponse As DocumentSetsResponseType)
            MyBase.New
            ' Order 0 makes this the first and only element in the body.
            Me.DocumentSetsResponse = DocumentSetsResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ProvideAndRegisterDocumentSetbRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public ProvideAndRegisterDocumentSetRequest As ProvideAndRegisterDocumentSetRequestType
        
        ''' <summary>
        ''' Parameterless form for the contract that wraps a
        ''' ProvideAndRegisterDocumentSetRequestType. The b in the class name does not appear in the
        ''' XML.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body element takes the field name, ProvideAndRegisterDocumentSetRequest, in the
        ''' referralnet namespace.
        ''' </summary>
        Public Sub New(ByVal ProvideAndRegisterDocumentSetRequest As ProvideAndRegisterDocumentSetRequestType)
            MyBase.New
            ' Stores the request type that will be written as the body's single child.
            Me.ProvideAndRegisterDocumentSetRequest = ProvideAndRegisterDocumentSetRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ProvideAndRegisterDocumentSetbResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply before it reads the RegistryResponse element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The RegistryResponse member is in the ebXML registry rs 3.0 namespace, not the
        ''' referralnet one. A reply element in any other namespace would not match it.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' The same RegistryResponseType is the body of the delete, validate, revoke, mark-read
            ' and invite responses as well.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveDocumentSetRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveDocumentSetRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveDocumentSetRequest1 As String
        
        ''' <summary>
        ''' The request body is one element holding text.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The string becomes the text of a RetrieveDocumentSetRequest element, because Name gives
        ''' the element the class name without the trailing 1.
        ''' </summary>
        Public Sub New(ByVal RetrieveDocumentSetRequest1 As String)
            MyBase.New
            ' Passing Nothing leaves the body member unset.
            Me.RetrieveDocumentSetRequest1 = RetrieveDocumentSetRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveDocumentSetResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveDocumentSet As RetrieveDocumentSet
        
        ''' <summary>
        ''' Lets WCF create the reply and fill RetrieveDocumentSet.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The field and its type are both named RetrieveDocumentSet, and the element carries that
        ''' same name in the referralnet namespace.
        ''' </summary>
        Public Sub New(ByVal RetrieveDocumentSet As RetrieveDocumentSet)
            MyBase.New
            ' Stores the set object that is the body's single element.
            Me.RetrieveDocumentSet = RetrieveDocumentSet
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveDocumentSetMetaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveDocumentSetMetaRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveDocumentSetMetaRequest1 As String
        
        ''' <summary>
        ''' Parameterless form of the metadata request. Its body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveDocumentSetMetaRequest, so the field name can
        ''' differ from it.
        ''' </summary>
        Public Sub New(ByVal RetrieveDocumentSetMetaRequest1 As String)
            MyBase.New
            ' Stores the text that goes into that element.
            Me.RetrieveDocumentSetMetaRequest1 = RetrieveDocumentSetMetaRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveDocumentSetMetaResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveDocumentSet As RetrieveDocumentSet
        
        ''' <summary>
        ''' Lets WCF create the reply. It has the same member shape as RetrieveDocumentSetResponse,
        ''' but it is a separate class.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body is again a RetrieveDocumentSet element, so the metadata reply and the full
        ''' reply share one body type.
        ''' </summary>
        Public Sub New(ByVal RetrieveDocumentSet As RetrieveDocumentSet)
            MyBase.New
            ' Stores the returned set object.
            Me.RetrieveDocumentSet = RetrieveDocumentSet
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DeleteDocumentSetRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public DeleteDocumentRequest As String
        
        ''' <summary>
        ''' Parameterless form of the delete request.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The member has no Name override, so the element is DeleteDocumentRequest, not
        ''' DeleteDocumentSetRequest. Renaming the field would break the match with the service.
        ''' </summary>
        Public Sub New(ByVal DeleteDocumentRequest As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.DeleteDocumentRequest = DeleteDocumentRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DeleteDocumentSetResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply to a delete.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The reply body is a RegistryResponse element in the ebXML rs namespace.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindMemberRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public FindRequestType As FindRequestType
        
        ''' <summary>
        ''' Parameterless form of the member search request.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Both the field and its type are named FindRequestType, and that field name is the body
        ''' element's name.
        ''' </summary>
        Public Sub New(ByVal FindRequestType As FindRequestType)
            MyBase.New
            ' Stores the search criteria object.
            Me.FindRequestType = FindRequestType
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindMemberResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FindMemberResponse", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public FindMemberResponse1 As FindMemberResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name sets the body element to FindMemberResponse, while the field ends in 1.
        ''' </summary>
        Public Sub New(ByVal FindMemberResponse1 As FindMemberResponseType)
            MyBase.New
            ' Stores the FindMemberResponseType read from the reply.
            Me.FindMemberResponse1 = FindMemberResponse1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ValidateMemberRequest", WrapperNamespace:="urn:global-health:referralnet", IsWrapped:=true)>  _
    Partial Public Class ValidateMemberRequest
        
        ''' <summary>
        ''' The request carries no body members. IsWrapped:=true with WrapperName sends only an
        ''' empty ValidateMemberRequest element.
        ''' </summary>
        Public Sub New()
            ' Only runs Object's constructor. There is nothing to set.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ValidateMemberResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the validation reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The validation result comes back as a RegistryResponse element in the ebXML rs
        ''' namespace.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByNameRequest1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public FindRecipientByNameRequest As FindRecipientByNameRequest
        
        ''' <summary>
        ''' The class ends in 1 because it wraps a type named FindRecipientByNameRequest.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body element is named after the field, FindRecipientByNameRequest, in the
        ''' referralnet namespace.
        ''' </summary>
        Public Sub New(ByVal FindRecipientByNameRequest As FindRecipientByNameRequest)
            MyBase.New
            ' Stores the name-search request object.
            Me.FindRecipientByNameRequest = FindRecipientByNameRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByNameResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RecipientResponse As RecipientResponse
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body is a RecipientResponse element, and the UID, email, certificate-email and
        ''' natural searches use the same element.
        ''' </summary>
        Public Sub New(ByVal RecipientResponse As RecipientResponse)
            MyBase.New
            ' Stores the recipient response.
            Me.RecipientResponse = RecipientResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByUIDRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FindRecipientByUIDRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public FindRecipientByUIDRequest1 As String
        
        ''' <summary>
        ''' The UID search request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name FindRecipientByUIDRequest, dropping the field's trailing
        ''' 1.
        ''' </summary>
        Public Sub New(ByVal FindRecipientByUIDRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.FindRecipientByUIDRequest1 = FindRecipientByUIDRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByUIDResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RecipientResponse As RecipientResponse
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Shares the RecipientResponse body with the other recipient searches, so one reader can
        ''' serve all of their results.
        ''' </summary>
        Public Sub New(ByVal RecipientResponse As RecipientResponse)
            MyBase.New
            ' Stores the recipient response.
            Me.RecipientResponse = RecipientResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByEmailRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FindRecipientByEmailRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public FindRecipientByEmailRequest1 As String
        
        ''' <summary>
        ''' The email search request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name FindRecipientByEmailRequest.
        ''' </summary>
        Public Sub New(ByVal FindRecipientByEmailRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.FindRecipientByEmailRequest1 = FindRecipientByEmailRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByEmailResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RecipientResponse As RecipientResponse
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body is a RecipientResponse element in the referralnet namespace.
        ''' </summary>
        Public Sub New(ByVal RecipientResponse As RecipientResponse)
            MyBase.New
            ' Stores the recipient response.
            Me.RecipientResponse = RecipientResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByCertificateEmailRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FindRecipientByCertificateEmailRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public FindRecipientByCertificateEmailRequest1 As String
        
        ''' <summary>
        ''' The certificate-email search request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name FindRecipientByCertificateEmailRequest.
        ''' </summary>
        Public Sub New(ByVal FindRecipientByCertificateEmailRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.FindRecipientByCertificateEmailRequest1 = FindRecipientByCertificateEmailRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientByCertificateEmailResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RecipientResponse As RecipientResponse
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body is a RecipientResponse element, the same as for the email search.
        ''' </summary>
        Public Sub New(ByVal RecipientResponse As RecipientResponse)
            MyBase.New
            ' Stores the recipient response.
            Me.RecipientResponse = RecipientResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RevokeDocumentSetRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RevokeDocumentSetRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RevokeDocumentSetRequest1 As String
        
        ''' <summary>
        ''' The revoke request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RevokeDocumentSetRequest.
        ''' </summary>
        Public Sub New(ByVal RevokeDocumentSetRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.RevokeDocumentSetRequest1 = RevokeDocumentSetRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RevokeDocumentSetResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply to a revoke.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The reply is a RegistryResponse in the ebXML rs namespace, as for delete.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveRecipientPublicKeysRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveRecipientPublicKeysRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveRecipientPublicKeysRequest1 As String
        
        ''' <summary>
        ''' The recipient key request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveRecipientPublicKeysRequest.
        ''' </summary>
        Public Sub New(ByVal RetrieveRecipientPublicKeysRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.RetrieveRecipientPublicKeysRequest1 = RetrieveRecipientPublicKeysRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveRecipientPublicKeysResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveRecipientPublicKeysResponse As RetrieveRecipientPublicKeysResponse
        
        ''' <summary>
        ''' The class ends in 1 because its body type is named RetrieveRecipientPublicKeysResponse.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body element takes the field name, RetrieveRecipientPublicKeysResponse, in the
        ''' referralnet namespace.
        ''' </summary>
        Public Sub New(ByVal RetrieveRecipientPublicKeysResponse As RetrieveRecipientPublicKeysResponse)
            MyBase.New
            ' Stores the returned key response object.
            Me.RetrieveRecipientPublicKeysResponse = RetrieveRecipientPublicKeysResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveMemberPublicKeysRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveMemberPublicKeysRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveMemberPublicKeysRequest1 As String
        
        ''' <summary>
        ''' The member key request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveMemberPublicKeysRequest.
        ''' </summary>
        Public Sub New(ByVal RetrieveMemberPublicKeysRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.RetrieveMemberPublicKeysRequest1 = RetrieveMemberPublicKeysRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveMemberPublicKeysResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveMemberPublicKeysResponse As RetrieveMemberPublicKeysResponse
        
        ''' <summary>
        ''' The class ends in 1 because its body type is RetrieveMemberPublicKeysResponse.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, RetrieveMemberPublicKeysResponse. It is a separate
        ''' type from the recipient key response.
        ''' </summary>
        Public Sub New(ByVal RetrieveMemberPublicKeysResponse As RetrieveMemberPublicKeysResponse)
            MyBase.New
            ' Stores the returned key response object.
            Me.RetrieveMemberPublicKeysResponse = RetrieveMemberPublicKeysResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetReadRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public MarkDocumentSetRead As String
        
        ''' <summary>
        ''' The mark-read request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' There is no Name override, so the element is MarkDocumentSetRead, named after the field,
        ''' not the class.
        ''' </summary>
        Public Sub New(ByVal MarkDocumentSetRead As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.MarkDocumentSetRead = MarkDocumentSetRead
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetReadResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The reply is a RegistryResponse in the ebXML rs namespace.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetReadFailureRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public MarkDocumentSetReadFailure As String
        
        ''' <summary>
        ''' The read-failure request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element is named after the field, MarkDocumentSetReadFailure.
        ''' </summary>
        Public Sub New(ByVal MarkDocumentSetReadFailure As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.MarkDocumentSetReadFailure = MarkDocumentSetReadFailure
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetReadFailureResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The reply is a RegistryResponse in the ebXML rs namespace.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetReadFailureExRequest1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public MarkDocumentSetReadFailureExRequest As MarkDocumentSetReadFailureExRequest
        
        ''' <summary>
        ''' Unlike MarkDocumentSetReadFailureRequest, this body is a structured
        ''' MarkDocumentSetReadFailureExRequest, not a plain string.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, MarkDocumentSetReadFailureExRequest, in the
        ''' referralnet namespace.
        ''' </summary>
        Public Sub New(ByVal MarkDocumentSetReadFailureExRequest As MarkDocumentSetReadFailureExRequest)
            MyBase.New
            ' Stores the structured failure request.
            Me.MarkDocumentSetReadFailureExRequest = MarkDocumentSetReadFailureExRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetReadFailureExResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The reply is a RegistryResponse in the ebXML rs namespace.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetEventRequest1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public MarkDocumentSetEventRequest As MarkDocumentSetEventRequest
        
        ''' <summary>
        ''' The class ends in 1 because its body type is MarkDocumentSetEventRequest.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, MarkDocumentSetEventRequest.
        ''' </summary>
        Public Sub New(ByVal MarkDocumentSetEventRequest As MarkDocumentSetEventRequest)
            MyBase.New
            ' Stores the event request object.
            Me.MarkDocumentSetEventRequest = MarkDocumentSetEventRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MarkDocumentSetEventResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The reply is a RegistryResponse in the ebXML rs namespace.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveDocumentSetEventsRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveDocumentSetEvents As String
        
        ''' <summary>
        ''' The events request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element is named after the field, RetrieveDocumentSetEvents.
        ''' </summary>
        Public Sub New(ByVal RetrieveDocumentSetEvents As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.RetrieveDocumentSetEvents = RetrieveDocumentSetEvents
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveDocumentSetEventsResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveDocumentSetEventsResponse As RetrieveDocumentSetEventsResponse
        
        ''' <summary>
        ''' The class ends in 1 because its body type is RetrieveDocumentSetEventsResponse.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, RetrieveDocumentSetEventsResponse.
        ''' </summary>
        Public Sub New(ByVal RetrieveDocumentSetEventsResponse As RetrieveDocumentSetEventsResponse)
            MyBase.New
            ' Stores the returned events object.
            Me.RetrieveDocumentSetEventsResponse = RetrieveDocumentSetEventsResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveTemplateArchiveRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveTemplateArchiveRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveTemplateArchiveRequest1 As String
        
        ''' <summary>
        ''' The template archive request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveTemplateArchiveRequest.
        ''' </summary>
        Public Sub New(ByVal RetrieveTemplateArchiveRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.RetrieveTemplateArchiveRequest1 = RetrieveTemplateArchiveRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveTemplateArchiveResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveTemplateArchiveResponse", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveTemplateArchiveResponse1 As RetrieveTemplateArchiveResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveTemplateArchiveResponse. Its type is the
        ''' Type-suffixed RetrieveTemplateArchiveResponseType.
        ''' </summary>
        Public Sub New(ByVal RetrieveTemplateArchiveResponse1 As RetrieveTemplateArchiveResponseType)
            MyBase.New
            ' Stores the archive response object.
            Me.RetrieveTemplateArchiveResponse1 = RetrieveTemplateArchiveResponse1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveRecipientTemplatesRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveRecipientTemplatesRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveRecipientTemplatesRequest1 As String
        
        ''' <summary>
        ''' The recipient templates request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveRecipientTemplatesRequest.
        ''' </summary>
        Public Sub New(ByVal RetrieveRecipientTemplatesRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.RetrieveRecipientTemplatesRequest1 = RetrieveRecipientTemplatesRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveRecipientTemplatesResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveRecipientTemplatesResponse", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveRecipientTemplatesResponse1 As RetrieveRecipientTemplatesResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveRecipientTemplatesResponse, with the value typed
        ''' as RetrieveRecipientTemplatesResponseType.
        ''' </summary>
        Public Sub New(ByVal RetrieveRecipientTemplatesResponse1 As RetrieveRecipientTemplatesResponseType)
            MyBase.New
            ' Stores the templates response object.
            Me.RetrieveRecipientTemplatesResponse1 = RetrieveRecipientTemplatesResponse1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveTransformsRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveTransformsRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveTransformsRequest1 As String
        
        ''' <summary>
        ''' The transforms request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveTransformsRequest.
        ''' </summary>
        Public Sub New(ByVal RetrieveTransformsRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.RetrieveTransformsRequest1 = RetrieveTransformsRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveTransformsResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RetrieveTransformsResponse", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveTransformsResponse1 As RetrieveTransformsResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name RetrieveTransformsResponse, with the value typed as
        ''' RetrieveTransformsResponseType.
        ''' </summary>
        Public Sub New(ByVal RetrieveTransformsResponse1 As RetrieveTransformsResponseType)
            MyBase.New
            ' Stores the transforms response object.
            Me.RetrieveTransformsResponse1 = RetrieveTransformsResponse1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TransformDocumentSetRequest1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public TransformDocumentSetRequest As TransformDocumentSetRequest
        
        ''' <summary>
        ''' The class ends in 1 because its body type is TransformDocumentSetRequest.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, TransformDocumentSetRequest.
        ''' </summary>
        Public Sub New(ByVal TransformDocumentSetRequest As TransformDocumentSetRequest)
            MyBase.New
            ' Stores the transform request object.
            Me.TransformDocumentSetRequest = TransformDocumentSetRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TransformDocumentSetResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public TransformDocumentSetResponse As TransformDocumentSetResponse
        
        ''' <summary>
        ''' Both the request and the response classes end in 1, because their body types carry the
        ''' unsuffixed names.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, TransformDocumentSetResponse.
        ''' </summary>
        Public Sub New(ByVal TransformDocumentSetResponse As TransformDocumentSetResponse)
            MyBase.New
            ' Stores the transform result object.
            Me.TransformDocumentSetResponse = TransformDocumentSetResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="RetrieveClassificationsRequest", WrapperNamespace:="urn:global-health:referralnet", IsWrapped:=true)>  _
    Partial Public Class RetrieveClassificationsRequest
        
        ''' <summary>
        ''' The request carries no body members. IsWrapped:=true sends only an empty
        ''' RetrieveClassificationsRequest element.
        ''' </summary>
        Public Sub New()
            ' Only runs Object's constructor.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class RetrieveClassificationsResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RetrieveClassificationsResponse As RetrieveClassificationsResponse
        
        ''' <summary>
        ''' The class ends in 1 because its body type is RetrieveClassificationsResponse.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, RetrieveClassificationsResponse, in the referralnet
        ''' namespace.
        ''' </summary>
        Public Sub New(ByVal RetrieveClassificationsResponse As RetrieveClassificationsResponse)
            MyBase.New
            ' Stores the classifications object.
            Me.RetrieveClassificationsResponse = RetrieveClassificationsResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientNaturalRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FindRecipientNaturalRequest", [Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public FindRecipientNaturalRequest1 As String
        
        ''' <summary>
        ''' The natural search request's body is a single string element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Name gives the element the name FindRecipientNaturalRequest.
        ''' </summary>
        Public Sub New(ByVal FindRecipientNaturalRequest1 As String)
            MyBase.New
            ' Stores the text sent in that element.
            Me.FindRecipientNaturalRequest1 = FindRecipientNaturalRequest1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class FindRecipientNaturalResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public RecipientResponse As RecipientResponse
        
        ''' <summary>
        ''' Lets WCF create the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body is a RecipientResponse element, the same as for the other recipient searches.
        ''' </summary>
        Public Sub New(ByVal RecipientResponse As RecipientResponse)
            MyBase.New
            ' Stores the recipient response.
            Me.RecipientResponse = RecipientResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InviteRequest1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:global-health:referralnet", Order:=0)>  _
        Public InviteRequest As InviteRequest
        
        ''' <summary>
        ''' The class ends in 1 because its body type is InviteRequest.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element takes the field name, InviteRequest, in the referralnet namespace.
        ''' </summary>
        Public Sub New(ByVal InviteRequest As InviteRequest)
            MyBase.New
            ' Stores the invite request object.
            Me.InviteRequest = InviteRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InviteResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0", Order:=0)>  _
        Public RegistryResponse As RegistryResponseType
        
        ''' <summary>
        ''' Lets WCF create the reply to an invite.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The reply is a RegistryResponse in the ebXML rs namespace.
        ''' </summary>
        Public Sub New(ByVal RegistryResponse As RegistryResponseType)
            MyBase.New
            ' Stores the registry response.
            Me.RegistryResponse = RegistryResponse
        End Sub
    End Class
End Namespace
