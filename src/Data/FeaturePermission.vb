Namespace Passwordstate

    Public Class FeaturePermission

        ''' <summary>Whether the user holds the named feature.</summary>
        Public Shared Function QueryFeaturesAccess(ByVal feature As String, ByVal userID As String) As Boolean
            ' CLng converts the returned COUNT(*). Duplicate grant rows for the same feature and
            ' user still give True, since any count above zero does.
            Return CLng(Database.Scalar("SELECT COUNT(*) FROM FeatureAccess WHERE Feature = @p0 AND UserID = @p1", feature, userID)) > 0
        End Function

    End Class

End Namespace
