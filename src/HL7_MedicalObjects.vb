' Builds HL7 2.3.1 ORU^R01 consultation-note messages for a client and a referrer, writes them as
' .hl7 files into a drop folder, and looks up providers on an HTTP lookup server by ID or family
' name. CreateMessage takes the client's home address from the nested HomeAddress class and opens
' a licensed HL7 vendor. It then fills the MSH, PID, PV1, ORC, OBR and two OBX segments in that
' order and saves the text without a byte-order mark. The lookups build a URL from the server and
' port given to the second constructor, read the reply through ReadResponse and deserialize the
' JSON into the public MOSearchResult field. Both paths report success as "OK" and failure as
' message text instead of throwing.
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports EHL7
Imports MPLicense
Imports myPractice.Data
Imports Newtonsoft.Json
Public Class HL7_MedicalObjects
    ''' <summary>
    ''' Server host and port are used only by SearchByName and SearchByID. They stay Nothing after
    ''' the parameterless constructor, which is enough for CreateMessage.
    ''' </summary>
    Private _capricornHTTPPort As String
    Private _capricornServer As String

    Dim searchByIDBaseURL As String = "http://{0}:{1}/rest/provider/lookup/byid?ID={2}"
    Dim searchByNameBaseURL As String = "http://{0}:{1}/rest/provider/lookup/byname?FAMILYNAME={2}"
    ''' <summary>
    ''' An instance variable which we can query after we have fired off a request to Capricorn.
    ''' </summary>
    ''' <remarks></remarks>
    Public MOSearchResult As MOSearchResult
    ''' <summary>
    ''' Leaves the lookup server and port unset, so use this form when only CreateMessage is needed.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Sub New(CapricornServer As String, CapricornHTTPPort As String)
        _capricornServer = CapricornServer
        _capricornHTTPPort = CapricornHTTPPort
    End Sub
