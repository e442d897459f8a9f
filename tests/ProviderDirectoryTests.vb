''' <summary>
''' Runs HL7_MedicalObjects directory searches against a service on the loopback address. Its port
''' is read from the appSettings of the App.config under stubs/services, four folders above the test
''' output. A successful search returns "OK" and replaces MOSearchResult. A miss returns text
''' starting with "Error: " and keeps the earlier result. A failed connection, here on port 1, also
''' returns such an error and leaves MOSearchResult Nothing.
''' </summary>
Public Class ProviderDirectoryTests

    ''' <summary>The provider-directory stand-in's port, from its own settings.</summary>
    Private Shared ReadOnly Port As String = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "services", "App.config")).
        Root.Element("appSettings").Elements("add").Single(Function(a) a.@key = "ProviderDirectoryPort").@value

    <Fact>
    Public Sub SearchByNameFindsEveryProviderOfThatFamilyName()
        Dim directory As New HL7_MedicalObjects("127.0.0.1", Port)
        Assert.Equal("OK", directory.SearchByName("patel"))
        Assert.Equal({"AB123456789 Priya", "AB987654321 Rajesh"}, directory.MOSearchResult.Providers.Select(Function(p) p.ID & " " & p.GivenName))
    End Sub

    <Fact>
    Public Sub SearchByIDFindsOneProviderAndAMissIsAnErrorThatKeepsIt()
        Dim directory As New HL7_MedicalObjects("127.0.0.1", Port)
        Assert.Equal("OK", directory.SearchByID("CD555000111"))
        Dim found As MOSearchResult = directory.MOSearchResult
        Assert.Equal("O'Brien", found.Providers.Single().FamilyName)
        Assert.StartsWith("Error: ", directory.SearchByName("Nobody"))
        Assert.Same(found, directory.MOSearchResult)
    End Sub

    <Fact>
    Public Sub ARequestThatFailsGivesAnError()
        Dim directory As New HL7_MedicalObjects("127.0.0.1", "1")
        Assert.StartsWith("Error: ", directory.SearchByName("Patel"))
        Assert.Null(directory.MOSearchResult)
    End Sub

End Class
