Namespace Passwordstate

    Public Class Password

        ''' <summary>The password's title for its ID, or "" when there is no such password.</summary>
        Public Shared Function QueryPasswordTitle(ByVal passwordID As String) As String
            Return CStr(Database.Scalar("SELECT Title FROM Passwords WHERE PasswordID = @p0", passwordID))
        End Function

    End Class

End Namespace
