' Stand-in for the host program's licence library (MPLicense). It always refuses: there is no
' registration here, so CheckHL7Registration always answers Nothing.
Namespace MPLicense

    Public Class MPLicense

        ''' <summary>
        ''' Returns the registered HL7 vendor object, or Nothing when the HL7 module is not
        ''' registered. This stand-in is never registered.
        ''' </summary>
        Public Shared Function CheckHL7Registration() As EHL7.HL7Vendors
            Return Nothing
        End Function

    End Class

End Namespace
