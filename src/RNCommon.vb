Imports System.Security.Cryptography
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' CMS/PKCS #7 helpers for signing, encrypting, decrypting and verifying; signing and encrypting
''' report progress on the console.
''' </summary>
Module RNCommon

    ''' <summary>
    ''' Signs the contents of the message.
    ''' 
    ''' 
    ''' :param Byte[] msg:
    '''     A Byte array to be signed.
    '''     
    ''' :param X509Certificate2 signerCert:
    '''     An X509Certificate2 with which to sign the message.
    '''     
    ''' Returns a Cms/PKCS #7 signature value.
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="signerCert"></param>
    ''' <returns></returns>
    Function SignMsg(msg As Byte(), signerCert As X509Certificate2) As Byte()
        ' Place message in a ContentInfo object. This is required to build the SignedCms object
        Dim content As New ContentInfo(msg)

        ' Instantiate SignedCms object with previous Contentinfo object
        Dim cms As New SignedCms(content)

        ' CmsSigner needs signerCert with its private key; without one ComputeSignature throws a
        ' CryptographicException.
        Dim signer As New CmsSigner(signerCert)

        Console.Write("Computing signature with signer subject name {0} ... ", signerCert.SubjectName.Name)

        ' The content is not detached, so the encoded result carries both the message and its
        ' signature; VerifyMsg relies on this to hand back origMsg.
        cms.ComputeSignature(signer)
        ' Reached only on success; if signing throws, the console line above is left without
        ' "Done."
        Console.WriteLine("Done.")

        ' Encode the CMS/PKCS #7 message
        Return cms.Encode()
    End Function

    ''' <summary>
    ''' Encrypts a message for a single recipient.
    ''' 
    ''' 
    '''     A Byte array representing the message to be encrypted.
    ''' param X509Certificate2 recipientCert
    '''     An X509Certificate2 used in encrypting the message.
    ''' 
    ''' Returns a Cms/PKCS #7 message to the single recipient.
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="recipientCert"></param>
    ''' <returns></returns>
    Function EncryptMsg(msg As Byte(), recipientCert As X509Certificate2) As Byte()
        ' Place message in a ContentInfo object. This is required to build the EnvelopedCms object.
        Dim content As New ContentInfo(msg)

        ' Instantiate EnvelopedCms/PKCS #7 message object with previous ContentInfo object as parameter.
        Dim envelope As New EnvelopedCms(content)

        ' Format the CmsRecipient object using the single X509Certificate2
        Dim recipient As New CmsRecipient(SubjectIdentifierType.IssuerAndSerialNumber, recipientCert)

        ' The recipient is named by issuer and serial number, so only its public key is used here;
        ' decrypting later needs the matching private key.
        Console.Write("Encrypting data for a single recipient of subject name {0} ... ", recipient.Certificate.SubjectName.Name)

        envelope.Encrypt(recipient)
        Console.WriteLine("Done.")

        ' Encode the CMS/PKCS #7 message
        Return envelope.Encode()
    End Function

    ''' <summary>
    ''' Decrypts a Cms/PKCS #7 enveloped-data message using the recipients InfoData property.
    ''' The message must have been encrypted using the recipient's certificate, and the corresponding
    ''' private key must be in the recipient's store or the CSP cannot decrypt the message.
    ''' 
    ''' 
    '''     A Byte array containing the PKCS #7 message to decrypt.
    ''' 
    ''' Returns the decoded message in a Byte array.
    ''' </summary>
    ''' <param name="encodedEnvelopedCms"></param>
    ''' <returns></returns>
    Function DecryptMsg(encodedEnvelopedCms As Byte()) As Byte()
        ' Prepare object in which to decode.
        Dim envelope As New EnvelopedCms()

        ' Decode the message.
        envelope.Decode(encodedEnvelopedCms)

        ' Decrypt the content, assuming the first recipient
        envelope.Decrypt(envelope.RecipientInfos(0))

        ' Return the content.
        Return envelope.ContentInfo.Content
    End Function

    ''' <summary>
    ''' Verify the signature of a CMS/PKCS #7 signed message.
    ''' The method expects the message to have been encoded using the signers
    ''' certificate and to contain the signers certificate.
    ''' 
    ''' :param byte[] encodedSignedCms:
    '''     The message to be verified.
    '''     
    ''' :param byte[] origMsg:
    '''     Receives the original message content after
    '''     removing the signature. If function fails, origMsg will be null. 
    ''' 
    ''' Returns true if the signature is valid and returns the original message via an out
    ''' parameter. Returns false if the signature is not valid, in which case
    ''' the origMsg is null.
    ''' </summary>
    ''' <param name="encodedSignedCms"></param>
    ''' <param name="origMsg"></param>
    ''' <returns></returns>
    Function VerifyMsg(encodedSignedCms As Byte(), ByRef origMsg As Byte()) As Boolean
        ' Prepare object to be decoded
        Dim cms As New SignedCms()

        ' Decode the message.
        cms.Decode(encodedSignedCms)

        ' Decode sits outside the Try, so malformed input throws to the caller instead of
        ' returning False; only a failed check becomes False.
        Try
            ' Check the signature and validate the signer's certificate chain.
            cms.CheckSignature(False)
        Catch excep As System.Security.Cryptography.CryptographicException
            Console.WriteLine("VerifyMsg caught exception:  {0}", excep.Message)
            Console.WriteLine("The message may have been modified in transit or storage. Authenticity of the message is not guaranteed.")
            ' Cleared so a caller never receives content whose signature failed.
            origMsg = Nothing
            Return False
        End Try

        ' Set only after the check passes; this is the embedded content that SignMsg put in.
        origMsg = cms.ContentInfo.Content
        Return True

    End Function

    ''' <summary>
    ''' Display information about an Enveloped Cms/PKCS #7 message.
    ''' </summary>
    ''' <param name="e">The EnvelopedCms/PKCS #7 message to display.</param>
    ''' <param name="displayContent">If true, display the contents of the message.</param>
    ''' 
    Private Sub DisplayEnvelopedCms(e As EnvelopedCms, displayContent As Boolean)
        Dim i As Integer

        Console.WriteLine(vbLf + "Enveloped CMS/PKCS #7 Message Information:")

        Console.WriteLine(vbTab + "The number of recipients for the Enveloped CMS/PKCS #7 is: {0}", e.RecipientInfos.Count)

        ' Display information about the recipients.
        i = 0
        Do While i < e.RecipientInfos.Count
            ' Recipients are shown counting from 1, while RecipientInfos is indexed from 0.
            Console.WriteLine(vbTab + "Recipient #{0} has type {1}.", (i + 1), e.RecipientInfos(i).RecipientIdentifier.Type)
            i += 1
        Loop

        ' Display content of message
        If displayContent Then
            DisplayEnvelopedCmsContent("Enveloped CMS/PKCS #7 Content", e)
        End If

        Console.WriteLine()

    End Sub

    Private Sub DisplayEnvelopedCmsContent(desc As String, envelope As EnvelopedCms)
        Console.WriteLine(desc + " (length {0}):  ", envelope.ContentInfo.Content.Length)
        Dim b As Byte

        ' Bytes print as decimal values, each followed by a space, e.g. bytes 72 and 10 print as
        ' "72 10 ".
        For Each b In envelope.ContentInfo.Content
            Console.Write(b.ToString() + " ")
        Next
        Console.WriteLine()
    End Sub

End Module
