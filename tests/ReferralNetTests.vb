Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.Xpo
Imports myPractice.Data

Public Class ReferralNetTests

    ''' <summary>
    ''' Certificate files sit in the certs folder under the directory named by LORRORIA_STANDINS.
    ''' The sender's thumbprint is read from its public certificate, so the tests pass the
    ''' thumbprint the signing step should find.
    ''' </summary>
    Private Shared ReadOnly Certs As String = IO.Path.Combine(Environment.GetEnvironmentVariable("LORRORIA_STANDINS"), "certs")
    Private Shared ReadOnly SenderThumbprint As String = New X509Certificate2(IO.Path.Combine(Certs, "sender.cer")).Thumbprint

    Private Shared Function Kept(requestId As String, documentId As String) As Byte()
        Return IO.File.ReadAllBytes(IO.Path.Combine(Environment.GetEnvironmentVariable("LORRORIA_STANDINS"), "referralnet", requestId, documentId))
    End Function

    <Fact>
    Public Sub SearchFindsRecipientsByEveryWordOfTheTerm()
        ' For the two-word term, the table has one row per recipient, in this order, with id,
        ' Organisation and firstName columns.
        Dim table As DataTable = New HL7_ReferralNet().Search("user", "password", SenderThumbprint, "smith harbour")
        Assert.Equal({"urn:refnet:drsmith", "urn:refnet:cheng"}, table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("id"))))
        Assert.Equal("Harbour Cardiology", table.Rows(0)("Organisation"))
        Assert.Equal("Alice", table.Rows(0)("firstName"))
    End Sub

    <Fact>
    Public Sub AnEmailAddressIsWrittenAsItIs()
        Dim written As New IO.StringWriter
        ' Serialises a recipient with only EmailAddress set; the EmailAddress element must hold
        ' the address unchanged.
        Call New Xml.Serialization.XmlSerializer(GetType(ReferralNetWS.RecipientType)).Serialize(written, New ReferralNetWS.RecipientType With {.EmailAddress = "alice.smith@harbour.example"})
        Assert.Equal("alice.smith@harbour.example", XDocument.Parse(written.ToString()).Descendants().Single(Function(e) e.Name.LocalName = "EmailAddress").Value)
    End Sub

    <Fact>
    Public Sub ASlotBuiltWithoutASlotShowsAnEmptyName()
        ' A Slot made with the parameterless constructor gives an empty string as its text.
        Assert.Equal("", New Slot().ToString())
    End Sub

    <Fact>
    Public Sub SearchWithoutMatchesGivesNothing()
        ' When nothing matches, Search returns Nothing rather than an empty table.
        Assert.Null(New HL7_ReferralNet().Search("user", "password", SenderThumbprint, "smith eastwood"))
    End Sub

    <Fact>
    Public Sub SendMessageSignsAndEncryptsForTheRecipient()
        Dim letter As Byte() = Text.Encoding.UTF8.GetBytes("{\rtf1 Dear Dr Smith}")
        Dim note As Byte() = Text.Encoding.UTF8.GetBytes("plain note")
        ' The first document is flagged True and the second False. Below, the second is kept byte
        ' for byte, while the first comes back signed and encrypted.
        Dim documents As New List(Of DocumentWrapper) From {
            New DocumentWrapper("text/rtf", "letter.rtf", True, "urn:refnet:body", letter),
            New DocumentWrapper("text/plain", "note.txt", False, "urn:refnet:body", note)}

        ' sendMessage returns the request id, which names the folder where the receiving side
        ' keeps the documents.
        Dim requestId As String = New RNBase("user", "password", SenderThumbprint).sendMessage("user", "password", "drsmith", "urn:refnet:legacy-referral", documents)

        Dim folder As String = IO.Path.Combine(Environment.GetEnvironmentVariable("LORRORIA_STANDINS"), "referralnet", requestId)
        Dim keptFiles = IO.Directory.GetFiles(folder).Select(Function(f) IO.File.ReadAllBytes(f)).ToList()
        Assert.Equal(2, keptFiles.Count)
        Assert.Contains(keptFiles, Function(f) f.SequenceEqual(note))
        Dim envelope As New EnvelopedCms
        envelope.Decode(keptFiles.Single(Function(f) Not f.SequenceEqual(note)))
        Dim recipientKey As New X509Certificate2(IO.Path.Combine(Certs, "drsmith-enc.pfx"), "standin")
        ' The recipient's private key from the pfx opens the envelope, giving signed CMS content.
        ' CheckSignature(True) checks the signature alone, without building a certificate chain.
        ' The signer must then be the sender's certificate, and the content the original letter
        ' bytes.
        envelope.Decrypt(envelope.RecipientInfos(0), New X509Certificate2Collection(recipientKey))
        Dim signed As New SignedCms
        signed.Decode(envelope.ContentInfo.Content)
        signed.CheckSignature(True)
        Assert.Equal(SenderThumbprint, signed.SignerInfos(0).Certificate.Thumbprint)
        Assert.Equal(letter, signed.ContentInfo.Content)
    End Sub

    <Theory>
    <InlineData("nobody", "Failed to obtain recipient public key: Please check the Recipient Address")>
    <InlineData("cheng", "Failed to obtain recipient public key: Please check the Recipient Address")>
    <InlineData("urn:refnet:nguyen", "Signing Certificate not found. Certificate is either not installed (See Options > Certificates) or your certificate has expired")>
    Public Sub SendMessageStopsWithoutBothCertificates(recipient As String, expected As String)
        ' The urn row uses a thumbprint other than the sender's and expects the
        ' signing-certificate message. The other rows use the sender's thumbprint and fail on the
        ' recipient's public key instead.
        Dim thumbprint As String = If(recipient.StartsWith("urn:"), "0000000000000000000000000000000000000000", SenderThumbprint)
        Dim documents As New List(Of DocumentWrapper) From {New DocumentWrapper("text/plain", "n.txt", True, Nothing, {1, 2, 3})}
        ' Each failure surfaces as a plain Exception whose message is exactly the expected text.
        Dim ex = Assert.Throws(Of Exception)(Function() New RNBase("user", "password", thumbprint).sendMessage("user", "password", recipient, Nothing, documents))
        Assert.Equal(expected, ex.Message)
    End Sub

    <Fact>
    Public Sub ReadByteArrayFromFileGivesTheBytesOrNothing()
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(file, {0, 200, 7})
        ' readByteArrayFromFile returns the file's bytes, and returns Nothing instead of throwing
        ' when the file is missing.
        Assert.Equal(New Byte() {0, 200, 7}, RNBase.readByteArrayFromFile(file))
        Assert.Null(RNBase.readByteArrayFromFile(file & ".missing"))
    End Sub

    <Fact>
    Public Sub ProcessREFI12EndsAtTheRefusedLicence()
        Dim uow As New UnitOfWork
        Dim client As New Client(uow) With {.ClientGUID = Guid.NewGuid, .FirstName = "Ann", .LastName = "Lee", .Gender = "F"}
        Dim recipient As New Referrers(uow) With {.ReferrerFirstName = "Alice", .ReferrerLastName = "Smith", .ReferralNetUserID = "drsmith"}
        Dim sender As New Users(uow) With {.UserFirstName = "Sam", .UserLastName = "Jones"}
        Dim referral As New HL7_ReferralNet
        ' ProcessREFI12 returns an empty string both without a recipient and with one that has a
        ' ReferralNet user id.
        Assert.Equal("", referral.ProcessREFI12("user", "password", SenderThumbprint, client, Nothing, sender, "Practice", "ReferralNet", "AUS", Guid.NewGuid.ToString, "{\rtf1 x}"))
        Assert.Equal("", referral.ProcessREFI12("user", "password", SenderThumbprint, client, recipient, sender, "Practice", "ReferralNet", "AUS", Guid.NewGuid.ToString, "{\rtf1 x}"))
    End Sub

End Class
