''' <summary>
''' Holds one document's bytes together with its MIME type, name, encrypt flag and classification.
''' All of these are set once in the constructor and read through getters; no field is reassigned
''' afterward.
''' </summary>
Public Class DocumentWrapper

    Private documentPayload() As Byte
    Private mimeType As String
    Private name As String
    Private encrypt As Boolean
    Private classification As String

    Public Sub New(mimeType As String, name As String, encrypt As Boolean, classification As String, documentPayload As Byte())
        Me.mimeType = mimeType
        Me.name = name
        Me.encrypt = encrypt
        Me.classification = classification
        ' Stores the caller's array, not a copy, so later edits by either side show through
        ' getDocumentPayload.
        Me.documentPayload = documentPayload

    End Sub

    Function getName() As String
        Return name
    End Function

    Function getMimeType() As String
        Return mimeType
    End Function

    Function getEncrypt() As Boolean
        Return encrypt
    End Function

    Function getDocumentPayload() As Byte()
        Return documentPayload
    End Function

    Function getClassification() As String
        Return classification
    End Function

End Class
