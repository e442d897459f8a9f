' Wraps a SOAP client for a referral messaging service: it keeps login credentials and a
' signing-certificate thumbprint, sends document packages, looks up recipients and fetches
' recipient public keys. Sending builds an ebXML-style submission. A package object comes first;
' each document then adds an extrinsic object and an association that links it back to the
' package, and its payload bytes go into a parallel list matched by id. A document marked for
' encryption has its bytes signed with a certificate from the current user's store and encrypted
' to a certificate fetched from the service. Each method that calls the service creates a fresh
' client on the same endpoint name and swaps in CustomCredentials before setting user name and
' password.
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports System.ServiceModel.Description

Public Class RNBase

    ''' <summary>
    ''' These are Shared, so the values from the most recently constructed instance apply to every
    ''' instance. Search and fetchRecipientCert log in with them, while sendMessage uses the
    ''' credentials passed to it.
    ''' </summary>
    Private Shared REFERRALNET_USER_ID As String
    Private Shared REFERRALNET_USER_PASSWORD As String
    Private Shared CERTIFICATE_THUMBPRINT As String

    ''' <summary>
    ''' Replaced by a new DataSet at the start of each Search call.
    ''' </summary>
    Private _RNAddresses As DataSet '' Holds results when search is done. Contents are the resulting RNAddresses
    ''' <summary>
    ''' Fixed identifiers written into every submission. The package id also serves as the source of
    ''' each document association, so both stay in step through FIXED_PACKAGE_ID.
    ''' </summary>
    Private Shared FIXED_OBJECT_TYPE_ID As String = "urn:uuid:7edca82f-054d-47f2-a032-9b2a5b5186c1"
    Private Shared FIXED_ASSOCIATION_OBJECT_TYPE As String = "urn:oasis:names:tc:ebxml-regrep:ObjectType:RegistryObject:Association"
    Private Shared FIXED_ASSOCIATION_TYPE As String = "urn:oasis:names:tc:ebxml-regrep:AssociationType:HasMember"
    Private Shared FIXED_PACKAGE_ID As String = "SubmissionSet01"
    Private Shared FIXED_PACKAGE_OBJECT_TYPE As String = "urn:oasis:names:tc:ebxml-regrep:ObjectType:RegistryObject:RegistryPackage"
    Private Shared FIXED_PACKAGE_CLASSIFICATION_NODE As String = "urn:uuid:a54d6aa5-d40d-43f9-88c5-b4633d873bdd"
    Private Shared FIXED_PACKAGE_TYPE_CLASSIFIED_OBJECT As String = "SubmissionSet"
    Private Shared FIXED_ASSOCIATION_SLOT_NAME As String = "SubmissionSetStatus"
    Private Shared FIXED_ASSOCIATION_SLOT_VALUE As String = "Original"
    Private Shared RESERVED_RECIPIENT_SLOT As String = "urn:refnet:recipient"
    Private Shared RESERVED_SENDING_APPLICATION_SLOT As String = "urn:refnet:sending_application"
    Private Shared DEFAULT_CLASSIFICATION As String = "urn:refnet:secure-message"
    ''' <summary>
    ''' Endpoint configuration name passed to every client built in this class; it must match an
    ''' endpoint in the application configuration.
    ''' </summary>
    Private Shared CURRENT_PORT As String = "Referral_Port_Soap12"
    ''' <summary>
    ''' Stores the arguments in shared fields and replaces the process-wide ServicePointManager
    ''' validation callback, which affects every HTTPS connection made through it.
    ''' </summary>
    Public Sub New(ByVal ReferralNetID As String, ByVal ReferralNetPassword As String, ByVal CertificateThumbprint As String)
        REFERRALNET_USER_ID = ReferralNetID
        REFERRALNET_USER_PASSWORD = ReferralNetPassword
        CERTIFICATE_THUMBPRINT = CertificateThumbprint

        '' Validate server certificates
        System.Net.ServicePointManager.ServerCertificateValidationCallback =
            New System.Net.Security.RemoteCertificateValidationCallback(AddressOf TrustAllCertificateCallback)
    End Sub

    ''' <summary>
    ''' Send a message to the destination UserID. List of Document wrappers contains documents
    ''' </summary>
    ''' <param name="ToUserId">Id of the recipient</param>
    ''' <param name="classification">One of the pre-defined classifications</param>
    ''' <param name="documentBucket">A collection of documents representing attachments. The first in the collection is always the primary document</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function sendMessage(ByVal ReferralNetUsername As String,
                                    ByVal ReferralNetPassword As String, ByVal ToUserId As String,
                                    ByVal classification As String, ByVal documentBucket As List(Of DocumentWrapper)) As String

        ' Adds the address prefix when it is missing, testing case-insensitively: "abc" becomes
        ' "urn:refnet:abc", while "URN:REFNET:abc" is left as is.
        If Not ToUserId.ToLower.StartsWith("urn:refnet:") Then ToUserId = "urn:refnet:" & ToUserId

        Dim port As New ReferralNetWS.Referral_PortTypeClient(CURRENT_PORT)

        ' The default ClientCredentials behavior is removed before CustomCredentials is added, so
        ' only one credentials behavior sits on the endpoint.
        port.ChannelFactory.Endpoint.Behaviors.Remove(Of ClientCredentials)()
        port.ChannelFactory.Endpoint.Behaviors.Add(New CustomCredentials)

        port.ClientCredentials.UserName.UserName = ReferralNetUsername
        port.ClientCredentials.UserName.Password = ReferralNetPassword

        Try
            Dim request As New ReferralNetWS.ProvideAndRegisterDocumentSetRequestType

            request.SubmitObjectsRequest = New ReferralNetWS.SubmitObjectsRequest

            With request.SubmitObjectsRequest
                ' A fresh GUID per call gives each submission its own request id.
                .id = Guid.NewGuid().ToString()
            End With

            '' Add reserved slots
            Dim reservedSlotRecipient As ReferralNetWS.SlotType1 = createSlot(RESERVED_RECIPIENT_SLOT, New String() {ToUserId})
            ' Recipient and sending application travel as request-level slots, not on the package.
            Dim reservedSlotSendingApp As ReferralNetWS.SlotType1 = createSlot(RESERVED_SENDING_APPLICATION_SLOT, New String() {"myPractice"})
            request.SubmitObjectsRequest.RequestSlotList = New ReferralNetWS.SlotType1() {reservedSlotRecipient, reservedSlotSendingApp}

            Dim IdentifiableBucket As New ArrayList
            Dim documentList As New ArrayList
            '' Add package here.
            Dim package As New ReferralNetWS.RegistryPackageType
            package.objectType = FIXED_PACKAGE_OBJECT_TYPE
            package.id = FIXED_PACKAGE_ID
            ' An array bound of 1 gives two elements; only element 0 is filled.
            package.Classification = New ReferralNetWS.ClassificationType(1) {}
            package.Classification(0) = New ReferralNetWS.ClassificationType
            package.Classification(0).classifiedObject = FIXED_PACKAGE_TYPE_CLASSIFIED_OBJECT
            package.Classification(0).classificationNode = FIXED_PACKAGE_CLASSIFICATION_NODE

            ' A null classification falls back to the secure-message default; an empty string is
            ' kept as given.
            If Not IsNothing(classification) Then
                package.Classification(0).nodeRepresentation = classification
            Else
                package.Classification(0).nodeRepresentation = DEFAULT_CLASSIFICATION
            End If

            ' The package goes into the registry list first, ahead of the document and association
            ' entries added below.
            IdentifiableBucket.Add(package)
            Dim recipientCert As X509Certificate2 = Nothing
            Dim signingCert As X509Certificate2 = Nothing

            ' The condition is always true, so both certificates are fetched for every send,
            ' whether or not any document is encrypted. A missing one stops the send before any
            ' document is processed.
            If 1 Then
                recipientCert = fetchRecipientCert(ToUserId)
                If IsNothing(recipientCert) Then
                    Throw New Exception("Failed to obtain recipient public key: Please check the Recipient Address")
                End If

                ' keyType 0 selects lookup by the thumbprint given to the constructor.
                signingCert = GetSignerCert(0, CERTIFICATE_THUMBPRINT)
                If IsNothing(signingCert) Then
                    Throw New Exception("Signing Certificate not found. Certificate is either not installed (See Options > Certificates) or your certificate has expired")
                End If
            End If
            '' Add documents here.
            For Each oneDocument As DocumentWrapper In documentBucket
                ' Each document gets a new "ID_"+GUID id, shared by its metadata object, its
                ' association target and its payload entry. The certificates are passed for every
                ' document but are used only when getEncrypt is true.
                addExtrinsicObjectToPackage("ID_" & Guid.NewGuid().ToString(), oneDocument.getName,
                    oneDocument.getMimeType, oneDocument.getEncrypt, oneDocument.getClassification, oneDocument.getDocumentPayload,
                    Nothing, IdentifiableBucket, documentList, signingCert, recipientCert)
            Next

            ' ToArray with a type builds strongly typed arrays for the request; an element not of
            ' that type makes the conversion throw.
            request.SubmitObjectsRequest.RegistryObjectList = IdentifiableBucket.ToArray(GetType(ReferralNetWS.IdentifiableType))
            request.Document = documentList.ToArray(GetType(ReferralNetWS.ProvideAndRegisterDocumentSetRequestTypeDocument))
            Dim results As ReferralNetWS.RegistryResponseType = Nothing

            Try
                ' Exceptions from the call reach the outer Catch, leaving results unset.
                results = port.ProvideAndRegisterDocumentSetb(request)

            Finally

            End Try

            If Not IsNothing(results) Then
                ' Only the exact status "Success" returns the request id; any other status returns
                ' Nothing, and so does a null response.
                If results.status.Equals("Success") Then
                    Return results.requestId
                Else
                    Dim i As Integer
                    While i < results.RegistryErrorList.RegistryError.Length
                        Dim regError As ReferralNetWS.RegistryError = results.RegistryErrorList.RegistryError(i)
                        i += 1
                    End While
                    Return Nothing
                End If
            End If
        Catch e As Exception
            ' Rethrows with the message only, so the original exception type and stack trace do
            ' not reach the caller. This also covers the two certificate errors thrown above.
            Throw New Exception(e.Message)
        End Try


        Return Nothing

        End Function

    ''' <summary>
    ''' Builds a named slot whose value list is the given array; it is used for both request-level
    ''' and association slots.
    ''' </summary>
    Private Function createSlot(ByVal name As String, ByVal values As String()) As ReferralNetWS.SlotType1

        Dim slot1 As New ReferralNetWS.SlotType1
        slot1.name = name
        slot1.ValueList = New ReferralNetWS.ValueListType
        slot1.ValueList.Value = values
        Return slot1
    End Function


    ''' <summary>
    ''' Appends one document to the request under construction. The metadata object and its
    ''' association go to identifiableTypes and the payload bytes go to documents, all linked by id.
    ''' </summary>
    Private Sub addExtrinsicObjectToPackage(ByVal id As String, ByVal name As String,
                                            ByVal mimeType As String, ByVal encrypt As Boolean,
                                            ByVal classification As String, ByVal payLoad As Byte(),
                                            ByVal slots As ReferralNetWS.SlotType1(), ByVal identifiableTypes As ArrayList, ByVal documents As ArrayList, ByVal signingCert As X509Certificate2, ByVal recipientCert As X509Certificate2)

        Dim doc As New ReferralNetWS.ExtrinsicObjectType
        doc.id = id
        doc.mimeType = mimeType
        doc.objectType = FIXED_OBJECT_TYPE_ID
        ' isOpaque records whether the payload below gets encrypted.
        doc.isOpaque = encrypt


        '' Set Name
        If Not IsNothing(name) Then
            Dim nameType As New ReferralNetWS.InternationalStringType
            ' A two-element array, of which only the first localized string is set.
            Dim localStrTypes(1) As ReferralNetWS.LocalizedStringType
            localStrTypes(0) = New ReferralNetWS.LocalizedStringType


            localStrTypes(0).value = name
            nameType.LocalizedString = localStrTypes
            doc.Name = nameType
        End If

        '' Add classification
        If Not IsNothing(classification) Then
            doc.Classification = New ReferralNetWS.ClassificationType(1) {}
            doc.Classification(0) = New ReferralNetWS.ClassificationType
            ' The classification points back at this document through its id.
            doc.Classification(0).classifiedObject = id
            doc.Classification(0).nodeRepresentation = classification
        End If

        '' Addd slots
        If Not IsNothing(slots) Then
            doc.Slot = slots
        End If

        '' Add association for document and submission set. Every doc needs an association object.
        Dim assocTypeEO As New ReferralNetWS.AssociationType1
        assocTypeEO.objectType = FIXED_ASSOCIATION_OBJECT_TYPE
        ' The source is the fixed package id and the target is this document's id, which ties the
        ' document to the package built in sendMessage.
        assocTypeEO.sourceObject = FIXED_PACKAGE_ID
        assocTypeEO.targetObject = id
        assocTypeEO.id = "ID_" & Guid.NewGuid().ToString()
        assocTypeEO.associationType = FIXED_ASSOCIATION_TYPE
        assocTypeEO.Slot = New ReferralNetWS.SlotType1() {createSlot(FIXED_ASSOCIATION_SLOT_NAME, New String() {FIXED_ASSOCIATION_SLOT_VALUE})}

        If encrypt Then
            ' Signs first, then encrypts the signed bytes for the recipient, so the recipient
            ' decrypts and then verifies. Unencrypted payloads go out unchanged.
            payLoad = RNCommon.EncryptMsg(RNCommon.SignMsg(payLoad, signingCert), recipientCert)
        End If

        Dim xrd As New ReferralNetWS.ProvideAndRegisterDocumentSetRequestTypeDocument
        ' Uses the same id as the metadata object, which is how getActualPayload finds these
        ' bytes.
        xrd.id = id
        xrd.Value = payLoad

        identifiableTypes.Add(doc)
        identifiableTypes.Add(assocTypeEO)
        documents.Add(xrd)

    End Sub

    ''' <summary>
    ''' Looks up a certificate by thumbprint in the current user's personal store; any keyType other
    ''' than 0 leaves the collection empty and returns Nothing.
    ''' </summary>
    Private Shared Function GetSignerCert(keyType As Integer, CertThumbprint As String) As X509Certificate2
        Dim signCertCollection As X509Certificate2Collection = Nothing
        'Will eventually support more than one store.  0 in InstalledCollection is the default.
        Dim myStore As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        myStore.Open(OpenFlags.ReadOnly)
        ' keyType 0 is normal "Use the Installed" cert
        If keyType = 0 Then
            ' keyType 1 would be use a specific one.  These are specified by a thumbprint
            signCertCollection = myStore.Certificates.Find(X509FindType.FindByThumbprint, CertThumbprint, True)
        End If
        Try

            ' Find is called with validOnly True, so only certificates that pass validation come
            ' back. An expired or untrusted match gives an empty collection and Nothing here;
            ' otherwise the first match is returned.
            If IsNothing(signCertCollection) OrElse signCertCollection.Count = 0 Then
                Return Nothing
            End If
            Return signCertCollection(0)

        Finally
            ' Closing in Finally runs on both return paths.
            myStore.Close()
        End Try

    End Function

    ''' <summary>
    ''' Despite its name, accepts a server certificate only when there are no SSL policy errors.
    ''' </summary>
    Public Shared Function TrustAllCertificateCallback(ByVal sender As Object, ByVal cert As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal errors As System.Net.Security.SslPolicyErrors) As Boolean
        Return errors = System.Net.Security.SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Carry out search and return results to the parent
    ''' </summary>
    ''' <remarks></remarks>
    Friend Function Search(ByVal SearchTerm As String) As DataTable
        ' Resets the cached result set, so a failed search leaves it as an empty DataSet.
        _RNAddresses = New DataSet
        Dim port As New ReferralNetWS.Referral_PortTypeClient(CURRENT_PORT)

        port.ChannelFactory.Endpoint.Behaviors.Remove(Of ClientCredentials)()
        port.ChannelFactory.Endpoint.Behaviors.Add(New CustomCredentials)

        port.ClientCredentials.UserName.UserName = REFERRALNET_USER_ID
        port.ClientCredentials.UserName.Password = REFERRALNET_USER_PASSWORD

        Try

            Dim resp As ReferralNetWS.RecipientResponse = port.FindRecipientNatural(SearchTerm)
            ' On Success, a null recipient list means no matches and returns Nothing. Otherwise
            ' the recipients are converted to a DataSet and its first table is returned.
            If resp.RegistryResponse.status.Equals("Success") Then

                If IsNothing(resp.Recipient) Then
                    Return Nothing
                End If

                _RNAddresses = (New CollectionToDataSet(resp.Recipient)).CreateDataSet
                Return _RNAddresses.Tables(0)
            Else
                Dim regerr As ReferralNetWS.RegistryError
                For Each regerr In resp.RegistryResponse.RegistryErrorList.RegistryError
                    ' Err.Raise throws at the first error, so only that error's codeContext
                    ' reaches the caller, under error number 42.
                    Err.Raise(42, "ReferralNet Search", regerr.codeContext)
                Next
            End If

            Return Nothing
        Catch ex As Exception
            ' Throw ex rethrows the same object but restarts its stack trace here.
            Throw ex
        End Try
        Return Nothing
    End Function

    Private Sub sendMessgaeToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim documentBucket As New List(Of DocumentWrapper)
        ' Builds a one-item bucket whose first entry is the primary document: unencrypted XML
        ' classified as the message body.
        Dim primaryDocument As New DocumentWrapper("text/xml", "sample.xml", False, "urn:refnet:body", System.Text.UTF8Encoding.UTF8.GetBytes("<hello></hello>"))
        documentBucket.Add(primaryDocument)


    End Sub

    ''' <summary>
    ''' Requests the list of document sets with empty credentials; Filter is set only when the
    ''' selection string equals one of the five filter names.
    ''' </summary>
    Private Sub button1_Click(sender As Object, e As EventArgs)
        Dim port As New ReferralNetWS.Referral_PortTypeClient(CURRENT_PORT)


        port.ChannelFactory.Endpoint.Behaviors.Remove(Of ClientCredentials)()
        port.ChannelFactory.Endpoint.Behaviors.Add(New CustomCredentials)

        port.ClientCredentials.UserName.UserName = ""
        port.ClientCredentials.UserName.Password = ""


        Dim listRequest As New ReferralNetWS.ListDocumentSetsRequest

        Dim listRadioSelected As String = ""

        If listRadioSelected.Equals("ALL") Then
            listRequest.Filter = ReferralNetWS.FilterType.ALL
            listRequest.uid = ""
        ElseIf listRadioSelected.Equals("AFTER") Then
            listRequest.Filter = ReferralNetWS.FilterType.AFTER
        ElseIf listRadioSelected.Equals("BEFORE") Then
            listRequest.Filter = ReferralNetWS.FilterType.BEFORE
        ElseIf listRadioSelected.Equals("EQUAL") Then
            listRequest.Filter = ReferralNetWS.FilterType.EQUAL
        ElseIf listRadioSelected.Equals("FROM") Then
            listRequest.Filter = ReferralNetWS.FilterType.FROM
        End If


        Try

            Dim response As ReferralNetWS.DocumentSetsResponseType = port.ListDocumentSets(listRequest)

            If response.RegistryResponse.status.Equals("Success") Then
                If Not IsNothing(response.DocumentSet) Then
                    '' Proceed do the deed
                    For Each singleDocSet As ReferralNetWS.DocumentSetsResponseTypeDocumentSet In response.DocumentSet

                    Next
                End If
            Else
                For Each singleError As ReferralNetWS.RegistryError In response.RegistryResponse.RegistryErrorList.RegistryError
                Next
            End If
        Catch exc As Exception
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' A linear search of the request's payload list for the entry whose id matches a metadata
    ''' object's id, compared case-sensitively; returns Nothing when none matches.
    ''' </summary>
    Private Function getActualPayload(ByVal documentId As String, ByRef package As ReferralNetWS.ProvideAndRegisterDocumentSetRequestType) As ReferralNetWS.ProvideAndRegisterDocumentSetRequestTypeDocument
        For Each typeDocument As ReferralNetWS.ProvideAndRegisterDocumentSetRequestTypeDocument In package.Document
            If typeDocument.id.Equals(documentId) Then
                Return typeDocument
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Despite the handler name, this calls DeleteDocumentSet on the selected package id;
    ''' exceptions are caught here and go no further.
    ''' </summary>
    Private Sub retrieveDocumentSetToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim SelectedPackageID As String = ""

        Dim port As New ReferralNetWS.Referral_PortTypeClient(CURRENT_PORT)

        port.ChannelFactory.Endpoint.Behaviors.Remove(Of ClientCredentials)()
        port.ChannelFactory.Endpoint.Behaviors.Add(New CustomCredentials)

        port.ClientCredentials.UserName.UserName = ""
        port.ClientCredentials.UserName.Password = ""

        Try
            Dim response As ReferralNetWS.RegistryResponseType = port.DeleteDocumentSet(SelectedPackageID)

            If Not response.status.Equals("Success") Then
                For Each singleError As ReferralNetWS.RegistryError In response.RegistryErrorList.RegistryError
                Next
            End If
        Catch exc As Exception
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Marks a document set as read on the service; exceptions are caught here and go no further.
    ''' </summary>
    Private Sub markAsReadToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim SelectedPackageID As String = ""
        Dim port As New ReferralNetWS.Referral_PortTypeClient(CURRENT_PORT)

        port.ChannelFactory.Endpoint.Behaviors.Remove(Of ClientCredentials)()
        port.ChannelFactory.Endpoint.Behaviors.Add(New CustomCredentials)

        port.ClientCredentials.UserName.UserName = ""
        port.ClientCredentials.UserName.Password = ""

        Try
            Dim response As ReferralNetWS.RegistryResponseType = port.MarkDocumentSetRead(SelectedPackageID)

            If Not response.status.Equals("Success") Then
                For Each singleError As ReferralNetWS.RegistryError In response.RegistryErrorList.RegistryError
                Next
            End If
        Catch exc As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Reads a whole file into memory. A missing file, a read error or a length beyond Integer
    ''' range (where CInt throws) all return Nothing, and an empty file returns an empty array.
    ''' </summary>
    Public Shared Function readByteArrayFromFile(ByVal fileName As String) As Byte()
        Dim buffer As Byte() = Nothing
        Try
            Dim fs As New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Try
                Dim br As New System.IO.BinaryReader(fs)
                Dim numBytes As Long = (New System.IO.FileInfo(fileName)).Length
                buffer = br.ReadBytes(CInt(numBytes))
            Finally
                ' Closing in Finally also runs when the length lookup or ReadBytes throws.
                fs.Close()
            End Try
        Catch exp As Exception
        End Try
        Return buffer
    End Function

    ''' <summary>
    ''' Queries the service version with empty credentials.
    ''' </summary>
    Private Sub button2_Click(sender As Object, e As EventArgs)
        Dim port As New ReferralNetWS.Referral_PortTypeClient(CURRENT_PORT)

        port.ChannelFactory.Endpoint.Behaviors.Remove(Of ClientCredentials)()
        port.ChannelFactory.Endpoint.Behaviors.Add(New CustomCredentials)

        port.ClientCredentials.UserName.UserName = ""
        port.ClientCredentials.UserName.Password = ""

        Try
            Dim responseVersion As ReferralNetWS.RetrieveVersionResponseType = port.RetrieveVersion()

            If Not responseVersion.RegistryResponse.status.Equals("Success") Then
                For Each singleError As ReferralNetWS.RegistryError In responseVersion.RegistryResponse.RegistryErrorList.RegistryError
                Next
            End If

        Catch exc As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Fetches the recipient's certificates from the service and returns the first one flagged for
    ''' key encipherment. A non-success status, no such certificate or any exception all return
    ''' Nothing, which sendMessage turns into an error.
    ''' </summary>
    Private Function fetchRecipientCert(ByVal recipientId As String) As System.Security.Cryptography.X509Certificates.X509Certificate2

        Dim port As New ReferralNetWS.Referral_PortTypeClient(CURRENT_PORT)

        port.ChannelFactory.Endpoint.Behaviors.Remove(Of ClientCredentials)()
        port.ChannelFactory.Endpoint.Behaviors.Add(New CustomCredentials)

        port.ClientCredentials.UserName.UserName = REFERRALNET_USER_ID
        port.ClientCredentials.UserName.Password = REFERRALNET_USER_PASSWORD

        Dim x509SelectedRecipientCert As System.Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        Try
            Dim recipientPublicKeyResponse As ReferralNetWS.RetrieveRecipientPublicKeysResponse = port.RetrieveRecipientPublicKeys(recipientId)
            If recipientPublicKeyResponse.RegistryResponse.status.Equals("Success") Then

                '' Extract certificate

                For Each certResp As ReferralNetWS.RetrieveRecipientPublicKeysResponseCertificate In recipientPublicKeyResponse.Certificate
                    If certResp.keyEncipherment Then
                        '' Remeber that key is always the first option
                        x509SelectedRecipientCert = New System.Security.Cryptography.X509Certificates.X509Certificate2(certResp.Value)
                        Exit For
                    End If
                Next
            Else
                For Each singleError As ReferralNetWS.RegistryError In recipientPublicKeyResponse.RegistryResponse.RegistryErrorList.RegistryError
                Next
            End If
        Catch exc As Exception
        Finally

        End Try

        Return x509SelectedRecipientCert
    End Function

End Class

''' <summary>
''' An exception type that carries only a message.
''' </summary>
Public Class rnSearchException
    Inherits Exception

    Public Sub New(ByVal Errmsg As String)
        MyBase.New(Errmsg)
    End Sub

End Class
