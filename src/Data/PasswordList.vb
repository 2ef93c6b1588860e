Namespace Passwordstate

    Public Class PasswordList

        ''' <summary>The list's name for its ID, or "" when there is no such list. No permission is checked.</summary>
        Public Shared Function ReturnPasswordListNameWithoutPermissionCheck(ByVal passwordListID As Integer) As String
            Return CStr(Database.Scalar("SELECT PasswordList FROM PasswordLists WHERE PasswordListID = @p0", passwordListID))
        End Function

    End Class

End Namespace
