Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

' The host program's persistent data classes, with the members this library reads. Each is
' keyed by a GUID and is found through an XPO session.
Namespace Global.myPractice.Data

    ''' <summary>
    ''' A patient record loaded and saved through the Session passed to its constructor. ClientGUID
    ''' is its key.
    ''' </summary>
    Public Class Client
        Inherits XPBaseObject

        ''' <summary>
        ''' XPO creates and loads persistent objects through this Session constructor, so it must
        ''' stay.
        ''' </summary>
        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' The Key attribute makes ClientGUID the primary key. The Addresses query below matches on
        ''' it.
        ''' </summary>
        <Key> Public Property ClientGUID As Guid
        Public Property FriendlyClientID As String
        Public Property LastName As String
        Public Property FirstName As String
        Public Property ClientTitle As String
        Public Property ClientTitleGUID As Guid
        Public Property DateOfBirth As Date
        ''' <summary>One letter: M, F, or another code.</summary>
        Public Property Gender As String

        ''' <summary>
        ''' UCase folds the case first, so "m" gives "Male". Nothing or "" falls to Case "" and
        ''' gives "", and any other code, such as "X", gives "Unknown".
        ''' </summary>
        Public ReadOnly Property GenderExpanded As String
            Get
                Select Case UCase(Gender)
                    Case "M" : Return "Male"
                    Case "F" : Return "Female"
                    Case "" : Return ""
                    Case Else : Return "Unknown"
                End Select
            End Get
        End Property

        Public ReadOnly Property ClientFirstLastName As String
            Get
                ' Trim removes the space added when one name is missing. FirstName Nothing and
                ' LastName "Smith" give "Smith", and both Nothing give "".
                Return Trim(FirstName & " " & LastName)
            End Get
        End Property

        ''' <summary>The client's addresses: those whose ClientGUID is this client's.</summary>
        Public ReadOnly Property Addresses As XPCollection(Of Address)
            Get
                ' Each read builds a new collection from a criteria string with the GUID formatted
                ' inside quotes. Callers that read this property twice get two separate
                ' collections.
                Return New XPCollection(Of Address)(Session, CriteriaOperator.Parse(String.Format("ClientGUID = '{0}'", ClientGUID)))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A referring practitioner. It holds the separate user IDs for ReferralNet and the provider
    ''' directory next to the name and suburb.
    ''' </summary>
    Public Class Referrers
        Inherits XPBaseObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property ReferrerGUID As Guid
        Public Property ReferrerFirstName As String
        Public Property ReferrerLastName As String
        Public Property ReferrerTitleDescription As String
        Public Property ReferrerSuburb As String
        ''' <summary>
        ''' The recipient ID used for ReferralNet, kept apart from the provider-directory ID below.
        ''' </summary>
        Public Property ReferralNetUserID As String
        Public Property MedicalObjectsUserID As String
    End Class

    ''' <summary>
    ''' A practice user. The title is held as a GUID, so it has to be looked up in Titles.
    ''' </summary>
    Public Class Users
        Inherits XPBaseObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property UserGUID As Guid
        Public Property UserFirstName As String
        Public Property UserLastName As String
        ''' <summary>
        ''' Matches Titles.TitleGUID, the same way Client.ClientTitleGUID does.
        ''' </summary>
        Public Property UserTitleGUID As Guid
    End Class

    Public Class Titles
        Inherits XPBaseObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property TitleGUID As Guid
        Public Property Title As String
    End Class

    ''' <summary>
    ''' A client address. It is linked to its client by ClientGUID and not by an object reference.
    ''' </summary>
    Public Class Address
        Inherits XPBaseObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property AddressGUID As Guid
        Public Property ClientGUID As Guid
        ''' <summary>
        ''' A reference to an AddressType object, so filtering by type means reading AddressType_
        ''' through it.
        ''' </summary>
        Public Property AddressType As AddressType
        Public Property AddressLine1 As String
        Public Property AddressLine2 As String
        ''' <summary>
        ''' The suburb comes from Postcode, and the state comes from Postcode.StateRegion, a chain
        ''' of two references.
        ''' </summary>
        Public Property Postcode As Postcode
    End Class

    Public Class AddressType
        Inherits XPBaseObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property AddressTypeGUID As Guid
        ''' <summary>The type's name, such as "Home".</summary>
        Public Property AddressType_ As String
    End Class

    Public Class Postcode
        Inherits XPBaseObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property PostcodeGUID As Guid
        Public Property Postcode As String
        Public Property Suburb As String
        ''' <summary>
        ''' Another persistent object, so reading the state name means going through
        ''' StateRegion.StateRegion.
        ''' </summary>
        Public Property StateRegion As StateRegion
    End Class

    Public Class StateRegion
        Inherits XPBaseObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property StateRegionGUID As Guid
        Public Property StateRegion As String
    End Class

End Namespace
