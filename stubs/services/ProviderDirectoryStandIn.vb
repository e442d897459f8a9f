' Stand-in for the provider directory's REST look-up (/rest/provider/lookup/byname?FAMILYNAME=
' and /byid?ID=). It answers from its own providers (provider-directory.xml) with JSON in the
' shape of the library's MOSearchResult, gzip-compressed, or with "ERROR: ..." when nothing
' matches or the parameter is missing.
Imports System.IO.Compression
Imports System.Net
Imports LORRORIA
Imports Newtonsoft.Json

Public Module ProviderDirectoryStandIn

    Private ReadOnly Providers As XDocument = ReadData("provider-directory.xml")

    Public Sub Handle(context As HttpListenerContext)
        Dim reply As String
        Dim field As String = Nothing, value As String = Nothing
        Select Case context.Request.Url.AbsolutePath.ToLowerInvariant()
            Case "/rest/provider/lookup/byname" : field = "FamilyName" : value = context.Request.QueryString("FAMILYNAME")
            Case "/rest/provider/lookup/byid" : field = "ID" : value = context.Request.QueryString("ID")
        End Select
        If field Is Nothing Then
            reply = "ERROR: unknown look-up " & context.Request.Url.AbsolutePath
        ElseIf String.IsNullOrEmpty(value) Then
            reply = "ERROR: the look-up needs a value"
        Else
            Dim found = Providers.Root.Elements("provider").Where(Function(p) String.Equals(p.Attribute(field).Value, value, StringComparison.OrdinalIgnoreCase)).
                Select(Function(p) New MOProvider With {.ID = p.@ID, .Title = p.@Title, .GivenName = p.@GivenName, .FamilyName = p.@FamilyName, .Suburb = p.@Suburb}).ToList()
            reply = If(found.Count = 0, "ERROR: no provider matches " & value, JsonConvert.SerializeObject(New MOSearchResult With {.Providers = found}))
        End If
        Dim zipped As New IO.MemoryStream
        Using gzip As New GZipStream(zipped, CompressionMode.Compress)
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(reply)
            gzip.Write(bytes, 0, bytes.Length)
        End Using
        context.Response.AddHeader("Content-Encoding", "gzip")
        Program.Reply(context, If(reply.StartsWith("ERROR:"), "text/plain; charset=utf-8", "application/json; charset=utf-8"), zipped.ToArray())
    End Sub

End Module
