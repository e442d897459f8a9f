' Plugs a custom WS-Security token serializer into WCF client credentials, so that a username
' token is written in one fixed XML form. CustomCredentials supplies CustomSecurityTokenManager,
' which builds a CustomTokenSerializer for WS-Security 1.1. That serializer's WriteTokenCore emits
' the UsernameToken element, with a plain-text password, straight into the message.
Imports System.Xml


Imports System.IdentityModel.Selectors
Imports System.IdentityModel.Tokens
Imports System.ServiceModel.Security
Imports System.ServiceModel
Imports System.ServiceModel.Description

Public Class CustomCredentials : Inherits ClientCredentials
    Public Sub New()
        MyBase.New()
    End Sub


    Protected Sub New(cc As CustomCredentials)
        MyBase.New(cc)
    End Sub

    Public Overrides Function CreateSecurityTokenManager() As SecurityTokenManager
        Return New CustomSecurityTokenManager(Me)
    End Function

    ''' <summary>
    ''' Keeps any clone a CustomCredentials, so the custom token manager survives when WCF copies
    ''' the credentials.
    ''' </summary>
    Protected Overrides Function CloneCore() As ClientCredentials
        Return New CustomCredentials(Me)
    End Function
End Class


Class CustomSecurityTokenManager : Inherits ClientCredentialsSecurityTokenManager
    Public Sub New(cred As CustomCredentials)
        MyBase.New(cred)
    End Sub
    Public Overrides Function CreateSecurityTokenSerializer(ByVal version As System.IdentityModel.Selectors.SecurityTokenVersion) As System.IdentityModel.Selectors.SecurityTokenSerializer
        ' The requested version is ignored; every serializer uses WS-Security 1.1.
        Return New CustomTokenSerializer(System.ServiceModel.Security.SecurityVersion.WSSecurity11)
    End Function
End Class

Class CustomTokenSerializer : Inherits WSSecurityTokenSerializer
    Public Sub New(sv As SecurityVersion)
        MyBase.New(sv)
    End Sub

    Protected Overrides Sub WriteTokenCore(writer As XmlWriter, token As SecurityToken)
        ' Any token type other than a username token makes this cast throw InvalidCastException.
        Dim userToken As UserNameSecurityToken = CType(token, UserNameSecurityToken)
        ' The o and u prefixes are not declared here, so this is valid only inside XML that
        ' already binds them. Escape turns markup characters into entities, so the name a&b is
        ' written as a&amp;b.
        writer.WriteRaw("<o:UsernameToken u:Id=""" + token.Id + """><o:Username>" + System.Security.SecurityElement.Escape(userToken.UserName) + "</o:Username><o:Password Type=""http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-username-token-profile-1.0#PasswordText"">" + System.Security.SecurityElement.Escape(userToken.Password) + "</o:Password></o:UsernameToken>")
    End Sub
End Class
