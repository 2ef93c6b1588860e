' Shows a page to a user who lacks permission to a password and lets them request access to it. On
' first load it copies the current list and password IDs into request-access session keys, looks
' up the list name and password title, and shows one of two panels depending on whether the user
' has the request-access feature. Choosing view or modify access in the navigation combo stores
' the requested level in session. It then registers a startup script that opens the request screen
' after the postback.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI
Imports System.Web
Imports System.Web.SessionState

Public Class error_insufficientpermissions4
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock

    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager

    Protected WithEvents RadCodeBlock2 As Global.Telerik.Web.UI.RadCodeBlock

    Protected WithEvents MainNavActions As Global.Telerik.Web.UI.RadComboBox

    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Setup runs only on the first request, so later postbacks from the combo leave these
        ' session values alone.
        If Not Page.IsPostBack Then

            litHead.Text = System.Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()


            ' The RA_ keys copy the current list and password IDs, and the description starts
            ' empty.
            Session("RA_PasswordListID") = Session("PasswordListID")
            Session("RA_PasswordID") = Session("PasswordID")
            Session("RA_Description") = ""
            ' CInt throws if PasswordListID is missing or not numeric.
            Session("PasswordList") = Passwordstate.PasswordList.ReturnPasswordListNameWithoutPermissionCheck(CInt(Session("PasswordListID")))
            Session("RA_Title") = Passwordstate.Password.QueryPasswordTitle(CStr(Session("PasswordID")))

            ' Only one of the two divs is shown, chosen by the feature check.
            If Passwordstate.FeaturePermission.QueryFeaturesAccess("Request Access to Passwords", CStr(Session("UserID"))) = True Then
                RequestListAccessDiv1.Visible = True
                RequestListAccessDiv2.Visible = False
            Else
                RequestListAccessDiv1.Visible = False
                RequestListAccessDiv2.Visible = True
            End If

            If Session("PassiveNode") = True Then

                ' Items are disabled by position, so these indexes depend on the item order in the
                ' markup.
                MainNavActions.Items(2).Enabled = False
                MainNavActions.Items(3).Enabled = False
            End If

        End If

    End Sub


    Protected Sub MainNavActions_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles MainNavActions.SelectedIndexChanged

        If MainNavActions.SelectedValue = "ViewAccess" Then

            ' "V" is stored for view access and "M" for modify access.
            Session("RA_Permissions") = "V"

            Dim script As String = "openRequestScreen();"
            ' Both branches use the same script key, but the selected values exclude each other,
            ' so only one registration happens per postback.
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavaScript", script, True)

        End If

        If MainNavActions.SelectedValue = "ModifyAccess" Then

            Session("RA_Permissions") = "M"

            Dim script As String = "openRequestScreen();"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavaScript", script, True)

        End If

    End Sub

End Class
