''' <summary>
''' Converts text to and from HL7 formatted-text form: Encode escapes backslashes, line breaks and
''' the field, repetition, component and subcomponent delimiters, Decode turns the line-break escape
''' back into a newline, and the other shared helpers wrap UTF-8 text in Base64 or strip control and
''' upper characters.
''' </summary>
Public Class HL7FormattedTextParser

    Public Shared Function Encode(stringToEncode As String) As String
        ' Backslashes are escaped first; done later, they would also rewrite the escapes added
        ' below, turning "a|b" into "a\E\F\E\b".
        stringToEncode = stringToEncode.Replace("\", "\E\")
        stringToEncode = stringToEncode.Replace(vbCrLf, "\.br\")
        ' Two-character breaks are replaced before lone LF or CR, so LF followed by CR gives one
        ' \.br\ rather than two.
        stringToEncode = stringToEncode.Replace(vbLf & vbCr, "\.br\")
        stringToEncode = stringToEncode.Replace(vbCrLf, "\.br\")
        stringToEncode = stringToEncode.Replace(vbLf, "\.br\")
        stringToEncode = stringToEncode.Replace(vbCr, "\.br\")
        stringToEncode = stringToEncode.Replace("|", "\F\")
        stringToEncode = stringToEncode.Replace("~", "\R\")
        stringToEncode = stringToEncode.Replace("^", "\S\")
        stringToEncode = stringToEncode.Replace("&", "\T\")

        Return stringToEncode

    End Function

    Public Shared Function Decode(stringToDecode As String) As String
        Return stringToDecode.Replace("\.br\", vbNewLine)

    End Function

    Public Shared Function Base64Encode(stringToEncode As String) As String
        Return System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(stringToEncode))

    End Function

    Public Shared Function Base64Decode(stringToDecode As String) As String
        Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(stringToDecode))

    End Function

    Public Shared Function RemoveInvalidChars(ByVal stringToClean As String) As String
        ' Works on chars between ASCII decimal 0 - 255.
        ' This should work for most cases but can be expanded easily 
        ' if it doesn't.

        Dim myStringToClean As New System.Text.StringBuilder(stringToClean)

        ' Chr(13) is the only control character kept; tab and line feed are removed.
        For i As Integer = 0 To 12
            myStringToClean.Replace(Chr(i), "")
        Next

        For i As Integer = 14 To 31
            myStringToClean.Replace(Chr(i), "")
        Next

        For i As Integer = 127 To 255
            myStringToClean.Replace(Chr(i), "")
        Next

        myStringToClean.Replace("�", "")

        Return myStringToClean.ToString

    End Function

End Class
