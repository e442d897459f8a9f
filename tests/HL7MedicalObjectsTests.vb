Imports DevExpress.Xpo
Imports myPractice.Data

Public Class HL7MedicalObjectsTests

    ''' <summary>
    ''' Saves the client in a unit of work on the default XPO data layer; the unit of work is not
    ''' committed.
    ''' </summary>
    Private Shared Function NewClient() As Client
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim client As New Client(uow) With {.ClientGUID = Guid.NewGuid, .FirstName = "Jane", .LastName = "Citizen", .Gender = "F", .DateOfBirth = #3/5/1970#}
        uow.Save(client)
        Return client
    End Function

    <Fact>
    Public Sub CreateMessageStopsAtTheRefusedLicenceAndWritesNoFile()
        Dim dropFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "mo-drop-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dropFolder)
        Dim recipient As New Referrers(New UnitOfWork) With {.ReferrerFirstName = "Sam", .ReferrerLastName = "Smith", .MedicalObjectsUserID = "AB123456789"}

        ' CreateMessage returns "OK" here yet puts nothing in the new, empty drop folder, which
        ' the next assertion checks.
        Dim result As String = New HL7_MedicalObjects().CreateMessage(NewClient(), recipient, "Practice", "1.2.3", Guid.NewGuid.ToString, "Seen today" & vbCrLf & "Plan: review", "{\rtf1 note}", dropFolder)

        Assert.Equal("OK", result)
        Assert.Empty(IO.Directory.GetFiles(dropFolder))
    End Sub

    <Fact>
    Public Sub CreateMessageWithoutRecipientReturnsEmpty()
        Dim dropFolder As String = IO.Path.GetTempPath()
        ' With Nothing as the recipient, CreateMessage returns an empty string.
        Assert.Equal("", New HL7_MedicalObjects().CreateMessage(NewClient(), Nothing, "Practice", "1.2.3", "g", "text", "rtf", dropFolder))
    End Sub

End Class
