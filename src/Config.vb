''' <summary>
''' The practice's configuration, read from My.Settings.
''' </summary>
Public Class Config

    ''' <summary>The practice's country, as HL7 writes it (PID-11.6).</summary>
    Public Shared Function GetCountry() As String
        Return My.Settings.Country
    End Function

End Class
