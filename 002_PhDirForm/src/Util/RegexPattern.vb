' Holds the phone number regex, matching text such as 03 1234 5678.
Namespace Util
    Friend NotInheritable Class RegexPattern
        Friend Shared PhoneNumber As String = "^((0[3-4]) (\d{4}) (\d{4}))$"
    End Class
End Namespace
