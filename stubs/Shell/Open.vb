' Stand-in for the larger program around the page. That program puts the user's and the record's IDs
' into the session before it sends the user to /error/insufficientpermissions4.aspx, and shows the
' page inside its shell window. This entry, /stub/open.ashx?UserID=...&PasswordListID=...&PasswordID=...&PassiveNode=True,
' does the same: it sets the four session values and answers a minimal shell page with
' openMyRadWindow, a frame named shell_frame that has HideLoadingPanel, and the page in a frame.
Imports System.Web
Imports System.Web.SessionState

Namespace Shell

    Public Class Open
        Implements IHttpHandler, IRequiresSessionState

        Private Const ShellPage As String =
            "<!DOCTYPE html>" & vbCrLf &
            "<html><head><title>Shell</title>" & vbCrLf &
            "<script type=""text/javascript"">" & vbCrLf &
            "    function openMyRadWindow(url, width, height) {" & vbCrLf &
            "        var w = document.getElementById('radWindow');" & vbCrLf &
            "        w.width = width; w.height = height; w.src = url; w.style.display = 'block';" & vbCrLf &
            "    }" & vbCrLf &
            "</script></head><body>" & vbCrLf &
            "<iframe name=""shell_frame"" style=""display: none;"" srcdoc=""&lt;script&gt;function HideLoadingPanel() { parent.document.getElementById('loading').style.display = 'none'; }&lt;/script&gt;""></iframe>" & vbCrLf &
            "<div id=""loading"">Loading...</div>" & vbCrLf &
            "<iframe id=""page"" src=""/error/insufficientpermissions4.aspx"" width=""900"" height=""420""></iframe>" & vbCrLf &
            "<iframe id=""radWindow"" style=""display: none;""></iframe>" & vbCrLf &
            "</body></html>"

        Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
            Get
                Return True
            End Get
        End Property

        Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
            Dim query = context.Request.QueryString
            context.Session("UserID") = query("UserID")
            context.Session("PasswordListID") = query("PasswordListID")
            context.Session("PasswordID") = query("PasswordID")
            context.Session("PassiveNode") = String.Equals(query("PassiveNode"), "True", StringComparison.OrdinalIgnoreCase)
            context.Response.ContentType = "text/html"
            context.Response.Write(ShellPage)
        End Sub

    End Class

End Namespace
