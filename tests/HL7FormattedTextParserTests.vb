''' <summary>
''' Pins the HL7 text helpers. Encode escapes backslash and the field, repetition, component and
''' subcomponent separators, and turns each line-break form into one \.br\. Decode turns only \.br\
''' back into a line break and leaves other escapes as they are. The Base64 pair round-trips text as
''' UTF-8. RemoveInvalidChars drops tab, line feed, other control characters, DEL and U+FFFD, but
''' keeps carriage return and printable characters from space to tilde.
''' </summary>
Public Class HL7FormattedTextParserTests

    <Fact>
    Public Sub EncodesAndDecodesANoteForAnHL7Field()
        Dim note As String = "Plan: A|B ~C^D &E" & vbCrLf & "next"
        Dim encoded As String = HL7FormattedTextParser.Encode(note)
        Assert.Equal("Plan: A\F\B \R\C\S\D \T\E\.br\next", encoded)
        Assert.Equal("Plan: A\F\B \R\C\S\D \T\E" & vbNewLine & "next", HL7FormattedTextParser.Decode(encoded))
        Assert.Equal("Zürich ✓", HL7FormattedTextParser.Base64Decode(HL7FormattedTextParser.Base64Encode("Zürich ✓")))
        Assert.Equal("WsO8cmljaA==", HL7FormattedTextParser.Base64Encode("Zürich"))
    End Sub

    <Fact>
    Public Sub EscapesBackslashBeforeTheEscapesItAdds()
        ' The input's backslash becomes \E\, while the backslashes of the added \F\ stay as they
        ' are, which holds only if backslash is escaped before the separators.
        Assert.Equal("a\E\b\F\c", HL7FormattedTextParser.Encode("a\b|c"))
    End Sub

    <Theory>
    <InlineData("x" & vbCrLf & "y", "x\.br\y")>
    <InlineData("x" & vbLf & vbCr & "y", "x\.br\y")>
    <InlineData("x" & vbLf & "y" & vbCr & "z", "x\.br\y\.br\z")>
    <InlineData("x" & vbCrLf & vbCrLf & "y", "x\.br\\.br\y")>
    Public Sub TurnsEachLineBreakFormIntoOneBreak(text As String, expected As String)
        Assert.Equal(expected, HL7FormattedTextParser.Encode(text))
    End Sub

    <Fact>
    Public Sub DecodeReversesOnlyLineBreaks()
        Assert.Equal("a\F\b\E\c", HL7FormattedTextParser.Decode("a\F\b\E\c"))
    End Sub

    <Fact>
    Public Sub RemoveInvalidCharsKeepsCarriageReturnAndPrintableText()
        Dim dirty As String = "MSH|^~\&" & vbCr & "PID" & vbTab & "|1" & vbLf & Chr(0) & Chr(31) & Chr(127) & "|Doe" & ChrW(&HFFFD)
        Assert.Equal("MSH|^~\&" & vbCr & "PID|1|Doe", HL7FormattedTextParser.RemoveInvalidChars(dirty))
        Assert.Equal(" ~", HL7FormattedTextParser.RemoveInvalidChars(Chr(32) & Chr(126)))
    End Sub

End Class
