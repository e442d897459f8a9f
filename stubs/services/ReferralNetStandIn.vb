' Stand-in for the ReferralNet service (SOAP 1.2, contract ReferralNetWS.Referral_PortType). It
' answers FindRecipientNatural, RetrieveRecipientPublicKeys and ProvideAndRegisterDocumentSet-b from
' its own recipient directory (referralnet-recipients.xml) and the certificates that
' make-certs.sh made in its data folder, and keeps the documents it receives there. Messages are
' read and written with the library's own ReferralNetWS types.
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization
Imports LORRORIA.ReferralNetWS

Public Module ReferralNetStandIn

    Private ReadOnly Directory As XDocument = ReadData("referralnet-recipients.xml")
    Private ReadOnly Soap12 As XNamespace = "http://www.w3.org/2003/05/soap-envelope"
    Private Const ReferralNet As String = "urn:global-health:referralnet"
    Private Const Rs As String = "urn:oasis:names:tc:ebxml-regrep:xsd:rs:3.0"
    Private Const Success As String = "Success"
    Private Const Failure As String = "urn:oasis:names:tc:ebxml-regrep:ResponseStatusType:Failure"

    Public Sub Handle(context As HttpListenerContext)
        Dim part As XElement = XDocument.Load(context.Request.InputStream).Root.Element(Soap12 + "Body").Elements().First()
        Dim answer As Object
        Dim name As String
        Select Case part.Name.LocalName
            Case "FindRecipientNaturalRequest"
                answer = FindRecipients(part.Value) : name = "RecipientResponse"
            Case "RetrieveRecipientPublicKeysRequest"
                answer = PublicKeys(part.Value) : name = "RetrieveRecipientPublicKeysResponse"
            Case "ProvideAndRegisterDocumentSetRequest"
                answer = Register(Read(Of ProvideAndRegisterDocumentSetRequestType)(part)) : name = "RegistryResponse"
            Case Else
                answer = Response(Failure, Nothing, "Operation not supported: " & part.Name.LocalName) : name = "RegistryResponse"
        End Select
        ' The reply's part is in the namespace the caller wrote its own part in.
        Dim serializer As New XmlSerializer(answer.GetType(), New XmlRootAttribute(name) With {.Namespace = If(part.Name.NamespaceName = "", "", If(name = "RegistryResponse", Rs, ReferralNet))})
        Dim body As New IO.StringWriter
        serializer.Serialize(body, answer)
        Dim envelope As New XElement(Soap12 + "Envelope", New XElement(Soap12 + "Body", XElement.Parse(body.ToString())))
        Reply(context, "application/soap+xml; charset=utf-8", Text.Encoding.UTF8.GetBytes(envelope.ToString(SaveOptions.DisableFormatting)))
    End Sub

    Private Function Read(Of T)(part As XElement) As T
        Return CType(New XmlSerializer(GetType(T), New XmlRootAttribute(part.Name.LocalName) With {.Namespace = part.Name.NamespaceName}).Deserialize(part.CreateReader()), T)
    End Function

    Private Function Response(status As String, requestId As String, ParamArray errors As String()) As RegistryResponseType
        Dim result As New RegistryResponseType With {.status = status, .requestId = requestId}
        If errors.Length > 0 Then
            result.RegistryErrorList = New RegistryErrorList With {.highestSeverity = "urn:oasis:names:tc:ebxml-regrep:ErrorSeverityType:Error",
                .RegistryError = errors.Select(Function(e) New RegistryError With {.codeContext = e, .errorCode = "InvalidRequest", .severity = "urn:oasis:names:tc:ebxml-regrep:ErrorSeverityType:Error"}).ToArray()}
        End If
        Return result
    End Function

    Private Function FindRecipient(id As String) As XElement
        Return Directory.Root.Elements("recipient").FirstOrDefault(Function(r) String.Equals(r.@id, id, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>Recipients that each word of the term is found in (name, organisation, specialty, suburb).</summary>
    Private Function FindRecipients(term As String) As RecipientResponse
        Dim words As String() = term.Split(New Char() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
        Dim found = Directory.Root.Elements("recipient").Where(Function(r) words.Length > 0 AndAlso words.All(Function(w)
            Return {r.@firstName, r.@lastName, r.@organisation, r.@specialty, r.@suburb}.Any(Function(f) f.IndexOf(w, StringComparison.OrdinalIgnoreCase) >= 0)
        End Function)).Select(Function(r) New RecipientType With {
            .id = r.@id, .Title = r.@title, .firstName = r.@firstName, .lastName = r.@lastName, .Organisation = r.@organisation,
            .EmailAddress = r.@email, .Specialty = r.@specialty, .DisplayName = String.Format("{0} {1} {2}", r.@title, r.@firstName, r.@lastName),
            .Address = New PostalAddressType With {.city = r.@suburb}, .Network = "ReferralNet", .Status = StatusType.NORMAL}).ToArray()
        Return New RecipientResponse With {.RegistryResponse = Response(Success, Nothing), .Recipient = If(found.Length = 0, Nothing, found)}
    End Function

    Private Function PublicKeys(recipientId As String) As RetrieveRecipientPublicKeysResponse
        Dim recipient As XElement = FindRecipient(recipientId)
        If recipient Is Nothing Then Return New RetrieveRecipientPublicKeysResponse With {.RegistryResponse = Response(Failure, Nothing, "Unknown recipient " & recipientId)}
        Dim certificates As New List(Of RetrieveRecipientPublicKeysResponseCertificate)
        For Each file As String In recipient.@certificates.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim cert As New X509Certificate2(IO.Path.Combine(DataFolder("certs"), file & ".cer"))
            Dim usage = cert.Extensions.OfType(Of X509KeyUsageExtension)().Select(Function(u) u.KeyUsages).FirstOrDefault()
            certificates.Add(New RetrieveRecipientPublicKeysResponseCertificate With {.issuer = cert.Issuer, .Value = cert.RawData,
                .keyEncipherment = usage.HasFlag(X509KeyUsageFlags.KeyEncipherment), .keyEnciphermentSpecified = True,
                .digitalSignature = usage.HasFlag(X509KeyUsageFlags.DigitalSignature), .digitalSignatureSpecified = True})
        Next
        Return New RetrieveRecipientPublicKeysResponse With {.RegistryResponse = Response(Success, Nothing), .Certificate = certificates.ToArray()}
    End Function

    ''' <summary>
    ''' Checks the recipient slot and that every document belongs to an ExtrinsicObject of the
    ''' request, then keeps each document's bytes under the request id.
    ''' </summary>
    Private Function Register(request As ProvideAndRegisterDocumentSetRequestType) As RegistryResponseType
        Dim submit As SubmitObjectsRequest = request.SubmitObjectsRequest
        Dim errors As New List(Of String)
        Dim recipientSlot = If(submit.RequestSlotList, {}).FirstOrDefault(Function(s) s.name = "urn:refnet:recipient")
        If recipientSlot Is Nothing OrElse recipientSlot.ValueList?.Value Is Nothing OrElse recipientSlot.ValueList.Value.Length = 0 Then
            errors.Add("No recipient slot")
        ElseIf FindRecipient(recipientSlot.ValueList.Value(0)) Is Nothing Then
            errors.Add("Unknown recipient " & recipientSlot.ValueList.Value(0))
        End If
        Dim documentIds = If(submit.RegistryObjectList, {}).OfType(Of ExtrinsicObjectType)().Select(Function(e) e.id).ToList()
        Dim documents = If(request.Document, {})
        If documents.Length = 0 Then errors.Add("No document in the request")
        For Each document In documents.Where(Function(d) Not documentIds.Contains(d.id))
            errors.Add("Document " & document.id & " has no ExtrinsicObject")
        Next
        If errors.Count > 0 Then Return Response(Failure, submit.id, errors.ToArray())
        Dim folder As String = DataFolder(IO.Path.Combine("referralnet", submit.id))
        For Each document In documents
            IO.File.WriteAllBytes(IO.Path.Combine(folder, document.id), document.Value)
        Next
        Return Response(Success, submit.id)
    End Function

End Module
