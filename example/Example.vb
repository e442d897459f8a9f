Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms

''' <summary>
''' Plays the calling program: an Argus session and search, a ReferralNet search and send, a
''' provider look-up by name, then the HL7 viewer on the file given.
''' Arguments: HL7 file, provider-directory server, its port, and optionally the seconds after
''' which the viewer closes itself.
''' </summary>
Module Example

    ''' <summary>
    ''' Expects at least three arguments. args(1) and args(2) are read only after the Argus and
    ''' ReferralNet steps, so a short argument list fails partway through the run.
    ''' </summary>
    Sub Main(args As String())
        Dim argus As New HL7_ArgusWeb
        Dim sessionID As String = Nothing
        ' The format arguments are evaluated left to right, so Init runs before sessionID is read
        ' and any value Init sets there is the one printed.
        Console.WriteLine("Argus session opened: {0} ({1})", argus.Init("practice", "argus-secret", New ArgusWebServiceAPI_V2.ArgusWebServiceAPI_V2Service().Url, sessionID), sessionID)
        Dim practitioners As New List(Of ArgusResultsFinal.ServicePractitioner)
        argus.SearchArgus("Doe", HL7_ArgusWeb.ArgusSearchType.LastName, practitioners)
        For Each found In practitioners
            Console.WriteLine("Argus: {0} {1}, {2}, e-capable {3}", found.prac_givenname, found.prac_sn, found.service_servicename, found.service_e_capable)
        Next

        ' If the environment variable is unset, GetEnvironmentVariable returns Nothing and
        ' Path.Combine throws ArgumentNullException before any ReferralNet call.
        Dim thumbprint As String = New X509Certificate2(IO.Path.Combine(Environment.GetEnvironmentVariable("LORRORIA_STANDINS"), "certs", "sender.cer")).Thumbprint
        Dim recipients As DataTable = New HL7_ReferralNet().Search("practice", "secret", thumbprint, "smith cardiology")
        For Each row As DataRow In recipients.Rows
            Console.WriteLine("ReferralNet: {0} {1}", row("id"), row("DisplayName"))
        Next
        Dim letter As New DocumentWrapper("text/plain", "letter.txt", True, "urn:refnet:body", Text.Encoding.UTF8.GetBytes("Dear colleague, thank you for seeing this patient."))
        ' Sends to the first search result only. An empty result table makes Rows(0) throw, so no
        ' message is sent.
        Console.WriteLine("ReferralNet: sent as request {0}", New RNBase("practice", "secret", thumbprint).sendMessage("practice", "secret", CStr(recipients.Rows(0)("id")), Nothing, New List(Of DocumentWrapper) From {letter}))

        Dim directory As New HL7_MedicalObjects(args(1), args(2))
        Console.WriteLine("Provider directory: {0}", directory.SearchByName("Patel"))
        For Each provider In directory.MOSearchResult.Providers
            Console.WriteLine("Provider: {0} {1} {2} {3}, {4}", provider.ID, provider.Title, provider.GivenName, provider.FamilyName, provider.Suburb)
        Next

        Dim viewer As New HL7Viewer(args(0))
        If args.Length > 3 Then
            ' The optional fourth argument is in seconds: "30" gives an Interval of 30000 ms. A
            ' non-numeric value makes CInt throw.
            Dim closer As New Timer With {.Interval = CInt(args(3)) * 1000}
            ' A Windows Forms timer ticks on the UI thread, and only once Application.Run pumps
            ' messages. Closing the main form on the first tick ends Application.Run.
            AddHandler closer.Tick, Sub() viewer.Close()
            closer.Start()
        End If
        Console.WriteLine("HL7 viewer opened on {0}", args(0))
        ' Blocks until the viewer closes, so the console line above prints before the window
        ' appears.
        Application.Run(viewer)
    End Sub

End Module
