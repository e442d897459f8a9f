' Starts the stand-ins for the outside servers on 127.0.0.1 and serves until it is stopped.
Imports System.Configuration
Imports System.Net

Public Module Program

    Public Function Setting(name As String) As String
        Return Environment.ExpandEnvironmentVariables(ConfigurationManager.AppSettings(name))
    End Function

    ''' <summary>The folder where a stand-in keeps what it receives.</summary>
    Public Function DataFolder(part As String) As String
        Dim folder As String = IO.Path.Combine(Setting("DataFolder"), part)
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    Public Function ReadData(fileName As String) As XDocument
        Return XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fileName))
    End Function

    ''' <summary>Answers each request on the port with the handler, one at a time.</summary>
    Public Sub Serve(port As String, handler As Action(Of HttpListenerContext))
        Dim listener As New HttpListener
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        listener.Start()
        Dim worker As New Threading.Thread(
            Sub()
                Do
                    Dim context As HttpListenerContext = listener.GetContext()
                    Try
                        handler(context)
                    Catch ex As Exception
                        Console.Error.WriteLine(ex)
                        context.Response.StatusCode = 500
                    End Try
                    context.Response.Close()
                Loop
            End Sub)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public Sub Reply(context As HttpListenerContext, contentType As String, body As Byte())
        context.Response.ContentType = contentType
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
    End Sub

    Public Sub Main()
        Serve(Setting("ArgusPort"), AddressOf ArgusStandIn.Handle)
        Serve(Setting("ReferralNetPort"), AddressOf ReferralNetStandIn.Handle)
        Serve(Setting("ProviderDirectoryPort"), AddressOf ProviderDirectoryStandIn.Handle)
        Console.WriteLine("Stand-ins listening on 127.0.0.1: Argus {0}, ReferralNet {1}, provider directory {2}", Setting("ArgusPort"), Setting("ReferralNetPort"), Setting("ProviderDirectoryPort"))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
