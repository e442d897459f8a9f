' Builds an HL7 REF^I12 referral for a client and sends it, together with the RTF letter, through
' ReferralNet; it also passes directory searches straight to RNBase. ProcessREFI12 takes a
' timestamp and opens the licensed HL7 vendor definition. It then fills the MSH, RF1, PID, PRD,
' PRD, OBR and OBX segments in a chain, each added after the one before. Finally it writes the HL7
' text to a temp file and hands both documents to RNBase.sendMessage. GetTitle and the nested
' HomeAddress class read titles and the home address through XPO, each opening its own UnitOfWork
' on the default data layer. ProcessREFI12 reports failures through its returned string rather
' than by throwing.
Imports myPractice.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class HL7_ReferralNet

    ''' <summary>
    ''' Builds a fresh RNBase from the credentials on each call and returns its result table
    ''' unchanged; nothing here catches exceptions from RNBase.
    ''' </summary>
    Public Function Search(ReferralNetUsername As String, ReferralNetPassword As String, CertificateThumbprint As String, SearchTerm As String) As DataTable

        Dim oRN As New RNBase(ReferralNetUsername, ReferralNetPassword, CertificateThumbprint)

        Return oRN.Search(SearchTerm)

    End Function

    ''' <summary>
    ''' Returns "" when the recipient is Nothing or no HL7 registration is found, the vendor's
    ''' LastError when the definition cannot be opened, "ERR - " plus details on any exception, and
    ''' otherwise whatever sendMessage returns.
    ''' </summary>
    Public Function ProcessREFI12(referralNetUserID As String,
                                  referralNetUserPassword As String,
                                  referralNetCertificateThumbprint As String,
                                  client As Client,
                                  recipient As Referrers,
                                  sender As Users,
                                  FromLocation As String,
                                  ReceivingApp As String,
                                  CountryCode As String,
                                  MessageGUIDString As String,
                                  rtfDoc As String) As String

        ' Checked before the Try, so a missing recipient gives the same empty result as a missing
        ' HL7 registration.
        If IsNothing(recipient) Then
            Return ""
        End If

        Dim ReturnValue As String = ""

        Try

            Dim myCurrentTimeZone As TimeZone = TimeZone.CurrentTimeZone
            Dim dtMessageDateTime As DateTime = Date.Now()
            ' DTM, with its underscore, is used only to build the temp file name.
            Dim DTM As String = Format(dtMessageDateTime, "yyyyMMdd_HHmmss")
            ' Turns the UTC offset into HL7 form. For +10:00, TimeSpan gives "10:00:00", which
            ' becomes "100000", then "+100000", and finally "+1000" once Mid drops the seconds.
            ' For -05:00 the result is "-0500".
            Dim sCurrentTimeAdjustment As String = Replace$(myCurrentTimeZone.GetUtcOffset(dtMessageDateTime).ToString, ":", "")

            If Left(sCurrentTimeAdjustment, 1) <> "-" Then
                sCurrentTimeAdjustment = "+" & sCurrentTimeAdjustment
            End If
            sCurrentTimeAdjustment = Mid$(sCurrentTimeAdjustment, 1, Len(sCurrentTimeAdjustment) - 2)

            ' The zoned form goes into MSH-7, while RF1-7 and OBR-7 get this bare timestamp.
            Dim MessageDateTimeNoZone As String = Format(dtMessageDateTime, "yyyyMMddHHmmss")
            Dim MessageDateTime As String = MessageDateTimeNoZone & sCurrentTimeAdjustment

            Dim hl7Registration As EHL7.HL7Vendors = MPLicense.MPLicense.CheckHL7Registration
            If Not IsNothing(hl7Registration) Then

                With hl7Registration
                    ' Looks up the vendor definition by name and version; if opening it fails, its
                    ' LastError text becomes the return value.
                    If .OpenVendor(.GetVendorID("BPA_HL7_MedicalObjects", "2.3")) = False Then
                        Return .LastError
                    End If

                    Dim hl7Message As New EHL7.EHL7Message
                    With hl7Message
                        .CreateMessage(hl7Registration)
                    End With

                    Dim MessageId As String = "RFN_" & Guid.NewGuid.ToString
                    ' The letter as given, attached below beside the HL7 text that carries it encoded.
                    Dim letter As String = rtfDoc
                    With hl7Message

                        ' Each SetFieldValue call passes the value, the segment, the field number
                        ' and the component number. Here the code fills the sending app, the
                        ' facility with "GUID" as component 3, the receiving app with the
                        ' recipient's suburb, and the REF^I12^REF_I12 message type. The control ID
                        ' comes from the caller's MessageGUIDString, not from MessageId.
                        Dim hl7Segment As Object = .MSHObject
                        .SetFieldValue("", hl7Segment, 0, 3)
                        .SetFieldValue("|", hl7Segment, 1, 1)
                        .SetFieldValue("^~\&", hl7Segment, 2, 1)
                        .SetFieldValue("myPractice", hl7Segment, 3, 1)
                        .SetFieldValue(FromLocation, hl7Segment, 4, 1)
                        .SetFieldValue("GUID", hl7Segment, 4, 3)
                        .SetFieldValue(ReceivingApp, hl7Segment, 5, 1)
                        .SetFieldValue(recipient.ReferrerSuburb, hl7Segment, 5, 2)
                        .SetFieldValue(MessageDateTime, hl7Segment, 7, 1)
                        .SetFieldValue("REF", hl7Segment, 9, 1)
                        .SetFieldValue("I12", hl7Segment, 9, 2)
                        .SetFieldValue("REF_I12", hl7Segment, 9, 3)
                        .SetFieldValue(MessageGUIDString, hl7Segment, 10, 1)
                        .SetFieldValue("P", hl7Segment, 11, 1)
                        .SetFieldValue("2.3.1", hl7Segment, 12, 1)


                        ' Each segment is anchored to the variable of the one before it, so moving
                        ' a block means updating the anchor passed to AddSegmentAfter.
                        Dim RF1 = .AddSegmentAfter(hl7Message.MSHObject, "RF1")
                        ' Each field is a code^text^table triplet from HL7 tables 0283 (status),
                        ' 0280 (priority), 0281 (type) and 0282 (disposition).
                        .SetFieldValue("A", RF1, 1, 1)
                        .SetFieldValue("Accepted", RF1, 1, 2)
                        .SetFieldValue("HL70283", RF1, 1, 3)
                        .SetFieldValue("R", RF1, 2, 1)
                        .SetFieldValue("Routine", RF1, 2, 2)
                        .SetFieldValue("HL70280", RF1, 2, 3)
                        .SetFieldValue("GRF", RF1, 3, 1)
                        .SetFieldValue("General Referral", RF1, 3, 2)
                        .SetFieldValue("HL70281", RF1, 3, 3)
                        .SetFieldValue("LET", RF1, 4, 1)
                        .SetFieldValue("LETTER", RF1, 4, 2)
                        .SetFieldValue("HL70282", RF1, 4, 3)
                        .SetFieldValue(MessageDateTimeNoZone, RF1, 7, 1)


                        Dim PID = .AddSegmentAfter(RF1, "PID")
                        .SetFieldValue("1", PID, 1, 1)
                        ' PID-3 carries FriendlyClientID, with DBNull turned into an empty string.
                        ' The optional name, title, birth date and sex fields that follow are set
                        ' only when a value is present.
                        .SetFieldValue(IIf(IsDBNull(client.FriendlyClientID), "", client.FriendlyClientID), PID, 3, 1)
                        If Not String.IsNullOrEmpty(client.LastName) Then .SetFieldValue(client.LastName, PID, 5, 1)
                        If Not String.IsNullOrEmpty(client.FirstName) Then .SetFieldValue(client.FirstName, PID, 5, 2)
                        If Not IsDBNull(client.ClientTitleGUID) Then .SetFieldValue(GetTitle(client.ClientTitleGUID), PID, 5, 5)
                        If Not IsDBNull(client.DateOfBirth) Then .SetFieldValue(Format(client.DateOfBirth, "yyyyMMdd"), PID, 7, 1)
                        ' Presence is tested on Gender, but the value sent is the first letter of
                        ' GenderExpanded.
                        If Not String.IsNullOrEmpty(client.Gender) Then .SetFieldValue(Left(client.GenderExpanded, 1), PID, 8, 1)

                        ' When the client has no home address, every HomeAddress property stays
                        ' Nothing and all of PID-11 is left out.
                        Dim pidAddress As New HomeAddress : pidAddress.GetHomeAddress(client.Addresses)
                        If Not String.IsNullOrEmpty(pidAddress.AddressLine1) Then .SetFieldValue(pidAddress.AddressLine1, PID, 11, 1)
                        If Not String.IsNullOrEmpty(pidAddress.AddressLine2) Then .SetFieldValue(pidAddress.AddressLine2, PID, 11, 2)
                        If Not String.IsNullOrEmpty(pidAddress.Town_City) Then .SetFieldValue(pidAddress.Town_City, PID, 11, 3)
                        If Not String.IsNullOrEmpty(pidAddress.State) Then .SetFieldValue(pidAddress.State, PID, 11, 4)
                        If Not String.IsNullOrEmpty(pidAddress.Postcode) Then .SetFieldValue(pidAddress.Postcode, PID, 11, 5)


                        ' The first PRD names the sender (a Users record) as referring provider;
                        ' the title is added only when UserTitleGUID holds a value.
                        Dim PRD = .AddSegmentAfter(PID, "PRD")

                        .SetFieldValue("RP", PRD, 1, 1)
                        .SetFieldValue("Referring Provider", PRD, 1, 2)
                        .SetFieldValue("HL70286", PRD, 1, 3)

                        .SetFieldValue(sender.UserLastName, PRD, 2, 1)
                        .SetFieldValue(sender.UserFirstName, PRD, 2, 2)
                        .SetFieldValue("", PRD, 2, 3)
                        If Not IsNothing(sender.UserTitleGUID) AndAlso Not IsDBNull(sender.UserTitleGUID) Then
                            .SetFieldValue(GetTitle(sender.UserTitleGUID), PRD, 2, 5)
                        End If


                        ' The second PRD names the referred-to provider. The title here is the
                        ' Referrers record's own description rather than a GetTitle lookup.
                        Dim PRD1 = .AddSegmentAfter(PRD, "PRD")
                        .SetFieldValue("RT", PRD1, 1, 1)
                        .SetFieldValue("Referred to Provider", PRD1, 1, 2)
                        .SetFieldValue("HL70286", PRD1, 1, 3)

                        .SetFieldValue(recipient.ReferrerLastName, PRD1, 2, 1)
                        .SetFieldValue(recipient.ReferrerFirstName, PRD1, 2, 2)
                        .SetFieldValue("", PRD1, 2, 3)
                        If Not String.IsNullOrEmpty(recipient.ReferrerTitleDescription) Then .SetFieldValue(recipient.ReferrerTitleDescription, PRD1, 2, 5)


                        Dim OBR = .AddSegmentAfter(PRD1, "OBR")
                        .SetFieldValue("1", OBR, 1, 1)
                        .SetFieldValue("GRF", OBR, 4, 1)
                        .SetFieldValue("General Referral", OBR, 4, 2)
                        .SetFieldValue("HL70281", OBR, 4, 3)
                        .SetFieldValue(MessageDateTimeNoZone, OBR, 7, 1)
                        .SetFieldValue("1", OBR, 16, 1)
                        .SetFieldValue(sender.UserLastName, OBR, 16, 2)
                        .SetFieldValue(sender.UserFirstName, OBR, 16, 3)

                        ' OBX-5 uses the form source^TX^RTF^Base64^data, so the letter travels
                        ' Base64-encoded inside the HL7 text.
                        Dim OBX As Object = .AddSegmentAfter(OBR, "OBX")
                        .SetFieldValue("1", OBX, 1, 1)
                        .SetFieldValue("FT", OBX, 2, 1)
                        .SetFieldValue("RTF", OBX, 3, 1)
                        .SetFieldValue("Rich Text", OBX, 3, 2)
                        .SetFieldValue("1", OBX, 4, 1)
                        ' Reassigning rtfDoc leaves letter untouched, because letter was captured
                        ' earlier. The second document therefore keeps the original line breaks
                        ' and is not encoded.
                        rtfDoc = rtfDoc.Replace(vbCrLf, "")

                        ' An empty letter skips encoding, which leaves the data component of OBX-5
                        ' empty.
                        If Not String.IsNullOrEmpty(rtfDoc) Then rtfDoc = HL7FormattedTextParser.Base64Encode(rtfDoc)
                        .SetFieldValue(String.Format("MYPRACTICE&MYPRACTICE:5.0.0.0&L^TX^RTF^Base64^{0}", rtfDoc), OBX, 5, 1)

                    End With
                    Dim sHL7 As String = hl7Message.HL7

                    ' The name joins the temp folder, last name, first name and DTM. Two sends for
                    ' the same client within the same second share a name, and because append is
                    ' False the later write replaces the earlier file.
                    Dim fName As String = String.Format("{0}\{1}{2}_{3}.hl7", My.Computer.FileSystem.SpecialDirectories.Temp, client.LastName, client.FirstName, DTM)
                    ' Swaps the four-character ".hl7" ending for ".rtf". Only the .hl7 file is
                    ' written to disk; this name just labels the second document.
                    Dim rtfName As String = Left(fName, Len(fName) - 4) & ".rtf"

                    ' ASCII encoding on disk turns any non-ASCII character into '?', while the
                    ' document sent below is built from UTF-8 bytes of the same text.
                    My.Computer.FileSystem.WriteAllText(fName, sHL7, False, System.Text.Encoding.ASCII)

                    ' Send Referral Via ReferralNet
                    Dim oRNNet As New RNBase(referralNetUserID, referralNetUserPassword, referralNetCertificateThumbprint)

                    Dim listOfDocuments As New List(Of DocumentWrapper)
                    ' The HL7 text goes under urn:refnet:patient and the raw letter under
                    ' urn:refnet:body. Both are sent in one legacy-referral message to the
                    ' recipient's ReferralNet user ID.
                    Dim doc1 As New DocumentWrapper("text/hl7", fName, True, "urn:refnet:patient", System.Text.Encoding.UTF8.GetBytes(sHL7))
                    listOfDocuments.Add(doc1)
                    Dim doc2 As New DocumentWrapper("text/rtf", rtfName, True, "urn:refnet:body", System.Text.Encoding.UTF8.GetBytes(letter))
                    listOfDocuments.Add(doc2)
                    ReturnValue = oRNNet.sendMessage(referralNetUserID, referralNetUserPassword, recipient.ReferralNetUserID, "urn:refnet:legacy-referral", listOfDocuments)

                End With

            End If

        Catch ex As Exception
            ' The message and the stack trace are joined with no separator.
            ReturnValue = String.Format("ERR - {0}{1}", ex.Message, ex.StackTrace)
        End Try

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Opens a new UnitOfWork for each lookup and returns the Title text, or an empty string when
    ''' no Titles row has that key.
    ''' </summary>
    Private Function GetTitle(TitleGUID As Guid) As String

        Dim session As New UnitOfWork(XpoDefault.DataLayer)
        Dim title As myPractice.Data.Titles = session.GetObjectByKey(Of myPractice.Data.Titles)(TitleGUID)
        If Not IsNothing(title) Then Return title.Title
        Return String.Empty

    End Function

    ''' <summary>
    ''' Holds the fields of one home address for the PID segment. Any field not filled stays
    ''' Nothing.
    ''' </summary>
    Private Class HomeAddress
        Public Property AddressLine1 As String
        Public Property AddressLine2 As String
        Public Property Town_City As String
        Public Property Postcode As String
        Public Property State As String

        ''' <summary>
        ''' Scans every address. Each home-type match overwrites the earlier values, so the last
        ''' matching address in the collection wins.
        ''' </summary>
        Friend Sub GetHomeAddress(AddressList As XPCollection(Of myPractice.Data.Address))

            Dim homeAddressTypeGUID As Guid = GetHomeAddressTypeGUID()

            If Not IsNothing(homeAddressTypeGUID) Then
                For Each addressItem In AddressList
                    If addressItem.AddressType.AddressTypeGUID.Equals(homeAddressTypeGUID) Then
                        If IsDBNull(addressItem.AddressLine1) Then AddressLine1 = "" Else AddressLine1 = addressItem.AddressLine1
                        If IsDBNull(addressItem.AddressLine2) Then AddressLine2 = "" Else AddressLine2 = addressItem.AddressLine2

                        ' Without a Postcode object, Town_City, State and Postcode keep their
                        ' earlier values. Left as Nothing, they are skipped by the
                        ' String.IsNullOrEmpty checks in the PID segment.
                        If Not IsNothing(addressItem.Postcode) Then
                            Dim thePostcode As myPractice.Data.Postcode = addressItem.Postcode
                            ' If a Postcode object exists but its Suburb is DBNull, town, state
                            ' and postcode are all cleared, even when an earlier home address had
                            ' filled them.
                            If Not IsNothing(thePostcode) AndAlso Not IsDBNull(thePostcode.Suburb) Then
                                Town_City = thePostcode.Suburb
                                State = thePostcode.StateRegion.StateRegion
                                Postcode = thePostcode.Postcode
                            Else
                                Town_City = String.Empty
                                State = String.Empty
                                Postcode = String.Empty
                            End If
                        End If
                    End If
                Next
            End If

        End Sub

        ''' <summary>
        ''' Reads AddressType rows whose AddressType_ equals 'Home' and returns the GUID of the
        ''' first one, or Nothing when there are none. No sort is applied, so which row comes first
        ''' is not fixed.
        ''' </summary>
        Private Function GetHomeAddressTypeGUID() As Guid
            Dim session As New UnitOfWork(XpoDefault.DataLayer)
            Dim addressTypes As New XPCollection(Of myPractice.Data.AddressType)(session, CriteriaOperator.Parse("AddressType_ = 'Home'"))
            If addressTypes.Count > 0 Then
                Return addressTypes(0).AddressTypeGUID
            Else
                Return Nothing
            End If
        End Function

    End Class

End Class
