' Stand-in for /passwords/shared/requestaccesspopup.aspx, the larger program's request screen: it
' lists, HTML-encoded, the session values that the page leaves for it.
Imports System.Web
Imports System.Web.SessionState

Namespace Shell

    ''' <summary>
    ''' Lists six session values as HTML, each encoded in an element with its key as id.
    ''' </summary>
    Public Class RequestAccessPopup
        Implements IHttpHandler, IReadOnlySessionState

        Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
            Get
                Return True
            End Get
        End Property

        Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
            context.Response.ContentType = "text/html"
            context.Response.Write("<!DOCTYPE html>" & vbCrLf & "<html><head><title>Request Access</title></head><body><dl>" & vbCrLf)
            For Each key As String In {"RA_PasswordListID", "RA_PasswordID", "RA_Title", "RA_Description", "RA_Permissions", "PasswordList"}
                context.Response.Write("<dt>" & key & "</dt><dd id=""" & key & """>" & HttpUtility.HtmlEncode(context.Session(key)) & "</dd>" & vbCrLf)
            Next
            context.Response.Write("</dl></body></html>")
        End Sub

    End Class

End Namespace