#Region "Create Messages for Medical Objects"
    ''' <summary>
    ''' Due to way the original database structure has been defined, we can have multiple addresses.
    ''' For this one reason I decided against using the original defined object model but have chosen to encapsulate
    ''' the object model within the class and expose only the fields we need.
    ''' </summary>
    ''' <remarks></remarks>
    Private Class HomeAddress
        ''' <summary>
        ''' A field stays Nothing when no Home address supplies it, and CreateMessage then skips the
        ''' matching PID-11 component.
        ''' </summary>
        Public Property AddressLine1 As String
        Public Property AddressLine2 As String
        Public Property Town_City As String
        Public Property Postcode As String
        Public Property Country As String
        Public Property State As String

        ''' <summary>
        ''' Get the client home address from the addresses marked Home.
        ''' </summary>
        ''' <param name="AddressList"></param>
        ''' <remarks></remarks>
        Friend Sub GetHomeAddress(AddressList As XPCollection(Of Address))
            ' The Home type GUID is fetched once per call, before the loop, and each address's
            ' type GUID is compared to it by value.
            Dim addressTypeGUID As Guid = GetHomeAddressTypeGUID()
            If Not IsNothing(addressTypeGUID) Then
                ' Every address is examined, so when several are marked Home the later ones
                ' overwrite earlier values. A later Home address with a null line keeps the
                ' earlier address's line.
                For Each addr In AddressList
                    If addr.AddressType.AddressTypeGUID.Equals(addressTypeGUID) Then
                        If Not IsDBNull(addr.AddressLine1) AndAlso Not IsNothing(addr.AddressLine1) Then AddressLine1 = addr.AddressLine1
                        If Not IsDBNull(addr.AddressLine2) AndAlso Not IsNothing(addr.AddressLine2) Then AddressLine2 = addr.AddressLine2
                        ' Suburb, state and postcode all come from the linked postcode record and
                        ' are set or cleared together. When the suburb is DBNull, all three become
                        ' empty strings.
                        If Not IsDBNull(addr.Postcode) AndAlso Not IsNothing(addr.Postcode) Then
                            Dim addressPostcode = addr.Postcode
                            If Not IsNothing(addressPostcode) AndAlso Not IsDBNull(addressPostcode.Suburb) Then
                                Town_City = addressPostcode.Suburb
                                State = addressPostcode.StateRegion.StateRegion
                                Postcode = addressPostcode.Postcode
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
        ''' Get the home address type Guid for testing whether an address object is related to 
        ''' the client home address depending on whether it has been marked 'Home.'
        ''' </summary>
        ''' <returns>The Guid if the 'Home' record exists, otherwise an empty Guid (00000...0000)</returns>
        ''' <remarks></remarks>
        Private Function GetHomeAddressTypeGUID() As Guid
            ' A separate UnitOfWork is opened here. Matching in GetHomeAddress uses the GUID
            ' value, so it does not depend on which session loaded the addresses.
            Dim uow As New UnitOfWork
            Dim AddressTypes As New XPCollection(Of AddressType)(uow, CriteriaOperator.Parse("AddressType_ = 'Home'"))
            ' If several AddressType rows are named Home, only the first one returned is used.
            If AddressTypes.Count > 0 Then Return AddressTypes(0).AddressTypeGUID
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' Returns a string, <c>OK</c> if the message was successfully saved. Otherwise contains an error string.
    ''' </summary>
    ''' <param name="client"></param>
    ''' <param name="recipient"></param>
    ''' <param name="nameSpaceID"></param>
    ''' <param name="universalID"></param>
    ''' <param name="MessageGUIDString"></param>
    ''' <param name="plainTextDoc"></param>
    ''' <param name="rtfDoc">The body of the message in Rich Text Format</param>
    ''' <param name="MO_DropFolder"></param>
    ''' <remarks></remarks>
    Public Function CreateMessage(client As Client, recipient As Referrers, nameSpaceID As String, universalID As String, MessageGUIDString As String, plainTextDoc As String, rtfDoc As String, MO_DropFolder As String) As String
        ' Timestamps use local time followed by the local UTC offset in HL7 +HHMM or -HHMM form.
        Dim tzone As TimeZone = TimeZone.CurrentTimeZone
        Dim d As DateTime = DateTime.Now

        ' An offset of 10:00:00 becomes "100000", gains a "+" to give "+100000", and the trim
        ' below gives "+1000". An offset of -05:00:00 gives "-050000" and then "-0500", and
        ' 09:30:00 ends as "+0930".
        Dim zone As String = Replace(tzone.GetUtcOffset(d).ToString(), ":", "")

        If Left(zone, 1) <> "-" Then
            ' Add the extra plus sign that HL7 requires
            zone = "+" + zone
        End If
        ' Drops the two seconds digits from the end of the offset.
        zone = Mid(zone, 1, Len(zone) - 2)

        ' The yyyyMMddHHmmss+offset string is reused for MSH-7, OBR-7 and OBR-22.
        Dim currentTimeWithZone = d.ToString("yyyyMMddHHmmss") + zone

        'Calculate seconds since Epoch
        Dim start As Date = #1/1/1970#
        ' Measured in local time from the epoch date, so it is not the UTC Unix time, and the Long
        ' assignment rounds off fractional seconds. The value is both the MSH-10 control ID and
        ' the file-name suffix, so it changes only once per second.
        Dim sinceEpoch As TimeSpan = d - start
        Dim secSinceEpoch As Long = sinceEpoch.TotalSeconds

        ' A missing recipient returns an empty string, which is neither "OK" nor an error text.
        ' The referrer fields below cannot be filled without a recipient.
        If IsNothing(recipient) Then Return ""

        ' Non-empty bodies pass through HL7FormattedTextParser before insertion, while null or
        ' empty bodies go in unchanged.
        If Not String.IsNullOrEmpty(rtfDoc) Then rtfDoc = HL7FormattedTextParser.Base64Encode(rtfDoc)
        If Not String.IsNullOrEmpty(plainTextDoc) Then plainTextDoc = HL7FormattedTextParser.Encode(plainTextDoc)

        Dim vendor As HL7Vendors
        vendor = MPLicense.MPLicense.CheckHL7Registration()

        Try
            Dim FileName As String = ""
            If Not IsNothing(vendor) Then
                With vendor
                    ' If the vendor entry cannot be opened, its LastError text is returned and no
                    ' file is written.
                    If Not .OpenVendor(.GetVendorID("BPA_HL7_MedicalObjects", "2.3")) Then
                        Return .LastError
                    End If

                    Dim message As New EHL7Message
                    ' SetFieldValue takes the value, segment, field number and component number.
                    ' Each AddSegmentAfter call anchors on the previous segment, so the call order
                    ' fixes the order MSH, PID, PV1, ORC, OBR, OBX, OBX.
                    message.CreateMessage(vendor, False)
                    With message
                        Dim MSH As Object = .MSHObject
                        ' MSH-3 is the sending application and MSH-4 the sending facility as
                        ' namespace, universal ID and ID type GUID. MSH-9 is ORU^R01, MSH-11
                        ' processing ID P and MSH-12 version 2.3.1.
                        message.SetFieldValue("myPractice", MSH, 3, 1)
                        message.SetFieldValue(nameSpaceID, MSH, 4, 1)
                        message.SetFieldValue(universalID, MSH, 4, 2)
                        message.SetFieldValue("GUID", MSH, 4, 3)
                        message.SetFieldValue(currentTimeWithZone, MSH, 7, 1)
                        message.SetFieldValue("ORU", MSH, 9, 1)
                        message.SetFieldValue("R01", MSH, 9, 2)
                        message.SetFieldValue(secSinceEpoch.ToString(), MSH, 10, 1)
                        message.SetFieldValue("P", MSH, 11, 1)
                        message.SetFieldValue("2.3.1", MSH, 12, 1)
                        message.SetFieldValue("AUS&&ISO", MSH, 12, 2)
                        message.SetFieldValue("0.9&&L", MSH, 12, 3)
                        message.SetFieldValue("AL", MSH, 15, 1)
                        message.SetFieldValue("AU", MSH, 17, 1)

                        Dim PID As Object = message.AddSegmentAfter(message.MSHObject, "PID", False)
                        message.SetFieldValue("1", PID, 1, 1)
                        ' A DBNull identifier, birth date or gender is written as an empty string,
                        ' and the birth date uses yyyyMMdd.
                        message.SetFieldValue(IIf(IsDBNull(client.FriendlyClientID), "", client.FriendlyClientID), PID, 3, 1)
                        message.SetFieldValue(client.LastName, PID, 5, 1)
                        message.SetFieldValue(client.FirstName, PID, 5, 2)
                        message.SetFieldValue("L", PID, 5, 7)
                        message.SetFieldValue(IIf(IsDBNull(client.DateOfBirth), "", Format(client.DateOfBirth, "yyyyMMdd")), PID, 7, 1)
                        message.SetFieldValue(IIf(IsDBNull(client.Gender), "", client.Gender), PID, 8, 1)
                        ' Home address parts fill PID-11 components 1 to 5 only when set. Country
                        ' and address type C are written in every case.
                        Dim clientHomeAddress As New HomeAddress
                        clientHomeAddress.GetHomeAddress(client.Addresses)
                        If Not (IsNothing(clientHomeAddress.AddressLine1) Or IsDBNull(clientHomeAddress.AddressLine1)) Then
                            message.SetFieldValue(clientHomeAddress.AddressLine1, PID, 11, 1)
                        End If
                        If Not (IsNothing(clientHomeAddress.AddressLine2) Or IsDBNull(clientHomeAddress.AddressLine2)) Then
                            message.SetFieldValue(clientHomeAddress.AddressLine2, PID, 11, 2)
                        End If
                        If Not (IsNothing(clientHomeAddress.Town_City) Or IsDBNull(clientHomeAddress.Town_City)) Then
                            message.SetFieldValue(clientHomeAddress.Town_City, PID, 11, 3)
                        End If
                        If Not (IsNothing(clientHomeAddress.State) Or IsDBNull(clientHomeAddress.State)) Then
                            message.SetFieldValue(clientHomeAddress.State, PID, 11, 4)
                        End If
                        If Not (IsNothing(clientHomeAddress.Postcode) Or IsDBNull(clientHomeAddress.Postcode)) Then
                            message.SetFieldValue(clientHomeAddress.Postcode, PID, 11, 5)
                        End If
                        message.SetFieldValue(Config.GetCountry(), PID, 11, 6)
                        message.SetFieldValue("C", PID, 11, 7)

                        Dim PV1 As Object = message.AddSegmentAfter(PID, "PV1", False)
                        message.SetFieldValue("1", PV1, 1, 1)
                        ' The same referrer block (ID, last name, first name, optional title,
                        ' authority, L, UPIN) is written to PV1-8, PV1-9, ORC-12, OBR-16 and
                        ' OBR-28. Any change to its layout must be repeated in all five places.
                        message.SetFieldValue(recipient.MedicalObjectsUserID, PV1, 8, 1)
                        message.SetFieldValue(recipient.ReferrerLastName, PV1, 8, 2)
                        message.SetFieldValue(recipient.ReferrerFirstName, PV1, 8, 3)
                        If Not (IsNothing(recipient.ReferrerTitleDescription) Or IsDBNull(recipient.ReferrerTitleDescription)) Then
                            message.SetFieldValue(recipient.ReferrerTitleDescription, PV1, 8, 6)
                        End If
                        ' Component 9 depends only on the ID's length. Exactly 11 characters
                        ' selects the GUID-typed authority, and any other length selects AUSHICPR,
                        ' including a null ID, whose Len is 0.
                        If Len(recipient.MedicalObjectsUserID) = 11 Then
                            message.SetFieldValue("Medical-Objects&7C3E3682-91F6-11D2-8F2C-444553540000&GUID", PV1, 8, 9)
                        Else
                            message.SetFieldValue("AUSHICPR", PV1, 8, 9)
                        End If
                        message.SetFieldValue("L", PV1, 8, 10)
                        message.SetFieldValue("UPIN", PV1, 8, 13)
                        message.SetFieldValue(recipient.MedicalObjectsUserID, PV1, 9, 1)
                        message.SetFieldValue(recipient.ReferrerLastName, PV1, 9, 2)
                        message.SetFieldValue(recipient.ReferrerFirstName, PV1, 9, 3)
                        If Not (IsNothing(recipient.ReferrerTitleDescription) Or IsDBNull(recipient.ReferrerTitleDescription)) Then
                            message.SetFieldValue(recipient.ReferrerTitleDescription, PV1, 9, 6)
                        End If
                        If Len(recipient.MedicalObjectsUserID) = 11 Then
                            message.SetFieldValue("Medical-Objects&7C3E3682-91F6-11D2-8F2C-444553540000&GUID", PV1, 9, 9)
                        Else
                            message.SetFieldValue("AUSHICPR", PV1, 9, 9)
                        End If
                        message.SetFieldValue("L", PV1, 9, 10)
                        message.SetFieldValue("UPIN", PV1, 9, 13)

                        Dim ORC As Object = message.AddSegmentAfter(PV1, "ORC", False)
                        ' ORC-3 holds RE followed by the same namespace and universal ID used in
                        ' MSH-4.
                        message.SetFieldValue("RE", ORC, 3, 1)

                        message.SetFieldValue(nameSpaceID, ORC, 3, 2)
                        message.SetFieldValue(universalID, ORC, 3, 3)
                        message.SetFieldValue("GUID", ORC, 3, 4)

                        message.SetFieldValue("CM", ORC, 5, 1)

                        message.SetFieldValue(recipient.MedicalObjectsUserID, ORC, 12, 1)
                        message.SetFieldValue(recipient.ReferrerLastName, ORC, 12, 2)
                        message.SetFieldValue(recipient.ReferrerFirstName, ORC, 12, 3)
                        If Not (IsNothing(recipient.ReferrerTitleDescription) Or IsDBNull(recipient.ReferrerTitleDescription)) Then
                            message.SetFieldValue(recipient.ReferrerTitleDescription, ORC, 12, 6)
                        End If

                        ' Unlike the other four referrer blocks, an 11-character ID leaves ORC-12
                        ' component 9 empty here.
                        If Len(recipient.MedicalObjectsUserID) = 11 Then
                            message.SetFieldValue("", ORC, 12, 9)
                        Else
                            message.SetFieldValue("AUSHICPR", ORC, 12, 9)
                        End If
                        message.SetFieldValue("L", ORC, 12, 10)
                        message.SetFieldValue("UPIN", ORC, 12, 13)

                        Dim OBR As Object = message.AddSegmentAfter(ORC, "OBR", False)
                        message.SetFieldValue("1", OBR, 1, 1)

                        ' OBR-3 carries the caller's message GUID followed by the sending-facility
                        ' identifiers.
                        message.SetFieldValue(MessageGUIDString, OBR, 3, 1)

                        message.SetFieldValue(nameSpaceID, OBR, 3, 2)
                        message.SetFieldValue(universalID, OBR, 3, 3)
                        message.SetFieldValue("GUID", OBR, 3, 4)

                        ' OBR-4 and OBX-3 share the code and a title built from the client's name,
                        ' for example "Consultation Note (First Last)".
                        message.SetFieldValue("11488-4", OBR, 4, 1)
                        message.SetFieldValue(String.Format("Consultation Note ({0})", client.ClientFirstLastName), OBR, 4, 2)
                        message.SetFieldValue("LN", OBR, 4, 3)

                        message.SetFieldValue(currentTimeWithZone, OBR, 7, 1)
                        message.SetFieldValue(recipient.MedicalObjectsUserID, OBR, 16, 1)
                        message.SetFieldValue(recipient.ReferrerLastName, OBR, 16, 2)
                        message.SetFieldValue(recipient.ReferrerFirstName, OBR, 16, 3)
                        If Not (IsNothing(recipient.ReferrerTitleDescription) Or IsDBNull(recipient.ReferrerTitleDescription)) Then
                            message.SetFieldValue(recipient.ReferrerTitleDescription, OBR, 16, 6)
                        End If

                        If Len(recipient.MedicalObjectsUserID) = 11 Then
                            message.SetFieldValue("Medical-Objects&7C3E3682-91F6-11D2-8F2C-444553540000&GUID", OBR, 16, 9)
                        Else
                            message.SetFieldValue("AUSHICPR", OBR, 16, 9)
                        End If
                        message.SetFieldValue("L", OBR, 16, 10)
                        message.SetFieldValue("UPIN", OBR, 16, 13)

                        message.SetFieldValue(currentTimeWithZone, OBR, 22, 1)

                        message.SetFieldValue("PHY", OBR, 24, 1)

                        message.SetFieldValue("F", OBR, 25, 1)

                        message.SetFieldValue(recipient.MedicalObjectsUserID, OBR, 28, 1)
                        message.SetFieldValue(recipient.ReferrerLastName, OBR, 28, 2)
                        message.SetFieldValue(recipient.ReferrerFirstName, OBR, 28, 3)
                        If Not (IsNothing(recipient.ReferrerTitleDescription) Or IsDBNull(recipient.ReferrerTitleDescription)) Then
                            message.SetFieldValue(recipient.ReferrerTitleDescription, OBR, 28, 6)
                        End If

                        If Len(recipient.MedicalObjectsUserID) = 11 Then
                            message.SetFieldValue("Medical-Objects&7C3E3682-91F6-11D2-8F2C-444553540000&GUID", OBR, 28, 9)
                        Else
                            message.SetFieldValue("AUSHICPR", OBR, 28, 9)
                        End If
                        message.SetFieldValue("L", OBR, 28, 10)
                        message.SetFieldValue("UPIN", OBR, 28, 13)

                        Dim OBX As Object = message.AddSegmentAfter(OBR, "OBX", False)
                        message.SetFieldValue("1", OBX, 1, 1)
                        message.SetFieldValue("FT", OBX, 2, 1)

                        message.SetFieldValue("11488-4", OBX, 3, 1)
                        message.SetFieldValue(String.Format("Consultation Note ({0})", client.ClientFirstLastName), OBX, 3, 2)
                        message.SetFieldValue("LN", OBX, 3, 3)

                        ' The first OBX carries the plain-text body as FT, and the second carries
                        ' the RTF body as ED.
                        message.SetFieldValue(plainTextDoc, OBX, 5, 1)
                        message.SetFieldValue("F", OBX, 11, 1)

                        Dim OBX2 As Object = message.AddSegmentAfter(OBX, "OBX", False)
                        message.SetFieldValue("2", OBX2, 1, 1)
                        message.SetFieldValue("ED", OBX2, 2, 1)

                        message.SetFieldValue("RTF", OBX2, 3, 1)
                        message.SetFieldValue("RTF", OBX2, 3, 2)
                        message.SetFieldValue("AUSPDI", OBX2, 3, 3)

                        ' OBX-5 is built as one string with literal & and ^ separators instead of
                        ' being set component by component. The encoded RTF is appended as its
                        ' last component.
                        message.SetFieldValue(String.Format("MYPRACTICE&MYPRACTICE:5.0.0.0&L^TX^RTF^Base64^{0}", rtfDoc), OBX2, 5, 1)

                        message.SetFieldValue("F", OBX2, 11, 1)
                    End With

                    ' Spaces are replaced only in the file name, not in the folder path. For
                    ' example, client "First Last" at 1700000000 seconds gives
                    ' First_Last1700000000.hl7 in MO_DropFolder.
                    FileName = Path.Combine(MO_DropFolder, String.Format("{0}{1}.hl7", client.ClientFirstLastName, secSinceEpoch).Replace(" ", "_"))

                    ' The file is UTF-8 without a byte-order mark, and with append set to False
                    ' any existing file of that name is replaced.
                    Dim UTF8WithoutBOM As New System.Text.UTF8Encoding(False)
                    Dim append As Boolean = False
                    Dim writer As New StreamWriter(FileName, append, UTF8WithoutBOM)
                    ' The message text is filtered through RemoveInvalidChars before it is
                    ' written.
                    writer.Write(HL7FormattedTextParser.RemoveInvalidChars(message.HL7))
                    writer.Close()
                End With
            End If
        Catch ex As Exception
            ' Any exception while building the message or writing the file is returned as its
            ' message text.
            Return ex.Message
        End Try
        Return "OK"
    End Function

    ''' <summary>
    ''' Searches Capricorn by last name.
    ''' </summary>
    ''' <param name="FamilyNameToSearchFor"></param>
    ''' <returns></returns>
    Public Function SearchByName(FamilyNameToSearchFor As String) As String
        ' The result is "OK" or an "Error: " message, and after "OK" the matches are in
        ' MOSearchResult.
        Dim requestString As String = String.Format(searchByNameBaseURL, _capricornServer, _capricornHTTPPort, FamilyNameToSearchFor)
        Return MakeRequest(requestString)
    End Function
    ''' <summary>
    ''' Searches Capricorn by individual ID.
    ''' </summary>
    ''' <param name="IDToSearchFor"></param>
    ''' <returns></returns>
    Public Function SearchByID(IDToSearchFor As String) As String
        Dim requestString As String = String.Format(searchByIDBaseURL, _capricornServer, _capricornHTTPPort, IDToSearchFor)
        Return MakeRequest(requestString)
    End Function

    Private Function MakeRequest(RequestString As String) As String
        Try
            ' Non-success HTTP statuses make GetResponse throw, which the Catch returns as "Error:
            ' " plus the message. A JSON parse failure also ends there and leaves MOSearchResult
            ' unchanged.
            Dim request As HttpWebRequest = HttpWebRequest.Create(RequestString)
            Dim response As HttpWebResponse = request.GetResponse()
            Dim responseString As String = ReadResponse(response)
            ' A reply containing "ERROR:" is not parsed but returned as an error, so MOSearchResult
            ' is only replaced by a successful lookup.
            If Not responseString.Contains("ERROR:") Then
                MOSearchResult = JsonConvert.DeserializeObject(Of MOSearchResult)(responseString) ' Get the JSON and deserialize it into a VB object
            Else
                Return "Error: " & responseString
            End If
        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try
        Return "OK"
    End Function
    ''' <summary>
    ''' This method gets round zipped replies from Capricorn, it saves us having to reset Accept-Encoding in the header. 
    ''' ReadResponse clears up after itself.
    ''' </summary>
    ''' <param name="response"> The returned webserver response.</param>
    ''' <returns>A string representation of the response.</returns>
    ''' <remarks></remarks>
    Private Shared Function ReadResponse(response As HttpWebResponse) As String
        Using responseStream As System.IO.Stream = response.GetResponseStream()
            Dim stream As System.IO.Stream = responseStream
            ' ContentEncoding is matched case-insensitively, and gzip is checked before deflate.
            ' An empty value means the body is read as it arrived.
            If response.ContentEncoding.ToLower().Contains("gzip") Then
                stream = New GZipStream(stream, CompressionMode.Decompress)
            ElseIf response.ContentEncoding.ToLower().Contains("deflate") Then
                stream = New DeflateStream(stream, CompressionMode.Decompress)
            End If

            ' Text is decoded as UTF-8 regardless of any charset the response declares.
            Using reader As StreamReader = New StreamReader(stream, System.Text.Encoding.UTF8)
                Return reader.ReadToEnd()
            End Using
        End Using
    End Function
#End Region
End Class
