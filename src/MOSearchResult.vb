''' <summary>
''' The provider directory's reply to a look-up by name or by ID: the providers found.
''' </summary>
Public Class MOSearchResult
    Public Property Providers As List(Of MOProvider)
End Class

Public Class MOProvider
    Public Property ID As String
    Public Property Title As String
    Public Property GivenName As String
    Public Property FamilyName As String
    Public Property Suburb As String
End Class
