Imports myPractice.Data
Imports LORRORIA.ArgusResultsFinal

Public Class HL7ArgusWebTests

    ''' <summary>
    ''' The service address is taken from the generated proxy's default Url, so every test reaches
    ''' the endpoint that proxy was built against.
    ''' </summary>
    Private Shared ReadOnly ArgusUrl As String = New ArgusWebServiceAPI_V2.ArgusWebServiceAPI_V2Service().Url

    ''' <summary>
    ''' Shared helper for most tests: Init must succeed with this password and return through retVal
    ''' a value of exactly 32 lowercase hex characters. On failure, retVal's text becomes the
    ''' assertion message, so the reason shows in the output.
    ''' </summary>
    Private Shared Function OpenSession() As HL7_ArgusWeb
        Dim argus As New HL7_ArgusWeb
        Dim retVal As String = Nothing
        Assert.True(argus.Init("practice", "argus-secret", ArgusUrl, retVal), retVal)
        Assert.Matches("^[0-9a-f]{32}$", retVal)
        Return argus
    End Function

    <Fact>
    Public Sub InitOpensASessionWithTheRightPassword()
        OpenSession()
    End Sub

    <Fact>
    Public Sub InitFailsWithAWrongPasswordOrNoService()
        Dim retVal As String = Nothing
        ' A wrong password still reaches the service, whose reply, passed back through retVal,
        ' contains an error element.
        Assert.False(New HL7_ArgusWeb().Init("practice", "wrong", ArgusUrl, retVal))
        Assert.Contains("<error>", retVal)
        ' Nothing listens on port 1 of the loopback address, so the connection itself fails; the
        ' test requires only that retVal is not empty.
        Assert.False(New HL7_ArgusWeb().Init("practice", "argus-secret", "http://127.0.0.1:1/none", retVal))
        Assert.NotEmpty(retVal)
    End Sub

    <Theory>
    <InlineData(HL7_ArgusWeb.ArgusSearchType.LastName, "Doe", "Jane Doe 12-345 True|Lee Doe 20-501 False")>
    <InlineData(HL7_ArgusWeb.ArgusSearchType.ArgusAddress, "jane.doe@riverside.argus", "Jane Doe 12-345 True")>
    <InlineData(HL7_ArgusWeb.ArgusSearchType.ProviderID, "2041732B", "Omar Haddad 12-346 True")>
    <InlineData(HL7_ArgusWeb.ArgusSearchType.HPII, "8003611566712372", "Lee Doe 20-501 False")>
    <InlineData(HL7_ArgusWeb.ArgusSearchType.HSDID, "HSD-1001", "Jane Doe 12-345 True|Omar Haddad 12-346 True")>
    <InlineData(HL7_ArgusWeb.ArgusSearchType.OrgName, "hillside", "Lee Doe 20-501 False")>
    Public Sub SearchArgusFindsPractitionersWithTheirCapability(searchType As HL7_ArgusWeb.ArgusSearchType, term As String, expected As String)
        ' Each row gives one search type and its expected list, one practitioner per entry joined
        ' by a pipe: given name, family name, service key and practitioner key joined by a hyphen,
        ' then the capability flag. For example, a LastName search for Doe expects Jane then Lee.
        Dim results As New List(Of ServicePractitioner)
        ' SearchArgus returns an empty string on success and adds its matches to the list passed
        ' in.
        Assert.Equal("", OpenSession().SearchArgus(term, searchType, results))
        Assert.Equal(expected, String.Join("|", results.Select(Function(r) String.Format("{0} {1} {2}-{3} {4}", r.prac_givenname, r.prac_sn, r.service_foreign_key, r.prac_foreign_key, r.service_e_capable))))
    End Sub

    <Fact>
    Public Sub SearchArgusAppendsToTheListAndReportsErrors()
        Dim argus As HL7_ArgusWeb = OpenSession()
        Dim results As New List(Of ServicePractitioner)
        ' Both searches share one list, so the second adds to it instead of replacing it: Haddad
        ' from the name search, then Doe from the HSD search.
        argus.SearchArgus("Haddad", HL7_ArgusWeb.ArgusSearchType.LastName, results)
        argus.SearchArgus("HSD-2002", HL7_ArgusWeb.ArgusSearchType.HSDID, results)
        Assert.Equal({"Haddad", "Doe"}, results.Select(Function(r) r.prac_sn))
        ' A search with no match returns "error" and, as the count below shows, adds nothing.
        Assert.Equal("error", argus.SearchArgus("Nobody", HL7_ArgusWeb.ArgusSearchType.LastName, results))
        ' A search type outside the enumeration returns an empty string and adds nothing, so the
        ' list stays at two.
        Assert.Equal("", argus.SearchArgus("Doe", CType(99, HL7_ArgusWeb.ArgusSearchType), results))
        Assert.Equal(2, results.Count)
        Dim noSession As New HL7_ArgusWeb
        ' Init's result is ignored here; after the refused login this object has no session, and
        ' its search reports "error".
        noSession.Init("practice", "wrong", ArgusUrl, Nothing)
        Assert.Equal("error", noSession.SearchArgus("Doe", HL7_ArgusWeb.ArgusSearchType.LastName, results))
    End Sub

    <Fact>
    Public Sub LookUpsAnswerFromTheDirectory()
        Dim argus As HL7_ArgusWeb = OpenSession()
        Assert.Contains("<field>service_e_capable</field>", argus.GetAddressFieldList())
        ' The AddFldList property and a fresh GetAddressFieldList call must give the same text.
        Assert.Equal(argus.AddFldList, argus.GetAddressFieldList())
        Dim all As String = argus.GetAllAddresses()
        For Each givenName As String In {"Jane", "Omar", "Lee"}
            Assert.Contains("<prac_givenname>" & givenName & "</prac_givenname>", all)
        Next
        Assert.Equal("<lookuptypes><lookuptype>Argus_email</lookuptype><lookuptype>Argus Provider Id</lookuptype><lookuptype>HPI-I</lookuptype></lookuptypes>", argus.GetExternalLookupTypesList())
        ' An HPI-I lookup lists identifiers keyed by address id, while a type missing from the
        ' list above answers with an error element.
        Assert.Contains("<lookup addressid=""12-346"">8003611566712364</lookup>", argus.GetExternalAddressLookupList("HPI-I"))
        Assert.Contains("<error>", argus.GetExternalAddressLookupList("Fax"))
        ' GetAddress returns a services element holding YES or NO, matching the capability flag
        ' seen in the searches.
        Assert.Equal("<services>YES</services>", argus.GetAddress("12-345"))
        Assert.Equal("<services>NO</services>", argus.GetAddress("20-501"))
    End Sub

    <Fact>
    Public Sub CheckServiceCapableIsTrueOnlyForAYesReply()
        Dim argus As HL7_ArgusWeb = OpenSession()
        ' Only a YES reply gives True; a NO reply and an unknown key both give False.
        Assert.True(argus.CheckServiceCapable("12-345"))
        Assert.False(argus.CheckServiceCapable("20-501"))
        Assert.False(argus.CheckServiceCapable("99-1"))
    End Sub

    <Fact>
    Public Sub SendWrappedMessageQueuesTheAttachmentWithTheService()
        ' The random suffix makes the family name unique, so this run's message can be told apart
        ' from earlier runs' files.
        Dim lastName As String = "Send" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim client As New Client(New DevExpress.Xpo.UnitOfWork) With {.ClientTitle = "Ms", .FirstName = "Ann", .LastName = lastName, .DateOfBirth = #3/5/1970#}
        Dim attachment As String = IO.Path.Combine(IO.Path.GetTempPath(), lastName & ".rtf")
        ' SendWrappedMessage takes this file from disk as the attachment.
        IO.File.WriteAllText(attachment, "{\rtf1 Letter}")

        Assert.Equal("OK", OpenSession().SendWrappedMessage("Dr Who", "who@practice", "subject", client, "ref", "Letter", "20260101", "12-345", "Jane Doe", attachment))

        ' Each kept message is a message.xml in its own folder under the argus directory. Single
        ' fails unless exactly one of them carries this family name.
        Dim keptFile As String = IO.Directory.GetFiles(IO.Path.Combine(Environment.GetEnvironmentVariable("LORRORIA_STANDINS"), "argus"), "message.xml", IO.SearchOption.AllDirectories).
            Single(Function(f) XDocument.Load(f).Root.Element("patientLastName").Value = lastName)
        Dim kept As XElement = XDocument.Load(keptFile).Root
        ' The .rtf attachment is labelled "RTF Document", the client's title goes to patientTitle,
        ' and the attachment is kept unchanged beside message.xml as document0.
        Assert.Equal("RTF Document", kept.Element("documentSegmentLabel").Value)
        Assert.Equal("Ms", kept.Element("patientTitle").Value)
        Assert.Equal("{\rtf1 Letter}", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(keptFile), "document0")))
    End Sub

    <Fact>
    Public Sub SendWrappedMessageRefusesARecipientThatIsNotCapable()
        Dim client As New Client(New DevExpress.Xpo.UnitOfWork) With {.LastName = "X"}
        ' 20-501 answers NO to the capability check, so the send is refused with this sentence
        ' built from the recipient's name and key.
        Assert.Equal("Referrer (Lee Doe, ArgusID: 20-501) is not capable for Argus Services",
                     OpenSession().SendWrappedMessage("Dr Who", "who@practice", "s", client, "r", "t", "d", "20-501", "Lee Doe", "unused.rtf"))
    End Sub

    <Fact>
    Public Sub TheOlderProxySpeaksToTheSameService()
        ' The older proxy class reaches the same service with the same credentials; its initialise
        ' reply starts with a sessionid element.
        Dim proxy As New ArgusWebServiceAPIService
        Assert.StartsWith("<sessionid>", proxy.initialise("practice", "argus-secret"))
    End Sub

End Class
