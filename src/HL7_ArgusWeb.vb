' Wraps a web-service client for an address book and document queue; Init must run first, since it
' creates the client and stores the session id that every other call passes. The search functions
' fill one filter of listAddresses and return raw XML, which SearchArgus deserialises and flattens
' into one row per practitioner, checking each row's service capability through getAddress.
' SendWrappedMessage makes the same capability check, then queues one file's bytes with the
' client's details.
Imports System.Linq
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization
Imports LORRORIA.ArgusResults

Public Class HL7_ArgusWeb

#Region " Declarations "
    ''' <summary>
    ''' Created anew by each Init call; every other member uses it without a check, so calling them
    ''' before Init throws a NullReferenceException.
    ''' </summary>
    Private WithEvents ArgWeb As ArgusWebServiceAPI_V2.ArgusWebServiceAPI_V2Service
    ''' <summary>
    ''' Set only when Init succeeds and passed to every later service call; a failed Init leaves any
    ''' earlier session id in place.
    ''' </summary>
    Private sessionID As String

    Public Enum ArgusSearchType
        LastName
        ArgusAddress
        ProviderID
        HPII
        HSDID
        OrgName
    End Enum

#End Region
#Region " Functions "

    ''' <summary>
    ''' On success returns True and leaves the session id in retVal; on failure returns False with
    ''' retVal holding the raw reply or the exception message.
    ''' </summary>
    Public Function Init(ByVal username As String, ByVal password As String, ByVal url As String, ByRef retVal As String) As Boolean
        Try
            ArgWeb = New ArgusWebServiceAPI_V2.ArgusWebServiceAPI_V2Service
            ArgWeb.Url = url

            retVal = ArgWeb.initialise(username, password)

            If retVal.Contains("<sessionid>") Then
                ' Get sessionID...
                Dim sessionIDXML As XDocument = XDocument.Parse(retVal)

                ' Element only looks at the root, so the reply must be a root sessionid element;
                ' otherwise .Value throws and the Catch returns False.
                sessionID = sessionIDXML.Element("sessionid").Value
                retVal = sessionID
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            retVal = ex.Message
            Return False
        End Try

    End Function

    Public Function GetAddressFieldList() As String
        AddFldList = ArgWeb.getAddressFieldList(sessionID)
        Return AddFldList
    End Function

    Public Property AddFldList As String

    Public Property ExtLookupTypeList As String
    Public Property ExtAddressLookupTypeList As String

    Public Function GetAllAddresses() As String
        ' Same arguments as the last-name and organisation searches but with no search term; these
        ' three pass 1000 where the other searches pass 100.
        Return ArgWeb.listAddresses(sessionID, "", "", False, "", "", "", "", False, "", "", "", "", True, 1000, 0, "")
    End Function

    ''' <summary>
    ''' Returns "" on success and for an unrecognised search type, and "error" when the reply text
    ''' contains that word; rows are appended to the caller's list, which must already exist and is
    ''' not cleared.
    ''' </summary>
    Public Function SearchArgus(SearchTerm As String, SearchType As ArgusSearchType, ByRef Results As List(Of ArgusResultsFinal.ServicePractitioner)) As String

        Dim myArgusString As String = ""
        Select Case SearchType
            Case ArgusSearchType.LastName
                myArgusString = SearchByPractitionerLastName(SearchTerm)
            Case ArgusSearchType.ArgusAddress
                myArgusString = Me.SearchByArgusAddress(SearchTerm)
            Case ArgusSearchType.ProviderID
                myArgusString = Me.SearchByProviderID(SearchTerm)
            Case ArgusSearchType.HPII
                myArgusString = Me.SearchByHPII(SearchTerm)
            Case ArgusSearchType.HSDID
                myArgusString = Me.SearchByHSDID(SearchTerm)
            Case ArgusSearchType.OrgName
                myArgusString = Me.SearchByOrgName(SearchTerm)

            Case Else
                Return ""
        End Select

        If myArgusString.Contains("error") Then
            Return "error"
        End If

        Dim sReader As New IO.StringReader(myArgusString)
        Dim xmlDs As New Xml.Serialization.XmlSerializer(GetType(ArgusResults.services), New XmlRootAttribute("services"))
        Dim myArgusObject As ArgusResults.services = DirectCast(xmlDs.Deserialize(sReader), ArgusResults.services)

        For Each itm As ArgusResults.servicesService In myArgusObject.service

            'check if itm.practitioners is nothing
            If Not IsNothing(itm.practitioners) Then
                For Each e In itm.practitioners
                    Dim myServicePractitioner As New ArgusResultsFinal.ServicePractitioner
                    myServicePractitioner.service_foreign_key = itm.service_foreign_key
                    myServicePractitioner.service_servicename = itm.service_servicename
                    myServicePractitioner.service_sitename = itm.service_sitename
                    myServicePractitioner.prac_foreign_key = e.prac_foreign_key
                    myServicePractitioner.prac_givenname = e.prac_givenname
                    myServicePractitioner.prac_sn = e.prac_sn
                    ' The capability key joins the service and practitioner keys with a hyphen,
                    ' e.g. 12 and 34 give "12-34"; this costs one getAddress round trip per
                    ' practitioner row.
                    myServicePractitioner.service_e_capable = Me.CheckServiceCapable(myServicePractitioner.service_foreign_key.ToString & "-" & myServicePractitioner.prac_foreign_key.ToString)
                    Results.Add(myServicePractitioner)
                Next
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' Each SearchBy function passes the same listAddresses arguments except the term: here and for
    ''' provider id and HPI-I it is the twelfth argument, after a lookup type name in the eleventh;
    ''' HSD id goes in the tenth, last name in the sixth and organisation name in the second.
    ''' </summary>
    Public Function SearchByArgusAddress(ByVal searchTerm As String) As String
        Return ArgWeb.listAddresses(sessionID, "", "", False, "", "", "", "", False, "", "Argus_email", searchTerm, "", True, 100, 0, "")
    End Function

    Public Function SearchByProviderID(ByVal searchTerm As String) As String
        Return ArgWeb.listAddresses(sessionID, "", "", False, "", "", "", "", False, "", "Argus Provider Id", searchTerm, "", True, 100, 0, "")
    End Function
    Public Function SearchByPractitionerLastName(ByVal searchTerm As String) As String
        Return ArgWeb.listAddresses(sessionID, "", "", False, "", searchTerm, "", "", False, "", "", "", "", True, 1000, 0, "")
    End Function

    Public Function SearchByHPII(ByVal searchTerm As String) As String
        ' Unlike the other searches, the flag before the count is False.
        Return ArgWeb.listAddresses(sessionID, "", "", False, "", "", "", "", False, "", "HPI-I", searchTerm, "", False, 100, 0, "")
    End Function

    Public Function SearchByHSDID(ByVal searchTerm As String) As String
        Return ArgWeb.listAddresses(sessionID, "", "", False, "", "", "", "", False, searchTerm, "", "", "", True, 100, 0, "")
    End Function

    Public Function SearchByOrgName(ByVal searchTerm As String) As String
        Return ArgWeb.listAddresses(sessionID, searchTerm, "", False, "", "", "", "", False, "", "", "", "", True, 1000, 0, "")
    End Function

    Public Function GetExternalLookupTypesList() As String
        ExtLookupTypeList = ArgWeb.getExternalLookupTypesList(sessionID)
        Return ExtLookupTypeList
    End Function

    Public Function GetExternalAddressLookupList(ByVal luType As String) As String
        ExtAddressLookupTypeList = ArgWeb.getExternalAddressLookupList(sessionID, luType)
        Return ExtAddressLookupTypeList
    End Function

    Public Function SendWrappedMessage(ByVal SenderName As String, SenderEmail As String, SubjectLine As String, ByVal Client As myPractice.Data.Client, ByVal Reference As String, ByVal DocumentTitle As String, ByVal ReportDate As String, ByVal recipientAddressBookID As String, ByVal RecipientNames As String, ByVal AttachmentFilePaths As String) As String
        ' Capability is checked before any file is read, and a refusal is returned as readable
        ' text rather than "error" or "OK".
        If Not Me.CheckServiceCapable(recipientAddressBookID) Then
            Return "Referrer (" & RecipientNames & ", ArgusID: " & recipientAddressBookID & ") is not capable for Argus Services"
        End If
        Dim sClientDoB As String
        ' A DBNull date of birth is sent as an empty string; otherwise it is formatted day first,
        ' e.g. 5 March 1980 gives 05/03/1980.
        If IsDBNull(Client.DateOfBirth) Then
            sClientDoB = ""
        Else
            sClientDoB = String.Format("{0:dd/MM/yyyy}", Client.DateOfBirth)
        End If
        Dim joinedSegmentList As String = GetSegmentLabels(AttachmentFilePaths)
        Dim newFile() As Byte = System.IO.File.ReadAllBytes(AttachmentFilePaths)
        Dim attachmentList(0)() As Byte
        attachmentList.SetValue(newFile, 0)
        Dim newguid As String = System.Guid.NewGuid.ToString
        Dim FormattedSubjectLine As String = Client.LastName & "_" & Format(Now, "yyyyMMddHHmmss")
        Dim argusMessageID As String = ArgWeb.queueDocument(sessionID, Client.ClientTitle, Client.FirstName, Client.LastName, sClientDoB, newguid, "", "Correspondence", joinedSegmentList, DocumentTitle, ReportDate, attachmentList, recipientAddressBookID, "", RecipientNames, "", _
                                   SenderName, _
                                  SenderEmail, "")
        If argusMessageID.Contains("error") Then
            Return "error"
        Else
            Dim sReader As New IO.StringReader(argusMessageID)
            Dim xmlDs As New Xml.Serialization.XmlSerializer(GetType(ArgusResults.message), New XmlRootAttribute("message"))
            ' The result is discarded; deserialising only confirms the reply is a message element,
            ' and a reply that is not throws an InvalidOperationException to the caller.
            xmlDs.Deserialize(sReader)
            Return "OK"
        End If

    End Function

    ''' <summary>
    ''' Turns each '*'-separated path into its upper-cased extension plus " Document", joined by
    ''' commas, e.g. "a.tra*b.cons" gives "TRA Document,CONS Document"; a name with no dot yields
    ''' the whole name, and an empty input gives "".
    ''' </summary>
    Private Function GetSegmentLabels(attachmentFilePaths As String) As String
        'e.g: TRA Document * CONS Document
        Dim myLabels As String = ""
        If Len(attachmentFilePaths) > 0 Then
            Dim myFiles() As String = attachmentFilePaths.Split("*"c)
            For Each file As String In myFiles
                Dim extensionLength As Integer = Len(file) - InStrRev(file, ".")
                Dim myextension As String = Right(file, extensionLength)
                If Len(myLabels) > 0 Then
                    myLabels = myLabels & ","
                End If
                myLabels = myLabels & UCase(myextension) & " Document"
            Next

        End If
        Return myLabels
    End Function

    Public Function GetAddress(ByVal ArgusAddressID As String) As String

        Return ArgWeb.getAddress(sessionID, ArgusAddressID, "service_e_capable", "")
    End Function

    Public Function CheckServiceCapable(ByVal ArgusAddressID As String) As Boolean
        ' The service call is outside the Try, so its failures reach the caller; only XML parsing
        ' errors are swallowed into False.
        Dim ServiceCapable As String = ArgWeb.getAddress(sessionID, ArgusAddressID, "service_e_capable", "")
        Dim isCapable As Boolean = False
        Try
            Dim xmlDoc As New XmlDocument()
            xmlDoc.LoadXml(ServiceCapable)
            ' SelectSingleNode on the document matches only a root element named services, and its
            ' whole inner text must be exactly "YES", case included.
            If Not xmlDoc.SelectSingleNode("services") Is Nothing Then
                Dim myNode As XmlNode = xmlDoc.SelectSingleNode("services")
                If myNode.InnerText = "YES" Then
                    isCapable = True
                Else
                    isCapable = False
                End If
            End If
        Catch ex As Exception
        End Try

        Return isCapable
    End Function

#End Region
End Class
