' Stand-in for Telerik.Web.UI, the commercial ASP.NET control library that the page uses and that no
' package registry serves. It holds only the members that src/ calls, doing their work on System.Web's
' own controls: a plain select posts back the chosen access level as the real combo box does.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Telerik.Web.UI

    ''' <summary>Renders its parsed children and its render delegate as they are.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ''' <summary>The page's script manager.</summary>
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    ''' <summary>A panel around its parsed children.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadComboBoxSelectedIndexChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class RadComboBoxItemCollection
        Inherits Collection(Of RadComboBoxItem)
    End Class

    ''' <summary>One option of the combo box; a separator, like a disabled item (WebControl renders that), cannot be chosen.</summary>
    Public Class RadComboBoxItem
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Option)
        End Sub

        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property ImageUrl As String = ""
        Public Property IsSeparator As Boolean

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, Value)
            If IsSeparator Then writer.AddAttribute(HtmlTextWriterAttribute.Disabled, "disabled")
            If ImageUrl <> "" Then writer.AddStyleAttribute(HtmlTextWriterStyle.BackgroundImage, ImageUrl)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            writer.WriteEncodedText(Text)
        End Sub
    End Class

    ''' <summary>A select named by its UniqueID; the chosen value is kept in view state, so a postback
    ''' raises SelectedIndexChanged only when it changed.</summary>
    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As RadComboBoxSelectedIndexChangedEventArgs)

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Select)
        End Sub

        Public Property Skin As String
        Public Property AutoPostBack As Boolean
        Public Property EnableScreenBoundaryDetection As Boolean
        Public ReadOnly Property Items As New RadComboBoxItemCollection()

        Public Property SelectedValue As String
            Get
                Return If(CStr(ViewState("SelectedValue")), "")
            End Get
            Set(ByVal value As String)
                ViewState("SelectedValue") = value
            End Set
        End Property

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            If AutoPostBack Then writer.AddAttribute(HtmlTextWriterAttribute.Onchange, Page.ClientScript.GetPostBackEventReference(Me, ""))
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            Dim selected As Boolean = False
            For Each item As RadComboBoxItem In Items
                If Not selected AndAlso item.Value = SelectedValue Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
                    selected = True
                End If
                item.RenderControl(writer)
            Next
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As String = postCollection(postDataKey)
            If posted = SelectedValue Then Return False
            SelectedValue = posted
            Return True
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs())
        End Sub
    End Class

End Namespace
