' Stand-in for the Argus web service (SOAP 1.1, document/literal, namespace
' http://ArgusWebServiceAPI/). It answers the operations the library calls from its own directory
' (argus-directory.xml): sessions, address searches and look-ups, and queued documents, which it
' keeps in its data folder.
Imports System.Net

Public Module ArgusStandIn

    Private ReadOnly Directory As XDocument = ReadData("argus-directory.xml")
    Private ReadOnly Sessions As New HashSet(Of String)
    Private ReadOnly LookupTypes As String() = {"Argus_email", "Argus Provider Id", "HPI-I"}
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Api As XNamespace = "http://ArgusWebServiceAPI/"

    ''' <summary>The fields of an address (a practitioner at a service), each read from the directory.</summary>
    Private ReadOnly AddressFields As New Dictionary(Of String, Func(Of XElement, String)) From {
        {"service_sitename", Function(p) p.Parent.@sitename}, {"service_servicename", Function(p) p.Parent.@servicename},
        {"service_foreign_key", Function(p) p.Parent.@key}, {"service_e_capable", Function(p) p.Parent.@e_capable},
        {"hsdid", Function(p) p.Parent.@hsdid}, {"prac_givenname", Function(p) p.@givenname}, {"prac_sn", Function(p) p.@sn},
        {"prac_foreign_key", Function(p) p.@key}}

    Public Sub Handle(context As HttpListenerContext)
        Dim request As XElement = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
        Dim args As New Dictionary(Of String, String)
        For Each arg As XElement In request.Elements()
            If Not args.ContainsKey(arg.Name.LocalName) Then args(arg.Name.LocalName) = arg.Value
        Next
        Dim result As XElement = Answer(request.Name.LocalName, args, request.Elements("documents").Select(Function(d) Convert.FromBase64String(d.Value)).ToList())
        Dim envelope As New XElement(Soap + "Envelope", New XElement(Soap + "Body",
            New XElement(Api + (request.Name.LocalName & "Response"), New XElement("return", result.ToString(SaveOptions.DisableFormatting)))))
        Reply(context, "text/xml; charset=utf-8", Text.Encoding.UTF8.GetBytes(envelope.ToString(SaveOptions.DisableFormatting)))
    End Sub

    Private Function Failure(description As String) As XElement
        Return New XElement("error", description)
    End Function

    Private Function Answer(operation As String, args As Dictionary(Of String, String), documents As List(Of Byte())) As XElement
        If operation = "initialise" Then
            If Not Directory.Root.Elements("user").Any(Function(u) u.@name = args("user") AndAlso u.@password = args("password")) Then
                Return Failure("Invalid user name or password")
            End If
            Dim sessionID As String = Guid.NewGuid().ToString("N")
            SyncLock Sessions
                Sessions.Add(sessionID)
            End SyncLock
            Return New XElement("sessionid", sessionID)
        End If
        SyncLock Sessions
            If Not (args.ContainsKey("sessionID") AndAlso Sessions.Contains(args("sessionID"))) Then Return Failure("Unknown session id")
        End SyncLock
        Select Case operation
            Case "listAddresses" : Return ListAddresses(args)
            Case "getAddress" : Return GetAddressField(args("addressID"), args("fields"))
            Case "getAddressFieldList"
                Return New XElement("fields", AddressFields.Keys.Select(Function(f) New XElement("field", f)))
            Case "getExternalLookupTypesList"
                Return New XElement("lookuptypes", LookupTypes.Select(Function(t) New XElement("lookuptype", t)))
            Case "getExternalAddressLookupList"
                If Not LookupTypes.Contains(args("lookupType")) Then Return Failure("Unknown lookup type " & args("lookupType"))
                Return New XElement("lookups", From p In Directory.Root.Elements("service").Elements("practitioner")
                                               Select New XElement("lookup", New XAttribute("addressid", AddressID(p)), LookupValue(p, args("lookupType"))))
            Case "queueDocument" : Return QueueDocument(args, documents)
            Case Else : Return Failure("Operation not supported: " & operation)
        End Select
    End Function

    Private Function AddressID(practitioner As XElement) As String
        Return practitioner.Parent.@key & "-" & practitioner.@key
    End Function

    Private Function LookupValue(practitioner As XElement, lookupType As String) As String
        Return CStr(practitioner.Attribute(lookupType.Replace(" ", "_")))
    End Function

    Private Function Matches(value As String, wanted As String) As Boolean
        Return wanted = "" OrElse String.Equals(value, wanted, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function ListAddresses(args As Dictionary(Of String, String)) As XElement
        Dim byPractitioner As Boolean = args("searchPracLastName") <> "" OrElse args("searchPracFirstName") <> "" OrElse args("searchEIDType") <> ""
        Dim found As New List(Of XElement)
        For Each service As XElement In Directory.Root.Elements("service")
            If Not (Matches(service.@hsdid, args("searchHSDID")) AndAlso service.@servicename.IndexOf(args("searchOrgName"), StringComparison.OrdinalIgnoreCase) >= 0) Then Continue For
            Dim practitioners = service.Elements("practitioner").Where(Function(p) Matches(p.@sn, args("searchPracLastName")) AndAlso Matches(p.@givenname, args("searchPracFirstName")) AndAlso
                (args("searchEIDType") = "" OrElse (LookupTypes.Contains(args("searchEIDType")) AndAlso Matches(LookupValue(p, args("searchEIDType")), args("searchEIDValue"))))).ToList()
            If byPractitioner AndAlso practitioners.Count = 0 Then Continue For
            found.Add(New XElement("service",
                New XElement("service_sitename", service.@sitename),
                New XElement("service_servicename", service.@servicename),
                New XElement("service_foreign_key", service.@key),
                New XElement("practitioners", practitioners.Select(Function(p) New XElement("practitioner",
                    New XElement("prac_givenname", p.@givenname), New XElement("prac_sn", p.@sn), New XElement("prac_foreign_key", p.@key))))))
        Next
        If found.Count = 0 Then Return Failure("No addresses match the search")
        Return New XElement("services", found.Skip(CInt(args("startPosition"))).Take(CInt(args("returnMaxResults"))))
    End Function

    Private Function FindPractitioner(addressID As String) As XElement
        Return Directory.Root.Elements("service").Elements("practitioner").FirstOrDefault(Function(p) ArgusStandIn.AddressID(p) = addressID)
    End Function

    Private Function GetAddressField(addressID As String, field As String) As XElement
        Dim practitioner As XElement = FindPractitioner(addressID)
        If practitioner Is Nothing Then Return Failure("Unknown address " & addressID)
        If Not AddressFields.ContainsKey(field) Then Return Failure("Unknown field " & field)
        Return New XElement("services", AddressFields(field)(practitioner))
    End Function

    Private Function QueueDocument(args As Dictionary(Of String, String), documents As List(Of Byte())) As XElement
        Dim practitioner As XElement = FindPractitioner(args("recipientAddressBookID"))
        If practitioner Is Nothing Then Return Failure("Unknown recipient " & args("recipientAddressBookID"))
        If practitioner.Parent.@e_capable <> "YES" Then Return Failure("Recipient cannot receive documents")
        If documents.Count = 0 Then Return Failure("No document to queue")
        Dim messageID As String = Guid.NewGuid().ToString("N")
        Dim folder As String = DataFolder(IO.Path.Combine("argus", messageID))
        For i As Integer = 0 To documents.Count - 1
            IO.File.WriteAllBytes(IO.Path.Combine(folder, "document" & i), documents(i))
        Next
        Dim details As New XElement("message", args.Where(Function(a) a.Key <> "sessionID").Select(Function(a) New XElement(a.Key, a.Value)))
        details.Save(IO.Path.Combine(folder, "message.xml"))
        Return New XElement("message", New XElement("messageid", messageID), New XElement("trackingid", "TRK-" & messageID.Substring(0, 12).ToUpper()))
    End Function

End Module
