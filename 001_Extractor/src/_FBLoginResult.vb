''' <summary>
''' Result holder for a login: user id, access token or error message.
''' </summary>
Public Class _FBLoginResult

	Public uid As String
	Public access_token As String
	Public error_msg As String

End Class
