Namespace ZenMe

    ''' <summary>
    ''' The photo-service client: the ZfApi proxy plus the token from a sign-in, which every later
    ''' call and the image upload carry in the X-Zenfolio-Token header.
    ''' </summary>
    Public Class ZenClass
        Inherits ZenApiv1.ZfApi

        Private _token As String = String.Empty

        Public ReadOnly Property Token() As String
            Get
                Return _token
            End Get
        End Property

        ''' <summary>
        ''' Scheme, host and port of Url; the gallery's UploadUrl is a path on that host.
        ''' </summary>
        Public ReadOnly Property Authority() As String
            Get
                Return New Uri(Me.Url).GetLeftPart(UriPartial.Authority)
            End Get
        End Property

        ''' <summary>
        ''' False when the service refuses the name or password.
        ''' </summary>
        Public Function Login(ByVal user As String, ByVal password As String) As Boolean
            Try
                _token = Me.AuthenticatePlain(user, password)
            Catch ex As System.Web.Services.Protocols.SoapException
                _token = String.Empty
            End Try
            Return Len(_token) > 0
        End Function

        Protected Overrides Function GetWebRequest(ByVal uri As Uri) As System.Net.WebRequest
            Dim request As System.Net.WebRequest = MyBase.GetWebRequest(uri)
            If Len(_token) > 0 Then
                request.Headers.Add("X-Zenfolio-Token", _token)
            End If
            Return request
        End Function
    End Class
End Namespace
