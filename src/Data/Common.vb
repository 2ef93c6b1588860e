Namespace Passwordstate

    Public Class Common

        ''' <summary>
        ''' The style block for a page's head, built from the site's settings: BaseColor is the
        ''' class that takes the site's base colour.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Dim baseColor As String = CStr(Database.Scalar("SELECT BaseColor FROM SystemSettings LIMIT 1"))
            Return "<style type=""text/css"">" & vbCrLf &
                "    .BaseColor { background-color: " & baseColor & "; }" & vbCrLf &
                "</style>"
        End Function

    End Class

End Namespace
